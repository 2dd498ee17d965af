Public Class dlgTestLector
    Public LeyendoCodigo As Boolean
    Dim buffer As String = ""
    Dim buffer2 As String = ""
    Private Sub dlgTestLector_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' A plus key while idle starts a read only when ModoPda2 is set, and that key is not
        ' stored.
        If Not LeyendoCodigo And ModoPda2 And e.KeyCode = Keys.Oemplus Then ' Keys.Oemplus es el +
            LeyendoCodigo = True
        Else
            If LeyendoCodigo Then
                ' The key code, not the typed character, is appended, so keys whose codes aren't
                ' letters or digits add other characters.
                buffer = buffer & Chr(e.KeyCode)
            End If
            ' With the length option checked, the read ends once the buffer holds numCar.Value
            ' characters, with no closing plus needed.
            If chLong.Checked And LeyendoCodigo And buffer.Length = numCar.Value Then
                LeyendoCodigo = False
                MsgBox(buffer)
                buffer = ""
            End If

            If ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Oemplus Then
                If Not buffer Is Nothing Then
                    ' Keys.OemMinus has code 189, so the hyphen key arrives as Chr(189) and
                    ' becomes a hyphen here.
                    buffer = buffer.Replace(Chr(189), "-")
                    buffer = PermitirCaracteres(buffer, "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz" & "-" & "0123456789", 1, -1)

                    ' Under four characters, the read stays open and the buffer keeps its
                    ' contents.
                    If buffer.Length >= 4 Then
                        LeyendoCodigo = False

                        MsgBox(Mid(buffer, 1, buffer.Length))
                        buffer = ""
                    End If
                End If
            End If
        End If

    End Sub
    Private Sub dlgTestLector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
   
End Class
