''' <summary>
''' Lets the user pick a row from the Etiquetas table and returns its code and name in the public
''' Codigo and Nombre fields. Loading clears Codigo and fills the list. Any change to the name
''' filter, the code filter or the sort option runs the query again and reselects the first row. The
''' toolbar, a double-click, F4, and Enter on the list copy the selected row and then close the
''' form, while Escape and the first toolbar action close it without copying. Codigo therefore stays
''' empty unless a row was taken.
''' </summary>
Public Class dlgAbrirTipo
    Inherits System.Windows.Forms.Form
    Public Codigo As String

    Public Nombre As String

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub
#End Region

    Private Sub BarraBuscarCli_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraBuscarCli.ButtonClick

        ' The button index is shifted down by one, so case 0 is the toolbar's second button and
        ' case 2 its fourth; other buttons do nothing.
        Select Case BarraBuscarCli.Buttons.IndexOf(e.Button) - 1
            Case 0
                Codigo = ""
                Me.Close()
            Case 2
                If Tabla.SelectedItems.Count > 0 Then
                    Codigo = Tabla.SelectedItems(0).SubItems(0).Text
                    Nombre = Tabla.SelectedItems(0).SubItems(1).Text
                End If
                Me.Close()
        End Select
    End Sub

    Private Sub dlgAbrirTipo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        Codigo = ""
        ' Name order is the starting sort, and the list is filled once here before any filter is
        ' typed.
        OpcionNom.Checked = True
        RedibujaTabla()


    End Sub

    Private Sub RedibujaTabla()
        Dim Ds As New DataSet
        ' Both filters are prefix matches with single quotes doubled so the text stays inside the
        ' SQL literal, for example O'B becomes LIKE 'O''B%'. Empty filters match every row. Rows
        ' sort by Codigo when OpcionNum is checked, otherwise by Nombre.
        ConsultaSQL("SELECT Codigo,Nombre " & _
                      "FROM Etiquetas " & _
                     "WHERE Nombre LIKE '" & Replace(Trim(txtNombre.Text), "'", "''") & "%' " & _
                       "AND Codigo LIKE '" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY " + IIf(OpcionNum.Checked = True, "Codigo", "Nombre"), Ds)
        ListaData(Ds, Tabla, 0, False)
        SeleccionaFila()
    End Sub
    Private Sub SeleccionaFila()
        ' Preselecting the first row lets F4 or Enter take it at once; with no rows nothing is
        ' selected, and choosing leaves Codigo and Nombre as they were.
        If Tabla.Items.Count > 0 Then Tabla.Items.Item(0).Selected = True
    End Sub

    Private Sub OpcionNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpcionNum.CheckedChanged
        RedibujaTabla()
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
        RedibujaTabla()
    End Sub
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
        RedibujaTabla()
    End Sub


    Private Sub dlgAbrirTipo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As ToolBarButton = Nothing
        ' Any key pressed with Shift held is ignored here.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F4
                    If Tabla.SelectedItems.Count > 0 Then
                        Codigo = Tabla.SelectedItems(0).SubItems(0).Text
                        Nombre = Tabla.SelectedItems(0).SubItems(1).Text
                    End If
                    Me.Close()
                Case Keys.F3 : OpcionNom.Checked = True
                Case Keys.Escape : Me.Close() 'cerrar ventana
                Case Keys.F2 : OpcionNum.Checked = True
                Case Keys.Enter
                    ' Enter picks a row only when the list has focus; from any other control it
                    ' moves focus on instead.
                    If Me.ActiveControl.Name = "Tabla" Then 'si estoy en la tabla
                        If Tabla.SelectedItems.Count > 0 Then
                            Codigo = Tabla.SelectedItems(0).SubItems(0).Text
                            Nombre = Tabla.SelectedItems(0).SubItems(1).Text
                        End If
                        Me.Close()
                    Else 'Simular pulsar el TAB
                        SendEnter(Me)
                    End If

            End Select
        End If
    End Sub

    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        ' The Down arrow in either filter box moves focus into the list so it can be browsed from
        ' the keyboard.
        If e.KeyCode = Keys.Down Then SetFocus2(Tabla)
    End Sub
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then SetFocus2(Tabla)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
    End Sub
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Tabla.SelectedItems.Count > 0 Then
            Codigo = Tabla.SelectedItems(0).SubItems(0).Text
            Nombre = Tabla.SelectedItems(0).SubItems(1).Text
        End If
        Me.Close()
    End Sub

    Private Sub OpcionNom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpcionNom.CheckedChanged

    End Sub
End Class
