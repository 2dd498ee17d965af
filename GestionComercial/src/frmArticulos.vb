' Declares more of the article form's controls and handles its keyboard shortcuts and first load.
' The KeyDown handler maps F2 to F7 and Escape to the same actions as the toolbar buttons, but
' only while the matching button is enabled and visible. This way a shortcut can never run an
' action the toolbar would refuse. Enter is handled in two stages: KeyDown passes it on to
' ModuloComun.SendEnter, and KeyPress swallows the character. On load, lookups and configuration
' are filled in before the controls are cleared, and an optional starting article is loaded last.
Imports Advantech.Adam
Imports ClaseNegocio.Controles
Imports System.Drawing.Drawing2D
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these fields WithEvents lets the form's methods attach to their events with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents txtMetaTitulo As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtUrlAmigable As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents txtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscarProveedor As System.Windows.Forms.Button
    Friend WithEvents chProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents btnImportarArticulos As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGenerarMetatags As System.Windows.Forms.Button
    Friend WithEvents pTCode As System.Windows.Forms.Panel
    Friend WithEvents pTemporada As System.Windows.Forms.Panel
    Friend WithEvents pCalidad As System.Windows.Forms.Panel
    Friend WithEvents pCategoria As System.Windows.Forms.Panel
    Friend WithEvents btnExportarWeb As System.Windows.Forms.ToolStripButton
    Friend WithEvents chEnRebajas As System.Windows.Forms.CheckBox
    Friend WithEvents ArbolFamilias As System.Windows.Forms.TreeView
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents tpCalidad As System.Windows.Forms.TabPage
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents PanelCalidadCombinacion As System.Windows.Forms.Panel
    Friend WithEvents dgCombinacionesCalidad As System.Windows.Forms.DataGridView
    Friend WithEvents PanelCalidadUnica As System.Windows.Forms.Panel
    Friend WithEvents dgListaColumnasCalidad As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn73 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn75 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn76 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents pModificarPlantillaCalidad As System.Windows.Forms.Panel
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents cbPlantillasCalidad As System.Windows.Forms.ComboBox
    Friend WithEvents btnDescripcionesCalidad As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents rbInfoCalidadTallaColor As System.Windows.Forms.RadioButton
    Friend WithEvents rbInfoCalidadUnica As System.Windows.Forms.RadioButton
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents ckModificarPlantillaCalidad As System.Windows.Forms.CheckBox
    Friend WithEvents btnRelacionarArticulosWebEntreSi As System.Windows.Forms.Button
    Friend WithEvents txtDescripcionLargaWEB As RichTextBox

    ''' <summary>
    ''' The form-level KeyDown only sees keys typed into child controls when the form's KeyPreview
    ''' is on. Each case checks its toolbar button for Nothing, Enabled and Visible before calling
    ''' the action, so a shortcut obeys the same state as clicking the button.
    ''' </summary>
    Private Sub frmArticulos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Tool As ToolStripButton = Nothing
        Select Case e.KeyCode

            Case Keys.F2
                Tool = btnNuevo
                If Not Tool Is Nothing Then
                    If Tool.Enabled And Tool.Visible Then
                        Nuevo()
                    End If
                End If

            Case Keys.F3

                Tool = btnModificar
                If Not Tool Is Nothing Then
                    If Tool.Enabled And Tool.Visible Then
                        Modificar()
                    End If
                End If

            ' Escape does one of two things. While btnCancelar is enabled it cancels the current
            ' edit. Otherwise it closes the form, but only if btnCerrar is enabled and visible. So
            ' the first Escape leaves edit mode and a second Escape closes the form.
            Case Keys.Escape

                If btnCancelar.Enabled Then

                    Tool = btnCancelar
                    If Not Tool Is Nothing Then
                        If Tool.Enabled And Tool.Visible Then
                            Cancelar()
                        End If
                    End If
                Else
                    Tool = btnCerrar
                    If Not Tool Is Nothing Then
                        If Tool.Enabled And Tool.Visible Then
                            Me.Close()
                        End If
                    End If
                End If
                Exit Select

            Case Keys.F4
                Tool = btnGuardar
                If Not Tool Is Nothing Then
                    If Tool.Enabled And Tool.Visible Then
                        Guardar()
                    End If
                End If

            Case Keys.F5

                Tool = btnEliminar
                If Not Tool Is Nothing Then
                    If Tool.Enabled And Tool.Visible Then
                        Eliminar()
                    End If
                End If
                Exit Select

            Case Keys.F6
                Tool = btnBuscar
                If Not Tool Is Nothing Then
                    If Tool.Enabled And Tool.Visible Then
                        Buscar()
                    End If
                End If
            Case Keys.F7
                Tool = btnDuplicar
                If Not Tool Is Nothing Then
                    If Tool.Enabled And Tool.Visible Then
                        Duplicar()
                    End If
                End If
                Exit Select

            Case Keys.F8

                Tool = btnImprimir
                If Not Tool Is Nothing Then
                    If Tool.Enabled And Tool.Visible Then

                    End If
                End If
                Exit Select

            ' These three controls keep Enter for themselves. For any other active control, the
            ' key is handed to ModuloComun.SendEnter with the form.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                If Me.ActiveControl.Name = "TablaReferencias" Then Exit Sub
                If Me.ActiveControl.Name = "dgComposicion" Then Exit Sub

                ModuloComun.SendEnter(Me)

        End Select
    End Sub

    ''' <summary>
    ''' This handler marks the Enter character as handled so the active control does not process it
    ''' after KeyDown has acted on the key. Only txtObservaciones is exempt here, unlike KeyDown,
    ''' which also exempts TablaReferencias and dgComposicion.
    ''' </summary>
    Private Sub frmArticulos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Keys.Enter has the value 13, so this compares the typed character with a carriage
        ' return.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then 'SI LE DIERON AL ENTER
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order. Module configuration comes first, then editing is disabled,
    ''' and then combos, the family tree and configuration are loaded before Limpiar resets the
    ''' controls. Any initial article is loaded only after that, onto controls whose lookups are
    ''' already filled.
    ''' </summary>
    Private Sub frmArticulos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()

        chCompraVenta.Checked = True
        Habilitar(False)
        duplicando = False
        CargarCombos()
        CargaArbolFamilias()
        CargaConfiguracion()
        Limpiar()
        ' For example, NArticuloInicial = 25 shows "25" in lbNArticulo and loads article "25". A
        ' value of zero or less leaves the form empty.
        If NArticuloInicial > 0 Then
            lbNArticulo.Text = NArticuloInicial
            CargarArticulo(CStr(NArticuloInicial))
        End If
        ' Ok is reset after the optional article load, so it starts out False whether or not an
        ' article was loaded.
        Ok = False
    End Sub

End Class
