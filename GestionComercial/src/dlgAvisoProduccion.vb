''' <summary>
''' Notice shown (modeless, with Show) while the production terminal or office works: printing,
''' validating or creating units. The caller sets Mensaje before Show and closes it when done.
''' </summary>
Public Class dlgAvisoProduccion
    Public Mensaje As String
    ''' <summary>
    ''' True when opened from the office screens instead of the terminal: the notice is then
    ''' drawn with the smaller office font.
    ''' </summary>
    Public ValidacionOficina As Boolean

    Private Sub dlgAvisoProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbMensaje.Text = Mensaje
        If ValidacionOficina Then
            lbMensaje.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        End If
        ' Painted at once: the caller goes on working on the UI thread right after Show.
        Me.Refresh()
    End Sub
End Class
