''' <summary>
''' Lets the user choose a print design for a quotation listing. The caller may set NDiseño before
''' showing the dialog, then reads ok and NDiseño after it closes. The combo lists "&lt;NINGUNO&gt;"
''' and then each design as "Nombre - NDiseño", preselecting the incoming code.
''' </summary>
Public Class dlgTipoListadoPresupuesto

   ''' <summary>
   ''' True only when the dialog is closed through Aceptar.
   ''' </summary>
   Public ok As Boolean
   Public NDiseño As String

   Private Sub dlgTipoListadoPresupuesto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      CargaComboDiseños()
   End Sub

   Private Sub CargaComboDiseños()
      Dim rs As New DataSet

      cbDiseño.Items.Clear()
      cbDiseño.Items.Add("<NINGUNO>")
      ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones", rs)
      For Each row As DataRow In rs.Tables(0).Rows
         cbDiseño.Items.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("NDiseño"), "", "dd/MM/yy"))
      Next
      cbDiseño.SelectedIndex = 0
      ' Preselects the passed-in design by setting Text in the same "Nombre - NDiseño" format
      ' built above; with no match, "<NINGUNO>" stays selected.
      ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones Where NDiseño='" & Replace(NDiseño, "'", "''") & "'", rs)
      If rs.Tables(0).Rows.Count > 0 Then
         If CStr(ExtraeCampo(rs.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy")) <> "" Then _
            cbDiseño.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(rs.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy") Else _
            cbDiseño.SelectedIndex = 0
      End If
   End Sub

   Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
      ok = False
      Close()
   End Sub

   Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
      ' Takes the text after the last " - ", so a name that itself contains " - " still works:
      ' "Venta - A - D7" yields "D7". Index 0 ("<NINGUNO>") clears NDiseño.
      If cbDiseño.SelectedIndex > 0 Then NDiseño = cbDiseño.Text.Substring(cbDiseño.Text.LastIndexOf(" - ") + 3).Trim Else NDiseño = ""
      ok = True
      Close()
   End Sub

End Class
