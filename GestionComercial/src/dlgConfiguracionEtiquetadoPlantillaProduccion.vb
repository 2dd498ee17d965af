''' <summary>
''' Modal dialog that edits four on/off choices (units plus three packaging levels) through public
''' fields. The caller sets the fields before showing it, Load copies them into the checkboxes,
''' Aceptar copies the checkboxes back and returns OK, and Cancelar returns Cancel and leaves the
''' fields as they were.
''' </summary>
Public Class dlgConfiguracionEtiquetadoPlantillaProduccion
    Public Envasado1 As Boolean
    Public Envasado2 As Boolean
    Public Envasado3 As Boolean
    Public Unidades As Boolean
    Public TieneEnvasado1 As Boolean
    Public TieneEnvasado2 As Boolean
    Public TieneEnvasado3 As Boolean
   
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Unidades = chUnidades.Checked
        Envasado1 = chEnvasado1.Checked
        Envasado2 = chEnvasado2.Checked
        Envasado3 = chEnvasado3.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlgConfiguracionEtiquetadoPlantillaProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Flags only make a checkbox visible and never hide one, so a false flag leaves the
        ' designer's visibility.
        If (TieneEnvasado1) Then chEnvasado1.Visible = True
        If (TieneEnvasado2) Then chEnvasado2.Visible = True
        If (TieneEnvasado3) Then chEnvasado3.Visible = True

        ' Fields are read only here, so they must be set before the dialog is shown.
        chUnidades.Checked = Unidades
        chEnvasado1.Checked = Envasado1
        chEnvasado2.Checked = Envasado2
        chEnvasado3.Checked = Envasado3
    End Sub
End Class
