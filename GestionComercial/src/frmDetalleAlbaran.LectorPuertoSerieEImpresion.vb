' Handles two jobs on the delivery-note detail form: readings from a serial-port scanner, and the
' print menu options. A timer polls the shared LectorPuertoSerie buffer. When this form is the
' active MDI child, it parses the buffer in the reading mode set by clsAplicacion and looks the
' article up through clsDatosArticulo. It then adds to a matching concept line or appends a new
' one, recalculating the total. The print handlers open dlgTipoImpresion, preset with the client's
' design, and send the note, identified by series plus code, to external printing,
' clsAlbaranSalida or the cross-table print.
Imports CrystalDecisions.Shared

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    Private Sub TimerLectorPuertoSerie_Tick(sender As System.Object, e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        ' Only the active MDI child takes the reader buffer. Any other form leaves the data alone
        ' and keeps its timer running.
        If Not Principal.ActiveMdiChild Is Nothing Then
            ' The Is comparison checks reference identity, so a second open instance of this form
            ' does not take the reading while it is in the background.
            If Principal.ActiveMdiChild Is Me Then
                Dim CodigoLeido, Referencia, Concepto, NuevoCodigo, TextoCantidad, Lote As String
                Dim Cant As Double
                Dim FilaNueva, IndArticulo As Integer
                Dim ArticuloEncontrado As Boolean

                ' The timer is halted while the buffer is handled so that no further tick starts
                ' partway through. It is restarted at the end whether or not anything was read.
                TimerLectorPuertoSerie.Stop()
                TimerLectorPuertoSerie.Enabled = False

                If LectorPuertoSerie.DatosLeidos <> "" Then
                    ' The raw reading is passed through PermitirCaracteres with a fixed set of
                    ' letters, digits and punctuation before any parsing, so every mode below
                    ' works on the filtered text.
                    CodigoLeido = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz/*-+,.;:_#@|?¿¡!%$", 1, -1)

                    ' A fresh clsAplicacion supplies the reading mode and all the positions,
                    ' indexes, separator and concept text used by the cases below.
                    With New clsAplicacion
                        Select Case .TipoLecturaCB
                            Case clsAplicacion.TipoLect.SOLO_CODIGO_BARRAS
                                Dim datosArticulo As New clsDatosArticulo

                                ' Barcode-only mode: the whole filtered reading is looked up first
                                ' against the main barcode column, filtered by the current client
                                ' number.
                                datosArticulo.CargarDatosDesdeColumna(CodigoLeido, _
                                                            clsDatosArticulo.ColumnasDatos.CodBarras, _
                                                            clsDatosArticulo.TiposBusquedas.Identica, _
                                                            "", "", "", "", txtNCliente.Text, "", "", False, "", "")

                                If datosArticulo.NArticulo <> 0 Then
                                    Dim j As Integer

                                    ' A line created by a scan always uses the article's default
                                    ' sale measure and its quantity, never whatever the lookup
                                    ' left in NMedida.
                                    datosArticulo.NMedida = datosArticulo.NMedidaVentaDefecto
                                    datosArticulo.CantidadMedida = datosArticulo.CantidadMedidaVentaDefecto

                                    ' The new row is filled with quantity "1", validated, and only
                                    ' then counted into the total. Each scan of the main barcode
                                    ' adds its own line even if the article is already present.
                                    j = NuevaFilaConceptos()
                                    AsignarDatosFilaConceptos(j, datosArticulo, "1", "", "")
                                    ValidarDatosFila(j)

                                    CalcularTotal()
                                Else
                                    ' Fallback to the second barcode column, tried only when the
                                    ' main barcode gave no article (NArticulo = 0).
                                    datosArticulo.CargarDatosDesdeColumna(CodigoLeido, _
                                                                clsDatosArticulo.ColumnasDatos.CodBarras2, _
                                                                clsDatosArticulo.TiposBusquedas.Identica, _
                                                                "", "", "", "", txtNCliente.Text, "", "", False, "", "")

                                    ' With the second barcode, a line is appended only when no
                                    ' existing row has the same reference, colour and size. A
                                    ' match leaves the grid and total unchanged.
                                    If datosArticulo.NArticulo <> 0 Then
                                        ArticuloEncontrado = False
                                        For Each r As DataGridViewRow In dgConceptos.Rows
                                            If ExtraeCampo(r.Cells(cReferencia.Name).Value, "", "dd/MM/yy") = datosArticulo.Referencia And _
                                               ExtraeCampo(r.Cells(cColor.Name).Value, "", "dd/MM/yy") = datosArticulo.Color And _
                                               ExtraeCampo(r.Cells(cTalla.Name).Value, "", "dd/MM/yy") = datosArticulo.Talla Then
                                                ArticuloEncontrado = True
                                                Exit For
                                            End If
                                        Next

                                        If Not ArticuloEncontrado Then
                                            datosArticulo.NMedida = datosArticulo.NMedidaVentaDefecto
                                            datosArticulo.CantidadMedida = datosArticulo.CantidadMedidaVentaDefecto

                                            IndArticulo = NuevaFilaConceptos()
                                            AsignarDatosFilaConceptos(IndArticulo, datosArticulo, "1", "", "")
                                            ValidarDatosFila(IndArticulo)

                                            CalcularTotal()
                                        End If
                                    End If
                                End If

                            Case clsAplicacion.TipoLect.CODIGO_ARTICULO_CANTIDAD_FRASE
                                NuevoCodigo = ""
                                TextoCantidad = ""
                                Cant = 0
                                Concepto = ""

                                ' Fixed-position mode: each field is cut out with Mid from its
                                ' configured start to end position. A field stays empty when the
                                ' reading is shorter than its end position. For example,
                                ' RefIniCB=1 and RefFinCB=6 take the first six characters.
                                If CodigoLeido.Length >= .RefFinCB Then NuevoCodigo = Mid(CodigoLeido, .RefIniCB, .RefFinCB - .RefIniCB + 1)
                                If CodigoLeido.Length >= .CantFinCB Then TextoCantidad = Mid(CodigoLeido, .CantIniCB, .CantFinCB - .CantIniCB + 1)
                                If CodigoLeido.Length >= .ConcFinCB Then Concepto = Mid(CodigoLeido, .ConcIniCB, .ConcFinCB - .ConcIniCB + 1)

                                ' The last CantDecCB digits are decimals. For example, "000250"
                                ' with CantDecCB=2 becomes "0002,50", which is 2.5. The comma is
                                ' read as the decimal separator only under a culture that uses it.
                                ' If there are no more digits than CantDecCB, or they are no
                                ' number, the quantity stays 0.
                                If .CantDecCB < TextoCantidad.Length Then
                                    Double.TryParse(Mid(TextoCantidad, 1, TextoCantidad.Length - .CantDecCB) + _
                                                    "," + Microsoft.VisualBasic.Right(TextoCantidad, .CantDecCB), Cant)
                                End If

                                Dim datosArticulo As New clsDatosArticulo

                                ' The cut-out code is looked up in the reference column. An empty
                                ' or unmatched code gives NArticulo = 0, and nothing is added.
                                datosArticulo.CargarDatosDesdeColumna(NuevoCodigo, _
                                                clsDatosArticulo.ColumnasDatos.Referencia, _
                                                clsDatosArticulo.TiposBusquedas.Identica, _
                                                "", "", "", "", txtNCliente.Text, "", "", False, "", "")

                                ' Rows match on reference, colour and size together. The first
                                ' matching row gets Cant added to its current quantity, and the
                                ' loop stops there.
                                If datosArticulo.NArticulo <> 0 Then
                                    ArticuloEncontrado = False
                                    For Each r As DataGridViewRow In dgConceptos.Rows
                                        If ExtraeCampo(r.Cells(cReferencia.Name).Value, "", "dd/MM/yy") = datosArticulo.Referencia And _
                                           ExtraeCampo(r.Cells(cColor.Name).Value, "", "dd/MM/yy") = datosArticulo.Color And _
                                           ExtraeCampo(r.Cells(cTalla.Name).Value, "", "dd/MM/yy") = datosArticulo.Talla Then
                                            ' The existing cell value is read through
                                            ' TextoNumerico with "0" as its fallback before Cant
                                            ' is added. The sum is written back to the cell.
                                            r.Cells(cCantidad.Name).Value = TextoNumerico(r.Cells(cCantidad.Name).Value, "0", -1, False) + Cant
                                            ArticuloEncontrado = True
                                            ValidarDatosFila(r.Index)
                                            CalcularTotal()
                                            Exit For
                                        End If
                                    Next

                                    If Not ArticuloEncontrado Then
                                        datosArticulo.NMedida = datosArticulo.NMedidaVentaDefecto
                                        datosArticulo.CantidadMedida = datosArticulo.CantidadMedidaVentaDefecto

                                        ' No matching row: a new line is created with the parsed
                                        ' quantity Cant instead of the fixed "1" used in
                                        ' barcode-only mode.
                                        FilaNueva = NuevaFilaConceptos()
                                        AsignarDatosFilaConceptos(FilaNueva, datosArticulo, Cant, "", "")
                                        ValidarDatosFila(FilaNueva)

                                        ' The configured TextoConcepto and the concept text cut
                                        ' from the reading are appended to the article description
                                        ' of the new line only, after a space.
                                        dgConceptos.Rows(FilaNueva).Cells(cArticulo.Name).Value = _
                                                dgConceptos.Rows(FilaNueva).Cells(cArticulo.Name).Value & " " & .TextoConcepto & Concepto

                                        CalcularTotal()
                                    End If
                                End If

                            ' Separator mode: the reading is split on SeparadorCB, and each
                            ' configured index is 1-based, with 0 meaning the field is not used.
                            Case clsAplicacion.TipoLect.CODIGO_INDICE_EXTERNA
                                Referencia = ""
                                Cant = 0

                                If CodigoLeido.Contains(.SeparadorCB) Then

                                    ' Each index must not exceed the number of fields. For
                                    ' example, "A;B;5" split on ";" gives 3 fields, so 3 fields
                                    ' minus 1 = 2, and indexes up to 3 pass. An index of 0 gives
                                    ' -1 and always passes. A reading without the separator is
                                    ' ignored entirely.
                                    If CodigoLeido.Split(.SeparadorCB).Length - 1 >= .IndiceCantCB - 1 And _
                                                CodigoLeido.Split(.SeparadorCB).Length - 1 >= .IndiceRefCB - 1 And _
                                                CodigoLeido.Split(.SeparadorCB).Length - 1 >= .IndiceCodCB - 1 And _
                                                CodigoLeido.Split(.SeparadorCB).Length - 1 >= .IndiceLoteCB - 1 Then
                                        'No hemos utilizado el indice LOTE

                                        If .IndiceCodCB <> 0 Then NuevoCodigo = CodigoLeido.Split(.SeparadorCB)(.IndiceCodCB - 1)
                                        If .IndiceLoteCB <> 0 Then Lote = CodigoLeido.Split(.SeparadorCB)(.IndiceLoteCB - 1)
                                        If .IndiceRefCB <> 0 Then Referencia = CodigoLeido.Split(.SeparadorCB)(.IndiceRefCB - 1)
                                        ' The quantity field is converted through TextoNumerico
                                        ' with "0" as its fallback.
                                        If .IndiceCantCB <> 0 Then Cant = TextoNumerico(CodigoLeido.Split(.SeparadorCB)(.IndiceCantCB - 1), "0", -1, False)

                                        ' With no quantity index, the quantity comes from
                                        ' ObtenerCantidadApliExterna instead of the reading.
                                        If .IndiceCantCB = 0 Then Cant = ObtenerCantidadApliExterna()

                                        Dim datosArticulo As New clsDatosArticulo

                                        ' A non-empty reference takes precedence. Only when it is
                                        ' empty is the code field looked up against the article
                                        ' number column.
                                        If Referencia <> "" Then
                                            datosArticulo.CargarDatosDesdeColumna(Referencia, _
                                                    clsDatosArticulo.ColumnasDatos.Referencia, _
                                                    clsDatosArticulo.TiposBusquedas.Identica, _
                                                    "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                                        Else
                                            datosArticulo.CargarDatosDesdeColumna(NuevoCodigo, _
                                                    clsDatosArticulo.ColumnasDatos.NArticulo, _
                                                    clsDatosArticulo.TiposBusquedas.Identica, _
                                                    "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                                        End If

                                        ' From here, a match or a new line is handled as in the
                                        ' fixed-position mode. A matching row gets Cant added, and
                                        ' otherwise a new line is created with Cant as its
                                        ' quantity.
                                        If datosArticulo.NArticulo <> 0 Then
                                            ArticuloEncontrado = False
                                            For Each r As DataGridViewRow In dgConceptos.Rows
                                                If ExtraeCampo(r.Cells(cReferencia.Name).Value, "", "dd/MM/yy") = datosArticulo.Referencia And _
                                                   ExtraeCampo(r.Cells(cColor.Name).Value, "", "dd/MM/yy") = datosArticulo.Color And _
                                                   ExtraeCampo(r.Cells(cTalla.Name).Value, "", "dd/MM/yy") = datosArticulo.Talla Then
                                                    r.Cells(cCantidad.Name).Value = TextoNumerico(r.Cells(cCantidad.Name).Value, "0", -1, False) + Cant
                                                    ArticuloEncontrado = True
                                                    ValidarDatosFila(r.Index)
                                                    CalcularTotal()
                                                    Exit For
                                                End If
                                            Next

                                            If Not ArticuloEncontrado Then
                                                datosArticulo.NMedida = datosArticulo.NMedidaVentaDefecto
                                                datosArticulo.CantidadMedida = datosArticulo.CantidadMedidaVentaDefecto

                                                IndArticulo = NuevaFilaConceptos()
                                                AsignarDatosFilaConceptos(IndArticulo, datosArticulo, Cant, "", "")
                                                ValidarDatosFila(IndArticulo)

                                                CalcularTotal()
                                            End If
                                        End If
                                    End If
                                End If
                        End Select
                    End With

                    ' The buffer is cleared after any non-empty reading, including one that found
                    ' no article or failed the field checks, so the same reading is never
                    ' processed twice.
                    LectorPuertoSerie.DatosLeidos = ""
                End If

                TimerLectorPuertoSerie.Enabled = True
                TimerLectorPuertoSerie.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dialog is preset with the valued checkbox and the client's stored design. Nothing
    ''' happens unless the dialog ends with ok set.
    ''' </summary>
    Private Sub ImprimirAlbaránToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirAlbaránToolStripMenuItem.Click
        Dim Frm As New dlgTipoImpresion

        Frm.Owner = Me
        Frm.valorado = chValorado.Checked
        ' CargarDiseñoCliente takes the client number from txtNCliente, so the design offered
        ' follows the client currently on the note.
        Frm.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(txtNCliente.Text)

        Frm.ShowDialog()

        If Frm.ok Then
            If Frm.listadoLineas Then
                ' For the line listing, the chosen design decides the route. Designs flagged for
                ' external delivery-note printing go through an ImpresionExterna dataset, and the
                ' rest through clsAlbaranSalida.Imprimir.
                If clsDiseñosImpresion.ImpresionExterna(Frm.NDiseño, clsDiseñosImpresion.TiposImpresiones.Albaran) Then
                    Dim dts As New ImpresionExterna

                    ' The single parameter row carries the chosen design and the valued option
                    ' read back from the dialog's radio button, not the form's checkbox.
                    dts.Parametros.AddParametrosRow(6, CInt(Frm.NDiseño), Frm.rbValorado.Checked, True, "", 0, False, 0, 0)
                    ' The note is identified by series text followed by code text. For example,
                    ' series "A" and code "123" give "A123".
                    dts.Documentos.AddDocumentosRow(cbSerie.Text + lbCodigo.Text)

                    clsDiseñosImpresion.LanzarImpresionExterna(dts)
                Else
                    ' The same series-plus-code key is used here, with PDF given as the export
                    ' format argument.
                    clsAlbaranSalida.Imprimir(cbSerie.Text + lbCodigo.Text, Frm.rbValorado.Checked, True, Frm.NDiseño, True, Nothing, 1, False, ExportFormatType.PortableDocFormat)
                End If
            Else
                ' Options other than the line listing go through ImprimirTablaCruzadaAlbaran, using the summary and
                ' unvalued choices from the dialog.
                ImprimirTablaCruzadaAlbaran(Frm.ImpresionResumen, Frm.SinValorar)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same dialog is reused for the packing list with two of its group boxes hidden. Only ok
    ''' and the chosen NDiseño are read back.
    ''' </summary>
    Private Sub ImprimirPackingListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirPackingListToolStripMenuItem.Click
        Dim Frm As New dlgTipoImpresion

        Frm.Owner = Me

        Frm.GroupBox1.Visible = False
        Frm.gbListadoCuadrante.Visible = False
        Frm.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(txtNCliente.Text)

        Frm.ShowDialog()

        If Frm.ok Then
            ' The packing list uses the same series-plus-code key as the delivery-note print, with
            ' PDF as the export format argument.
            clsAlbaranSalida.ImprimirPackingList(cbSerie.Text + lbCodigo.Text, Frm.NDiseño, True, Nothing, 1, False, ExportFormatType.PortableDocFormat)
        End If

    End Sub

End Class
