' Copies the invoice form's header fields, grids and totals into the Factura object, and handles
' the header events: customer lookup, series and date changes that renumber the invoice, payment
' method, manual due dates and printing. ActualizarDatosClase is the central sync step:
' TotalVencimientos calls it before asking Factura to total the due dates, and it ends with
' Factura.CalcularImportes. Throughout, the full invoice number is cbSerie.Text followed by
' lbNFactura.Text, and ActualizarCodigoFactura is what rewrites that label. Handlers check
' Me.Created so they do nothing while the form is still being built, and the series handler reads
' the Editando flag, which it also clears briefly while putting the previous series back.
Imports GestionComercial.clsDatosArticulo
Imports GestionComercial.ModuloComun
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Se copian los datos de la factura al objeto que la describe.
    ''' </summary>
    Private Sub ActualizarDatosClase()

        ' Each call creates new detail, due-date, tax and VAT tables and refills them from the
        ' grids. Because nothing is appended to old tables, it can be called again and again
        ' without duplicating rows, as TotalVencimientos does after every due-date change.
        Me.Factura.SerieFactura = cbSerie.Text
        ' The stored number is the series text plus the number label. For example, series "A" with
        ' label "123" gives "A123".
        Me.Factura.NFactura() = cbSerie.Text & lbNFactura.Text
        Me.Factura.Fecha() = dtFecha.Value
        Me.Factura.ImprimirObservaciones() = chImprimirObservaciones.Checked
        Me.Factura.Observaciones() = txtObservaciones.Text
        Me.Factura.IvaXLinea() = chIvaXLinea.Checked
        Me.Factura.NCliente() = txtNCliente.Text
        Me.Factura.NombreCliente() = txtCliente.Text
        Me.Factura.Descuento() = chDescuento.Checked
        Me.Factura.Descuento2() = chDescuento2.Checked
        Me.Factura.TipoCalculoDescuentoComercial = cbTipoCalculoDescuentos.SelectedIndex
        ' With no VAT type selected (SelectedIndex -1), both the name and the code become empty
        ' strings instead of reading Text or SelectedValue.
        Me.Factura.NombreTipoIva() = IIf(cbTipoIVA.SelectedIndex < 0, "", cbTipoIVA.Text)
        Me.Factura.NTipoIva() = IIf(cbTipoIVA.SelectedIndex < 0, "", cbTipoIVA.SelectedValue)
        ' The retention name is blanked for index 0 as well as for no selection. The retention
        ' code is blanked only when nothing is selected, so index 0 still stores its
        ' SelectedValue.
        Me.Factura.NombreTipoRetencion() = IIf(cbTipoRetencion.SelectedIndex <= 0, "", cbTipoRetencion.Text)
        Me.Factura.NTipoRetencion() = IIf(cbTipoRetencion.SelectedIndex < 0, "", cbTipoRetencion.SelectedValue)
        Me.Factura.DescuentoProntoPago() = TextoNumerico(txtDtoPPago.Text, "0")
        Me.Factura.TipoFormaPago() = cbFormaPago.SelectedIndex

        ' The amounts are read back as text from the total labels the form displays. They
        ' therefore hold whatever the last on-screen calculation put there, and CalcularImportes
        ' runs on the object only at the end of this method.
        Me.Factura.Importe() = TextoNumerico(lbBase2.Text)
        Me.Factura.ImporteDescuentoProntoPago() = TextoNumerico(lbImporteDto.Text)
        Me.Factura.GastosSuplidos() = TextoNumerico(txtPortes.Text)
        Me.Factura.BaseImponible() = TextoNumerico(lbBase.Text)
        Me.Factura.ImporteIva() = TextoNumerico(lbImporteIVA.Text)
        Me.Factura.ImporteRetencion() = TextoNumerico(lbImporteRetencion.Text)
        Me.Factura.ImporteRecargo() = TextoNumerico(lbImporteRecargo.Text)
        Me.Factura.Total() = TextoNumerico(lbTotal.Text)
        Me.Factura.TotalVencimientos() = TextoNumerico(lblTotalVencim.Text)
        Me.Factura.Devolucion() = ckDevolucion.Checked
        Me.Factura.NFacturaRectificada() = txtNFacturaRectificar.Text
        Me.Factura.NMotivoDevolucionDefecto() = cbMotivoDevolucionDefecto.SelectedValue

        Me.Factura.DireccionEnvio() = cbDirecciones.Text
        Me.Factura.DireccionEntrega() = txtDireccion.Text
        Me.Factura.CPostal() = txtCodPostal.Text
        Me.Factura.Poblacion() = txtPoblacion.Text
        Me.Factura.Provincia() = txtProvincia.Text
        Me.Factura.Pais() = txtPais.Text

        ' Only the FormaPago type keeps the payment code and name from the labels. Any other type
        ' is normalised to Contado, with both fields blank.
        If Me.Factura.TipoFormaPago = clsFacturaSalida.TiposFormasPago.FormaPago Then
            Me.Factura.NFormaPago = lbNFPago.Text
            Me.Factura.NombreFormaPago = lbFPago.Text
        Else
            Me.Factura.NFormaPago = ""
            Me.Factura.NombreFormaPago = ""
            Me.Factura.TipoFormaPago = clsFacturaSalida.TiposFormasPago.Contado
        End If

        Me.Factura.NCuentaBancaria() = ExtraeCampo(cbCuentas.SelectedValue)
        Me.Factura.NombreCuentaBancaria() = cbCuentas.Text
        Me.Factura.IBANCuentaBancaria() = lbIBANCuenta.Text
        Me.Factura.EntidadCuentaBancaria() = txtEntidadCuenta.Text
        Me.Factura.OficinaCuentaBancaria() = txtOficinaCuenta.Text
        Me.Factura.DCCuentaBancaria() = txtDCCuenta.Text
        Me.Factura.CuentaCuentaBancaria() = txtCuentaCuenta.Text
        Me.Factura.EnviarCopiaCliente() = chEnviarCopiaCliente.Checked

        ' Copy delivery codes are 1 for e-mail, 2 for post, 3 for fax and 0 for no copy. The
        ' e-mail address and fax number are written only for their own type. If the box is checked
        ' but no option is selected, the previous TipoEnvioCopiaCliente on the object is left as
        ' it was.
        If chEnviarCopiaCliente.Checked Then
            If rbEnvioEMail.Checked Then
                Me.Factura.TipoEnvioCopiaCliente = 1
                Me.Factura.EmailEnvioCliente = Me.txtEmailEnvioCliente.Text
            ElseIf rbEnvioCorreoPostal.Checked Then
                Me.Factura.TipoEnvioCopiaCliente = 2
            ElseIf rbEnvioFax.Checked Then
                Me.Factura.TipoEnvioCopiaCliente = 3
                Me.Factura.FaxEnvioCliente = Me.txtFaxEnvioCliente.Text
            End If
        Else
            Me.Factura.TipoEnvioCopiaCliente = 0
        End If

        Me.Factura.EnviarCopiaRepresentante() = chEnviarCopiaRepresentante.Checked

        Me.Factura.IncluirEnIntrastat() = ckIncluirEnIntrastat.Checked
        Me.Factura.NNaturalezaTransaccionIntrastat() = lbNNaturalezaTransaccionIntrastat.Text
        Me.Factura.NombreNaturalezaTransaccionIntrastat() = lbNombreNaturalezaTransaccionIntrastat.Text
        Me.Factura.NModoTransporteIntrastat() = lbNModoTransporteIntrastat.Text
        Me.Factura.NombreModoTransporteIntrastat() = lbNombreModoTransporteIntrastat.Text
        Me.Factura.NPuertoIntrastat() = lbNPuertoIntrastat.Text
        Me.Factura.NombrePuertoIntrastat() = lbNombrePuertoIntrastat.Text
        Me.Factura.NIncotermIntrastat() = lbNIncotermIntrastat.Text
        Me.Factura.NombreIncotermIntrastat() = lbNombreIncotermIntrastat.Text
        Me.Factura.NRegimenEstadisticoIntrastat() = lbNRegimenEstadisticoIntrastat.Text
        Me.Factura.NombreRegimenEstadisticoIntrastat() = lbNombreRegimenEstadisticoIntrastat.Text

        ' A representative is stored only when the moduloRepresentantes setting is on. Otherwise
        ' the field is forced to an empty string.
        If moduloRepresentantes Then Me.Factura.NRepresentante = ExtraeCampo(cbRepresentante.SelectedValue) Else Me.Factura.NRepresentante = ""

        Me.Factura.ImprimirRepresentante = ckImprimirRepresentante.Checked

        '20/02/2007

        Me.Factura.dtDetalleFactura = New dsAplicacion.DetalleFacturaSalidaDataTable
        Me.Factura.dtTasas = New dsAplicacion.TasasDocumentosDataTable

        'Montamos datatable con el detalle de lineas de los albaranes.
        For Each fila As DataGridViewRow In dgConceptos.Rows
            ' The grid's new-row placeholder is skipped. Each real row is turned into a data row
            ' by AsignarDatosTablaFila, and its values are copied into the new detail table
            ' through ItemArray.
            If Not fila.IsNewRow Then Me.Factura.dtDetalleFactura.Rows.Add(AsignarDatosTablaFila(fila).ItemArray)
        Next

        '23/10/2014
        'Montamos datatable con el detalle de vencimientos.
        Me.Factura.dtVencimientos = New dsAplicacion.VencimientosDataTable
        For Each fila As DataGridViewRow In dgVencimientos.Rows
            If Not fila.IsNewRow Then
                ' Each due-date row stores its number, date and amounts, the class as text and as
                ' the number from clsAlbaranSalida.NumeroClaseVencimiento, and the grid row's Tag.
                ' CDate needs the date cell to hold text that parses as a date.
                Me.Factura.dtVencimientos.AddVencimientosRow( _
                TextoNumerico(fila.Cells(cNumero.Name).Value), _
                CDate(fila.Cells(cFecha.Name).Value), _
                TextoNumerico(fila.Cells(cTotal.Name).Value), _
                CStr(fila.Cells(cClase.Name).Value), _
                clsAlbaranSalida.NumeroClaseVencimiento(CStr(fila.Cells(cClase.Name).Value)), _
                TextoNumerico(fila.Cells(cTotalDivisa.Name).Value), _
                fila.Tag _
                )
            End If
        Next

        'Montamos datatbale con el detalle de tasas.

        Me.Factura.dtTasas = New dsAplicacion.TasasDocumentosDataTable
        For Each fila As DataGridViewRow In dgConceptos.Rows
            ' The taxes of each invoice line live in the Tag of its cTasas cell as a table. Every
            ' tax row is copied with the line's article number and grid row index, which link it
            ' back to its line.
            If fila.Cells(cTasas.Name).Tag IsNot Nothing Then
                Dim dt As New dsAplicacion.TasasDocumentosDataTable
                dt = CType(fila.Cells(cTasas.Name).Tag, dsAplicacion.TasasDocumentosDataTable) 'Nuevo 04/06/2012
                For Each f As Data.DataRow In dt.Rows
                    Me.Factura.dtTasas.AddTasasDocumentosRow(fila.Cells(cNArticulo.Index).Value, f("NTasa"), f("Nombre"), f("Precio"), fila.Index)
                Next
            End If
        Next

        'Montamos datatable con el detalle de impuestos
        Me.Factura.dtIva = New dsAplicacion.IvaDataTable
        ' The VAT breakdown grid is copied row by row. Numeric cells go through TextoNumerico, and
        ' the type code and name are taken as they are.
        For Each fila As DataGridViewRow In lstIva.Rows
            If Not fila.IsNewRow Then
                Me.Factura.dtIva.AddIvaRow( _
                fila.Cells(Me.cNTipoIvaDetIva.Name).Value, _
                fila.Cells(Me.cNombreTipoIvaDetIva.Name).Value, _
                TextoNumerico(fila.Cells(Me.cBaseImponibleDetIva.Name).Value), _
                TextoNumerico(fila.Cells(Me.cCuotaIvaDetIva.Name).Value), _
                TextoNumerico(fila.Cells(Me.cCuotaRecargoDetIva.Name).Value), _
                TextoNumerico(fila.Cells(CTotalDetIva.Name).Value))
            End If
        Next

        ' Runs only after all four tables are filled, so the object's calculation sees the current
        ' lines, due dates, taxes and VAT rows.
        Me.Factura.CalcularImportes()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Cancelar()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim dlgTipoImpresionFact As New dlgTipoImpresionFact
        Dim dtTempo As New DataTable

        ' Looks up the print design of the customer on the stored invoice. The number is quoted
        ' with its apostrophes doubled. If the invoice has not been saved yet, no row comes back
        ' and the dialog keeps its own default design.
        ConsultaSQL("SELECT Clientes.NDiseño " & _
        "FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente WHERE Facturas.NFactura='" & Replace(Me.cbSerie.Text & Me.lbNFactura.Text, "'", "''") & "'", dtTempo)

        If dtTempo.Rows.Count > 0 Then dlgTipoImpresionFact.NDiseño = ExtraeCampo(dtTempo.Rows(0)("NDiseño"))

        If dlgTipoImpresionFact.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' A design marked for external printing is sent as a parameter set naming this single
            ' invoice. Otherwise the built-in Imprimir runs with the type, language, design and
            ' grouping chosen in the dialog.
            If clsDiseñosImpresion.ImpresionExterna(dlgTipoImpresionFact.NDiseño, clsDiseñosImpresion.TiposImpresiones.Factura) Then
                Dim Parametros As New ImpresionExterna
                Parametros.Parametros.AddParametrosRow(9, CInt(dlgTipoImpresionFact.NDiseño), True, True, "", 0, False, 0, 0)
                Parametros.Documentos.AddDocumentosRow(Me.cbSerie.Text & Me.lbNFactura.Text)
                clsDiseñosImpresion.LanzarImpresionExterna(Parametros)
            Else
                clsFacturaSalida.Imprimir(Me.cbSerie.Text & Me.lbNFactura.Text, dlgTipoImpresionFact.TipoImpresion, dlgTipoImpresionFact.IdiomaImpresion, dlgTipoImpresionFact.NDiseño, True, False, Nothing, dlgTipoImpresionFact.Agrupar, False, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter with a code loads that customer. Enter on an empty box opens the customer search
    ''' instead.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not txtNCliente.Text = "" Then
                Me.CargarDatosCliente()
                ' A code whose length is not exactly MaxLength after loading counts as not found,
                ' so valid customer codes must fill the field completely. A customer rejected by
                ' the risk check has already been told why.
                If txtNCliente.Text.Length <> txtNCliente.MaxLength Then
                    If Not mClienteRechazadoPorRiesgo Then MsgBox("No existe el cliente especificado", MsgBoxStyle.Exclamation)
                    txtNCliente.Focus()
                End If
            Else
                Me.btnBuscarCliente.PerformClick()
            End If
        End If
    End Sub

    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        Buscador.ShowDialog()

        ' If the search dialog closes without a choice, Codigo stays empty and the current
        ' customer is left alone.
        If Not Buscador.Codigo = "" Then
            txtNCliente.Text = Buscador.Codigo
            txtCliente.Text = Buscador.Nombre
            Me.CargarDatosCliente()
        End If
    End Sub

    Private Sub btnClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        Dim frmCli As New frmClientes

        frmCli.Owner = Me
        frmCli.ShowDialog()
        If frmCli.ok Then
            txtNCliente.Text = frmCli.codigo
            txtCliente.Text = frmCli.nombre
            Me.CargarDatosCliente()
        End If
    End Sub

    ''' <summary>
    ''' Created is false until the form's window exists. This keeps events raised while the combos
    ''' are filled during load from renumbering the invoice.
    ''' </summary>
    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged

        If Me.Created Then

            'Comprobamos que no es una modificación y se ha cambiado de serie.
            If Editando Then

                'Generamos nuevo código de factura.
                If Not Me.Factura.NFacturaModificando = "" Then
                    ' An invoice being modified already has a number, so the user must confirm a
                    ' series change because the renumbering can leave gaps.
                    If MsgBox("Si cambia la serie de una factura modificada puede dejar huecos en la facturación." & _
                    "¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ActualizarCodigoFactura(True)
                    Else
                        'No queremos cambiar la serie de una factura 'modificada' vamos a dejar la serie anterior seleccionada
                        Editando = False
                        ' Editando is cleared so that the SelectedIndexChanged raised by restoring
                        ' the text skips the renumbering branch, and it is set again afterwards.
                        cbSerie.Text = Factura.SerieFactura
                        Editando = True
                    End If
                Else
                    ActualizarCodigoFactura(True)
                End If

                ' When the series shares its numbering with delivery notes, the invoice takes the
                ' number of the first detail line that has a delivery note. The label drops the
                ' series prefix: series "A" and delivery note "A123" give the label "123". The
                ' lines come from Factura.dtDetalleFactura, so they are as of the last
                ' ActualizarDatosClase.
                Dim numeracion As Boolean = clsFacturaSalida.MismaNumeracionAlbaranFactura(cbSerie.Text)

                If numeracion Then
                    Dim bFactura As Boolean = False

                    For Each fila As dsAplicacion.DetalleFacturaSalidaRow In Me.Factura.dtDetalleFactura
                        If Not fila.NAlbaran = "" Then
                            Me.Factura.NFactura = fila.NAlbaran
                            Me.lbNFactura.Text = Mid(fila.NAlbaran, cbSerie.Text.Length + 1)
                            bFactura = True
                            Exit For
                        End If
                    Next

                    ' No line has a delivery note, so the previous series is restored without
                    ' re-entering this branch and the number is worked out again for it.
                    If Not bFactura Then
                        MsgBox("La serie seleccionada está ligada a la numeración de los albaranes de la misma serie. No puede crear una factura de esta serie sin un albarán asociado.", MsgBoxStyle.Exclamation)
                        Editando = False
                        cbSerie.Text = Factura.SerieFactura
                        Editando = True
                        ActualizarCodigoFactura(True)
                    End If
                End If
            End If

            CargarIVASerie() 'Esto debe hacerse antes que los calculos de totales

            ' The proforma label is shown only while the selected series equals SerieProforma.
            If cbSerie.Text = SerieProforma Then
                Me.lbProforma.Visible = True
            Else
                Me.lbProforma.Visible = False
            End If

        End If
    End Sub

    Private Sub CargarIVASerie()
        Dim ds As New DataSet
        'Cargamos el iva de la serie para hacerlo posteriormente coincidir con el iva
        ConsultaSQL("Select * from SeriesFacturas Where Serie='" & Replace(cbSerie.Text, "'", "''") & "'", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            ' The series' VAT type is forced only when both ForzarIVA and OcultarSerie are true.
            ' ExtraeCampo returns 0 for a missing value, which leaves the current VAT type
            ' unchanged.
            If ExtraeCampo((ds.Tables(0).Rows(0).Item("ForzarIVA")), 0) = True And ExtraeCampo((ds.Tables(0).Rows(0).Item("OcultarSerie")), 0) = True Then
                Me.cbTipoIVA.SelectedValue = ExtraeCampo((ds.Tables(0).Rows(0).Item("NIVA")), 0)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets the number label. If series plus the date's two year digits differs from the first
    ''' three characters of the number being modified, a new code comes from AsignarCodigo.
    ''' Otherwise the original number is kept. In both cases the first character (the series) is
    ''' dropped. For a new invoice NFacturaModificando is empty, so the comparison always fails and
    ''' a new code is requested.
    ''' </summary>
    Private Sub ActualizarCodigoFactura(ByVal ComprobarHuecos As Boolean)

        If Not Me.Factura Is Nothing Then
            If cbSerie.Text & dtFecha.Value.ToString("yy") <> Mid(Factura.NFacturaModificando, 1, 3) Then
                Me.lbNFactura.Text = Mid(clsFacturaSalida.AsignarCodigo(cbSerie.Text, dtFecha.Value, ComprobarHuecos, Factura.NFactura), 2)
            ElseIf cbSerie.Text & dtFecha.Value.ToString("yy") = Mid(Factura.NFacturaModificando, 1, 3) Then
                ' Keeps the original number when only things other than the series and the year
                ' changed, so editing an invoice does not use up a new number.
                Me.lbNFactura.Text = Mid(Me.Factura.NFacturaModificando, 2)
            End If
        End If
    End Sub


    Private Sub dtFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged
        'El código de serie sólo es actualizado cuando se trate de una nueva factura o cuando cambie la fecha.
        If Me.Created Then
            ' The invoice is renumbered, without a gap check, only when the number already exists
            ' as a stored invoice or when its first two characters no longer match the year of the
            ' new date. Due dates are regenerated on every date change.
            If clsFacturaSalida.ExisteFactura(Me.cbSerie.Text & Me.lbNFactura.Text) Or Mid(Me.lbNFactura.Text, 1, 2) <> dtFecha.Value.ToString("yy") Then
                Me.ActualizarCodigoFactura(False)
            End If
            GenerarVencimientos()
        End If
    End Sub

    '26/02/2007
    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Shows or hides the discount column, then gives every real line either the customer's default
    ''' discount or an empty value. Each line's amount and commission are recalculated before the
    ''' invoice total.
    ''' </summary>
    Private Sub chDescuento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDescuento.CheckedChanged

        If chDescuento.Checked Then
            Me.dgConceptos.Columns(cDto.Name).Visible = True
        Else
            Me.dgConceptos.Columns(cDto.Name).Visible = False
        End If

        ActualizarTipoCalculoDescuento()

        For Each fila As DataGridViewRow In dgConceptos.Rows
            If Not fila.IsNewRow Then
                If chDescuento.Checked Then
                    If Not fila.IsNewRow Then fila.Cells(cDto.Name).Value = Me.Factura.DescuentoDefectoCliente
                Else
                    fila.Cells(Me.cDto.Name).Value = ""
                End If

                Me.CalcularImporteFila(fila.Index)
                Me.ActualizarComisionFila(fila.Index)
            End If
        Next

        Me.CalcularTotal()

    End Sub

    ''' <summary>
    ''' The panel for choosing how two discounts combine appears only when both discounts are on.
    ''' The amount-after-first-discount column is shown only for calculation type index 1.
    ''' </summary>
    Private Sub ActualizarTipoCalculoDescuento()

        If chDescuento.Checked And chDescuento2.Checked Then
            PanelTipoCalculoDescuento.Visible = True

            If cbTipoCalculoDescuentos.SelectedIndex = 1 Then
                cImporteConDto1.Visible = True
            Else
                cImporteConDto1.Visible = False
            End If

        Else
            PanelTipoCalculoDescuento.Visible = False
            cImporteConDto1.Visible = False
        End If

    End Sub
    Private Sub frmDetalleFactura_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is removed again on every resize.
        Me.ControlBox = False
    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged

        ' Index 1 shows the fields and buttons for a specific payment method. Any change of method
        ' regenerates the due dates.
        If cbFormaPago.SelectedIndex = 1 Then
            Me.lbNFPago.Visible = True
            Me.lbFPago.Visible = True
            Me.btnBuscarFPago.Visible = True
            Me.btnFPago.Visible = True
        Else
            Me.lbNFPago.Visible = False
            Me.lbFPago.Visible = False
            Me.btnBuscarFPago.Visible = False
            Me.btnFPago.Visible = False
        End If
        Me.GenerarVencimientos()
    End Sub

    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        Buscador.ShowDialog()

        If Not Buscador.Codigo = "" Then
            lbNFPago.Text = Buscador.Codigo
            lbFPago.Text = Buscador.Nombre
        End If
        ' The search dialog is disposed once its code and name have been read.
        Buscador.Dispose()
    End Sub

    Private Sub btnFPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim dlg As New dlgFpago
        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.Ok Then
            lbNFPago.Text = dlg.FPago
            lbFPago.Text = dlg.Descripcion
        End If
        dlg.Dispose()
    End Sub


    Private Sub btnAñadirVto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirVto.Click

        Dim ds As New DataSet
        ' A due date can be added only when the customer code exists in Clientes.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(Me.txtNCliente.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim NuevoVto As Integer = dgVencimientos.Rows.Add()
        ' The number is the row count after adding. With two rows already present and no
        ' placeholder row, the new one gets 3.
        dgVencimientos.Rows(NuevoVto).Cells(cNumero.Name).Value = dgVencimientos.Rows.Count
        ' The date is stored as dd/MM/yyyy text, which ActualizarDatosClase turns back into a date
        ' with CDate. A new row starts as a cash payment for zero.
        dgVencimientos.Rows(NuevoVto).Cells(cFecha.Name).Value = Format(Me.dtFecha.Value, "dd/MM/yyyy")
        dgVencimientos.Rows(NuevoVto).Cells(cTotal.Name).Value = 0
        dgVencimientos.Rows(NuevoVto).Cells(cClase.Name).Value = "Contado"
        TotalVencimientos()

    End Sub
    Private Sub TotalVencimientos()
        ActualizarDatosClase() 'Actualizo datos de la clase antes de calcular el total real de vencimientods.
        Me.Factura.CalcularTotalVencimientos()
        ' The label takes the object's total as a plain string, and the next sync reads it back
        ' through TextoNumerico.
        Me.lblTotalVencim.Text = CStr(Me.Factura.TotalVencimientos)
    End Sub

    Private Sub btnEliminarVto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarVto.Click
        Dim ds As New DataSet

        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(Me.txtNCliente.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente válido", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If dgVencimientos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If MsgBox("¿Está seguro de eliminar el vencimiento actual?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            'se elimina la/s fila/s seleccionada/s en el grid
            While dgVencimientos.SelectedRows.Count > 0
                ' The loop always removes the first selected row. The placeholder new row cannot
                ' be removed, so it is deselected to let the selection empty and the loop end.
                If dgVencimientos.SelectedRows(0).IsNewRow = False Then
                    dgVencimientos.Rows.Remove(dgVencimientos.SelectedRows(0))
                Else
                    dgVencimientos.SelectedRows(0).Selected = False
                End If
            End While

            'una vez eliminadas las filas se recorre renumerando los números de vencimientos
            For Each Fila As DataGridViewRow In dgVencimientos.Rows
                ' Remaining due dates are renumbered 1, 2, 3… by grid position, so deletions leave
                ' no gaps in the numbering.
                Fila.Cells(cNumero.Name).Value = Fila.Index + 1
            Next

            ' después de eliminar el vencimiento se actualiza el importe total de los vencimientos.
            TotalVencimientos()
        Else
            Exit Sub
            'no hacer nada
        End If

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. It runs only when attached with AddHandler, and then it
    ''' recalculates the total for the new VAT type.
    ''' </summary>
    Private Sub cbTipoIVA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.CalcularTotal()
    End Sub

    ''' <summary>
    ''' A change of retention type recalculates the invoice total.
    ''' </summary>
    Private Sub cbTipoRetencion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoRetencion.SelectedIndexChanged
        Me.CalcularTotal()
    End Sub
End Class
