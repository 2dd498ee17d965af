''' <summary>
''' The labels printed in one phase of an order line: for the units and for each packaging level
''' (Envasado1 to 3, shown only when the phase packs at that level), which label design is printed
''' for each balance level and how many copies. The caller passes each level's rows
''' (DetalleEtiquetadoOrden tables, edited in place), the article and the balance levels of the
''' line (dtNivelesSaldo); OK keeps the changes. RevisionOrden opens it read-only.
''' </summary>
Public Class dlgConfiguracionEtiquetado
    Public RevisionOrden As Boolean
    Public dtUnidades As DataTable
    Public dtEnvasado1 As DataTable
    Public dtEnvasado2 As DataTable
    Public dtEnvasado3 As DataTable
    Public NArticulo As String = ""
    Public Talla As String = ""
    Public Color As String = ""
    Public Envasado1 As Boolean
    Public Envasado2 As Boolean
    Public Envasado3 As Boolean
    Public dtNivelesSaldo As DataTable

    Private dtDiseños As New DataTable

    ''' <summary>
    ''' The grid of each tab with its table, in TipoEtiqueta order (0 units, 1 to 3 packaging).
    ''' </summary>
    Private Function Tablas() As DataTable()
        Return New DataTable() {dtUnidades, dtEnvasado1, dtEnvasado2, dtEnvasado3}
    End Function

    Private Function Rejillas() As DataGridView()
        Return New DataGridView() {dgUnidades, dgEnvasado1, dgEnvasado2, dgEnvasado3}
    End Function

    Private Sub dlgConfiguracionEtiquetado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If dtUnidades Is Nothing Then dtUnidades = New dsAplicacion.DetalleEtiquetadoOrdenDataTable
        If dtEnvasado1 Is Nothing Then dtEnvasado1 = New dsAplicacion.DetalleEtiquetadoOrdenDataTable
        If dtEnvasado2 Is Nothing Then dtEnvasado2 = New dsAplicacion.DetalleEtiquetadoOrdenDataTable
        If dtEnvasado3 Is Nothing Then dtEnvasado3 = New dsAplicacion.DetalleEtiquetadoOrdenDataTable
        Dim t() As DataTable = Tablas(), g() As DataGridView = Rejillas()
        For i As Integer = 0 To 3
            g(i).AutoGenerateColumns = False
            g(i).DataSource = t(i)
            g(i).ReadOnly = RevisionOrden
        Next
        ' Packaging tabs the phase doesn't use are hidden.
        If Not Envasado3 Then TabControl1.TabPages.Remove(tpEnvasado3)
        If Not Envasado2 Then TabControl1.TabPages.Remove(tpEnvasado2)
        If Not Envasado1 Then TabControl1.TabPages.Remove(tpEnvasado1)

        ' Units can be labelled per balance level; "OK" (-1) is the sound unit.
        Dim dtNiveles As New DataTable
        dtNiveles.Columns.Add("NNivel", GetType(Integer))
        dtNiveles.Columns.Add("Nombre", GetType(String))
        dtNiveles.Rows.Add(-1, "OK")
        If dtNivelesSaldo IsNot Nothing Then
            For Each Fila As DataRow In dtNivelesSaldo.Rows
                If Fila.RowState <> DataRowState.Deleted Then dtNiveles.Rows.Add(CInt(ExtraeCampo(Fila("NNivel"), 0, "dd/MM/yy")), CStr(ExtraeCampo(Fila("NivelSaldo"), "", "dd/MM/yy")))
            Next
        End If
        cbNivel.DisplayMember = "Nombre"
        cbNivel.ValueMember = "NNivel"
        cbNivel.DataSource = dtNiveles

        ConsultaSQL("SELECT NDiseño, Indice, Nombre FROM DetalleDiseñoEtiquetas ORDER BY Nombre", dtDiseños, -1)
        cbEtiqueta.DisplayMember = "Nombre"
        cbEtiqueta.DataSource = dtDiseños

        cbNivel.Enabled = Not RevisionOrden
        cbEtiqueta.Enabled = Not RevisionOrden
        txtCopias.Enabled = Not RevisionOrden
        btnAñadir.Enabled = Not RevisionOrden
        btnQuitar.Enabled = Not RevisionOrden
    End Sub

    Private Function TipoActual() As Integer
        If TabControl1.SelectedTab Is tpEnvasado1 Then Return 1
        If TabControl1.SelectedTab Is tpEnvasado2 Then Return 2
        If TabControl1.SelectedTab Is tpEnvasado3 Then Return 3
        Return 0
    End Function

    Private Sub txtCopias_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCopias.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        If cbEtiqueta.SelectedIndex < 0 Or cbNivel.SelectedIndex < 0 Then Exit Sub
        Dim Tipo As Integer = TipoActual()
        Dim Tabla As DataTable = Tablas()(Tipo)
        Dim Diseño As DataRowView = CType(cbEtiqueta.SelectedItem, DataRowView)
        Dim Nueva As DataRow = Tabla.NewRow
        ' The line and phase are those of the rows the table already has.
        If Tabla.Columns.Contains("IDLineaArticulo") AndAlso Tabla.Rows.Count > 0 Then
            Nueva("IDLineaArticulo") = Tabla.Rows(0)("IDLineaArticulo")
            Nueva("NProceso") = Tabla.Rows(0)("NProceso")
        End If
        Nueva("NNivelSaldo") = cbNivel.SelectedValue
        Nueva("NivelSaldo") = cbNivel.Text
        Nueva("IDEtiqueta") = Diseño("Indice")
        Nueva("NDiseñoEtiqueta") = Diseño("NDiseño")
        Nueva("Nombre") = Diseño("Nombre")
        Nueva("NCopias") = CInt(TextoNumerico(txtCopias.Text, "1"))
        Nueva("TipoEtiqueta") = Tipo
        Tabla.Rows.Add(Nueva)
    End Sub

    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        Dim Rejilla As DataGridView = Rejillas()(TipoActual())
        For Each Fila As DataGridViewRow In Rejilla.SelectedRows
            CType(Fila.DataBoundItem, DataRowView).Row.Delete()
        Next
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        For Each Rejilla As DataGridView In Rejillas()
            Rejilla.EndEdit()
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Rejilla_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgUnidades.DataError, dgEnvasado1.DataError, dgEnvasado2.DataError, dgEnvasado3.DataError
        e.Cancel = True
    End Sub
End Class
