' Saves and prints the outgoing customer order edited in the dialog, and handles choosing its
' customer. Guardar validates the form and stops at the first problem. It then copies the controls
' into the Pedido object through ActualizarDatosClase and stores it. It may offer to create
' supplier orders for missing stock, and finally reloads the order and locks the form.
' CalcularTotal reuses the same copy-and-recalculate pair, so ActualizarDatosClase is called both
' when saving and whenever totals are refreshed. Printing picks a report layout per customer, and
' an order loaded from dsXMLPedidoPDACargar is stored only long enough to print it.
Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each validation step shows a message and leaves without saving. Nothing is written until
    ''' every check has passed, the risk and address confirmations have been accepted, and
    ''' Pedido.Guardar succeeds.
    ''' </summary>
    Private Sub Guardar()

        Dim dtArticulosNecesidades As dsAplicacion.ArticulosNecesidadesDataTable

        Dim dsConsulta As New DataSet()

        Dim drConceptos As DataGridViewRow

        Dim dgrFilaVencim As DataGridViewRow

        Dim NErrores As String

        Dim bFalta As Boolean

        Dim PedidoModificando As clsPedidoSalida

        Dim respuesta As MsgBoxResult

        Dim i As Int32

        Dim frmNecesidades As dlgGenerarPedidosOrdenesArticulos

        If ckNuevoCliente.Checked = False Then
            ' Single quotes in the typed number are doubled so the value stays inside the SQL
            ' literal. An empty result means the customer number does not exist.
            ConsultaSQL("SELECT NCliente FROM Clientes WHERE NCliente='" & txtNCliente.Text.Replace("'", "''") & "'", dsConsulta)
            If dsConsulta.Tables(0).Rows.Count = 0 Then
                MsgBox("Debe elegir un cliente para este pedido", MsgBoxStyle.Exclamation)
                txtNCliente.Focus()
                Exit Sub
            End If

            If txtCliente.Text.Trim = "" Then
                MsgBox("El nombre del cliente no ha sido especificado.", MsgBoxStyle.Information)
                txtCliente.Focus()
                Exit Sub
            End If
        End If

        ' Liberar el control que está siendo editado (comprueba formato)
        Me.dgConceptos.EndEdit()
        Me.dgVencimientos.EndEdit()

        ' ValidateChildren runs after EndEdit so the committed cell values are validated, which
        ' sets the ErrorText read by the row checks below.
        Me.ValidateChildren()


        drConceptos = New DataGridViewRow

        ' The first line with an ErrorText is selected and scrolled into view before stopping, so
        ' the user lands on the faulty row.
        For Each drConceptos In dgConceptos.Rows
            If Not drConceptos.IsNewRow Then
                If drConceptos.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle del pedido. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    drConceptos.Selected = True
                    dgConceptos.FirstDisplayedCell = drConceptos.Cells(0)
                    Exit Sub
                End If
            End If
        Next

        If chValorado.Checked Then
            ' When the second payment option is selected, a payment method name is required.
            ' Orders that are not valued skip all payment and due-date checks.
            If cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
                MsgBox("Debe introducir la forma de pago del pedido", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If chValorado.Checked Then
            For Each dgrFilaVencim In Me.dgVencimientos.Rows
                If Not dgrFilaVencim.IsNewRow Then
                    If dgrFilaVencim.ErrorText <> "" Then
                        MsgBox("Atención: Algún vencimiento no está indicado correctamente." & vbNewLine & "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            Next

            ' Both labels must hold numbers for CDbl to succeed. For example, a total of 100
            ' against due dates of 60 and 30 (sum 90) blocks the save.
            If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
                MsgBox("Atención: La suma de vencimientos no coincide con el total del pedido", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If chEnviarCopiaCliente.Checked Then
            If rbEnvioEMail.Checked Then
                If Me.txtEmailEnvioCliente.Text = "" Then
                    MsgBox("Atención: Debe especificar el correo electrónico para el envío del pedido al cliente", MsgBoxStyle.Exclamation)
                    txtEmailEnvioCliente.Focus()
                    Exit Sub
                End If
            ElseIf rbEnvioFax.Checked Then
                If txtFaxEnvioCliente.Text = "" Then
                    MsgBox("Atención: Debe especificar el fax para el envío del pedido al cliente", MsgBoxStyle.Exclamation)
                    txtFaxEnvioCliente.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Pedido must be refreshed from the controls and recalculated before the risk check,
        ' because that check reads Pedido.Total.
        Call ActualizarDatosClase()
        Call ActualizarDatosControlesCalculados()

        If Me.lbRiesgoExcedido.Tag = True Then
            ' The stored version of the order being edited is loaded so its total can be compared
            ' with the new one. The risk limit only matters when the total changed and is
            ' positive. An order saved again with the same total, or with a zero total, passes
            ' even if the risk flag is set.
            PedidoModificando = New clsPedidoSalida(Me.Pedido.NPedidoModificando)
            If Me.Pedido.Total <> PedidoModificando.Total And Me.Pedido.Total > 0 Then
                ' PermitirRiesgo decides between asking for confirmation and refusing outright.
                If clsPedidoSalida.PermitirRiesgo Then
                    If MsgBox("El riesgo del cliente ha sido excedido. ¿Está seguro de guardar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = vbNo Then Exit Sub
                Else
                    MsgBox("El riesgo del cliente ha sido excedido. No se puede guardar el pedido.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
        End If

        If ckNuevoCliente.Checked = False Then
            ' A warning, not a block. The user may keep an address that is not among the
            ' customer's stored shipping addresses.
            If Not clsCliente.ComprobarDireccionEnvioClienteExiste(Me.Pedido.NCliente, Me.Pedido.DireccionEnvio, Me.Pedido.DireccionEntrega, Me.Pedido.CPostal, Me.Pedido.Poblacion, Me.Pedido.Provincia, Me.Pedido.Pais) Then
                If MsgBox("La dirección de envio del pedido es distinta a las direcciones de envío del cliente." & vbNewLine & "¿Está seguro de guardar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = vbNo Then Exit Sub
            End If
        End If

        NErrores = ""

        ' These three flags mirror the radio buttons even when no copy is sent to the customer,
        ' unlike TipoEnvioCopiaCliente, which is 0 in that case.
        Me.Pedido.PorCorreo = rbEnvioCorreoPostal.Checked
        Me.Pedido.PorEmail = rbEnvioEMail.Checked
        Me.Pedido.PorFax = rbEnvioFax.Checked

        ' On failure, the message text collected in NErrores is shown and the form stays editable.
        If Not Me.Pedido.Guardar(NErrores, False, True) Then
            MsgBox(NErrores, MsgBoxStyle.Information)
            Exit Sub
        End If

        bFalta = False

        ' Needs the supplier-orders permission, plus either the production permission or the
        ' production module being off.
        If ValidarPermiso("PEDIDOS PROVEEDOR", "", False) And (ValidarPermiso("MODULO PRODUCCION", "", False) Or Not moduloProduccion) Then
            If Not Aplicacion.OmitirPedidosProveedor Then

                ' Stays No unless the user answers Yes, so the needs dialog opens only on an
                ' explicit Yes.
                respuesta = MsgBoxResult.No

                ' In this mode the grid rows are checked one by one and the loop stops at the
                ' first line without enough stock. The question and the needs table come only
                ' after such a line is found. In the other mode the needs table is built first,
                ' and the question appears only if it has rows.
                If Aplicacion.CargarStockDisponibleAlbaranarPedidos And Aplicacion.ControlarPrioridadPedidos And Not moduloProduccion Then
                    For i = 0 To dgConceptos.Rows.Count - 1
                        If Not dgConceptos.Rows(i).IsNewRow Then
                            bFalta = ComprobarStockDisponibleFila(i, False)
                            If bFalta Then Exit For
                        End If
                    Next

                    If bFalta Then
                        respuesta = MsgBox("¿Quiere generar pedidos a proveedores con los artículos del pedido sin disponibilidad?", MsgBoxStyle.YesNo)
                        dtArticulosNecesidades = clsPedidoSalida.GenerarTablaNecesidadesStockArticulosPedido(Me.Pedido.NPedidoModificando)
                    End If
                Else
                    dtArticulosNecesidades = clsPedidoSalida.GenerarTablaNecesidadesStockArticulosPedido(Me.Pedido.NPedidoModificando)

                    If dtArticulosNecesidades.Rows.Count > 0 Then bFalta = True

                    If bFalta Then respuesta = MsgBox("¿Quiere generar pedidos a proveedores " & IIf(moduloProduccion, "u órdenes de producción ", "") & "con las necesidades de stock de los artículos del pedido?", MsgBoxStyle.YesNo)
                End If

                If respuesta = MsgBoxResult.Yes Then
                    frmNecesidades = New dlgGenerarPedidosOrdenesArticulos
                    frmNecesidades.Owner = Me

                    frmNecesidades.dtArticulosNecesidades = dtArticulosNecesidades

                    frmNecesidades.OrigenPedidos = True

                    frmNecesidades.ShowDialog()
                End If
            End If
        End If

        ' The order is reloaded by number so the form shows what was actually stored. Editing is
        ' then turned off.
        Me.Pedido = New clsPedidoSalida(Me.Pedido.NPedidoModificando)

        Call ActualizarDatosControles()
        Call Habilitar(False)
    End Sub

    ''' <summary>
    ''' Rebuilds all of Pedido's header fields and child tables (lines, taxes, due dates, IVA) from
    ''' the controls, then recalculates its amounts. It runs on every save and on every
    ''' CalcularTotal call.
    ''' </summary>
    Private Sub ActualizarDatosClase()

        Dim drConceptos As DataGridViewRow
        Dim dtTasas As dsAplicacion.TasasDocumentosDataTable
        Dim rwTasa As DataRow

        Me.Pedido.SeriePedido = Me.cbSerie.Text

        If Not VersionRepresentantes Then
            ' Outside the representatives version, the order number is the series text followed by
            ' the code. For example, series "A" and code "0012" give "A0012".
            Me.Pedido.NPedido = cbSerie.Text & lbCodigo.Text
        Else
            Me.Pedido.NPedido = lbCodigo.Text
        End If

        Me.Pedido.NPedidoCliente = txtNPedidoCliente.Text
        Me.Pedido.FechaPedido = dtFecha.Value
        Me.Pedido.FechaEntrega = dtFechaEntrega.Value
        Me.Pedido.Estado = lbEstado.Text
        Me.Pedido.Observaciones = txtObservaciones.Text
        Me.Pedido.ObservacionesInternas = txtObservacionesInternas.Text

        Me.Pedido.IvaXLinea = chIvaXLinea.Checked

        ' The same tariff combo feeds either the tariff-group number or the tariff number,
        ' depending on the application mode.
        If Aplicacion.FuncionamientoGruposTarifas Then
            Me.Pedido.NGrupoTarifa = CInt(Me.cbTarifas.SelectedValue)
        Else
            Me.Pedido.NTarifa = CInt(Me.cbTarifas.SelectedValue)
        End If

        Me.Pedido.NDivisa = CInt(Me.cbDivisa.SelectedValue)
        Me.Pedido.FactorConversionDivisa = TextoNumerico(txtFactorConversion.Text, "0", -1, False)

        Me.Pedido.NCliente = txtNCliente.Text
        Me.Pedido.NombreCliente = txtCliente.Text

        Me.Pedido.Valorado = chValorado.Checked
        Me.Pedido.Descuento = chDescuento.Checked
        Me.Pedido.Descuento2 = chDescuento2.Checked
        Me.Pedido.TipoCalculoDescuentoComercial = Me.cbTipoCalculoDescuentos.SelectedIndex

        Me.Pedido.NombreTipoIva = IIf(cbTipoIVA.SelectedIndex < 0, "", cbTipoIVA.Text)
        Me.Pedido.NTipoIva = IIf(cbTipoIVA.SelectedIndex < 0, "", cbTipoIVA.SelectedValue)
        Me.Pedido.NombreTipoRetencion = IIf(cbTipoRetencion.SelectedIndex <= 0, "", cbTipoRetencion.Text)
        Me.Pedido.NTipoRetencion = IIf(cbTipoRetencion.SelectedIndex < 0, "", cbTipoRetencion.SelectedValue)

        Me.Pedido.DescuentoProntoPago = TextoNumerico(txtDtoPPago.Text, "0", -1, False)

        Me.Pedido.TipoFormaPago = CType(cbFormaPago.SelectedIndex, clsPedidoSalida.TiposFormasPago)

        Me.Pedido.Devolucion = Me.ckDevolucion.Checked
        Me.Pedido.NMotivoDevolucionDefecto = Me.cbMotivoDevolucionDefecto.SelectedValue

        Me.Pedido.NTransportista = ExtraeCampo(Me.cbTransportista.SelectedValue, "", "dd/MM/yy")
        Me.Pedido.NombreTransportista = cbTransportista.Text

        Me.Pedido.DireccionEnvio = cbDirecciones.Text
        Me.Pedido.DireccionEntrega = txtDireccion.Text
        Me.Pedido.CPostal = txtCodPostal.Text
        Me.Pedido.Poblacion = txtPoblacion.Text
        Me.Pedido.Provincia = txtProvincia.Text
        Me.Pedido.Pais = txtPais.Text

        Me.Pedido.ObservacionesEnvio = Me.txtObservacionesEnvio.Text
        Me.Pedido.ImprimirObservaciones = Me.chImprimirObservaciones.Checked
        Me.Pedido.CopiarObservacionesAlAlbaran = Me.chCopiarObservacionesAlAlbaran.Checked
        Me.Pedido.NuevoClienteRepresentante = ckNuevoCliente.Checked

        Me.Pedido.EnviarCopiaCliente = Me.chEnviarCopiaCliente.Checked
        ' Copy-delivery codes: 0 means no copy, 1 e-mail, 2 post, 3 fax. The e-mail address or fax
        ' number is only copied for its own method.
        If chEnviarCopiaCliente.Checked Then
            If rbEnvioEMail.Checked Then
                Me.Pedido.TipoEnvioCopiaCliente = 1
                Me.Pedido.EmailEnvioCliente = Me.txtEmailEnvioCliente.Text
            ElseIf rbEnvioCorreoPostal.Checked Then
                Me.Pedido.TipoEnvioCopiaCliente = 2
            ElseIf rbEnvioFax.Checked Then
                Me.Pedido.TipoEnvioCopiaCliente = 3
                Me.Pedido.FaxEnvioCliente = Me.txtFaxEnvioCliente.Text
            End If
        Else
            Me.Pedido.TipoEnvioCopiaCliente = 0
        End If

        Me.Pedido.EnviarCopiaRepresentante = Me.chEnviarCopiaRepresentante.Checked

        ' Any payment type other than FormaPago is stored as Contado, with an empty method number
        ' and name.
        If Me.Pedido.TipoFormaPago = clsPedidoSalida.TiposFormasPago.FormaPago Then
            Me.Pedido.NFormaPago = Me.lbNFPago.Text
            Me.Pedido.NombreFormaPago = Me.lbFPago.Text
        Else
            Me.Pedido.NFormaPago = ""
            Me.Pedido.NombreFormaPago = ""
            Me.Pedido.TipoFormaPago = clsPedidoSalida.TiposFormasPago.Contado
        End If

        If Not VersionRepresentantes Then
            Me.Pedido.NRepresentante = ExtraeCampo(Me.cbRepresentante.SelectedValue, "", "dd/MM/yy")
        Else
            Me.Pedido.NRepresentante = NRepresentanteActual
        End If

        Me.Pedido.NCuentaBancaria = ExtraeCampo(Me.cbCuentas.SelectedValue, "", "dd/MM/yy")
        Me.Pedido.NombreCuentaBancaria = Me.cbCuentas.Text
        Me.Pedido.IBANCuentaBancaria = lbIBANCuenta.Text
        Me.Pedido.EntidadCuentaBancaria = Me.txtEntidadCuenta.Text
        Me.Pedido.OficinaCuentaBancaria = Me.txtOficinaCuenta.Text
        Me.Pedido.DCCuentaBancaria = Me.txtDCCuenta.Text
        Me.Pedido.CuentaCuentaBancaria = Me.txtCuentaCuenta.Text

        ' The child tables are created afresh on each call, so repeated recalculations replace the
        ' lines instead of appending duplicates.
        Me.Pedido.dtDetallePedido = New dsAplicacion.DetallePedidoSalidaDataTable

        Me.Pedido.dtTasas = New dsAplicacion.TasasDocumentosDataTable
        Me.Pedido.dtTasasDivisa = New dsAplicacion.TasasDocumentosDataTable

        For Each drConceptos In dgConceptos.Rows
            If Not drConceptos.IsNewRow Then

                ' Each line's values are copied into the detail table as an item array. Its taxes,
                ' kept in the cTasas cell Tag, are linked to the line by the row Tag and the grid
                ' index.
                Me.Pedido.dtDetallePedido.Rows.Add(AsignarDatosTablaFila(drConceptos).ItemArray)
                If Not drConceptos.Cells(Me.cTasas.Name).Tag Is Nothing Then
                    dtTasas = New dsAplicacion.TasasDocumentosDataTable
                    dtTasas = CType(drConceptos.Cells(Me.cTasas.Name).Tag, dsAplicacion.TasasDocumentosDataTable)

                    For Each rwTasa In dtTasas.Rows
                        Me.Pedido.dtTasas.AddTasasDocumentosRow(drConceptos.Tag, rwTasa!NTasa, rwTasa!Nombre, rwTasa!Precio, drConceptos.Index)
                        ' The currency copy of each tax multiplies the price by the conversion
                        ' factor. For example, a price of 2 with factor 1.1 gives 2.2.
                        Me.Pedido.dtTasasDivisa.AddTasasDocumentosRow(drConceptos.Tag, rwTasa!NTasa, rwTasa!Nombre, CDec(rwTasa!Precio) * Me.Pedido.FactorConversionDivisa, drConceptos.Index)
                    Next
                End If


            End If
        Next

        Me.Pedido.dtVencimientos = New dsAplicacion.VencimientosDataTable

        Dim drVencimientos As DataGridViewRow

        For Each drVencimientos In dgVencimientos.Rows
            If Not drVencimientos.IsNewRow Then
                ' Blank or non-numeric cells go through TextoNumerico before the casts. The class
                ' number is derived from the class text by
                ' clsAlbaranSalida.NumeroClaseVencimiento.
                Me.Pedido.dtVencimientos.AddVencimientosRow( _
                                CType(TextoNumerico(drVencimientos.Cells(Me.cNumero.Name).Value, "0", -1, False), Int32), _
                                CType(drVencimientos.Cells(Me.cFecha.Name).Value, Date), _
                                CType(TextoNumerico(drVencimientos.Cells(Me.cTotal.Name).Value, "0", -1, False), Decimal), _
                                CType(drVencimientos.Cells(Me.cClase.Name).Value, String), _
                                clsAlbaranSalida.NumeroClaseVencimiento(CType(drVencimientos.Cells(Me.cClase.Name).Value, String)), _
                                CType(TextoNumerico(drVencimientos.Cells(Me.cTotalDivisa.Name).Value, "0", -1, False), Decimal), _
                                "" _
                            )
            End If
        Next

        Me.Pedido.dtIva = New dsAplicacion.IvaDataTable

        Dim drIva As DataGridViewRow

        For Each drIva In lstIva.Rows
            If Not drIva.IsNewRow Then
                Me.Pedido.dtIva.AddIvaRow( _
                drIva.Cells(cNTipoIvaDetIva.Name).Value, _
                drIva.Cells(cNombreTipoIvaDetIva.Name).Value, _
                CType(TextoNumerico(drIva.Cells(cBaseImponibleDetIva.Name).Value, "0", -1, False), Decimal), _
                CType(TextoNumerico(drIva.Cells(cCuotaIvaDetIva.Name).Value, "0", -1, False), Decimal), _
                CType(TextoNumerico(drIva.Cells(cCuotaRecargoDetIva.Name).Value, "0", -1, False), Decimal), _
                CType(TextoNumerico(drIva.Cells(CTotalDetIva.Name).Value, "0", -1, False), Decimal) _
                )
            End If
        Next

        ' Amounts are computed only after every table has been rebuilt, so the totals reflect the
        ' current grid contents.
        Me.Pedido.CalcularImportes()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim frmTipoListado As dlgTipoListadoPedido
        Dim NPedido As String
        Dim frmTipoListadoCli As dlgTipoListadoPedido

        ' An order loaded from dsXMLPedidoPDACargar is marked archived and stored first. The print
        ' calls receive only the order number, so the stored record is what gets printed. The
        ' order is deleted again afterwards.
        If Not IsNothing(dsXMLPedidoPDACargar) Then
            Me.Pedido.Archivado = True
            Me.Pedido.Guardar("", False, True)

            If Not moduloSinTallaColor Then
                frmTipoListado = New dlgTipoListadoPedido
                frmTipoListado.Owner = Me

                ' The report layout starts from the design assigned to the current customer
                ' number.
                frmTipoListado.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(txtNCliente.Text)

                frmTipoListado.ShowDialog()

                If frmTipoListado.ok Then
                    ' Line listings pass the remaining-quantities option. Otherwise the
                    ' cross-table report is printed, with its second argument telling whole-order
                    ' listings apart.
                    If frmTipoListado.listadoLineas Then
                        clsPedidoSalida.Imprimir(Me.Pedido.NPedido, True, Not frmTipoListado.SinValorar, frmTipoListado.NDiseño, True, False, Nothing, False, ExportFormatType.PortableDocFormat, frmTipoListado.rbCantidadesRestantes.Checked, "")
                    Else
                        If frmTipoListado.listadoPedido Then
                            clsPedidoSalida.ImprimirTablaCruzada(Me.Pedido.NPedido, True, True, False, Nothing, False, ExportFormatType.PortableDocFormat, frmTipoListado.ImpresionResumen)
                        Else
                            clsPedidoSalida.ImprimirTablaCruzada(Me.Pedido.NPedido, False, True, False, Nothing, False, ExportFormatType.PortableDocFormat, frmTipoListado.ImpresionResumen)
                        End If
                    End If
                End If
            Else

                frmTipoListadoCli = New dlgTipoListadoPedido
                frmTipoListadoCli.Owner = Me
                frmTipoListadoCli.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(txtNCliente.Text)
                frmTipoListadoCli.ShowDialog()

                If frmTipoListadoCli.ok Then
                    ' In this branch the remaining-quantities argument is always False.
                    clsPedidoSalida.Imprimir(Me.Pedido.NPedido, True, Not frmTipoListadoCli.SinValorar, frmTipoListadoCli.NDiseño, True, False, Nothing, False, ExportFormatType.PortableDocFormat, False, "")
                End If
            End If

            clsPedidoSalida.Eliminar(Me.Pedido.NPedido)

        Else
            ' The representatives version prints by the bare code, matching the unprefixed number
            ' that ActualizarDatosClase stores in that mode.
            If VersionRepresentantes Then
                NPedido = lbCodigo.Text
            Else
                NPedido = Me.Pedido.NPedido
            End If

            If Not moduloSinTallaColor Then

                frmTipoListado = New dlgTipoListadoPedido
                frmTipoListado.Owner = Me
                frmTipoListado.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(txtNCliente.Text)
                frmTipoListado.ShowDialog()

                If frmTipoListado.ok Then
                    If frmTipoListado.listadoLineas Then
                        clsPedidoSalida.Imprimir(NPedido, True, Not frmTipoListado.SinValorar, frmTipoListado.NDiseño, True, False, Nothing, False, ExportFormatType.PortableDocFormat, frmTipoListado.rbCantidadesRestantes.Checked, "")
                    Else
                        If frmTipoListado.listadoPedido Then
                            clsPedidoSalida.ImprimirTablaCruzada(NPedido, True, True, False, Nothing, False, ExportFormatType.PortableDocFormat, frmTipoListado.ImpresionResumen)
                        Else
                            clsPedidoSalida.ImprimirTablaCruzada(NPedido, False, True, False, Nothing, False, ExportFormatType.PortableDocFormat, frmTipoListado.ImpresionResumen)
                        End If
                    End If
                End If
            Else
                frmTipoListadoCli = New dlgTipoListadoPedido
                frmTipoListadoCli.Owner = Me
                frmTipoListadoCli.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(txtNCliente.Text)
                frmTipoListadoCli.ShowDialog()

                If frmTipoListadoCli.ok Then
                    clsPedidoSalida.Imprimir(NPedido, True, Not frmTipoListadoCli.SinValorar, frmTipoListadoCli.NDiseño, True, False, Nothing, False, ExportFormatType.PortableDocFormat, frmTipoListadoCli.rbCantidadesRestantes.Checked, "")
                End If
            End If
        End If
    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        ' Enter with a number loads that customer. Enter with an empty box opens the search dialog
        ' instead.
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text <> "" Then
                CargarDatosCliente()
                ' An empty number box after loading means the customer was not found or was rejected
                ' by the risk check.
                If txtNCliente.Text = "" Then
                    ' No extra message is shown when the customer was rejected for risk.
                    If Not mClienteRechazadoPorRiesgo Then MsgBox("No existe el cliente especificado", MsgBoxStyle.Exclamation)
                    txtNCliente.Focus()
                End If
            Else
                Me.btnBuscar.PerformClick()
            End If
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim bdlg As New dlgBuscador

        bdlg.TipoBuscador = dlgBuscador.Buscadores.Clientes
        bdlg.Owner = Me

        bdlg.Cargar = True

        bdlg.ShowDialog()

        ' An empty code from the search leaves the customer fields untouched. Otherwise the number
        ' and name are filled before loading the rest of the customer data.
        If bdlg.Codigo <> "" Then
            txtNCliente.Text = bdlg.Codigo
            txtCliente.Text = bdlg.Nombre

            CargarDatosCliente()
        End If
    End Sub

    Private Sub btnClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        Dim frmCli As New frmClientes
        frmCli.Owner = Me
        frmCli.ShowDialog()
        ' Only a form closed with ok transfers its code and name to the order.
        If frmCli.ok Then
            txtNCliente.Text = frmCli.codigo
            txtCliente.Text = frmCli.nombre
            CargarDatosCliente()
        End If
    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub CalcularTotal()
        ' While BloqueoCalculos is set, no copy to Pedido or recalculation happens.
        If BloqueoCalculos Then Exit Sub
        Call ActualizarDatosClase()
        Call ActualizarDatosControlesCalculados()
    End Sub

    Private Sub chValorado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        ' Toggling the valued option refreshes the state of the valuation controls.
        EstadoControlesValoraciones()
    End Sub
End Class
