' Builds standalone detail-line records from grid rows and turns serial-port scans into new lines
' in the dgConceptos grid. A timer polls the port's buffer while this form is the active MDI
' child. Each read is matched to an article in one of two ways, chosen by the application's
' reading mode: as a barcode, or as a fixed-position string holding reference, quantity and
' concept. On a match, a concept row is filled and validated, then amounts and totals are
' recalculated. The buffer is then cleared. A combo box sets the text that empty origin cells
' show.
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the row from a brand-new typed table without adding it to that table, so the row is
    ''' detached and the caller must add it to a real table. Text columns and numeric columns are
    ''' filled from cells through two different helpers.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetalleAlbaranEntradaRow
        Dim Tabla As New dsAplicacion.DetalleAlbaranEntradaDataTable
        Dim NuevaFila As dsAplicacion.DetalleAlbaranEntradaRow = Tabla.NewDetalleAlbaranEntradaRow

        'ACTUALIZA EL RESTO DE LAS COLUMNAS 
        NuevaFila.NombreOrigen = ExtraeCampo(FilaGrid.Cells(cOrigen.Name).Value, "", "dd/MM/yy")
        ' Origen and NTipoIva are both derived from the same cell values whose text is also stored
        ' in NombreOrigen and NombreTipoIva.
        NuevaFila.Origen = clsAlbaranSalidaP.NumeroOrigenArticulo(FilaGrid.Cells(cOrigen.Name).Value)
        ' The article number is taken from the grid row's Tag, not from a cell, so rows whose Tag
        ' was never set get Nothing as the default.
        NuevaFila.NArticulo = ModuloComun.TextoNumerico(FilaGrid.Tag, Nothing, -1, False)
        NuevaFila.Referencia = ExtraeCampo(FilaGrid.Cells(cReferencia.Name).Value, "", "dd/MM/yy")
        NuevaFila.CodBarras = ExtraeCampo(FilaGrid.Cells(cCodBarras.Name).Value, "", "dd/MM/yy")
        NuevaFila.CodBarras2 = ExtraeCampo(FilaGrid.Cells(cCodBarras2.Name).Value, "", "dd/MM/yy")
        NuevaFila.ReferenciaCliente = ExtraeCampo(FilaGrid.Cells(cReferenciaCliente.Name).Value, "", "dd/MM/yy")
        NuevaFila.CodBarrasCliente = ExtraeCampo(FilaGrid.Cells(cCodBarrasCliente.Name).Value, "", "dd/MM/yy")
        NuevaFila.ReferenciaProveedor = ExtraeCampo(FilaGrid.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy")
        NuevaFila.CodBarrasProveedor = ExtraeCampo(FilaGrid.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy")
        NuevaFila.Concepto = ExtraeCampo(FilaGrid.Cells(cArticulo.Name).Value, "", "dd/MM/yy")
        NuevaFila.Color = ExtraeCampo(FilaGrid.Cells(cColor.Name).Value, "", "dd/MM/yy")
        NuevaFila.NLote = ExtraeCampo(FilaGrid.Cells(cNLote.Name).Value, "", "dd/MM/yy")
        NuevaFila.Talla = ExtraeCampo(FilaGrid.Cells(cTalla.Name).Value, "", "dd/MM/yy")
        ' Numeric columns pass "0" as the default, whereas NArticulo passes Nothing.
        NuevaFila.Cantidad = ModuloComun.TextoNumerico(FilaGrid.Cells(cCantidad.Name).Value, "0", -1, False)
        NuevaFila.NMedida = ExtraeCampo(FilaGrid.Cells(CMedida.Name).Value, "", "dd/MM/yy")
        NuevaFila.CantidadMedida = ModuloComun.TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0", -1, False)
        NuevaFila.Precio = TextoNumerico(FilaGrid.Cells(cPrecio.Name).Value, "0", -1, False)
        NuevaFila.Dto = ModuloComun.TextoNumerico(FilaGrid.Cells(cDto.Name).Value, "0", -1, False)
        NuevaFila.Importe = TextoNumerico(FilaGrid.Cells(cImporte.Name).Value, "0", -1, False)
        NuevaFila.NombreTipoIva = ExtraeCampo(FilaGrid.Cells(cTipoIva.Name).Value, "", "dd/MM/yy")
        NuevaFila.NTipoIva = clsAlbaranSalidaP.NumeroTipoIva(FilaGrid.Cells(cTipoIva.Name).Value)
        NuevaFila.NPedido = ExtraeCampo(FilaGrid.Cells(cNPedido.Name).Value, "", "dd/MM/yy")

        Return NuevaFila

    End Function

    Private Sub lbTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTotal.Click

    End Sub

    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        'EXTRAE LA LECTURA DEL PUERTOSERIE, BUSCA EL ARTICULO Y CREA UNA LINEA DE CONCEPTOS CON EL ARTICULO
        If Not Principal.ActiveMdiChild Is Nothing Then
            If Principal.ActiveMdiChild Is Me Then
                ' The timer is halted while a read is processed and turned back on at the end of
                ' this block, whether or not anything was read.
                Me.TimerLectorPuertoSerie.Stop()
                Me.TimerLectorPuertoSerie.Enabled = False

                'SI SE HA LEIDO ALGO
                If LectorPuertoSerie.DatosLeidos <> "" Then
                    ' The raw read is limited to this character set before any lookup.
                    Dim DatosLeido As String = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!%$", 1, -1)

                    Dim clsApp As New clsAplicacion
                    Select Case clsApp.TipoLecturaCB
                        Case clsAplicacion.TipoLect.Codigo_de_Barras
                            Dim DatosArticulo As New clsDatosArticulo
                            ' The first lookup is an exact match on the main barcode column,
                            ' filtered by the supplier number in txtNProveedor. If it finds
                            ' nothing, the second barcode column is tried.
                            DatosArticulo.CargarDatosDesdeColumna(DatosLeido, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                            If DatosArticulo.NArticulo <> 0 Then
                                DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                                DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                                'Busca y crea/modifica la fila de conceptos del DG con el artículo
                                Dim NFila As Integer = NuevaFilaConceptos()
                                ' Each barcode scan adds its line with a quantity of "1", using
                                ' the article's default sales measure.
                                AsignarDatosFilaConceptos(NFila, DatosArticulo, "1", "", "Artículo")
                                ValidarDatosFila(NFila)

                                'Recalcula los subtotales de los conceptos introducidos
                                CalcularImporte()
                                CalcularTotal()
                            Else
                                ' This is the fallback lookup on the second barcode column. If
                                ' this one also fails, nothing is added and the read is discarded
                                ' when the buffer is cleared.
                                DatosArticulo.CargarDatosDesdeColumna(DatosLeido, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                                If DatosArticulo.NArticulo <> 0 Then
                                    DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                                    DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                                    'Busca y crea/modifica la fila de conceptos del DG con el artículo
                                    Dim NFila As Integer = NuevaFilaConceptos()
                                    AsignarDatosFilaConceptos(NFila, DatosArticulo, "1", "", "Artículo")
                                    ValidarDatosFila(NFila)

                                    'Recalcula los subtotales de los conceptos introducidos
                                    CalcularImporte()
                                    CalcularTotal()
                                End If
                            End If
                        Case clsAplicacion.TipoLect.Referencia_Cantidad_Concepto

                            Dim Referencia As Object = ""
                            Dim Cantidad As String = ""
                            Dim CantidadConvertida As Double = 0
                            Dim Concepto As String = ""


                            ' Each field is cut out only if the read reaches that field's end
                            ' position; otherwise the field stays empty. Mid is 1-based. For
                            ' example, with RefIniCB=1 and RefFinCB=6, the read "ABC123000250"
                            ' gives Referencia "ABC123".
                            If DatosLeido.Length >= clsApp.RefFinCB Then
                                Referencia = Mid(DatosLeido, clsApp.RefIniCB, clsApp.RefFinCB - clsApp.RefIniCB + 1)
                            End If

                            If DatosLeido.Length >= clsApp.CantFinCB Then
                                Cantidad = Mid(DatosLeido, clsApp.CantIniCB, clsApp.CantFinCB - clsApp.CantIniCB + 1)
                            End If

                            If DatosLeido.Length >= clsApp.ConcFinCB Then
                                Concepto = Mid(DatosLeido, clsApp.ConcIniCB, clsApp.ConcFinCB - clsApp.ConcIniCB + 1)
                            End If

                            ' CantDecCB is the number of implied decimal digits. For example,
                            ' Cantidad "000250" with CantDecCB=2 becomes "0002,50". If Cantidad is
                            ' not longer than CantDecCB, the quantity stays 0.
                            If clsApp.CantDecCB < Cantidad.Length Then
                                Dim TextoCantidad As String = Mid(Cantidad, 1, Cantidad.Length - clsApp.CantDecCB) + "," + Microsoft.VisualBasic.Right(Cantidad, clsApp.CantDecCB)
                                ' The comma is inserted as the decimal separator, so both
                                ' IsNumeric and the implicit conversion to Double depend on the
                                ' current culture reading a comma that way.
                                If IsNumeric(TextoCantidad) Then CantidadConvertida = TextoCantidad
                            End If

                            Dim DatosArticulo As New clsDatosArticulo
                            ' The article is looked up by exact reference. If there is no match,
                            ' no line is added.
                            DatosArticulo.CargarDatosDesdeColumna(Referencia, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                            If DatosArticulo.NArticulo <> 0 Then
                                DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                                DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto

                                'Busca y crea/modifica la fila de conceptos del DG con el artículo
                                Dim NFila As Integer = NuevaFilaConceptos()
                                ' The parsed quantity is passed here, rather than the fixed "1"
                                ' used in barcode mode.
                                AsignarDatosFilaConceptos(NFila, DatosArticulo, CantidadConvertida, "", "Artículo")
                                ValidarDatosFila(NFila)
                                ' The configured TextoConcepto prefix and the scanned concept are
                                ' appended to the article text after the row has been validated.
                                dgConceptos.Rows.Item(NFila).Cells(cArticulo.Name).Value = dgConceptos.Rows.Item(NFila).Cells(cArticulo.Name).Value & " " & clsApp.TextoConcepto & Concepto

                                'Recalcula los subtotales de los conceptos introducidos
                                CalcularImporte()
                                CalcularTotal()
                            End If


                    End Select

                    ' The buffer is cleared after every processed read, whether or not an article
                    ' was found, so the same read is never handled twice.
                    LectorPuertoSerie.DatosLeidos = ""

                End If

                Me.TimerLectorPuertoSerie.Enabled = True
                Me.TimerLectorPuertoSerie.Start()
            End If
        End If

    End Sub

    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        ' Because this event is handled, the grid does not show its default error dialog. Setting
        ' Cancel cancels the operation that failed.
        e.Cancel = True
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub cbOrigenDefecto_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOrigenDefecto.SelectedIndexChanged
        ' The Created check skips changes fired while the form is still being built. A negative
        ' SelectedIndex means nothing is selected, so the previous default is kept.
        If Me.Created Then
            If Not Me.cbOrigenDefecto.SelectedIndex < 0 Then
                ' Setting NullValue makes empty origin cells display the chosen text.
                Me.dgConceptos.Columns(Me.cOrigen.Name).DefaultCellStyle.NullValue = Me.cbOrigenDefecto.Text
            End If
        End If
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub
End Class
