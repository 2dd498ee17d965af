' Edits a grid cell with a date picker that has a check box, so the cell can also be left empty.
' Edit saves the source and row, places the picker over the cell and sets its date and check state
' from the cell text. When the picker gets focus, _EsEdicion is set, and Commit or leaving the
' picker writes the date once, or DBNull when the box is unchecked. CalendarioSinKeyUp2 is the
' picker used, and it drops key-up messages.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class DataGridCalendario2
    Inherits FormattableTextBoxColumn

    Public WithEvents ColumnCalendario As CalendarioSinKeyUp2
    Private WithEvents _Origen As CurrencyManager = Nothing
    Private _RenglonNumero As Integer
    Private _EsEdicion As Boolean = False

    Public Sub New()
        MyBase.New()
        ColumnCalendario = New CalendarioSinKeyUp2()
        ColumnCalendario.ShowCheckBox = True
        AddHandler ColumnCalendario.Leave, New EventHandler(AddressOf DejarCalendario)
        AddHandler ColumnCalendario.Enter, New EventHandler(AddressOf CalendarioComienzaEdicion)
    End Sub

    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal readOnly1 As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        MyBase.Edit(source, rowNum, bounds, readOnly1, instantText, cellIsVisible)
        _RenglonNumero = rowNum
        _Origen = source
        ColumnCalendario.Parent = TextBox.Parent
        ColumnCalendario.Location = TextBox.Location
        ColumnCalendario.Size = New Size(TextBox.Size.Width, ColumnCalendario.Size.Height)
        ' IIf evaluates both branches. When the text is a date, that string is converted into
        ' Value, otherwise the current time is used.
        ColumnCalendario.Value = IIf(IsDate(TextBox.Text), TextBox.Text, Now)
        ColumnCalendario.Checked = False
        ColumnCalendario.Checked = True
        ColumnCalendario.Checked = False
        ' After the toggles, the box ends up checked only when the cell text is a date, so an
        ' empty cell opens unchecked and showing today.
        ColumnCalendario.Checked = IIf(IsDate(TextBox.Text), True, False)
        ColumnCalendario.Refresh()
        ColumnCalendario.Format = DateTimePickerFormat.Custom
        ColumnCalendario.CustomFormat = "dd/MM/yy"
        TextBox.Visible = False
        ColumnCalendario.Visible = True
        ColumnCalendario.BringToFront()
        ColumnCalendario.Focus()
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        If _EsEdicion Then
            _EsEdicion = False
            ' An unchecked box stores DBNull, which is how the user clears the cell.
            SetColumnValueAtRow(dataSource, rowNum, IIf(ColumnCalendario.Checked, ColumnCalendario.Value, DBNull.Value))
        End If
        Return True
    End Function

    Private Sub CalendarioComienzaEdicion(ByVal sender As Object, ByVal e As EventArgs)
        _EsEdicion = True
        ColumnStartedEditing(DirectCast(sender, Control))
    End Sub

    Private Sub DejarCalendario(ByVal sender As Object, ByVal e As EventArgs)
        If _EsEdicion Then
            SetColumnValueAtRow(_Origen, _RenglonNumero, IIf(ColumnCalendario.Checked, ColumnCalendario.Value, DBNull.Value))
            _EsEdicion = False
            Me.Invalidate()
        End If
        ColumnCalendario.Hide()
    End Sub
End Class

Public Class CalendarioSinKeyUp2
    Inherits DateTimePicker

    Private WM_KEYUP As Integer = &H101S

    '' Este proceso permite manejar sólo lo que no necesitamos, el resto le toca al object
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Key-up messages are swallowed, and all others go to the picker.
        If m.Msg = WM_KEYUP Then
            ' No hace nada
        Else
            MyBase.WndProc(m)
        End If
    End Sub
End Class
