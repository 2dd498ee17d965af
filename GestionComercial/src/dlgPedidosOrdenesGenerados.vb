''' <summary>
''' Shows the supplier orders and production orders handed in by the caller, with their full details
''' fetched again through clsPedidoEntrada and clsOrdenProduccion. The caller must set dtPedidos and
''' dtOrdenes before the form loads. On load the form adapts to the production-module flag, then
''' turns the order numbers into quoted IN filters and binds the results to two grids. Double-click
''' or Enter on a grid fires the matching view button, which opens the selected order's detail
''' dialog and reloads both grids once it closes.
''' </summary>
Public Class dlgPedidosOrdenesGenerados

    ''' <summary>
    ''' Must be set by the caller before loading; only each row's NPedido is read.
    ''' </summary>
    Public dtPedidos As dsAplicacion.PedidosDataTable
    Public dtOrdenes As dsAplicacion.OrdenesDataTable
    ''' <summary>
    ''' Grid sources built from the filters; they stay Nothing while the matching input table is
    ''' empty.
    ''' </summary>
    Dim dtTablaPedidos As DataTable
    Dim dtTablaOrdenes As DataTable

    Private Sub dlgPedidosOrdenesGenerados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()

        GenerarTablas()
    End Sub

    Private Sub ConfiguracionVersionModulos()
        If moduloProduccion = True Then
            Me.Text = "Pedidos a Proveedor y Ordenes de Producción Generados"
        Else
            ' Without the production module only the orders panel is hidden, and the orders table
            ' is still loaded below.
            Me.PanelOrdenes.Visible = False
        End If
    End Sub

    Private Sub GenerarTablas()
        ' Skipped when empty, which avoids building an empty IN () list; the grid then keeps its
        ' previous source.
        If dtPedidos.Count > 0 Then
            Dim Ped As String = ""
            For Each dr As dsAplicacion.PedidosRow In dtPedidos
                If Ped = "" Then
                    ' Each number is wrapped in single quotes with inner quotes doubled, so rows
                    ' A1 and O'B become 'A1', 'O''B'.
                    Ped = "'" & Replace(dr.NPedido, "'", "''") & "'"
                Else
                    Ped = Ped & ", '" & Replace(dr.NPedido, "'", "''") & "'"
                End If
            Next
            ' Passed as an extra AND condition, and the leading space keeps it apart from the text
            ' it is appended to.
            Ped = " AND PedidosEntrada.NPedido IN (" & Ped & ")"
            dtTablaPedidos = clsPedidoEntrada.CargarTablaPedidos(Ped)
            ' With auto-generation off, only the columns already defined on the grid are shown.
            dgPedidos.AutoGenerateColumns = False
            dgPedidos.DataSource = dtTablaPedidos
        End If
        If dtOrdenes.Count > 0 Then
            Dim Ord As String = ""
            For Each dr As dsAplicacion.OrdenesRow In dtOrdenes
                If Ord = "" Then
                    Ord = "'" & Replace(dr.NOrden, "'", "''") & "'"
                Else
                    Ord = Ord & ", '" & Replace(dr.NOrden, "'", "''") & "'"
                End If
            Next
            Ord = " AND Ordenes.NOrden IN (" & Ord & ")"
            dtTablaOrdenes = clsOrdenProduccion.CargarTablaOrdenes(Ord)
            dgOrdenes.AutoGenerateColumns = False
            dgOrdenes.DataSource = dtTablaOrdenes
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub

    Private Sub btnVerPedido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click
        If dgPedidos.SelectedRows.Count > 0 Then
            Dim Edita As New dlgDetallePedidoEntrada
            ' Reads NPedido from the data row behind the first selected grid row and converts it
            ' with ExtraeCampo.
            Edita.NPedido = ExtraeCampo(dgPedidos.SelectedRows(0).DataBoundItem.Row("NPedido"), "", "dd/MM/yy")
            Edita.Archivado = False
            Edita.Text = "Pedido Ent. " & Edita.NPedido
            Edita.ShowDialog()
            ' Reloads the grids so that changes made in the detail dialog appear.
            GenerarTablas()
        End If
    End Sub

    Private Sub btnImprimirListaPedidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimirListaPedidos.Click

    End Sub

    Private Sub btnVerOrden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerOrden.Click
        If dgOrdenes.SelectedRows.Count > 0 Then
            Dim Edita As New frmDetalleOrdenProduccion
            Edita.NOrdenCargar = ExtraeCampo(dgOrdenes.SelectedRows(0).DataBoundItem.Row("NOrden"), "", "dd/MM/yy")
            Edita.Text = "Orden " & Edita.NOrdenCargar
            Edita.ShowDialog()
            GenerarTablas()
        End If
    End Sub

    Private Sub btnImprimirListaOrdenes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimirListaOrdenes.Click

    End Sub

    Private Sub dgPedidos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPedidos.CellDoubleClick
        ' Reuses the view button's path, including its check that a row is selected.
        btnVerPedido.PerformClick()
    End Sub

    Private Sub dgOrdenes_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOrdenes.CellDoubleClick
        btnVerOrden.PerformClick()
    End Sub

    Private Sub dgPedidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgPedidos.KeyDown
        ' Enter acts like the view button.
        If e.KeyCode = Keys.Return Then
            btnVerPedido.PerformClick()
        End If
    End Sub

    Private Sub dgOrdenes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgOrdenes.KeyDown
        If e.KeyCode = Keys.Return Then
            btnVerOrden.PerformClick()
        End If
    End Sub

End Class
