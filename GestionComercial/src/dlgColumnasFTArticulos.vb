Imports System.Data.SqlClient

''' <summary>
''' Edits the columns (characteristics) of the technical-sheet templates of one product type: for
''' the template chosen, its characteristics in order, each with its group, print number and
''' whether it is asked for when printing (CaracteristicasGrupos). Guardar stores the template.
''' </summary>
Public Class dlgColumnasFTArticulos
    ''' <summary>
    ''' Set only by the constructor. It filters both the templates listed and the characteristics
    ''' offered.
    ''' </summary>
    Private TipoProducto As String
    ''' <summary>
    ''' Holds the selected template's columns. Grid edits, additions, removals and moves change only
    ''' this table until btnGuardar writes it back.
    ''' </summary>
    Private dtColumnas As DataTable
    Private dtCaracteristicas As DataTable

    Public Sub New(ByVal TipoProducto As String)
        InitializeComponent()
        Me.TipoProducto = TipoProducto
    End Sub

    Private Sub dlgColumnasFTArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DisplayMember and ValueMember are set before DataSource, so SelectedValue is a Codigo as
        ' soon as the binding selects the first template.
        cbPlantilla.DisplayMember = "Nombre"
        cbPlantilla.ValueMember = "Codigo"
        cbPlantilla.DataSource = ConsultaSQLParametros("SELECT Codigo, Nombre FROM GruposCaracteristicas WHERE TipoProducto=@TipoProducto ORDER BY Codigo", New SqlParameter("@TipoProducto", TipoProducto))
        dtCaracteristicas = ConsultaSQLParametros("SELECT Codigo, Nombre FROM CaracteristicasEspeciales WHERE TipoProducto=@TipoProducto ORDER BY Nombre", New SqlParameter("@TipoProducto", TipoProducto))
        cbCaracteristica.DisplayMember = "Nombre"
        cbCaracteristica.ValueMember = "Codigo"
        cbCaracteristica.DataSource = dtCaracteristicas
        ' Loads the first template's columns in case binding the combo has not already done so.
        CargarColumnas()
    End Sub

    Private Sub CargarColumnas()
        ' Skips loading when no template is selected, or while SelectedValue still returns the
        ' whole DataRowView instead of the Codigo.
        If cbPlantilla.SelectedValue Is Nothing OrElse TypeOf cbPlantilla.SelectedValue Is DataRowView Then Exit Sub
        ' The LEFT OUTER JOIN keeps template entries whose characteristic has no row in
        ' CaracteristicasEspeciales; their Nombre comes back null. Ordering by Indice restores the
        ' order btnGuardar stored.
        dtColumnas = ConsultaSQLParametros("SELECT cg.Grupo, cg.NCaracteristica, ce.Nombre, cg.NumImpresion, cg.PedirAlImprimir FROM CaracteristicasGrupos cg LEFT OUTER JOIN CaracteristicasEspeciales ce ON cg.NCaracteristica = ce.Codigo WHERE cg.NGrupo=@NGrupo ORDER BY cg.Indice",
            New SqlParameter("@NGrupo", cbPlantilla.SelectedValue))
        ' All columns are made writable, so grid edits and the rows added or moved here can set
        ' any field.
        For Each Columna As DataColumn In dtColumnas.Columns
            Columna.ReadOnly = False
        Next
        ' The grid shows only its designer columns, such as cNombre, bound to these fields.
        dgColumnas.AutoGenerateColumns = False
        dgColumnas.DataSource = dtColumnas
    End Sub

    Private Sub cbPlantilla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPlantilla.SelectedIndexChanged
        CargarColumnas()
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' The characteristic chosen in the combo is added at the end, once.
        If dtColumnas Is Nothing OrElse cbCaracteristica.SelectedIndex < 0 Then Exit Sub
        Dim Codigo As String = CStr(cbCaracteristica.SelectedValue)
        For Each Existente As DataRow In dtColumnas.Rows
            ' Rows marked Deleted are skipped because their fields cannot be read. A
            ' characteristic removed with btnQuitar can therefore be added back.
            If Existente.RowState <> DataRowState.Deleted AndAlso CStr(Existente("NCaracteristica")) = Codigo Then Exit Sub
        Next
        ' The values follow the query's column order: empty Grupo, the code, the name shown, print
        ' number 0 and PedirAlImprimir False.
        dtColumnas.Rows.Add("", cbCaracteristica.SelectedValue, cbCaracteristica.Text, 0, False)
    End Sub

    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        For Each Fila As DataGridViewRow In dgColumnas.SelectedRows
            ' Delete marks loaded rows as Deleted and discards newly added ones. Marked rows leave
            ' the grid but stay in dtColumnas, which is why the RowState checks exist.
            CType(Fila.DataBoundItem, DataRowView).Row.Delete()
        Next
    End Sub

    Private Sub Mover(ByVal Desplazamiento As Integer)
        If dgColumnas.CurrentRow Is Nothing Then Exit Sub
        Dim Origen As DataRow = CType(dgColumnas.CurrentRow.DataBoundItem, DataRowView).Row
        Dim Posicion As Integer = dtColumnas.Rows.IndexOf(Origen) + Desplazamiento
        ' Moves past either end are ignored. With three rows, moving the first row up gives
        ' position -1 and moving the last row down gives 3, and both exit here.
        If Posicion < 0 Or Posicion >= dtColumnas.Rows.Count Then Exit Sub
        ' A DataRow cannot be moved inside its table. Its values are copied, the row is removed,
        ' and a new row with the same values is inserted at the target index.
        Dim Valores() As Object = Origen.ItemArray
        dtColumnas.Rows.Remove(Origen)
        Dim Nueva As DataRow = dtColumnas.NewRow
        Nueva.ItemArray = Valores
        dtColumnas.Rows.InsertAt(Nueva, Posicion)
        ' The current cell follows the moved row, so repeated Subir or Bajar presses keep moving
        ' the same characteristic.
        dgColumnas.CurrentCell = dgColumnas.Rows(Posicion).Cells(cNombre.Index)
    End Sub

    Private Sub btnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubir.Click
        Mover(-1)
    End Sub

    Private Sub btnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBajar.Click
        Mover(1)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        If dtColumnas Is Nothing Then Exit Sub
        ' Commits the cell being edited to dtColumnas before the rows are read.
        dgColumnas.EndEdit()
        Dim NGrupo As Object = cbPlantilla.SelectedValue
        ' The template's columns are stored in grid order, replacing the ones it had.
        EjecutaSQL("DELETE FROM CaracteristicasGrupos WHERE NGrupo=@NGrupo", True, New SqlParameter() {New SqlParameter("@NGrupo", NGrupo)}, Nothing)
        ' Indice is renumbered from 0 in grid order, skipping deleted rows. For example, three
        ' rows with the middle one removed are stored with Indice 0 and 1.
        Dim Indice As Integer = 0
        For Each Fila As DataRow In dtColumnas.Rows
            If Fila.RowState = DataRowState.Deleted Then Continue For
            EjecutaSQL("INSERT INTO CaracteristicasGrupos (NGrupo,Indice,NCaracteristica,Grupo,NumImpresion,PedirAlImprimir) VALUES (@NGrupo,@Indice,@NCaracteristica,@Grupo,@NumImpresion,@PedirAlImprimir)", True,
                New SqlParameter() {New SqlParameter("@NGrupo", NGrupo), New SqlParameter("@Indice", Indice), New SqlParameter("@NCaracteristica", Fila("NCaracteristica")), New SqlParameter("@Grupo", CStr(ExtraeCampo(Fila("Grupo"), "", "dd/MM/yy"))),
                    New SqlParameter("@NumImpresion", ExtraeCampo(Fila("NumImpresion"), 0, "dd/MM/yy")), New SqlParameter("@PedirAlImprimir", ExtraeCampo(Fila("PedirAlImprimir"), False, "dd/MM/yy"))}, Nothing)
            Indice += 1
        Next
        ' Reloading replaces dtColumnas with the stored rows, which clears the Deleted rows and
        ' the row states.
        CargarColumnas()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub dgColumnas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgColumnas.DataError
        ' Handling the event keeps the grid from showing its default error dialog when a cell
        ' value cannot be converted or displayed.
        e.Cancel = True
    End Sub
End Class
