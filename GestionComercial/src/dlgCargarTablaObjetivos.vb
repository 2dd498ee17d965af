''' <summary>
''' A modal dialog for choosing where to load objectives data from: either a sales year or an
''' existing objectives table found through a search dialog. The radio button switches which of
''' these inputs is enabled. A table is accepted only if its grouping matches TipoAgrupacion. Accept
''' returns OK only after the user confirms that current data will be replaced.
''' </summary>
Public Class dlgCargarTablaObjetivos
    ''' <summary>
    ''' Must hold the expected grouping before a table is searched, because each chosen table is
    ''' checked against it.
    ''' </summary>
    Public TipoAgrupacion As clsObjetivosVentasRepresentantes.TiposAgrupaciones

    Private Sub dlgCargarTablaObjetivos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        udAño.Value = Now.Year
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Answering No leaves DialogResult unset, so the dialog stays open.
        If MsgBox("¿Está seguro de cargar los datos del origen indicado y eliminar los actuales?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub rbVentasAño_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVentasAño.CheckedChanged
        udAño.Enabled = rbVentasAño.Checked
        lbReferencia.Enabled = Not rbVentasAño.Checked
        lbNombre.Enabled = Not rbVentasAño.Checked
        btnBuscarObjetivos.Enabled = Not rbVentasAño.Checked
    End Sub

    Private Sub btnBuscarObjetivos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarObjetivos.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.ObjetivosVentasRepresentantes
        dlg.ShowDialog()

        ' A non-numeric Codigo, such as an empty one after the search is closed without a pick,
        ' leaves the labels unchanged.
        If IsNumeric(dlg.Codigo) Then
            Dim objetivo As New clsObjetivosVentasRepresentantes(dlg.Codigo)
            If objetivo.TipoAgrupacion = TipoAgrupacion Then
                lbReferencia.Text = objetivo.NObjetivo
                lbNombre.Text = objetivo.Nombre
            Else
                MsgBox("La tabla de objetivos seleccionada no tiene la vista por " & TipoAgrupacion.ToString.ToLower, vbInformation)
                ' Clearing both labels means no mismatched table is left shown as the source.
                lbReferencia.Text = ""
                lbNombre.Text = ""
            End If
        End If
        dlg.Dispose()
    End Sub
End Class
