''' <summary>
''' A TextBox that discards key-up window messages and passes all other messages to base handling.
''' </summary>
Public Class TextoSinKeyUpF

    Inherits TextBox
    Private WM_KEYUP As Integer = &H101

    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_KEYUP Then
        Else
            MyBase.WndProc(m)
        End If
    End Sub

End Class
