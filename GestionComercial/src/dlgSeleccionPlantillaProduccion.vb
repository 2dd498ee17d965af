''' <summary>
''' Chooses the production template (GruposProduccion) of an order's article. When the caller
''' passes an article (NArticulo), its size, colour, quantity and measure are shown and may be
''' changed too. After Aceptar, OK is True and the public fields hold the choice.
''' </summary>
Public Class dlgSeleccionPlantillaProduccion
    ''' <summary>
    ''' The caller sets NPlantillaProduccion before showing the dialog to preselect the matching
    ''' template, and after Aceptar it holds the chosen code.
    ''' </summary>
    Public NPlantillaProduccion As Integer
    Public NArticulo As String = ""
    Public Talla As String = ""
    Public Color As String = ""
    Public Cantidad As String = ""
    Public Medida As String = ""
    Public OK As Boolean

    Private Sub dlgSeleccionPlantillaProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        ConsultaSQL("SELECT Codigo AS NPlantilla, Nombre AS Plantilla FROM GruposProduccion ORDER BY Codigo", dt, -1)
        dgPlantillas.AutoGenerateColumns = False
        dgPlantillas.DataSource = dt
        dgPlantillas.ClearSelection()
        For Each Fila As DataGridViewRow In dgPlantillas.Rows
            ' A row is selected only when its code equals NPlantillaProduccion. If no row matches,
            ' nothing is selected and Aceptar will ask for a choice.
            If CInt(ExtraeCampo(Fila.Cells(cNPlantilla.Index).Value, 0, "dd/MM/yy")) = NPlantillaProduccion Then Fila.Selected = True
        Next

        ' The text boxes are filled even while the panel is hidden, so Aceptar returns the passed
        ' values unchanged.
        pArticulo.Visible = (CStr(NArticulo) <> "")
        txtTalla.Text = Talla
        txtColor.Text = Color
        txtCantidad.Text = Cantidad
        txtMedida.Text = Medida
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If dgPlantillas.SelectedRows.Count = 0 Then
            MsgBox("Debe seleccionar una plantilla de producción", MsgBoxStyle.Information)
            Exit Sub
        End If
        NPlantillaProduccion = CInt(ExtraeCampo(dgPlantillas.SelectedRows(0).Cells(cNPlantilla.Index).Value, 0, "dd/MM/yy"))
        Talla = txtTalla.Text
        Color = txtColor.Text
        Cantidad = txtCantidad.Text
        Medida = txtMedida.Text
        OK = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Only Aceptar copies the boxes back, so after cancelling, Talla, Color, Cantidad and
        ' Medida keep the values they had on entry.
        OK = False
        Me.Close()
    End Sub

    Private Sub dgPlantillas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPlantillas.CellDoubleClick
        ' A header double-click has RowIndex -1 and is ignored. A row double-click runs the same
        ' check as Aceptar.
        If e.RowIndex >= 0 Then btnAceptar.PerformClick()
    End Sub
End Class
