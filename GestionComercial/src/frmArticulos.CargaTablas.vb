' Fills the article form's tree and grids from the database for one article code. Each loader
' clears its grid, runs a query through ConsultaSQL with the code embedded as a quoted literal
' (apostrophes doubled), and copies each result row into a new grid row through ExtraeCampo.
' CargaFamiliasWeb, CargaRelacionados and CargaTasas take the code as a parameter. The labelling,
' size, colour and stock loaders read it from txtCodigo, so that box must hold the code before
' they run. The dgConceptos handlers work as a set: EditingControlShowing attaches a TextChanged
' handler to the price editor, CellEndEdit detaches it, and CellValidating turns non-numeric price
' text into 0.
Imports System.Data.SqlClient
Imports TextBoxConFormatoVB.Formatos
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    Public Precio As Double
    ''' <summary>
    ''' Holds the editing control of the price cell while it is being edited. It is set in
    ''' dgConceptos_EditingControlShowing and read in dgConceptos_CellEndEdit to detach the same
    ''' handler that was attached there.
    ''' </summary>
    Private TextodgConceptos As DataGridViewTextBoxEditingControl

    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents dgUnidades As System.Windows.Forms.DataGridView
    Friend WithEvents cClienteEtiqueta As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cDiseñoEtiquetaUnidad As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNCopiasUnidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDiseñoEtiquetaEnvasado1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNCopiasEnvasado1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgConceptos As System.Windows.Forms.DataGridView
    Friend WithEvents cTasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgRelacionados As System.Windows.Forms.DataGridView
    Friend WithEvents cNarticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub CargaFamiliasWeb(ByVal NArticulo As String)
        Dim Datos As New DataTable
        ' Doubling apostrophes keeps the code inside the SQL literal, so O'Neil is sent as
        ' 'O''Neil'. The result is ordered by family, subfamily and category.
        ConsultaSQL("Select * from FamiliasArticulosWeb Where NArticulo='" & Replace(NArticulo, "'", "''") & "' order by NFamilia,NSubfamilia,NCategoria", Datos, -1)
        ' Walks the three-level tree and matches each node's Tag against the rows. This method
        ' only sets nodes to checked and never clears them, so any check left on a node from
        ' earlier stays.
        For Each Familia As TreeNode In ArbolFamilias.Nodes
            ' A family is checked only by a row that names it with a null subfamily. A row for one
            ' of its subfamilies does not check the parent.
            Dim ViewFamilia As New DataView(Datos, "NFamilia='" & Convert.ToString(Familia.Tag) & "' and NSubfamilia is null", "", DataViewRowState.CurrentRows)
            If ViewFamilia.ToTable.Rows.Count > 0 Then
                Familia.Checked = True
            End If
            For Each Subfamilia As TreeNode In Familia.Nodes
                ' A subfamily needs a row with the same family and subfamily and a null category.
                ' The category level below needs all three values to match.
                Dim ViewSub As New DataView(Datos, "NFamilia='" & Convert.ToString(Familia.Tag) & "' and NSubfamilia='" & Convert.ToString(Subfamilia.Tag) & "' and NCategoria is null", "", DataViewRowState.CurrentRows)
                If ViewSub.ToTable.Rows.Count > 0 Then
                    Subfamilia.Checked = True
                End If
                For Each Categoria As TreeNode In Subfamilia.Nodes
                    Dim ViewCateg As New DataView(Datos, "NFamilia='" & Convert.ToString(Familia.Tag) & "' and NSubfamilia='" & Convert.ToString(Subfamilia.Tag) & "' and NCategoria='" & Convert.ToString(Categoria.Tag) & "'", "", DataViewRowState.CurrentRows)
                    If ViewCateg.ToTable.Rows.Count > 0 Then
                        Categoria.Checked = True
                    End If
                Next
            Next
        Next
    End Sub

    Private Sub CargaRelacionados(ByVal Narticulo As String)
        'Recuperamos los artículos relacionados
        Dim Datos As New DataTable
        ' LEFT OUTER JOIN keeps a related code even when Articulos has no row for it. In that case
        ' Nombre comes back null and the description cell is filled through ExtraeCampo.
        ConsultaSQL("Select ArticulosRelacionados.*,Articulos.Nombre From ArticulosRelacionados LEFT OUTER JOIN Articulos ON Articulos.NArticulo=ArticulosRelacionados.NArticuloR Where ArticulosRelacionados.NArticulo='" & Replace(Narticulo, "'", "''") & "'", Datos, -1)
        dgRelacionados.Rows.Clear()
        For Each row As DataRow In Datos.Rows
            dgRelacionados.Rows.Add()
            ' New rows are always appended, so Rows.Count - 1 addresses the row just added.
            dgRelacionados.Rows(dgRelacionados.Rows.Count - 1).Cells(cNarticulo.Name).Value = ExtraeCampo(row("NArticuloR"), "", "dd/MM/yy")
            dgRelacionados.Rows(dgRelacionados.Rows.Count - 1).Cells(cDescripcion.Name).Value = ExtraeCampo(row("Nombre"), "", "dd/MM/yy")
        Next
    End Sub

    Private Sub CargaTasas(ByVal NArticulo As String)
        ' DATOS QUE PUEDE ELEGIR
        Dim ds As DataSet
        dgConceptos.Rows.Clear()
        ' Cargamos los datos
        ConsultaSQL("Select Tasas.*,TasasArticulos.Precio AS PrecioArt from Tasas LEFT OUTER JOIN TasasArticulos ON TasasArticulos.NTasa=TAsas.NTasa Where NArticulo='" & Replace(NArticulo, "'", "''") & "' Order By NTasa", ds)
        For Each Fila As DataRow In ds.Tables(0).Rows
            dgConceptos.Rows.Add()
            ' The tax key goes in the cell Tag and its name in Value, so the grid shows the name
            ' while the key stays with the row.
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cTasa.Name).Tag = ExtraeCampo(Fila("NTasa"), "", "dd/MM/yy")
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cTasa.Name).Value = ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy")
            ' The price cell is given 0 as the fallback argument, unlike the text cells, which get
            ' "".
            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cPrecioTasa.Name).Value = ExtraeCampo(Fila("PrecioArt"), 0, "dd/MM/yy")
        Next
    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        ' Detaching here matters because the grid reuses its editing control between edits.
        ' Without it, every new edit of the price cell would add another TextChanged subscription.
        If TextodgConceptos IsNot Nothing Then RemoveHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
    End Sub

    Private Sub dgConceptos_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgConceptos.CellValidating
        If e.ColumnIndex = cPrecioTasa.Index Then
            ' Empty or non-numeric text, such as "" or "abc", is replaced by 0 in both the cell
            ' and the open editor instead of cancelling validation, so the user can always leave
            ' the cell.
            If Not IsNumeric(CStr(e.FormattedValue)) Then
                dgConceptos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                If dgConceptos.EditingControl IsNot Nothing Then dgConceptos.EditingControl.Text = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The column is taken from the current cell. The handler is attached only when that
    ''' cell is the price column, so other columns edit without it.
    ''' </summary>
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing
        ' CurrentCell is read only when some cell is selected.
        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case dgConceptos.Columns(dgConceptos.CurrentCell.ColumnIndex).Name
                Case cPrecioTasa.Name
                    ' cPrecioTasa is a text box column, so its editor is the
                    ' DataGridViewTextBoxEditingControl this field expects.
                    TextodgConceptos = e.Control
                    TextodgConceptos.AutoCompleteMode = AutoCompleteMode.None
                    ' This subscription lasts until dgConceptos_CellEndEdit removes it.
                    AddHandler TextodgConceptos.TextChanged, AddressOf TextodgNumeroConceptos_TextChanged
            End Select
        End If
    End Sub

    Private Sub CargaEtiquetadoProduccion()
        Dim Datos As New DataTable
        Dim Tabla As DataView
        Dim Fila As DataRow


        ' All four labelling grids are cleared first, so a type with no rows ends up with an empty
        ' grid instead of the previous article's data.
        dgUnidades.Rows.Clear()
        dgEnvasado1.Rows.Clear()
        dgEnvasado2.Rows.Clear()
        dgEnvasado3.Rows.Clear()

        ' A single query loads every label of the article. The join needs both the label index and
        ' the design number to match; when no design matches, Nombre is null. Rows keep the Indice
        ' order.
        ConsultaSQL("SELECT DetalleEtiquetadoArticulo.IDEtiqueta, DetalleEtiquetadoArticulo.NCliente, DetalleEtiquetadoArticulo.NCopias, DetalleEtiquetadoArticulo.TipoEtiqueta, DetalleDiseñoEtiquetas.Nombre FROM DetalleEtiquetadoArticulo LEFT OUTER JOIN DetalleDiseñoEtiquetas ON DetalleEtiquetadoArticulo.IDEtiqueta = DetalleDiseñoEtiquetas.Indice AND  DetalleEtiquetadoArticulo.NDiseñoEtiqueta = DetalleDiseñoEtiquetas.NDiseño  WHERE NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY DetalleEtiquetadoArticulo.Indice", Datos, -1)
        Dim Ind As Integer


        ' TipoEtiqueta splits the rows: 0 goes to dgUnidades, which is the only grid that also
        ' shows the customer, and 1, 2 and 3 go to dgEnvasado1, 2 and 3.
        Tabla = New DataView(Datos, "TipoEtiqueta=0", "", DataViewRowState.CurrentRows)
        For Each Fila In Tabla.ToTable.Rows
            ' Rows.Add returns the index of the new row, and that index is then used to fill its
            ' cells.
            Ind = dgUnidades.Rows.Add()
            dgUnidades.Rows(Ind).Cells(cClienteEtiqueta.Index).Value = ExtraeCampo(Fila("NCliente"), "", "dd/MM/yy")
            dgUnidades.Rows(Ind).Cells(cDiseñoEtiquetaUnidad.Index).Value = ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy")
            dgUnidades.Rows(Ind).Cells(cNCopiasUnidad.Index).Value = ExtraeCampo(Fila("NCopias"), "", "dd/MM/yy")
        Next

        Tabla = New DataView(Datos, "TipoEtiqueta=1", "", DataViewRowState.CurrentRows)
        For Each Fila In Tabla.ToTable.Rows
            Ind = dgEnvasado1.Rows.Add()
            dgEnvasado1.Rows(Ind).Cells(cDiseñoEtiquetaEnvasado1.Index).Value = ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy")
            dgEnvasado1.Rows(Ind).Cells(cNCopiasEnvasado1.Index).Value = ExtraeCampo(Fila("NCopias"), "", "dd/MM/yy")
        Next

        Tabla = New DataView(Datos, "TipoEtiqueta=2", "", DataViewRowState.CurrentRows)
        For Each Fila In Tabla.ToTable.Rows
            Ind = dgEnvasado2.Rows.Add()
            dgEnvasado2.Rows(Ind).Cells(cDiseñoEtiquetaEnvasado2.Index).Value = ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy")
            dgEnvasado2.Rows(Ind).Cells(cNCopiasEnvasado2.Index).Value = ExtraeCampo(Fila("NCopias"), "", "dd/MM/yy")
        Next

        Tabla = New DataView(Datos, "TipoEtiqueta=3", "", DataViewRowState.CurrentRows)
        For Each Fila In Tabla.ToTable.Rows
            Ind = dgEnvasado3.Rows.Add()
            dgEnvasado3.Rows(Ind).Cells(cDiseñoEtiquetaEnvasado3.Index).Value = ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy")
            dgEnvasado3.Rows(Ind).Cells(cNCopiasEnvasado3.Index).Value = ExtraeCampo(Fila("NCopias"), "", "dd/MM/yy")
        Next

    End Sub

    Private Sub CargarTablaTallas()
        ' The size rows come from clsDatosArticulo for the code currently in txtCodigo.
        Dim Datos As DataTable = clsDatosArticulo.CargarTablaTallas(txtCodigo.Text)
        dgTallas.Rows.Clear()
        For Each Fila As DataRow In Datos.Rows
            Dim Ind = dgTallas.Rows.Add
            dgTallas.Rows(Ind).Cells(cTallaTallas.Name).Value = ExtraeCampo(Fila("Talla"), "", "dd/MM/yy")
            dgTallas.Rows(Ind).Cells(cTallaInglesTallas.Name).Value = ExtraeCampo(Fila("TallaIngles"), "", "dd/MM/yy")
        Next
    End Sub

    Private Sub CargarTablaColores()
        ' The colour rows come from clsDatosArticulo for the code currently in txtCodigo, in the
        ' same way as the sizes.
        Dim Datos As DataTable = clsDatosArticulo.CargarTablaColores(txtCodigo.Text)
        dgColores.Rows.Clear()
        For Each Fila As DataRow In Datos.Rows
            Dim Ind = dgColores.Rows.Add
            dgColores.Rows(Ind).Cells(cColorColores.Name).Value = ExtraeCampo(Fila("Color"), "", "dd/MM/yy")
            dgColores.Rows(Ind).Cells(cColorInglesColores.Name).Value = ExtraeCampo(Fila("ColorIngles"), "", "dd/MM/yy")
        Next
    End Sub

    Private Sub CargaDatosStockUnico()
        Dim Datos As New DataTable
        Dim Fila As DataRow
        Dim Ind As Integer

        'CARGAMOS STOCKS--------------------------------------
        Datos = New DataTable
        dgStockAlmacenes.Rows.Clear()
        ' Starts from Almacenes, so every warehouse is listed even when the article has no stock
        ' row there; in that case StockMin and StockActual are null. ISNULL makes a null colour or
        ' size match an empty one. StockActual sums the matching location quantities, so two
        ' locations holding 5 and 3 give 8. Grouping is by warehouse and StockMin.
        ConsultaSQL("Select Almacenes.NAlmacen,Almacenes.Nombre as NomAlmacen,T1.StockMin,SUM(StockUbicacion.Cantidad) AS StockActual From Almacenes " & _
                    "LEFT OUTER JOIN (SELECT NArticulo,NAlmacen,Talla,Color,StockMin FROM StockArticulos " & _
                                     "WHERE StockArticulos.NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "') as T1 " & _
                    "LEFT OUTER JOIN StockUbicacion ON T1.NArticulo=StockUbicacion.NArticulo " & _
                                                     "AND ISNULL(T1.Color,'')=ISNULL(StockUbicacion.Color,'') " & _
                                                     "AND ISNULL(T1.Talla,'')=ISNULL(StockUbicacion.Talla,'') " & _
                                                     "AND T1.NAlmacen=StockUbicacion.NAlmacen " & _
                    "ON Almacenes.NAlmacen=T1.NAlmacen " & _
                    "GROUP BY Almacenes.NAlmacen,Almacenes.Nombre,T1.StockMin " & _
                    "ORDER BY Almacenes.NAlmacen", Datos, -1)

        ' Because of the outer join from Almacenes, zero rows can only mean there are no
        ' warehouses.
        If Datos.Rows.Count > 0 Then
            For Each Fila In Datos.Rows
                Ind = dgStockAlmacenes.Rows.Add()
                dgStockAlmacenes.Rows(Ind).Cells(cNAlmacenStock.Name).Value = ExtraeCampo(Fila("NAlmacen"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(Ind).Cells(cNomAlmacenStock.Name).Value = ExtraeCampo(Fila("NomAlmacen"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(Ind).Cells(cStockActual.Name).Value = ExtraeCampo(Fila("StockActual"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(Ind).Cells(cStockMinimo.Name).Value = ExtraeCampo(Fila("StockMin"), "", "dd/MM/yy")
            Next
        Else
            MsgBox("No hay almacenes. Cree un almacén como minimo para poder realizar operaciones de stock.", MsgBoxStyle.Information)
            ' Leaving here skips every section below: customer and supplier references and
            ' barcodes are not reloaded, and cStockMinimo.ReadOnly is left as it was.
            Exit Sub
        End If

        ' The minimum stock column becomes editable only after the warehouses have loaded.
        cStockMinimo.ReadOnly = False


        'CARGAMOS REFERENCIAS DE CLIENTES---------------------------------
        dgReferenciasClientes.Rows.Clear()
        Datos = New DataTable
        ' INNER JOIN leaves out references whose customer has no row in Clientes. The alias
        ' Cliente carries the customer name under its own column name.
        ConsultaSQL("Select *,Clientes.Nombre AS Cliente from ReferenciasClientes  INNER JOIN  Clientes ON ReferenciasClientes.NCliente = Clientes.NCliente  Where NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos, -1)
        For Each Fila In Datos.Rows
            Ind = dgReferenciasClientes.Rows.Add()
            dgReferenciasClientes.Rows(Ind).Cells(cNClienteRefCli.Name).Value = ExtraeCampo(Fila("NCliente"), "", "dd/MM/yy")
            dgReferenciasClientes.Rows(Ind).Cells(cClienteRefCli.Name).Value = ExtraeCampo(Fila("Cliente"), "", "dd/MM/yy")
            dgReferenciasClientes.Rows(Ind).Cells(cReferenciaRefCli.Name).Value = ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy")
            dgReferenciasClientes.Rows(Ind).Cells(cCodBarrasRefCli.Name).Value = ExtraeCampo(Fila("CodBarras"), "", "dd/MM/yy")
        Next


        'CARGAMOS REFERENCIAS DE PROVEEDOR----------------------------------
        dgReferenciasProveedores.Rows.Clear()
        Datos = New DataTable
        ' This follows the same pattern for suppliers; references without a matching Proveedores
        ' row are left out.
        ConsultaSQL("Select *,Proveedores.Nombre AS Proveedor from ReferenciasProveedores  INNER JOIN  Proveedores ON ReferenciasProveedores.NProveedor = Proveedores.NProveedor  Where NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos, -1)
        For Each Fila In Datos.Rows
            Ind = dgReferenciasProveedores.Rows.Add()
            dgReferenciasProveedores.Rows(Ind).Cells(cNProveedorRefPro.Name).Value = ExtraeCampo(Fila("NProveedor"), "", "dd/MM/yy")
            dgReferenciasProveedores.Rows(Ind).Cells(cProveedorRefPro.Name).Value = ExtraeCampo(Fila("Proveedor"), "", "dd/MM/yy")
            dgReferenciasProveedores.Rows(Ind).Cells(cReferenciaRefPro.Name).Value = ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy")
            dgReferenciasProveedores.Rows(Ind).Cells(cCodBarrasRefPro.Name).Value = ExtraeCampo(Fila("CodBarras"), "", "dd/MM/yy")
        Next

        'Carga los códigos de barras
        Datos = New DataTable
        ' GROUP BY reduces the stock rows to distinct pairs of codes. When several size or colour
        ' rows carry different codes, only the first pair returned is shown.
        ConsultaSQL("Select CodBarras,CodBarras2 from StockArticulos Where NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "'GROUP BY CodBarras,CodBarras2", Datos, -1)
        If Datos.Rows.Count > 0 Then
            txtCodBarras.Text = ExtraeCampo(Datos.Rows(0)("CodBarras"), "", "dd/MM/yy")
            txtCodBarras2.Text = ExtraeCampo(Datos.Rows(0)("CodBarras2"), "", "dd/MM/yy")
        Else
            ' With no stock rows, both boxes are emptied so they do not keep the previous
            ' article's codes.
            txtCodBarras.Text = ""
            txtCodBarras2.Text = ""
        End If
    End Sub

End Class
