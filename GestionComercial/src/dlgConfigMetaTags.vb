''' <summary>
''' Lets the user pick, with one combo box each, the choices for four groups of eight settings (meta
''' description, keywords, title and friendly URL), stored as combo indices in a shared settings
''' object. On load every combo is set from the stored index. Accepting copies every index back,
''' saves and closes with OK, while cancelling closes without writing anything. Pressing Enter hands
''' off to SendEnter so the key moves between fields.
''' </summary>
Public Class dlgConfigMetaTags
    ''' <summary>
    ''' One instance backs the whole dialog: Load reads from it and the accept handler writes into
    ''' the same object before saving, so both sides see the same values.
    ''' </summary>
    Private ConfigMetatags As New clsConfiguracionMetatags

    '*************************************
    '   Atiende al evento KeyDown del formulario
    '   para poder utilizar la tecla Intro
    '   como tabulador
    '*************************************
    Private Sub dlgConfigMetaTags_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' A form-level KeyDown only receives keys pressed inside child controls when the form's
        ' KeyPreview is True.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    Private Sub dlgConfigMetaTags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each stored value is used directly as a list position, so it must lie between -1 (no
        ' selection) and the combo's item count minus one; a larger value makes the SelectedIndex
        ' assignment throw and Load stops partway.
        cbMetaDescripcion1.SelectedIndex = ConfigMetatags.MetaDescripcion1
        cbMetaDescripcion2.SelectedIndex = ConfigMetatags.MetaDescripcion2
        cbMetaDescripcion3.SelectedIndex = ConfigMetatags.MetaDescripcion3
        cbMetaDescripcion4.SelectedIndex = ConfigMetatags.MetaDescripcion4
        cbMetaDescripcion5.SelectedIndex = ConfigMetatags.MetaDescripcion5
        cbMetaDescripcion6.SelectedIndex = ConfigMetatags.MetaDescripcion6
        cbMetaDescripcion7.SelectedIndex = ConfigMetatags.MetaDescripcion7
        cbMetaDescripcion8.SelectedIndex = ConfigMetatags.MetaDescripcion8

        ' The keyword group follows the same one-to-one mapping, setting 1 to combo 1 up to
        ' setting 8 to combo 8.
        cbMetaKeywords1.SelectedIndex = ConfigMetatags.MetaKeywords1
        cbMetaKeywords2.SelectedIndex = ConfigMetatags.MetaKeywords2
        cbMetaKeywords3.SelectedIndex = ConfigMetatags.MetaKeywords3
        cbMetaKeywords4.SelectedIndex = ConfigMetatags.MetaKeywords4
        cbMetaKeywords5.SelectedIndex = ConfigMetatags.MetaKeywords5
        cbMetaKeywords6.SelectedIndex = ConfigMetatags.MetaKeywords6
        cbMetaKeywords7.SelectedIndex = ConfigMetatags.MetaKeywords7
        cbMetaKeywords8.SelectedIndex = ConfigMetatags.MetaKeywords8

        ' The title group repeats the pattern, so adding a ninth slot means a new property, a new
        ' combo and a line in both Load and Aceptar.
        cbMetaTitulo1.SelectedIndex = ConfigMetatags.MetaTitulo1
        cbMetaTitulo2.SelectedIndex = ConfigMetatags.MetaTitulo2
        cbMetaTitulo3.SelectedIndex = ConfigMetatags.MetaTitulo3
        cbMetaTitulo4.SelectedIndex = ConfigMetatags.MetaTitulo4
        cbMetaTitulo5.SelectedIndex = ConfigMetatags.MetaTitulo5
        cbMetaTitulo6.SelectedIndex = ConfigMetatags.MetaTitulo6
        cbMetaTitulo7.SelectedIndex = ConfigMetatags.MetaTitulo7
        cbMetaTitulo8.SelectedIndex = ConfigMetatags.MetaTitulo8

        ' The friendly-URL combos are filled the same way.
        cbURLAmigable1.SelectedIndex = ConfigMetatags.URLAmigable1
        cbURLAmigable2.SelectedIndex = ConfigMetatags.URLAmigable2
        cbURLAmigable3.SelectedIndex = ConfigMetatags.URLAmigable3
        cbURLAmigable4.SelectedIndex = ConfigMetatags.URLAmigable4
        cbURLAmigable5.SelectedIndex = ConfigMetatags.URLAmigable5
        cbURLAmigable6.SelectedIndex = ConfigMetatags.URLAmigable6
        cbURLAmigable7.SelectedIndex = ConfigMetatags.URLAmigable7
        cbURLAmigable8.SelectedIndex = ConfigMetatags.URLAmigable8
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Nothing is copied back, so changes made in the combos are discarded and the settings
        ' object keeps its previous values; a modal caller gets DialogResult.Cancel.
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Copying goes in the reverse direction from Load; a combo with no selection yields -1,
        ' and that -1 is stored as the value.
        ConfigMetatags.MetaDescripcion1 = cbMetaDescripcion1.SelectedIndex
        ConfigMetatags.MetaDescripcion2 = cbMetaDescripcion2.SelectedIndex
        ConfigMetatags.MetaDescripcion3 = cbMetaDescripcion3.SelectedIndex
        ConfigMetatags.MetaDescripcion4 = cbMetaDescripcion4.SelectedIndex
        ConfigMetatags.MetaDescripcion5 = cbMetaDescripcion5.SelectedIndex
        ConfigMetatags.MetaDescripcion6 = cbMetaDescripcion6.SelectedIndex
        ConfigMetatags.MetaDescripcion7 = cbMetaDescripcion7.SelectedIndex
        ConfigMetatags.MetaDescripcion8 = cbMetaDescripcion8.SelectedIndex

        ConfigMetatags.MetaKeywords1 = cbMetaKeywords1.SelectedIndex
        ConfigMetatags.MetaKeywords2 = cbMetaKeywords2.SelectedIndex
        ConfigMetatags.MetaKeywords3 = cbMetaKeywords3.SelectedIndex
        ConfigMetatags.MetaKeywords4 = cbMetaKeywords4.SelectedIndex
        ConfigMetatags.MetaKeywords5 = cbMetaKeywords5.SelectedIndex
        ConfigMetatags.MetaKeywords6 = cbMetaKeywords6.SelectedIndex
        ConfigMetatags.MetaKeywords7 = cbMetaKeywords7.SelectedIndex
        ConfigMetatags.MetaKeywords8 = cbMetaKeywords8.SelectedIndex

        ConfigMetatags.MetaTitulo1 = cbMetaTitulo1.SelectedIndex
        ConfigMetatags.MetaTitulo2 = cbMetaTitulo2.SelectedIndex
        ConfigMetatags.MetaTitulo3 = cbMetaTitulo3.SelectedIndex
        ConfigMetatags.MetaTitulo4 = cbMetaTitulo4.SelectedIndex
        ConfigMetatags.MetaTitulo5 = cbMetaTitulo5.SelectedIndex
        ConfigMetatags.MetaTitulo6 = cbMetaTitulo6.SelectedIndex
        ConfigMetatags.MetaTitulo7 = cbMetaTitulo7.SelectedIndex
        ConfigMetatags.MetaTitulo8 = cbMetaTitulo8.SelectedIndex

        ConfigMetatags.URLAmigable1 = cbURLAmigable1.SelectedIndex
        ConfigMetatags.URLAmigable2 = cbURLAmigable2.SelectedIndex
        ConfigMetatags.URLAmigable3 = cbURLAmigable3.SelectedIndex
        ConfigMetatags.URLAmigable4 = cbURLAmigable4.SelectedIndex
        ConfigMetatags.URLAmigable5 = cbURLAmigable5.SelectedIndex
        ConfigMetatags.URLAmigable6 = cbURLAmigable6.SelectedIndex
        ConfigMetatags.URLAmigable7 = cbURLAmigable7.SelectedIndex
        ConfigMetatags.URLAmigable8 = cbURLAmigable8.SelectedIndex

        ' The save runs only after all 32 properties are assigned, so it sees the complete new set
        ' rather than a mix of old and new values.
        ConfigMetatags.guardar()

        ' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to the
        ' caller, so no explicit Close is needed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
