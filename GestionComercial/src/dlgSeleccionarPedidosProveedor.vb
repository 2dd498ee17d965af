' Lists a supplier's pending entry orders and returns the chosen number: the caller sets
' NProveedor before showing the dialog, Load fills the grid, and after OK the caller reads
' NPedido.
Imports MySql.Data.MySqlClient
Public Class dlgSeleccionarPedidosProveedor

    Public NProveedor As String
    Public NPedido As String
    Private Sub dlgSeleccionarPedidosProveedor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This fixed first row comes before the query results, so choosing it returns the label
        ' text as NPedido.
        dgPedidos.Rows.Add("N. PEDIDO", Format(Date.Now, "dd/MM/yyyy"))

        Dim Tabla As New DataSet
        ConsultaSQL("Select NPedido,FechaEntrega from PedidosEntrada where nProveedor='" & MySqlHelper.EscapeString(If(NProveedor, "")) & "'and Estado='PENDIENTE'", Tabla)

        Dim Fila As DataRow
        For Each Fila In Tabla.Tables(0).Rows
            dgPedidos.Rows.Add(Fila("NPedido"), Format(Fila("fechaEntrega"), "dd/MM/yyyy"))
        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With no row selected nothing happens and the dialog stays open.
        If dgPedidos.SelectedRows.Count > 0 Then
            NPedido = CStr(dgPedidos.SelectedRows(0).Cells(cNPedido.Index).Value)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
