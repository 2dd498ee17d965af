''' <summary>
''' Modal print-options dialog: the caller sets NDiseño, valorado and EsBulto before showing it,
''' then reads ok and the other public fields once it closes. On load it fills the design combo from
''' print designs, or from label designs of type "2" when EsBulto is set, and tries to preselect the
''' design numbered NDiseño. Accept copies the radio buttons, check boxes and chosen design into the
''' fields. Cancel only sets ok to False. EsBulto has to be set before the form loads, because both
''' the combo source and the hidden controls depend on it.
''' </summary>
Public Class dlgTipoImpresion
  Public ok As Boolean
  Public valorado As Boolean = True
  Public NDiseño As String
  Public NombreDiseño As String
  Public ImpresionResumen As Boolean
  Public SinValorar As Boolean
  Public listadoLineas As Boolean
  Public EsBulto As Boolean = False

  Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
    ok = False
    Me.Close()

  End Sub

  Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
    'seteo de valorado o no o modelo de impresión
    ok = True

    Me.valorado = Me.rbValorado.Checked
    If Me.rbListadoLineas.Checked Then
      Me.listadoLineas = True
    Else
      Me.listadoLineas = False
    End If
    ' Index 0 is "<NINGUNO>". Picking it empties NDiseño but leaves NombreDiseño as it was. For
    ' example, "Albarán - 3" yields NDiseño "3" and NombreDiseño "Albarán".
    If cbDiseño.SelectedIndex > 0 Then
      ' Items are built as "Nombre - NDiseño", so the text after the last hyphen is the number and the text before it the name.
      Me.NDiseño = cbDiseño.Text.Substring(cbDiseño.Text.LastIndexOf("-"c) + 1).Trim
      Me.NombreDiseño = cbDiseño.Text.Substring(0, cbDiseño.Text.LastIndexOf("-"c)).Trim
    Else
      Me.NDiseño = ""
    End If
    ok = True
    Me.ImpresionResumen = Me.ckResumen.Checked
    Me.SinValorar = Me.ckValorado.Checked
    Me.Close()

  End Sub

  Private Sub dlgTipoImpresion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' The combo is filled first, using the NDiseño value the caller passed in.
    CargaComboDiseños()
    If valorado Then
      Me.rbValorado.Checked = True
    Else
      Me.rbNoValorado.Checked = True
    End If

    ' In PDA mode the fonts are smaller, the form is 240x170 and the button captions get key
    ' prefixes.
    If ModoAplicacion = ModosAplicacion.PDA Then
      Me.Font = New System.Drawing.Font("Tahoma", 7)
      lbTexto.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold)
      rbValorado.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold)
      rbNoValorado.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold)
      btnAceptar.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold)
      btnCancelar.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold)

      Me.Size = New System.Drawing.Size(240, 170)
      Me.btnAceptar.Text = "(E) " & Me.btnAceptar.Text
      Me.btnCancelar.Text = "(S) " & Me.btnCancelar.Text

    End If

    ' For packages, the listing options are hidden. When at least one design exists, index 1 is
    ' selected, which overrides any preselection made from NDiseño.
    If Me.EsBulto Then
      Me.rbListadoLineas.Visible = False
      Me.rbListadoCuadrante.Visible = False
      Me.GroupBox1.Visible = False
      Me.gbListadoCuadrante.Visible = False
      If Me.cbDiseño.Items.Count > 1 Then
        Me.cbDiseño.SelectedIndex = 1
      End If
    End If
  End Sub

  Private Sub CargaComboDiseños()
    cbDiseño.Items.Clear()
    cbDiseño.Items.Add("<NINGUNO>")
    'Llenado del mnú de diseños
    Dim dtDiseños As DataTable
    Dim dr As DataRow
    Dim cls As clsDiseñosImpresion

    If EsBulto = False Then
      dtDiseños = clsDiseñosImpresion.CargarTablaDiseños
    Else
      dtDiseños = clsDiseñosEtiquetas.CargarTablaDiseños("2")
    End If

    For Each dr In dtDiseños.Rows
      cbDiseño.Items.Add(ExtraeCampo(dr("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(dr("NDiseño"), "", "dd/MM/yy"))
    Next

    ' Only a positive number is looked up. If that design's number comes back as 0, the combo
    ' falls back to "<NINGUNO>".
    If CInt(TextoNumerico(NDiseño, "0", -1, False)) > 0 Then
      cls = New clsDiseñosImpresion(NDiseño)
      If cls.NDiseño > 0 Then
        cbDiseño.Text = cls.Nombre & " - " & cls.NDiseño
      Else
        Me.cbDiseño.SelectedIndex = 0
      End If
    Else
      Me.cbDiseño.SelectedIndex = 0
    End If

  End Sub

  Private Sub ckResumen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckResumen.CheckedChanged
    Me.ckValorado.Visible = Me.ckResumen.Checked
    ' Hiding ckValorado also unchecks it, so SinValorar can only be True when a summary is
    ' requested.
    If Me.ckValorado.Visible = False Then Me.ckValorado.Checked = False
  End Sub
End Class
