''' <summary>
''' Search of raw materials, the twin of dlgBuscadorArticulos for purchases. The list narrows as
''' reference or name is typed and, when the caller passes a supplier (NProveedorFiltrar), to the
''' materials that supplier serves. With SeleccionMultiple several rows may be chosen; with
''' EspecificarCantidad a colour and quantity can be typed on each row. After an OK result the
''' chosen rows are in dtSeleccion (NMateriaPrima, Color, Cantidad) and the first one also in
''' Codigo, Referencia and Nombre.
''' </summary>
Public Class dlgBuscadorMateriasPrimas
    Public NProveedorFiltrar As String = ""
    Public NombreProveedorFiltrar As String = ""
    Public SeleccionMultiple As Boolean
    Public EspecificarCantidad As Boolean
    Public dtSeleccion As New dsAplicacion.MateriasPrimasDataTable
    Public Codigo As String = ""
    Public Referencia As String = ""
    Public Nombre As String = ""

    Private dtMateriasPrimas As New DataTable
    Private dtProveedores As New DataTable

    Private Sub dlgBuscadorMateriasPrimas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The catalogue is read once; typing only filters it.
        ConsultaSQL("SELECT NMateriaPrima, Referencia, Nombre FROM MateriasPrimas WHERE isnull(Descatalogado,'0')='0' ORDER BY Nombre", dtMateriasPrimas, -1)
        dtMateriasPrimas.Columns.Add("Color", GetType(String)).DefaultValue = ""
        dtMateriasPrimas.Columns.Add("Cantidad", GetType(String)).DefaultValue = ""
        For Each Fila As DataRow In dtMateriasPrimas.Rows
            Fila("Color") = ""
            Fila("Cantidad") = ""
        Next
        ConsultaSQL("SELECT DISTINCT NMateriaPrima, NProveedor FROM DatosProveedoresMateriasPrimas", dtProveedores, -1)

        cColor.DataPropertyName = "Color"
        cCantidad.DataPropertyName = "Cantidad"
        cColor.Visible = EspecificarCantidad
        cCantidad.Visible = EspecificarCantidad
        dgMateriasPrimas.MultiSelect = SeleccionMultiple
        dgMateriasPrimas.AutoGenerateColumns = False
        dgMateriasPrimas.DataSource = dtMateriasPrimas.DefaultView

        chProveedor.Visible = (NProveedorFiltrar <> "")
        chProveedor.Text = "Sólo materias primas del proveedor " & NProveedorFiltrar & " - " & NombreProveedorFiltrar
        chProveedor.Checked = (NProveedorFiltrar <> "")
        Filtrar()
    End Sub

    ''' <summary>
    ''' Narrows the list to the references and names that start as typed and, with the supplier
    ''' box ticked, to the materials the supplier serves.
    ''' </summary>
    Private Sub Filtrar()
        Dim Filtro As String = "1=1"
        If txtReferencia.Text <> "" Then Filtro &= " AND Referencia LIKE '" & TextoFiltro(txtReferencia.Text) & "*'"
        If txtNombre.Text <> "" Then Filtro &= " AND Nombre LIKE '" & TextoFiltro(txtNombre.Text) & "*'"
        If chProveedor.Checked Then
            Dim Codigos As New List(Of String)
            For Each Fila As DataRow In dtProveedores.Rows
                If CStr(ExtraeCampo(Fila("NProveedor"), "", "dd/MM/yy")) = NProveedorFiltrar Then Codigos.Add(CStr(ExtraeCampo(Fila("NMateriaPrima"), 0, "dd/MM/yy")))
            Next
            If Codigos.Count = 0 Then Codigos.Add("-1")
            Filtro &= " AND NMateriaPrima IN (" & String.Join(",", Codigos) & ")"
        End If
        dtMateriasPrimas.DefaultView.RowFilter = Filtro
    End Sub

    ''' <summary>
    ''' Makes typed text literal inside a RowFilter LIKE: quotes doubled, wildcards bracketed.
    ''' </summary>
    Private Function TextoFiltro(ByVal Texto As String) As String
        Dim Resultado As New System.Text.StringBuilder
        For Each c As Char In Texto
            Select Case c
                Case "'"c : Resultado.Append("''")
                Case "*"c, "%"c, "["c, "]"c : Resultado.Append("[" & c & "]")
                Case Else : Resultado.Append(c)
            End Select
        Next
        Return Resultado.ToString
    End Function

    Private Sub txtFiltro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged, txtNombre.TextChanged
        Filtrar()
    End Sub

    Private Sub chProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProveedor.CheckedChanged
        Filtrar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        dgMateriasPrimas.EndEdit()
        If dgMateriasPrimas.SelectedRows.Count = 0 Then
            MsgBox("Debe seleccionar una materia prima", MsgBoxStyle.Information)
            Exit Sub
        End If
        dtSeleccion.Clear()
        ' Rows are returned in grid order, not in the order they were clicked.
        Dim Filas As New List(Of DataGridViewRow)
        For Each Fila As DataGridViewRow In dgMateriasPrimas.SelectedRows
            Filas.Add(Fila)
        Next
        Filas.Sort(Function(a, b) a.Index.CompareTo(b.Index))
        For Each Fila As DataGridViewRow In Filas
            Dim Datos As DataRowView = CType(Fila.DataBoundItem, DataRowView)
            Dim Nueva As dsAplicacion.MateriasPrimasRow = dtSeleccion.NewMateriasPrimasRow
            Nueva.NMateriaPrima = CInt(Datos("NMateriaPrima"))
            Nueva.Color = CStr(ExtraeCampo(Datos("Color"), "", "dd/MM/yy"))
            Nueva.Cantidad = CDec(TextoNumerico(CStr(ExtraeCampo(Datos("Cantidad"), "", "dd/MM/yy")), "0"))
            dtSeleccion.AddMateriasPrimasRow(Nueva)
        Next
        Dim Primera As DataRowView = CType(Filas(0).DataBoundItem, DataRowView)
        Codigo = CStr(Primera("NMateriaPrima"))
        Referencia = CStr(ExtraeCampo(Primera("Referencia"), "", "dd/MM/yy"))
        Nombre = CStr(ExtraeCampo(Primera("Nombre"), "", "dd/MM/yy"))
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dgMateriasPrimas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellDoubleClick
        ' Double-clicking a name accepts; the colour and quantity cells are edited instead.
        If e.RowIndex >= 0 AndAlso Not dgMateriasPrimas.Columns(e.ColumnIndex).Equals(cColor) AndAlso Not dgMateriasPrimas.Columns(e.ColumnIndex).Equals(cCantidad) Then btnAceptar.PerformClick()
    End Sub

    Private Sub dgMateriasPrimas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMateriasPrimas.DataError
        e.Cancel = True
    End Sub
End Class
