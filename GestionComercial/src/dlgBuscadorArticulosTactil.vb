''' <summary>
''' A touch-oriented article picker that fills the Tabla list from the Articulos table as the user
''' types. Each keystroke in the code, name or reference box restarts Timer1, and only its tick runs
''' RedibujaTabla, so a query runs once typing pauses. The compraventa and SinCompuestos flags are
''' set by the caller before showing the dialog and narrow both the header count from CalculaTotal
''' and the search. After the dialog closes, the caller reads OK with either Codigo, Referencia and
''' Nombre, or Articulos when SeleccionMultiple is set. A selection is accepted by Enter,
''' double-click or the accept button.
''' </summary>
Public Class dlgBuscadorArticulosTactil
    Public OK As Boolean
    Public Codigo As String
    Public Nombre As String
    Public Referencia As String
    Public TipoBuscador As Integer
    Public Cargar As Boolean = True
    Public SeleccionMultiple As Boolean
    ''' <summary>
    ''' Filled only in multiple-selection mode, resized to exactly the number of selected rows and
    ''' holding their codes.
    ''' </summary>
    Public Articulos() As String
    Public NPais As String
    Public NProvincia As String
    Public compraventa As Boolean
    Public SinCompuestos As Boolean
    ''' <summary>
    ''' Columna and Ordenacion remember the last sorted column and its direction (0 or 1) so that a
    ''' repeated click on the same header flips the order.
    ''' </summary>
    Private Columna As Integer
    Private Ordenacion As Integer
    Private todos As Boolean

    Private Sub dlgBuscadorArticulosTactil_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Reset so that closing by Escape or the window box reports no selection.
        OK = False
        CalculaTotal()
        txtCodigo.Focus()
    End Sub

    Private Sub CalculaTotal()
        Dim rs As New DataSet
        ' compraventa wins over SinCompuestos here, so with both set only the compraventa count is
        ' shown, while RedibujaTabla applies both filters.
        If compraventa Then
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where Compraventa='True'", rs)
            lbRegistros.Text = "Hay " & ExtraeCampo(rs.Tables(0).Rows(0).Item("Total"), "", "dd/MM/yy") & " artículos de compraventa dados de alta"
        Else
            If SinCompuestos Then
                ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where isNull(Compuesto,'False')='False'", rs)
                lbRegistros.Text = "Hay " & ExtraeCampo(rs.Tables(0).Rows(0).Item("Total"), "", "dd/MM/yy") & " artículos dados de alta"
            Else
                ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos", rs)
                lbRegistros.Text = "Hay " & ExtraeCampo(rs.Tables(0).Rows(0).Item("Total"), "", "dd/MM/yy") & " artículos dados de alta"
            End If
        End If
    End Sub

    Private Sub RedibujaTabla()
        Dim data As New DataSet
        Dim txtSQLCompraventa As String
        Dim txtSQLSinCompuestos As String
        ' With every box empty and chkTodos unchecked, no query runs and only the rows are
        ' cleared; the columns stay.
        If txtCodigo.Text <> "" Or txtNombre.Text <> "" Or txtReferencia.Text <> "" Or chkTodos.Checked = True Then
            txtSQLCompraventa = ""
            txtSQLSinCompuestos = ""
            If compraventa Then
                txtSQLCompraventa = " AND Compraventa='True'"
            End If
            If SinCompuestos Then
                txtSQLSinCompuestos = " AND isNull(Compuesto,'False')='False'"
            End If
            ' Each box is trimmed, its single quotes are doubled and it is wrapped in %, so an
            ' empty box matches any non-null value. For example, O'Brien becomes LIKE
            ' '%O''Brien%'.
            ConsultaSQL("SELECT NArticulo AS Codigo, Referencia,Nombre,Observaciones " & _
                " FROM Articulos" & _
                " WHERE Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%'" & _
                " And Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%'" & _
                " AND NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" & txtSQLCompraventa & txtSQLSinCompuestos & _
                " ORDER BY NArticulo", data)

            ' Columns are rebuilt in the SELECT order, which makes SubItems(1) the reference and
            ' SubItems(2) the name when a selection is read back.
            Tabla.Columns.Clear()
            Tabla.Columns.Add("Cód.", 70, HorizontalAlignment.Left)
            Tabla.Columns.Add("Referencia", 120, HorizontalAlignment.Left)
            Tabla.Columns.Add("Nombre", 300, HorizontalAlignment.Left)
            Tabla.Columns.Add("Observaciones", 290, HorizontalAlignment.Left)
            ListaData(data, Tabla, 0, False)
        Else
            Tabla.Items.Clear()
        End If
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
        InicializaTimer()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
        InicializaTimer()
    End Sub

    Private Sub dlgBuscadorArticulosTactil_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim objmiembro As ToolBarButton = Nothing
        ' Key presses with Shift held are ignored entirely.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F4
                    If Tabla.SelectedItems.Count > 0 Then
                        Codigo = Tabla.SelectedItems(0).Text
                        Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                        Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                        Me.Close()
                    End If
                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    ' Enter accepts only while the list has focus; from any other control it is
                    ' handed to SendEnter instead.
                    If Me.ActiveControl.Name = "Tabla" Then
                        If Tabla.SelectedItems.Count > 0 Then
                            ' In multiple mode the Enter path fills both the single fields from
                            ' the first selected row and Articulos, unlike the accept button.
                            OK = True
                            Codigo = Tabla.SelectedItems(0).Text
                            Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                            Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                            If SeleccionMultiple Then
                                ReDim Articulos(Tabla.SelectedItems.Count - 1)
                                For n As Integer = 0 To Tabla.SelectedItems.Count - 1
                                    Articulos(n) = Tabla.SelectedItems(n).Text
                                Next
                            End If
                            Me.Close()
                        End If
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        ' Down moves focus into the list and selects the first row so Enter can accept it straight
        ' away.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' Down or Return here selects the first row but leaves focus in the code box.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Return Then
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Reuses the accept logic so a double-click behaves like the button.
        btnAceptar.PerformClick()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Single mode copies the first selected row. Multiple mode fills only Articulos and leaves
        ' Codigo, Referencia and Nombre as they were.
        If SeleccionMultiple = False Then
            If Tabla.SelectedItems.Count > 0 Then
                Codigo = Tabla.SelectedItems(0).Text
                Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                Nombre = Tabla.SelectedItems(0).SubItems(2).Text
                OK = True
                Me.Close()
            End If
        Else
            If Tabla.SelectedItems.Count > 0 Then
                ReDim Articulos(Tabla.SelectedItems.Count - 1)
                For n As Integer = 0 To Tabla.SelectedItems.Count - 1
                    Articulos(n) = Tabla.SelectedItems(n).Text
                Next
                OK = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Codigo is cleared so the caller sees an empty code even if it was set beforehand.
        Codigo = ""
        OK = False
        Me.Close()
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Trace: with Columna=0 and Ordenacion=0, a first click on column 2 sorts direction 0, a
        ' second click on column 2 sorts direction 1, and a third returns to 0. A first click on
        ' column 0 goes straight to direction 1.
        If Columna = e.Column And Ordenacion = 1 Then
            Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
            Ordenacion = 0
        Else
            If (Columna = e.Column And Ordenacion = 0) Then
                Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 1)
                Ordenacion = 1
            Else
                Tabla.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
                Ordenacion = 0
            End If
        End If
        Columna = e.Column
    End Sub

    Private Sub InicializaTimer()
        ' The timer is stopped, disabled and started again so that the countdown restarts from
        ' zero on every keystroke.
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped before the redraw so that one pause in typing produces exactly one
        ' query.
        Timer1.Stop()
        Timer1.Enabled = False
        RedibujaTabla()
    End Sub

    Private Sub chkTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTodos.CheckedChanged
        RedibujaTabla()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
        ' Unchecking chkTodos fires its CheckedChanged handler. If it was checked, this redraws at
        ' once, before the timer-driven redraw.
        chkTodos.Checked = False
        InicializaTimer()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Rows are deleted by the code in the first column. The list is refreshed whether or not
        ' the deletion was confirmed.
        If MsgBox("Se van a eliminar los artículos seleccionados, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each item As ListViewItem In Tabla.SelectedItems
                clsDatosArticulo.EliminarArticulo(item.SubItems(0).Text)
            Next
        End If
        RedibujaTabla()
    End Sub
End Class
