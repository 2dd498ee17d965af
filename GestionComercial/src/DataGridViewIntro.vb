Public Class DataGridViewIntro

    Inherits DataGridView

    ''' <summary>
    ''' Funcion que muestra el comportamiento habitual del Tabulador (ENTER) en los DataGridView
    ''' evitando complejos códigos en el evento KeyDown
    ''' </summary>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Enter is resent as Tab, so the grid moves to the next cell instead of the row below;
        ' returning True stops the base handling.
        If keyData = Keys.Enter Then
            SendKeys.Send(vbTab)
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' Funcion que da comportamiento al tabulador (ENTER) evitando a una llamada externa al codigo KeyDown
    ''' </summary>
    ''' <param name="e"></param>
    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        ' This catches Enter when the grid itself has focus rather than an editing cell.
        If e.KeyData = Keys.Enter Then
            SendKeys.Send(vbTab)
        Else
            MyBase.OnKeyDown(e)
        End If
    End Sub

End Class
