' Modal dialog that lets the user choose which articles a synchronisation covers: one family, a
' family and subfamily pair, a category, a quality, a season, a single article, or the opTodos
' option. The option buttons all call CambioEleccion, which shows only the labels and search
' button for the checked criterion. Each search button opens a lookup dialog and stores the
' returned code in the Tag of a reference label, the reference in that label's Text and the name
' in a companion label. Accepting checks that the chosen criterion has a code, copies the choice
' into the public fields and sets Ok before closing. Cancel or Escape closes with Ok False, so
' callers should read the fields only when Ok is True.
Imports GestionComercial.ModuloComun
Imports GestionComercial.dlgBuscador
Imports GestionComercial.dlgBuscadorArticulos


Public Class dlgSeleccionArticulosSincronizacion

    ''' <summary>
    ''' Set to True only by the accept handler after validation passes, and to False by Cancel.
    ''' </summary>
    Public Ok As Boolean
    Public TarifaActual As String
    Public Operacion As Integer
    Public TipoPrecio As Integer
    Public TarifaEleccion As String
    Public NTarifa As Integer
    ''' <summary>
    ''' Holds the criterion number 1 to 6 as text, or 0 when no specific criterion is checked,
    ''' because the accept handler assigns integers to this String.
    ''' </summary>
    Public TipoEleccion As String
    ''' <summary>
    ''' The lookup code from the label Tag; for a subfamily it joins both codes, e.g. family 3 and
    ''' subfamily 12 give "3/12".
    ''' </summary>
    Public CodigoEleccion As String
    Public Eleccion As String
    Public Referencia As String

    ''' <summary>
    ''' Marks Enter as handled so the focused control does not get the character, except in a
    ''' control named txtObservaciones, where the key passes through.
    ''' </summary>
    Private Sub dlgSeleccionArticulosSincronizacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter is handed to SendEnter with this form, and Escape runs the same path as the Cancel
    ''' button.
    ''' </summary>
    Private Sub dlgSeleccionArticulosSincronizacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendEnter(Me)

            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Shows each criterion's reference label, name label and search button only while its option
    ''' is checked. The family controls also stay visible for a subfamily, since a subfamily search
    ''' needs a family first. Hiding never clears a Tag, so an earlier pick is kept if the user
    ''' switches back.
    ''' </summary>
    Private Sub CambioEleccion()
        If opFamilia.Checked Or opSubfamilia.Checked Then
            Me.lbRefFamilia.Visible = True
            Me.lbFamilia.Visible = True
            Me.btnBuscarFamilia.Visible = True
        Else
            Me.lbRefFamilia.Visible = False
            Me.lbFamilia.Visible = False
            Me.btnBuscarFamilia.Visible = False
        End If
        If opSubfamilia.Checked Then
            Me.lbRefSubFamilia.Visible = True
            Me.lbSubFamilia.Visible = True
            Me.btnBuscarSubFamilia.Visible = True
        Else
            Me.lbRefSubFamilia.Visible = False
            Me.lbSubFamilia.Visible = False
            Me.btnBuscarSubFamilia.Visible = False
        End If
        If opCategoria.Checked Then
            Me.lbRefCategoria.Visible = True
            Me.lbCategoria.Visible = True
            Me.btnBuscarCategoria.Visible = True
        Else
            Me.lbRefCategoria.Visible = False
            Me.lbCategoria.Visible = False
            Me.btnBuscarCategoria.Visible = False
        End If
        If opCalidad.Checked Then
            Me.lbRefCalidad.Visible = True
            Me.lbCalidad.Visible = True
            Me.btnBuscarCalidad.Visible = True
        Else
            Me.lbRefCalidad.Visible = False
            Me.lbCalidad.Visible = False
            Me.btnBuscarCalidad.Visible = False
        End If
        If opTemporada.Checked Then
            Me.lbRefTemporada.Visible = True
            Me.lbTemporada.Visible = True
            Me.btnBuscarTemporada.Visible = True
        Else
            Me.lbRefTemporada.Visible = False
            Me.lbTemporada.Visible = False
            Me.btnBuscarTemporada.Visible = False
        End If
        If opArticulo.Checked Then
            Me.lbRefArticulo.Visible = True
            Me.lbArticulo.Visible = True
            Me.btnBuscarArticulo.Visible = True
        Else
            Me.lbRefArticulo.Visible = False
            Me.lbArticulo.Visible = False
            Me.btnBuscarArticulo.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the option being cleared and the one being set, so
    ''' CambioEleccion runs twice per switch; it only reads current state, so the result is the
    ''' same.
    ''' </summary>
    Private Sub opFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFamilia.CheckedChanged
        Call CambioEleccion()
    End Sub

    Private Sub opSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opSubfamilia.CheckedChanged
        Call CambioEleccion()
    End Sub

    Private Sub opCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCategoria.CheckedChanged
        Call CambioEleccion()
    End Sub

    Private Sub opCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCalidad.CheckedChanged
        Call CambioEleccion()
    End Sub

    Private Sub opTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTemporada.CheckedChanged
        Call CambioEleccion()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click


        ' A Tag that was never set is Nothing, which VB treats as equal to "", so it also counts
        ' as no choice. Each check applies only to the checked option.
        If opFamilia.Checked And CStr(Me.lbRefFamilia.Tag) = "" Then
            MsgBox("Debe elegir una familia", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Me.opSubfamilia.Checked And CStr(Me.lbRefSubFamilia.Tag) = "" Then
            MsgBox("Debe elegir una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Me.opCategoria.Checked And CStr(Me.lbRefCategoria.Tag) = "" Then
            MsgBox("Debe elegir una categoría", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Me.opCalidad.Checked And CStr(Me.lbRefCalidad.Tag) = "" Then
            MsgBox("Debe elegir una calidad", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Me.opTemporada.Checked And CStr(Me.lbRefTemporada.Tag) = "" Then
            MsgBox("Debe elegir una temporada", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Me.opArticulo.Checked And CStr(Me.lbRefArticulo.Tag) = "" Then
            MsgBox("Debe elegir un artículo", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Only one option can be checked, so exactly one branch fills the fields. Eleccion is the
        ' display name, Referencia the visible reference and CodigoEleccion the code from the Tag.
        If Me.opFamilia.Checked Then
            Me.TipoEleccion = 1
            Me.Eleccion = Me.lbFamilia.Text
            Me.Referencia = Me.lbRefFamilia.Text
            Me.CodigoEleccion = Me.lbRefFamilia.Tag
        ElseIf Me.opSubfamilia.Checked Then
            Me.TipoEleccion = 2
            ' For a subfamily the display text joins both names, e.g. "Family / Sub", while
            ' Referencia keeps only the subfamily reference.
            Me.Eleccion = Me.lbFamilia.Text & " / " & Me.lbSubFamilia.Text
            Me.Referencia = Me.lbRefSubFamilia.Text
            Me.CodigoEleccion = Me.lbRefFamilia.Tag & "/" & Me.lbRefSubFamilia.Tag
        ElseIf Me.opCategoria.Checked Then
            Me.TipoEleccion = 3
            Me.Eleccion = Me.lbCategoria.Text
            Me.Referencia = Me.lbRefCategoria.Text
            Me.CodigoEleccion = Me.lbRefCategoria.Tag
        ElseIf Me.opCalidad.Checked Then
            Me.TipoEleccion = 4
            Me.Eleccion = Me.lbCalidad.Text
            Me.Referencia = Me.lbRefCalidad.Text
            Me.CodigoEleccion = Me.lbRefCalidad.Tag
        ElseIf Me.opTemporada.Checked Then
            Me.TipoEleccion = 5
            Me.Eleccion = Me.lbTemporada.Text
            Me.Referencia = Me.lbRefTemporada.Text
            Me.CodigoEleccion = Me.lbRefTemporada.Tag
        ElseIf Me.opArticulo.Checked Then
            Me.TipoEleccion = 6
            Me.Eleccion = Me.lbArticulo.Text
            Me.Referencia = Me.lbRefArticulo.Text
            Me.CodigoEleccion = Me.lbRefArticulo.Tag
        Else
            ' With opTodos checked, only the type changes; Eleccion, Referencia and CodigoEleccion
            ' keep whatever values they had before.
            Me.TipoEleccion = 0
        End If
        Me.Ok = True
        Me.Close()

    End Sub

    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        ' The result is applied only when the returned code is numeric, so closing the lookup
        ' without a choice leaves the previous selection as it was.
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = Buscadores.Categorias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefCategoria.Tag = dlg.Codigo
            lbRefCategoria.Text = dlg.Referencia
            lbCategoria.Text = dlg.Nombre
        End If

    End Sub

    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = Buscadores.Familias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefFamilia.Tag = dlg.Codigo
            lbRefFamilia.Text = dlg.Referencia
            lbFamilia.Text = dlg.Nombre
            ' A subfamily belongs to the earlier family, so a new family clears it; the subfamily
            ' check on accept then fails until a new one is picked.
            Me.lbRefSubFamilia.Tag = ""
            Me.lbRefSubFamilia.Text = ""
            Me.lbSubFamilia.Text = ""
        End If

    End Sub

    Private Sub btnBuscarSubFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubFamilia.Click
        ' The subfamily lookup needs a family code, passed as NFamilia, so it is refused until a
        ' family has been chosen.
        If CStr(Me.lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe elegir una familia para el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.NFamilia = Me.lbRefFamilia.Tag
        dlg.TipoBuscador = Buscadores.Subfamilias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefSubFamilia.Tag = dlg.Codigo
            lbRefSubFamilia.Text = dlg.Referencia
            lbSubFamilia.Text = dlg.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern as categories, with the quality list type.
    ''' </summary>
    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = Buscadores.Calidades
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefCalidad.Tag = dlg.Codigo
            lbRefCalidad.Text = dlg.Referencia
            lbCalidad.Text = dlg.Nombre
        End If

    End Sub

    ''' <summary>
    ''' Same lookup pattern, with the season list type.
    ''' </summary>
    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = Buscadores.Temporadas
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefTemporada.Tag = dlg.Codigo
            lbRefTemporada.Text = dlg.Referencia
            lbTemporada.Text = dlg.Nombre
        End If

    End Sub

    ''' <summary>
    ''' Checking opTodos unchecks the other options, so CambioEleccion hides every criterion's
    ''' controls.
    ''' </summary>
    Private Sub opTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTodos.CheckedChanged
        Call CambioEleccion()
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        ' Articles use their own lookup dialog, which takes no list type; the numeric code check
        ' works the same way as in the other searches.
        Dim dlg As New dlgBuscadorArticulos
        dlg.Owner = Me
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefArticulo.Tag = dlg.Codigo
            lbRefArticulo.Text = dlg.Referencia
            lbArticulo.Text = dlg.Nombre
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the article search controls through the shared visibility routine.
    ''' </summary>
    Private Sub opArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opArticulo.CheckedChanged
        Call CambioEleccion()
    End Sub

End Class
