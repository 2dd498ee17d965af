''' <summary>
''' Options dialog for a printed listing. On load it fills a design combo from DiseñosImpresiones
''' and hides the line and grid listing choices when moduloSinTallaColor is set. On accept it copies
''' the radio and check choices into public fields and closes. Callers read those fields after the
''' form closes, using ok to tell accept from cancel. NDiseño works both ways: set before showing,
''' it preselects that design; after accept, it holds the chosen design number or an empty string.
''' </summary>
Public Class dlgTipoListadoPedido
    Public listadoLineas As Boolean
    Public listadoPedido As Boolean

    Public ImpresionResumen As Boolean

    Public SinValorar As Boolean
    Public ok As Boolean
    Public NDiseño As String

    Private Sub dlgTipoListadoPedido_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaComboDiseños()

        If moduloSinTallaColor Then
            rbListadoLineas.Visible = False
            rbListadoCuadrante.Visible = False
            gbListadoCuadrante.Visible = False
        Else

            rbListadoLineas.Visible = True
            rbListadoCuadrante.Visible = True
            gbListadoCuadrante.Visible = True


        End If


    End Sub



    Private Sub CargaComboDiseños()
        Dim ds As New DataSet
        Dim dr As DataRow

        cbDiseño.Items.Clear()

        cbDiseño.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones", ds)


        For Each dr In ds.Tables(0).Rows
            ' The "Nombre - NDiseño" text is parsed back in btnAceptar_Click, so this format and
            ' that parsing must change together.
            cbDiseño.Items.Add(ExtraeCampo(dr("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(dr("NDiseño"), "", "dd/MM/yy"))
        Next

        ' Index 0 is selected first as the fallback, before the lookup of the caller's NDiseño
        ' below.
        cbDiseño.SelectedIndex = 0
        ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones Where NDiseño='" & Replace(NDiseño, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            If CStr(ExtraeCampo(ds.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy")) <> "" Then
                ' Setting Text to the same "Nombre - NDiseño" string the loop added selects the
                ' matching item.
                cbDiseño.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(ds.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy")
            Else
                cbDiseño.SelectedIndex = 0
            End If
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel only clears ok and leaves the other public fields unchanged.
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Only the line listing takes SinValorar from rbNoValorado. Otherwise it comes from
        ' ckValorado, which is unticked whenever the summary box is cleared.
        If rbListadoLineas.Checked Then
            listadoLineas = True
            SinValorar = rbNoValorado.Checked
            If rbCantidadesPedidas.Checked Then
                listadoPedido = True
            Else
                listadoPedido = False

            End If
        Else
            listadoLineas = False

            If rbCantidadesPedidas.Checked Then
                listadoPedido = True
            Else
                listadoPedido = False
            End If

            SinValorar = ckValorado.Checked

        End If

        If cbDiseño.SelectedIndex > 0 Then
            ' Items are built as "Nombre - NDiseño", so the text after the last " - " is the
            ' design number. Index 0 is "<NINGUNO>" and gives an empty string.
            NDiseño = cbDiseño.Text.Substring(cbDiseño.Text.LastIndexOf(" - ") + 3).Trim
        Else
            NDiseño = ""
        End If

        ' ok becomes True only here, after every output field has been set.
        ok = True

        ImpresionResumen = ckResumen.Checked

        Me.Close()
    End Sub

    Private Sub rbListadoCuadrante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbListadoCuadrante.CheckedChanged

        ' Only the chosen listing type's option group can be edited.
        If rbListadoCuadrante.Checked Then
            gbListadoCuadrante.Enabled = True
        Else
            gbListadoCuadrante.Enabled = False

        End If

    End Sub

    Private Sub ckResumen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckResumen.CheckedChanged
        ' ckValorado is shown only with the summary. Clearing it when hidden keeps an unseen tick
        ' out of SinValorar.
        ckValorado.Visible = ckResumen.Checked
        If ckValorado.Visible = False Then
            ckValorado.Checked = False
        End If
    End Sub

    Private Sub rbListadoLineas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbListadoLineas.CheckedChanged
        ' GroupBox2 is editable only while the line listing is selected.
        If rbListadoLineas.Checked Then
            GroupBox2.Enabled = True
        Else
            GroupBox2.Enabled = False

        End If

    End Sub
End Class
