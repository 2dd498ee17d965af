' Collects invoice print options. On load it preselects the print type and language from
' Aplicacion settings and fills the design combo from DiseñosImpresiones. Aceptar then writes
' language, design number, grouping and type into public fields and returns OK, for the caller to
' read after the dialog closes. Cancelar only sets Cancel and leaves the fields as they were.
Option Strict Off
Option Explicit On

Public Class dlgTipoImpresionFact

    Public IdiomaImpresion As Integer
    Public TipoImpresion As Integer
    Public NDiseño As String
    Public Agrupar As Boolean
    Public ConceptosAgrupados As Boolean = True

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Only two codes are produced: 1 for English, 0 for everything else.
        If rbIngles.Checked Then IdiomaImpresion = 1 Else IdiomaImpresion = 0

        ' Index 0 is the "<NINGUNO>" entry, so choosing it yields an empty design number.
        If cbDiseño.SelectedIndex > 0 Then
            ' Items read "Nombre - NDiseño"; the part after the last " - " is kept, e.g.
            ' "Albaran - 7" gives "7".
            NDiseño = cbDiseño.Text.Substring(cbDiseño.Text.LastIndexOf(" - ") + 3).Trim
        Else
            NDiseño = ""
        End If
        Agrupar = ckAgrupar.Checked
        ' Stores the list position, so item order must match the codes kept in
        ' Aplicacion.TipoImpresionFacturas.
        TipoImpresion = cbTipoImpresionFacturas.SelectedIndex
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub dlgTipoImpresionFact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbTipoImpresionFacturas.SelectedIndex = Aplicacion.TipoImpresionFacturas
        CargaComboDiseños()
        If moduloSinTallaColor Then ckAgrupar.Visible = False

        Dim Idioma As Integer = Aplicacion.IdiomaImpresionFacturas
        If Idioma = 1 Then rbIngles.Checked = True Else rbEspañol.Checked = True
    End Sub
    Private Sub CargaComboDiseños()
        Dim dsComboDis As New DataSet
        cbDiseño.Items.Clear()
        ' The placeholder comes first so that index 0 always means no design.
        cbDiseño.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones", dsComboDis)
        For Each dr As DataRow In dsComboDis.Tables(0).Rows
            cbDiseño.Items.Add(ExtraeCampo(dr("Nombre"), "", "dd/MM/yy") + " - " + ExtraeCampo(dr("NDiseño"), "", "dd/MM/yy"))
        Next
        cbDiseño.SelectedIndex = 0
        ' Preselects the design whose number the caller put in NDiseño before showing the form,
        ' building the same "Nombre - NDiseño" text as the loop.
        ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones Where NDiseño='" & Replace(NDiseño, "'", "''") & "'", dsComboDis)
        If dsComboDis.Tables(0).Rows.Count > 0 Then
            If CStr(ExtraeCampo(dsComboDis.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy")) <> "" Then cbDiseño.Text = ExtraeCampo(dsComboDis.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy") + " - " + ExtraeCampo(dsComboDis.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy") Else cbDiseño.SelectedIndex = 0
        End If
    End Sub

End Class
