' Runs the order dialog's edit cycle and loads a customer's defaults into it. The buttons call
' Nuevo, Modificar and Cancelar, which switch editing on or off through Habilitar; Cancelar then
' either clears the form with Limpiar or reloads the saved order from its number.
' CargarDatosCliente looks up the typed customer and copies its data into both the controls and
' Me.Pedido. For an order that is not IMPORTADO, it first runs a risk check that can reject the
' customer. Me.Pedido is the shared state, and an empty NPedidoModificando marks an order that has
' never been saved.
Imports GestionComercial.ModuloComun

Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only CargarDatosCliente writes this. It is reset to False on every call and set to True only
    ''' when the risk check rejects the customer, which separates a rejected customer from an empty
    ''' or unknown number.
    ''' </summary>
    Private mClienteRechazadoPorRiesgo As Boolean = False

#Region "Eventos formularios"

    Private Sub dlgPedido_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box is hidden again each time the form changes
        ' size. Closing is left to btnCerrar, which Habilitar disables while editing.
        Me.ControlBox = False
    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub



#End Region

#Region "Metodos"


    ''' <summary>
    ''' Does nothing when the number is empty. The number is trimmed and left-padded with zeros to
    ''' MaxLength before the lookup, so with MaxLength 6 an entry of "42" searches for "000042", and
    ''' the stored code then replaces the typed text. An unknown customer clears both fields and
    ''' returns focus to the number.
    ''' </summary>
    Private Sub CargarDatosCliente()
        ' Cleared first so that a rejection from an earlier call is not carried into this one.
        mClienteRechazadoPorRiesgo = False
        If txtNCliente.Text <> "" Then
            Dim ds As New DataSet
            ConsultaSQL("SELECT NCliente as Codigo,Clientes.PedValorado,Clientes.DtoProntoPago,Clientes.Dto,Clientes.Dto2, Clientes.Nombre, Clientes.NIVA, Clientes.NRetencion, Clientes.ObservacionesPedido,Clientes.ImprimirObservacionesPedido,Clientes.AvisoObservacionesPedido,Clientes.CopiarObservacionesAlAlbaran, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Clientes.FPago, Representantes.Nombre As Representante, Clientes.NRepresentante,Clientes.NombreComercial, Clientes.NIF, Clientes.EMail, Clientes.Fax, Clientes.Telefono, Clientes.NTarifa, Clientes.NGrupoTarifa " & _
                        " FROM Clientes LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago " & _
                        " LEFT OUTER JOIN Representantes ON CLientes.NRepresentante=Representantes.Nrepresentante" & _
                        " WHERE NCliente = '" & SqlStr(Trim(txtNCliente.Text).PadLeft(txtNCliente.MaxLength, "0"c)) & "'", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Codigo"))
                txtCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"))
                ' An imported order refreshes only payment, contact, maturities, bank accounts and
                ' addresses. Discounts, tax, rate and lines stay as imported, and no risk check
                ' runs.
                If Me.Pedido.Estado = "IMPORTADO" Then
                    cbFormaPago.SelectedIndex = ExtraeCampo(ds.Tables(0).Rows(0)("FPago"), 0)
                    Me.Pedido.NCliente = txtNCliente.Text
                    Me.Pedido.NombreComercialCliente = ExtraeCampo(ds.Tables(0).Rows(0)("NombreComercial"))
                    Me.Pedido.NIF = ExtraeCampo(ds.Tables(0).Rows(0)("NIF"))
                    Me.Pedido.Email = ExtraeCampo(ds.Tables(0).Rows(0)("Email"))
                    txtEmailEnvioCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Email"))
                    Me.Pedido.Fax = ExtraeCampo(ds.Tables(0).Rows(0)("Fax"))
                    Me.Pedido.Telefono = ExtraeCampo(ds.Tables(0).Rows(0)("Telefono"))

                    GenerarVencimientos()
                    CargarComboCuentasBancarias(txtNCliente.Text)
                    CargaComboDirecciones(ExtraeCampo(ds.Tables(0).Rows(0)("Codigo")))

                    ' Payment index 1 shows the panel with the customer's CPago code and
                    ' description. Any other index hides the panel.
                    If cbFormaPago.SelectedIndex = 1 Then
                        pFPago.Visible = True
                        lbNFPago.Text = ExtraeCampo(ds.Tables(0).Rows(0)("CPago"))
                        lbFPago.Text = ExtraeCampo(ds.Tables(0).Rows(0)("FormaPago"))
                    Else
                        pFPago.Visible = False
                    End If
                Else
                    ' Re-entering the customer already on the order asks before overwriting.
                    ' Answering No returns with only the code and name fields above refreshed.
                    If Me.Pedido.NCliente = txtNCliente.Text Then
                        If MsgBox("¿Quiere volver a cargar los datos predeterminados del cliente y sobreescribir los especificados en el documento?", vbYesNo) = vbNo Then Exit Sub
                    End If

                    ' Assigned before the risk check. On rejection it is blanked again together
                    ' with both text fields.
                    Me.Pedido.NCliente = txtNCliente.Text

                    ' The check is given the order document type, an amount of 0 and the
                    ' PermitirRiesgo setting. When it returns True nothing else is loaded, so the
                    ' earlier tax, discount and line values stay as they were.
                    If clsCliente.ExisteRiesgoCliente(txtNCliente.Text, clsPedidoSalida.PermitirRiesgo, clsCliente.TiposDocumentosCliente.Pedido, 0D, True) = True Then
                        txtNCliente.Text = ""
                        txtCliente.Text = ""
                        Me.Pedido.NCliente = ""
                        mClienteRechazadoPorRiesgo = True
                        Exit Sub
                    End If

                    chValorado.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("PedValorado"), False)
                    cbTipoIVA.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0)("NIVA"), "")
                    ' Runs after the customer's tax type is set, so a series that forces its own
                    ' tax type wins over the customer's.
                    CargarIVASerie()
                    txtDtoPPago.Text = ExtraeCampo(ds.Tables(0).Rows(0)("DtoProntoPago"), 0)
                    cbFormaPago.SelectedIndex = ExtraeCampo(ds.Tables(0).Rows(0)("FPago"), 0)
                    cbTipoRetencion.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0)("NRetencion"), "")
                    CargaComboDirecciones(ExtraeCampo(ds.Tables(0).Rows(0)("Codigo")))
                    txtObservaciones.Text = ExtraeCampo(ds.Tables(0).Rows(0)("ObservacionesPedido"))
                    chImprimirObservaciones.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("ImprimirObservacionesPedido"), True)
                    chCopiarObservacionesAlAlbaran.Checked = ExtraeCampo(ds.Tables(0).Rows(0)("CopiarObservacionesAlAlbaran"), True)
                    ' The observations pop up only when the customer has the warning flag and the
                    ' text is not empty.
                    If ExtraeCampo(ds.Tables(0).Rows(0)("AvisoObservacionesPedido"), False) And txtObservaciones.Text <> "" Then MsgBox(txtObservaciones.Text, vbInformation, )

                    ' The column that fills the rate combo depends on whether rate groups are in
                    ' use; a null value becomes 0.
                    If Aplicacion.FuncionamientoGruposTarifas = True Then
                        cbTarifas.SelectedValue = CInt(ExtraeCampo(ds.Tables(0).Rows(0)("NGrupoTarifa"), 0))
                    Else
                        cbTarifas.SelectedValue = CInt(ExtraeCampo(ds.Tables(0).Rows(0)("NTarifa"), 0))
                    End If

                    Me.Pedido.DescuentoDefectoCliente = ExtraeCampo(ds.Tables(0).Rows(0)("Dto"), 0)
                    Me.Pedido.Descuento2DefectoCliente = ExtraeCampo(ds.Tables(0).Rows(0)("Dto2"), 0)

                    Me.Pedido.NombreComercialCliente = ExtraeCampo(ds.Tables(0).Rows(0)("NombreComercial"))
                    Me.Pedido.NIF = ExtraeCampo(ds.Tables(0).Rows(0)("NIF"))
                    Me.Pedido.Email = ExtraeCampo(ds.Tables(0).Rows(0)("Email"))
                    txtEmailEnvioCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Email"))
                    Me.Pedido.Fax = ExtraeCampo(ds.Tables(0).Rows(0)("Fax"))
                    Me.Pedido.Telefono = ExtraeCampo(ds.Tables(0).Rows(0)("Telefono"))

                    ' Each check box mirrors whether the matching default discount is nonzero. For
                    ' example, Dto 5 checks chDescuento and Dto2 0 unchecks chDescuento2.
                    If Me.Pedido.DescuentoDefectoCliente <> 0 Then
                        chDescuento.Checked = True
                    Else
                        chDescuento.Checked = False
                    End If
                    If Me.Pedido.Descuento2DefectoCliente <> 0 Then
                        chDescuento2.Checked = True
                    Else
                        chDescuento2.Checked = False
                    End If

                    ' The test is Count > 1 because the grid keeps its new-row placeholder, which
                    ' the loop also skips. With only that row there is nothing to reprice and the
                    ' total is not recalculated.
                    If dgConceptos.Rows.Count > 1 Then
                        For Each fila As DataGridViewRow In dgConceptos.Rows
                            If Not fila.IsNewRow Then
                                fila.Cells(cDto2.Name).Value = Me.Pedido.Descuento2DefectoCliente
                                fila.Cells(cDto.Name).Value = Me.Pedido.DescuentoDefectoCliente
                                Dim DArt As New clsDatosArticulo
                                ' Each line's article is reloaded by reference, passing the new
                                ' customer number. Only a found article (NArticulo > 0) overwrites
                                ' the row, but every line has its amount and commission
                                ' recalculated with the discounts written just above.
                                DArt.CargarDatosDesdeColumna(fila.Cells(cReferencia.Name).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, , , False, , )
                                If DArt.NArticulo > 0 Then AsignarDatosFilaConceptos(fila.Index, DArt, , cReferencia.Name)
                                CalcularImporteFila(fila.Index, Me.Pedido.VisualizarDivisaEmpresa)

                                ActualizarComisionFila(fila.Index)

                            End If
                        Next
                        CalcularTotal()
                    End If


                    If cbFormaPago.SelectedIndex = 1 Then
                        pFPago.Visible = True
                        lbNFPago.Text = ExtraeCampo(ds.Tables(0).Rows(0)("CPago"))
                        lbFPago.Text = ExtraeCampo(ds.Tables(0).Rows(0)("FormaPago"))
                    Else
                        pFPago.Visible = False
                    End If

                    ' If the customer's tax type matches no item, the combo ends with no
                    ' selection, so the first item is chosen when one exists.
                    If cbTipoIVA.SelectedIndex < 0 And cbTipoIVA.Items.Count > 0 Then cbTipoIVA.SelectedIndex = 0

                    ' If the retention combo is still on its first item after the customer's value
                    ' was applied, the type flagged Predefinido=1 is selected instead, when there
                    ' is one.
                    If cbTipoRetencion.SelectedIndex = 0 Then
                        Dim ds2 As New DataSet
                        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", ds2)
                        If ds2.Tables(0).Rows.Count > 0 Then
                            cbTipoRetencion.SelectedValue = ExtraeCampo(ds2.Tables(0).Rows(0)("NRetencion"), "")
                        End If
                    End If

                    ' Representative data loads only when VersionRepresentantes is False. An empty
                    ' representative name, meaning no match in the outer join, selects the first
                    ' item, and the copy-to-representative option follows whichever representative
                    ' ends up selected.
                    If VersionRepresentantes = False Then
                        If ExtraeCampo(ds.Tables(0).Rows(0)("Representante")) <> "" Then
                            cbRepresentante.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0)("NRepresentante"), "")
                        Else
                            cbRepresentante.SelectedIndex = 0
                        End If
                        Dim objRepresentante As New clsRepresentante("")
                        chEnviarCopiaRepresentante.Checked = objRepresentante.CargaOpcionEnvioRepresentante(cbRepresentante.SelectedValue, 0)
                    End If

                    ' Maturities and bank accounts are built after payment method, discounts and
                    ' totals are set.
                    GenerarVencimientos()
                    CargarComboCuentasBancarias(txtNCliente.Text)

                    ' Focus goes to the lines grid only when both MismaNumeracion and
                    ' DescomponerPedidos are on; otherwise it goes to the series.
                    If Aplicacion.MismaNumeracion = True And Aplicacion.DescomponerPedidos = True Then
                        dgConceptos.Focus()
                    Else
                        Me.cbSerie.Focus()
                    End If

                End If
            Else
                txtCliente.Text = ""
                txtNCliente.Text = ""
                txtNCliente.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' The UNION ALL puts a blank row with NDireccion -1 in front, so the combo always offers a
    ''' no-address choice even for a customer without delivery addresses. An empty number leaves the
    ''' combo unchanged. CargarDireccionEntregaCliente runs only after the new data source is bound.
    ''' </summary>
    Private Sub CargaComboDirecciones(ByVal NCliente As String)
        Dim dt As New DataTable
        If NCliente <> "" Then
            ConsultaSQL("SELECT '' AS Nombre , -1 AS NDireccion " & _
                        " UNION ALL" & _
                        " Select Nombre,NDireccion" & _
                        " FROM DireccionesEntregaCliente" & _
                        " WHERE (NCliente = '" & SqlStr(NCliente) & "')", dt)
            cbDirecciones.DisplayMember = "Nombre"
            cbDirecciones.ValueMember = "NDireccion"
            cbDirecciones.DataSource = dt

            CargarDireccionEntregaCliente()
        End If
    End Sub

    ''' <summary>
    ''' True enters editing: the data groups, grid, Save and Cancel are enabled, while New, Close,
    ''' resend and the history timer are disabled; False reverses this. Modify, print, supplier
    ''' order and export become available only outside editing for an order that already has a
    ''' number, and Modify stays off for an archived order.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)

        btnNuevo.Enabled = Not activo
        If Me.Pedido.NPedidoModificando <> "" Then

            btnModificar.Enabled = IIf(Me.Pedido.Archivado, False, Not activo)
            btnImprimir.Enabled = Not activo
            btnGenerarPedidoProveedor.Enabled = Not activo
            btnExportarPedido.Enabled = Not activo
        Else
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
            btnGenerarPedidoProveedor.Enabled = False
            btnExportarPedido.Enabled = False
        End If

        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo

        If activo = True Then
            dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If

        ' Editando stores the current mode for the rest of the form.
        Editando = activo

        gbDatosPedido.Enabled = activo
        gbTransportista.Enabled = activo
        gbDatosTransporte.Enabled = activo
        If VersionRepresentantes = False Then gbRepresentante.Enabled = activo
        ' Out of editing the conversion factor (in gbRepresentante) can't have the focus, so Windows never validates it
        ' on closing; Mono's Close validates every field, and Limpiar leaves this one empty.
        txtFactorConversion.CausesValidation = activo
        btnReenviar.Enabled = Not activo

        ' With VersionRepresentantes on, the rate and shipping panels are never editable, whatever
        ' the value of activo.
        If VersionRepresentantes = False Then
            gbTarifa.Enabled = activo
            pEnvio.Enabled = activo
        Else
            gbTarifa.Enabled = False
            pEnvio.Enabled = False
        End If


        ' Currency can change only when no rate is selected (SelectedValue 0 or less), independent
        ' of the editing mode.
        cbDivisa.Enabled = cbTarifas.SelectedValue <= 0
        GroupBox2.Enabled = activo

        ModuloComun.HabilitarControlesForm(tpObservaciones, activo)
        txtObservacionesEnvio.ReadOnly = Not activo

        dgConceptos.ReadOnly = Not activo
        btnAñadirArticulo.Enabled = activo
        btnEliminarArticulo.Enabled = activo
        btnBuscarArticulo.Enabled = activo
        btnBuscadorVisual.Enabled = activo
        PanelMotivoDevolucionDefecto.Enabled = activo

        dgVencimientos.Enabled = activo
        cbTipoIVA.Enabled = activo
        frFormaPago.Enabled = activo
        frVencimientos.Enabled = activo
        gbCuentaBancaria.Enabled = activo
        frResumen.Enabled = activo
        gbEnvioCopiaPedido.Enabled = activo


        ' The history timer runs only outside editing.
        TimerHistorial.Enabled = Not activo

    End Sub


    ''' <summary>
    ''' Keeps the shown code when the prefix still matches the order being modified, and otherwise
    ''' asks for a new one. Without representatives the prefix is the series plus the two-digit
    ''' year, checked against the first 3 characters; series "A" with yy "24" gives "A24", and a
    ''' match shows the existing number minus its first character. With representatives the
    ''' representative number plus year is checked against the first 4 characters, and the number is
    ''' shown whole. A new order has an empty number, so it always gets a new code.
    ''' </summary>
    Private Sub ActualizarCodigoPedido()
        If Pedido IsNot Nothing Then
            If VersionRepresentantes = False Then
                If cbSerie.Text & dtFecha.Value.ToString("yy") <> Mid(Pedido.NPedidoModificando, 1, 3) Then
                    lbCodigo.Text = Mid(clsPedidoSalida.AsignarCodigo(cbSerie.Text, dtFecha.Value), 2)
                ElseIf cbSerie.Text & dtFecha.Value.ToString("yy") = Mid(Pedido.NPedidoModificando, 1, 3) Then
                    lbCodigo.Text = Mid(Pedido.NPedidoModificando, 2)
                End If
            Else
                If NRepresentanteActual & dtFecha.Value.ToString("yy") <> Mid(Pedido.NPedidoModificando, 1, 4) Then
                    lbCodigo.Text = clsPedidoSalida.AsignarCodigoRepresentante(NRepresentanteActual, dtFecha.Value)
                ElseIf NRepresentanteActual & dtFecha.Value.ToString("yy") = Mid(Pedido.NPedidoModificando, 1, 4) Then
                    lbCodigo.Text = Pedido.NPedidoModificando
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the tax type only when the series has both ForzarIVA and OcultarSerie set. An
    ''' unknown series changes nothing.
    ''' </summary>
    Private Sub CargarIVASerie()
        Dim ds As New DataSet

        ConsultaSQL("Select * from SeriesPedidos Where Serie='" & SqlStr(cbSerie.Text) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(ds.Tables(0).Rows(0)("ForzarIVA"), 0) = True And ExtraeCampo(ds.Tables(0).Rows(0)("OcultarSerie"), 0) = True Then
                cbTipoIVA.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0)("NIVA"), 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the controls to a blank order with a red PENDIENTE status, today's date for order and
    ''' delivery, zero totals and e-mail as the send mode. Combos that have items return to their
    ''' first item. Me.Pedido is not touched.
    ''' </summary>
    Private Sub Limpiar()
        txtNCliente.Text = ""
        txtCliente.Text = ""
        lbCodigo.Text = ""
        lbPedidoPDA.Text = ""
        lbPedidoPDA.Visible = False
        Label29.Visible = False
        dtFecha.Value = Now.Date
        dtFechaEntrega.Value = Now.Date
        lbEstado.Text = "PENDIENTE"
        lbEstado.BackColor = Color.FromArgb(254, 61, 61)
        txtFactorConversion.Text = ""
        txtObservaciones.Text = ""

        txtNPedidoCliente.Text = ""
        txtDireccion.Text = ""
        txtCodPostal.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtPais.Text = ""
        txtObservacionesEnvio.Text = ""
        cbTransportista.Text = ""
        If VersionRepresentantes = False Then cbRepresentante.Text = ""
        cbFormaPago.SelectedIndex = 0
        lbImporteRecargo.Text = "0.00"
        dgConceptos.Rows.Clear()

        chDescuento.Checked = False
        chDescuento2.Checked = False
        lbBase.Text = "0.00"
        lbBase2.Text = "0.00"
        lbImporteIVA.Text = "0.00"
        lbImporteRetencion.Text = "0.00"
        txtDtoPPago.Text = ""

        If cbTipoIVA.Items.Count > 0 Then cbTipoIVA.SelectedIndex = 0
        If cbMotivoDevolucionDefecto.Items.Count > 0 Then cbMotivoDevolucionDefecto.SelectedIndex = 0
        cbTipoRetencion.SelectedIndex = 0
        lblTotalVencim.Text = ""
        lbTotal.Text = "0.00"
        lstIva.Rows.Clear()
        chEnviarCopiaCliente.Checked = False
        rbEnvioEMail.Checked = True
        txtEmailEnvioCliente.Text = ""
        chEnviarCopiaRepresentante.Checked = False

        dgHistorial.Rows.Clear()

    End Sub

    ''' <summary>
    ''' The demo version refuses a new order once Pedidos holds 5 or more rows. The fresh
    ''' clsPedidoSalida is created after Limpiar, and ActualizarDatosControles then fills the
    ''' controls from it.
    ''' </summary>
    Private Sub Nuevo()
        If versionDemo = True Then
            Dim ds As New DataSet
            ConsultaSQL("Select Count(*) From Pedidos", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), 0) >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco pedidos.", vbInformation, )
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Limpiar()
        Me.Pedido = New clsPedidoSalida

        ActualizarDatosControles()
        txtNCliente.Focus()

    End Sub

    ''' <summary>
    ''' For an IMPORTADO order the "@" series is removed while editing and the first series is
    ''' selected; Cancelar puts it back.
    ''' </summary>
    Public Sub Modificar()
        Habilitar(True)
        If Me.Pedido.Estado = "IMPORTADO" And cbSerie.Items.Contains("@") Then
            cbSerie.Items.Remove("@")
            If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
        End If
        txtNCliente.Focus()
    End Sub

    ''' <summary>
    ''' A never-saved order is just cleared. A saved one is reloaded from its number, replacing
    ''' Me.Pedido with fresh data and showing it again, so every unsaved edit is discarded.
    ''' </summary>
    Private Sub Cancelar()
        Habilitar(False)
        If Me.Pedido.NPedidoModificando = "" Then
            Limpiar()
        Else
            Me.Pedido = New clsPedidoSalida(Me.Pedido.NPedidoModificando)
            If Me.Pedido.Estado = "IMPORTADO" And Not cbSerie.Items.Contains("@") Then cbSerie.Items.Add("@")
            ActualizarDatosControles()
        End If
    End Sub

#End Region

End Class
