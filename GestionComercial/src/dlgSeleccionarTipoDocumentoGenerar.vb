''' <summary>
''' Dialog that asks whether to generate a purchase order (new, or an existing pending one) or a
''' production order. The caller sets NProveedor, NPedidoOrden and Fila before showing it. On load,
''' the supplier's pending, unarchived orders fill the grid, and the one matching NPedidoOrden is
''' preselected. On accept, NPedidoOrden is rewritten to the chosen order number, or to an empty
''' string for a new or production order, before returning OK.
''' </summary>
Public Class dlgSeleccionarTipoDocumentoGenerar
    Public NProveedor As String
    Public NPedidoOrden As String
    ''' <summary>
    ''' Used only on the production path, to supply the article, size and colour for the template
    ''' check.
    ''' </summary>
    Public Fila As dsAplicacion.ArticulosNecesidadesRow

    Private Sub dlgSeleccionarTipoDocumentoGenerar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        If Not moduloProduccion Then
            rbOrden.Visible = False
        End If

        ' Quotes in the supplier are doubled to keep the literal intact, and a null Archivado
        ' counts as not archived.
        ConsultaSQL("Select NPedido,FechaEntrega from PedidosEntrada where NProveedor='" & Replace(NProveedor, "'", "''") & "'and Estado='PENDIENTE' and ISNULL(Archivado,'0')='0'", ds)
        For Each fX As DataRow In ds.Tables(0).Rows
            Dim i As Integer = dgPedidos.Rows.Add(fX.Item("NPedido"), Format(fX.Item("fechaEntrega"), "dd/MM/yyyy"))
            ' A match switches to existing-order mode, but only while purchase-order mode is
            ' checked.
            If rbPedido.Checked And fX.Item("NPedido") = NPedidoOrden Then
                rbPedidoExistente.Checked = True
                dgPedidos.ClearSelection()
                dgPedidos.Rows(i).Selected = True
            End If
        Next
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If rbPedido.Checked Then
            If rbNuevoPedido.Checked Then
                NPedidoOrden = ""
            Else
                If dgPedidos.SelectedRows.Count <= 0 Then
                    MsgBox("No se ha seleccionado ningún pedido", MsgBoxStyle.Information)
                    Exit Sub
                Else
                    NPedidoOrden = dgPedidos.SelectedRows(0).Cells(cNPedido.Name).Value
                End If
            End If
        Else
            ' Comprobar si esta definida una plantilla de producción para el artículo
            Dim _datosArticulo As New clsDatosArticulo
            _datosArticulo.CargarDatosDesdeColumna(Fila.NArticulo.ToString, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Fila.Talla, Fila.Color, "", "", "", "", "", False, "", "")
            ' A template number of zero or less means none is associated, so the dialog stays open
            ' without a result.
            If _datosArticulo.NPlantillaProduccion <= 0 Then
                MsgBox("No se puede crear una orden de producción con este artículo. Falta asociar una plantilla de producción", MsgBoxStyle.Information)
                Exit Sub
            End If

            NPedidoOrden = ""
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub rbPedido_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPedido.CheckedChanged
        gbPedido.Enabled = rbPedido.Checked
    End Sub

    Private Sub rbNuevoPedido_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNuevoPedido.CheckedChanged
        ' Selecting a new order locks the grid, so any stale grid selection is ignored on accept.
        dgPedidos.Enabled = Not rbNuevoPedido.Checked
    End Sub
End Class
