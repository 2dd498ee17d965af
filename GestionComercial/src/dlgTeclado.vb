''' <summary>
''' An on-screen keypad dialog that edits the text of a caller's TextBox (Foco), or its own Texto
''' box when no Foco is given. Each key handler builds the new string from Texto's text and caret
''' and writes it into Foco. CambioFoco then echoes Foco's change back into Texto, so the two boxes
''' hold the same text and the caller's box already has the edited value when the dialog closes.
''' Foco and numerico are read in Load, so they must be set before the form loads. Buffer is read
''' only by Cancel, which writes it back into Foco.
''' </summary>
Public Class dlgTeclado
    ''' <summary>
    ''' Text that Cancel puts back into Foco; nothing in this class assigns it, so it must be filled
    ''' from outside before Cancel can restore anything.
    ''' </summary>
    Public Buffer As String
    Public numerico As Boolean
    ''' <summary>
    ''' Declared WithEvents so that CambioFoco follows this box's TextChanged; when Load reassigns
    ''' Foco to Texto, the handler follows Texto instead.
    ''' </summary>
    Public WithEvents Foco As TextBox

    ''' <summary>
    ''' Keeps Texto equal to Foco, because the key handlers read the text and caret from Texto but
    ''' write their result only to Foco.
    ''' </summary>
    Private Sub CambioFoco(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Foco.TextChanged
        If Not IsNothing(Foco) Then
            Texto.Text = Foco.Text
        End If
    End Sub
    ''' <summary>
    ''' Overwrites the character at the caret rather than inserting, because the tail Mid starts at
    ''' SelectionStart+2 (1-based) and so skips one character. Example: Texto "1234" with the caret
    ''' at 1 gives "1" &amp; "7" &amp; "34" = "1734". With the caret at the end the tail Mid is
    ''' empty, so the digit is appended. ForCursor is read before the write, since the write
    ''' replaces Texto's text through CambioFoco.
    ''' </summary>
    Private Sub b7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b7.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "7" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        ' From caret position 7 or 11 the caret advances by 3, stepping over the two characters
        ' after the new one; anywhere else it advances by 1. Both boxes get the same caret.
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        ' The clicked button has taken focus, so focus goes back to Texto to keep the caret
        ' visible for the next key.
        Texto.Focus()
    End Sub

    ''' <summary>
    ''' Same overwrite and caret steps as b7_Click, with the digit 8; the other digit buttons repeat
    ''' them with their own digit.
    ''' </summary>
    Private Sub b8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b8.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "8" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    Private Sub b9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b9.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "9" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    Private Sub b4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b4.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "4" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    Private Sub b5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "5" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    Private Sub b6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b6.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "6" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    Private Sub b1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "1" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    Private Sub b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b2.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "2" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    Private Sub b3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b3.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "3" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    ''' <summary>
    ''' Empty case: with Texto "" and the caret at 0, both Mid calls return "", so the text becomes
    ''' "0" and the caret moves to 1.
    ''' </summary>
    Private Sub b0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b0.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "0" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    ''' <summary>
    ''' Every key has already written into Foco, so Cancel undoes the edits by writing Buffer back
    ''' before closing with Cancel.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Foco.Text = Buffer
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub txtTeclado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Foco.Text = Texto.Text
    End Sub

    ''' <summary>
    ''' Nothing needs copying here, because Foco already holds the edited text.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' With a caller's box, editing starts from its text. Without one, Foco points at Texto, so the
    ''' keys write to Texto directly and the result is left in Texto.
    ''' </summary>
    Private Sub dlgTeclado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not IsNothing(Foco) Then
            Texto.Text = Foco.Text
        Else
            Texto.Text = ""
            Foco = Texto
        End If
        ' In numeric mode Panel1 is hidden, and Texto_TextChanged formats every change.
        If numerico Then
            Panel1.Visible = False
        End If

        ' The letter selector starts at "A", the lower bound that btnMenos enforces.
        txtLetra.Text = "A"

    End Sub

    ''' <summary>
    ''' Deletes the character before the caret. Example: "1234" with the caret at 2 gives Mid(…,1,1)
    ''' = "1" &amp; Mid(…,3) = "34", so the text becomes "134" and the caret moves to 1. At caret 0
    ''' there is nothing to delete, so the text is left unchanged.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Dim ForCursor1 As Integer
        ForCursor1 = Texto.SelectionStart
        If ForCursor1 = 0 Then
            Texto.SelectionStart = 0
        Else
            Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart - 1) & Mid(Texto.Text, Texto.SelectionStart + 1, Len(Texto.Text))
            Texto.SelectionStart = ForCursor1 - 1
        End If
        Texto.Focus()
    End Sub

    Private Sub bH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "H" & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    ''' <summary>
    ''' Writes a comma as the decimal mark, using the same overwrite and caret rules as the digit
    ''' keys.
    ''' </summary>
    Private Sub btnPunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPunto.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & "," & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    ''' <summary>
    ''' Steps the letter back by one character code, stopping at "A". For example, "C" becomes "B".
    ''' </summary>
    Private Sub btnMenos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenos.Click
        If txtLetra.Text <> "A" Then
            txtLetra.Text = Chr(Asc(txtLetra.Text) - 1)
        End If
    End Sub

    ''' <summary>
    ''' Steps the letter forward, stopping at "Z", so Button3 only ever writes a letter from A to Z.
    ''' </summary>
    Private Sub btnMas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMas.Click
        If txtLetra.Text <> "Z" Then
            txtLetra.Text = Chr(Asc(txtLetra.Text) + 1)
        End If
    End Sub

    ''' <summary>
    ''' Writes the letter currently shown in txtLetra at the caret, following the overwrite and
    ''' caret rules of the digit keys.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ForCursor As Integer
        ForCursor = Texto.SelectionStart
        Foco.Text = Mid(Texto.Text, 1, Texto.SelectionStart) & txtLetra.Text & Mid(Texto.Text, Texto.SelectionStart + 2, Len(Texto.Text))
        If ForCursor = 7 Or ForCursor = 11 Then
            Foco.SelectionStart = ForCursor + 3
            Texto.SelectionStart = ForCursor + 3
        Else
            Foco.SelectionStart = ForCursor + 1
            Texto.SelectionStart = ForCursor + 1
        End If
        Texto.Focus()
    End Sub

    ''' <summary>
    ''' Clears Foco, and Texto empties through CambioFoco; the caret is not set again here.
    ''' </summary>
    Private Sub btnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiar.Click
        Foco.Text = ""
    End Sub

    ''' <summary>
    ''' Adds a leading minus when the text has none. If the text already starts with "-", the same
    ''' text is written back, so a second press leaves the sign in place.
    ''' </summary>
    Private Sub btnSigno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSigno.Click
        If Mid(Texto.Text, 1, 1) = "-" Then
            Foco.Text = Texto.Text
        Else
            Foco.Text = "-" & Texto.Text
        End If
        Texto.Focus()
    End Sub

    Private Sub Texto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Texto.TextChanged
        ' Runs on every change to Texto, including the ones echoed from Foco, but formats the text
        ' only in numeric mode.
        If numerico Then
            ' The keypad has a comma key and a sign key, so the number keeps them (type 1, digits only,
            ' dropped the comma as soon as it was typed).
            FormatoTextBox(sender, TipoDecimalesTextBox.DecimalConSigno)
        End If
    End Sub
End Class
