' Lets a grid column hold a font as text such as "Arial; 12" and change it with a font dialog.
' Edit hides the cell's text box, reads its text into Fuente and shows a small button in its
' place. Clicking the button writes the chosen font to the row straight away. Edit saves the
' source and row for the button handlers, and _EsEdicion, set when the button gets focus, makes
' Commit or leaving the button store Texto, whichever runs first.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class DataGridBotonFuente
    Inherits FormattableTextBoxColumn

    Public WithEvents ColumnBoton As BotonSinKeyUp
    Private WithEvents _Origen As CurrencyManager = Nothing
    Private _RenglonNumero As Integer
    Private _EsEdicion As Boolean = False
    Public Fuente As Font
    Public Texto As String

    Public Sub New()
        MyBase.New()
        ColumnBoton = New BotonSinKeyUp()
        AddHandler ColumnBoton.Leave, New EventHandler(AddressOf DejarBoton)
        AddHandler ColumnBoton.Enter, New EventHandler(AddressOf BotonComienzaEdicion)
        AddHandler ColumnBoton.Click, New EventHandler(AddressOf DeterminarFuente)
    End Sub

    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal readOnly1 As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        MyBase.Edit(source, rowNum, bounds, readOnly1, instantText, cellIsVisible)
        _RenglonNumero = rowNum
        _Origen = source
        ColumnBoton.Parent = TextBox.Parent
        ' The button sits at the cell's right edge and is 20 pixels wide, so a text box at X=100
        ' with width 80 puts it at X=160.
        ColumnBoton.Location = New Point(TextBox.Location.X + TextBox.Size.Width - 20, TextBox.Location.Y)
        ColumnBoton.Size = New Size(20, TextBox.Size.Height)
        ColumnBoton.Text = ".."
        Texto = TextBox.Text
        ' Fuente stays Nothing when the text cannot be read, and the dialog then opens with its
        ' own default font.
        Fuente = LeerFuente(Texto)
        ColumnBoton.TextAlign = ContentAlignment.TopLeft
        TextBox.Visible = False
        ColumnBoton.Visible = True
        ColumnBoton.BringToFront()
        ColumnBoton.Focus()
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        If _EsEdicion Then
            _EsEdicion = False
            SetColumnValueAtRow(dataSource, rowNum, Texto)
        End If
        Return True
    End Function

    Private Sub BotonComienzaEdicion(ByVal sender As Object, ByVal e As EventArgs)
        _EsEdicion = True
        ColumnStartedEditing(DirectCast(sender, Control))
    End Sub

    Private Sub DejarBoton(ByVal sender As Object, ByVal e As EventArgs)
        If _EsEdicion Then
            SetColumnValueAtRow(_Origen, _RenglonNumero, Texto)
            _EsEdicion = False
            Me.Invalidate()
        End If
        ColumnBoton.Hide()
    End Sub

    Private Sub DeterminarFuente(ByVal sender As Object, ByVal e As EventArgs)
        Dim objeto As New FontDialog()
        If Not Fuente Is Nothing Then
            objeto.Font = Fuente
        End If
        If objeto.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Fuente = objeto.Font
            ' The stored text uses the layout that LeerFuente reads back: the name, a semicolon,
            ' then the size.
            Texto = Fuente.Name & "; " & Fuente.Size
            SetColumnValueAtRow(_Origen, _RenglonNumero, Texto)
        End If
    End Sub

    Private Function LeerFuente(ByVal Texto As String) As Font
        Try
            ' For "Arial; 12" the semicolon is at 6, which gives the name "Arial" and the size
            ' from " 12". A size that is not numeric falls back to 10. With no semicolon, InStr
            ' gives 0, Mid gets a length of -1 and throws, so the function returns Nothing.
            Dim s1 As Integer = InStr(Texto, ";")
            Return New Font(Mid(Texto, 1, s1 - 1), CDbl(IIf(IsNumeric(Mid(Texto, s1 + 1)), Mid(Texto, s1 + 1), "10")))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class

Public Class BotonSinKeyUp
    Inherits Button

    Private WM_KEYUP As Integer = &H101S

    '' Este proceso permite manejar sólo lo que no necesitamos, el resto le toca al object
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Key-up messages are dropped here, so the button never handles key releases, and every
        ' other message is processed as usual.
        If m.Msg = WM_KEYUP Then
            ' No hace nada
        Else
            MyBase.WndProc(m)
        End If
    End Sub
End Class
