' Dialog that applies a bulk update to the orders in dtPedidos: either moving them to a chosen
' tariff (or tariff group) or refreshing their prices and representative commissions. On load,
' captions and the combo source switch between tariffs and tariff groups, depending on
' Aplicacion.FuncionamientoGruposTarifas. Accept asks for confirmation, then hands the table, the
' chosen options and the progress bar to clsPedidoSalida.ActualizarPreciosYComisionesPedidos. The
' caller must assign dtPedidos before Accept is pressed, because the dialog never fills it.
Imports TextBoxConFormatoVB.FuncionesVariasVB.ConversionesVB

Public Class dlgActualizarPreciosComisionesPedidos

    ''' <summary>
    ''' Orders to update. It is set from outside and only read in btnAceptar_Click.
    ''' </summary>
    Public dtPedidos As dsAplicacion.PedidosDataTable

    Private Sub dlgActualizarPreciosComisionesPedidos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        If Aplicacion.FuncionamientoGruposTarifas Then
            rbCambiarTarifaPedido.Text = "Cambiar pedidos al grupo de tarifas"
            chActualizarPrecios.Text = "Actualizar precios de los pedidos con los precios del grupo de tarifas asociado"
            chActualizarComisiones.Text = "Actualizar comisiones de los representantes con las comisiones del grupo de tarifas asociado"
        Else
            rbCambiarTarifaPedido.Text = "Cambiar pedidos a la tarifa"
            chActualizarPrecios.Text = "Actualizar precios de los pedidos con los precios de la tarifa asociada"
            chActualizarComisiones.Text = "Actualizar comisiones de los representantes con las comisiones de la tarifa asociada"
        End If

        ' Runs after the group/tariff choice, so in representative-commission mode this caption
        ' always replaces either earlier one.
        If Aplicacion.TipoComision = clsAplicacion.TiposComisiones.ComisionesRepresentantes Then
            chActualizarComisiones.Text = "Actualizar comisiones de los representantes con las comisiones actuales"
        End If

        CargaComboTarifas()
    End Sub

    Private Sub CargaComboTarifas()
        Dim dt As New DataTable
        If Aplicacion.FuncionamientoGruposTarifas Then
            ' Groups are listed unfiltered, while tariffs exclude deactivated ones.
            ConsultaSQL("SELECT NGrupo,Referencia FROM GruposTarifas ORDER BY Referencia", dt, -1)
            cbTarifas.ValueMember = "NGrupo"
            cbTarifas.DisplayMember = "Referencia"
            cbTarifas.DataSource = dt
        Else
            ConsultaSQL("SELECT NTarifa,Referencia FROM Tarifas WHERE Desactivada ='0' ORDER BY Referencia", dt, -1)
            cbTarifas.ValueMember = "NTarifa"
            cbTarifas.DisplayMember = "Referencia"
            cbTarifas.DataSource = dt
        End If

        ' With an empty list nothing is selected, so SelectedValue is Nothing when passed on
        ' Accept.
        If cbTarifas.Items.Count > 0 Then
            cbTarifas.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If MsgBox("¿Está seguro de actualizar los pedidos?" & vbCrLf & "Esta acción no se puede deshacer.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.pbProgreso.Visible = True

            If Me.rbCambiarTarifaPedido.Checked Then
                ' Changing tariff always updates prices, and updates commissions only when they
                ' don't come from representatives.
                clsPedidoSalida.ActualizarPreciosYComisionesPedidos(dtPedidos, True, IIf(Aplicacion.TipoComision = clsAplicacion.TiposComisiones.ComisionesRepresentantes, False, True), cbTarifas.SelectedValue, pbProgreso)
            Else
                ' Only the checkbox choices apply here, and -1 is passed instead of a selected
                ' value.
                clsPedidoSalida.ActualizarPreciosYComisionesPedidos(dtPedidos, chActualizarPrecios.Checked, chActualizarComisiones.Checked, -1, pbProgreso)
            End If

            Me.pbProgreso.Visible = False

            ' Closes the modal dialog with OK. Answering No leaves it open with nothing changed.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub rbCambiarTarifaPedido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCambiarTarifaPedido.CheckedChanged
        ' Tariff choice and the two checkboxes are mutually exclusive inputs.
        cbTarifas.Enabled = rbCambiarTarifaPedido.Checked
        chActualizarPrecios.Enabled = Not rbCambiarTarifaPedido.Checked
        chActualizarComisiones.Enabled = Not rbCambiarTarifaPedido.Checked
    End Sub
End Class
