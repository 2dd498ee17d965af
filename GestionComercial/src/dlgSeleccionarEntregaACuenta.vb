''' <summary>
''' Lists a customer's open on-account deliveries so one can be picked. The caller must set nCliente
''' before the dialog loads, because loading queries EntregasACuenta for that customer with
''' cancelado=0, newest date first, doubling any single quote in nCliente. Each row fills
''' listaEntregas with its ID followed by amount, date, invoice and due-date columns, with redraw
''' suspended while the list fills. OK does nothing until an item is selected; it then parses the
''' first column of the first selected item as an integer into NEntrega and closes with DialogResult
''' OK. Cancel closes with DialogResult Cancel.
''' </summary>
Public Class dlgSeleccionarEntregaACuenta

    Public nCliente As String
    Public NEntrega As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If listaEntregas.SelectedItems.Count > 0 Then
            NEntrega = CInt(listaEntregas.SelectedItems(0).Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgSeleccionarEntregaACuenta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarListaEntregas()
    End Sub

    Private Sub CargarListaEntregas()
        Dim rEntregas As System.Data.DataTable
        Dim rCliente As System.Data.DataRow
        Dim item As Object

        listaEntregas.BeginUpdate()
        listaEntregas.Items.Clear()

        rEntregas = New System.Data.DataTable

        ConsultaSQL("Select * from EntregasACuenta where nCliente='" & Replace(nCliente, "'", "''") & "' and cancelado=0 order by fecha desc", rEntregas, -1)

        For Each rCliente In rEntregas.Rows
            With rCliente
                item = listaEntregas.Items.Add(ExtraeCampo(.Item("ID"), "", "dd/MM/yy"))
                item.SubItems.Add(ExtraeCampo(.Item("Cantidad"), 0, "dd/MM/yy"))
                item.SubItems.Add(ExtraeCampo(.Item("Fecha"), "", "dd/MM/yy"))
                item.SubItems.Add(ExtraeCampo(.Item("NFactura"), "", "dd/MM/yy"))
                item.SubItems.Add(ExtraeCampo(.Item("NVencimiento"), "", "dd/MM/yy"))
                If ExtraeCampo(.Item("Cancelado"), False, "dd/MM/yy") = True Then
                    item.backcolor = Color.LightGreen
                End If
            End With
            item = Nothing
        Next

        listaEntregas.EndUpdate()
    End Sub
End Class
