''' <summary>
''' Lets the user edit a single delivery town kept in the local data set. On load the text box shows
''' the PoblacionEntrega column of row 0, so that table must already hold a row. On accept, the
''' table is cleared, the typed text is added as its only row and saved, then copied to poblacion
''' with ok set True. Cancel only sets ok False and saves nothing.
''' </summary>
Public Class dlgPoblacion

    Public ok As Boolean
    Public poblacion As String
    Public vencimiento As String

    Private Sub txtPoblacion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPoblacion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgPoblacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim DatosLocales As New clsDatosLocales

        With DatosLocales.DatosLocales.PoblacionEntrega(0)
            txtPoblacion.Text = .PoblacionEntrega
        End With

    End Sub

    Private Sub GuardarRegistro()
        Dim DatosLocales As New clsDatosLocales

        DatosLocales.DatosLocales.PoblacionEntrega.Rows.Clear()
        DatosLocales.DatosLocales.PoblacionEntrega.AddPoblacionEntregaRow(txtPoblacion.Text)
        DatosLocales.Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        GuardarRegistro()
        poblacion = txtPoblacion.Text
        ok = True
        Me.Close()
    End Sub
End Class
