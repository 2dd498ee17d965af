' Swaps a grid cell's text box for a date picker while the cell is edited. Edit saves the source
' and row, places the picker over the cell with the cell's width and loads it from the cell text.
' When the picker gets focus, _EsEdicion is set, and Commit or leaving the picker then writes the
' picker's DateTime to the row once and clears the flag. CalendarioSinKeyUp is the picker used,
' and it ignores key-up messages.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class DataGridCalendario
    Inherits FormattableTextBoxColumn

    Public WithEvents ColumnCalendario As CalendarioSinKeyUp
    Private WithEvents _Origen As CurrencyManager = Nothing
    Private _RenglonNumero As Integer
    Private _EsEdicion As Boolean = False

    Public Sub New()
        MyBase.New()
        ColumnCalendario = New CalendarioSinKeyUp()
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
        Dim fecha As DateTime
        ' Text that is not a date, including an empty cell, opens the picker on the current date
        ' and time.
        If DateTime.TryParse(TextBox.Text, fecha) Then
            ColumnCalendario.Value = fecha
        Else
            ColumnCalendario.Value = Now
        End If
        ' This format only changes what the picker shows, since Commit and leaving store the
        ' DateTime value and not this text.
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
            SetColumnValueAtRow(dataSource, rowNum, ColumnCalendario.Value)
        End If
        Return True
    End Function

    Private Sub CalendarioComienzaEdicion(ByVal sender As Object, ByVal e As EventArgs)
        _EsEdicion = True
        ColumnStartedEditing(DirectCast(sender, Control))
    End Sub

    Private Sub DejarCalendario(ByVal sender As Object, ByVal e As EventArgs)
        If _EsEdicion Then
            SetColumnValueAtRow(_Origen, _RenglonNumero, ColumnCalendario.Value)
            _EsEdicion = False
            Me.Invalidate()
        End If
        ColumnCalendario.Hide()
    End Sub
End Class

Public Class CalendarioSinKeyUp
    Inherits DateTimePicker

    ''' <summary>
    ''' Key-up messages never reach the picker, and every other message is handled normally.
    ''' </summary>
    Private WM_KEYUP As Integer = &H101S

    '' Este proceso permite manejar sólo lo que no necesitamos, el resto le toca al object
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_KEYUP Then
            ' No hace nada
        Else
            MyBase.WndProc(m)
        End If
    End Sub
End Class
