''' <summary>
''' Modal article finder: filter boxes and category, family and subfamily pickers build a SQL query
''' that fills the Tabla list with one item per article, with thumbnails in imgSecciones and
''' optional grouping by family, category or section. Selecting an item rebuilds dgTallasColores as
''' a size-by-color grid, marks which combinations have stock records, and restores quantities typed
''' earlier for that article from ArrayStruArticulos. Each finished cell edit replaces that
''' article's entries in ArrayStruArticulos and recomputes quantity and price totals. Accept copies
''' the nonzero entries into CombinacionesSeleccionadas and returns DialogResult OK, while F4
''' returns one article through Codigo, Referencia and Nombre. The caller sets the filter flags,
''' NCliente and PrecioAcumulado before showing the dialog.
''' </summary>
Public Class dlgBuscadorArticulosVisual
    ''' <summary>
    ''' Client number as text. Only when it converts to a nonzero number does RecalcularTotales look
    ''' up prices for each combination; otherwise the price total stays 0.
    ''' </summary>
    Public NCliente As String
    ''' <summary>
    ''' Boxed struArticulo values, one for every grid cell except column 0 of every article edited
    ''' so far, zero quantities included. Each cell edit replaces all entries of the edited article,
    ''' so entries for other articles survive moving between list items.
    ''' </summary>
    Private ArrayStruArticulos As New System.Collections.ArrayList
    ''' <summary>
    ''' Added to this dialog's own total for the lbTotalAcumulado label.
    ''' </summary>
    Public PrecioAcumulado As Double
    ''' <summary>
    ''' Set False on load and on cancel and never set True here; acceptance is reported through
    ''' DialogResult instead.
    ''' </summary>
    Public OK As Boolean
    ''' <summary>
    ''' Filled only by the F4 key and cleared by Cancel.
    ''' </summary>
    Public Codigo As String
    Public Nombre As String
    Public Referencia As String
    Public TipoBuscador As Integer
    Public Cargar As Boolean = True
    Public SeleccionMultiple As Boolean
    Public Articulos() As String
    Public NPais As String
    Public NProvincia As String
    ''' <summary>
    ''' These three flags filter both the article count and the search. In CalculaTotal the first
    ''' true flag wins (compraventa, then SinCompuestos, then SoloCompuestos). In RedibujaTabla
    ''' compraventa is combined with the others, and SoloCompuestos overrides SinCompuestos when
    ''' both are set.
    ''' </summary>
    Public compraventa As Boolean
    Public SinCompuestos As Boolean
    Public SoloCompuestos As Boolean
    ''' <summary>
    ''' Set True once a grid has been built; not reset here.
    ''' </summary>
    Public TablaCargada As Boolean
    ''' <summary>
    ''' True while the grid is being rebuilt, so that CellEndEdit events raised by the rebuild do
    ''' not overwrite the stored quantities of the article.
    ''' </summary>
    Dim CargandoFilas As Boolean = False
    Dim Columna As Integer
    Dim Ordenacion As Integer
    ''' <summary>
    ''' Editing control of the cell being edited. Its TextChanged handler is attached in
    ''' EditingControlShowing and removed in CellEndEdit, so handlers do not pile up on the control
    ''' the grid reuses.
    ''' </summary>
    Dim EditingControlTexto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Read once at load. When True, the stock label shows only available or not available; when
    ''' False it shows the quantity.
    ''' </summary>
    Dim MostrarIndicadoresStock As Boolean
    ''' <summary>
    ''' One size/color quantity of one article. Because this is a value type, ArrayList.Remove finds
    ''' entries by comparing field values.
    ''' </summary>
    Private Structure struArticulo
        Dim NArticulo As Integer
        Dim Talla As String
        Dim Color As String
        Dim Cantidad As Double
    End Structure
    ''' <summary>
    ''' Output table the caller reads after OK: one row of size, color, quantity and article number
    ''' per nonzero entry.
    ''' </summary>
    Public CombinacionesSeleccionadas As New dsAplicacion.CombinacionesArticuloVariosDataTable

    ''' <summary>
    ''' Resets OK, shows the article count and focuses the code box, then reads the stock-indicator
    ''' setting. If the configuration table has no rows, MostrarIndicadoresStock keeps its default
    ''' of False.
    ''' </summary>
    Private Sub dlgBuscadorArticulosVisual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DTConfRepre As New DataTable
        OK = False
        CalculaTotal()
        txtCodigo.Focus()

        ConsultaSQL("Select IndicadoresStock from ConfiguracionVersionRepresentantes", DTConfRepre, -1)
        If DTConfRepre.Rows.Count > 0 Then
            MostrarIndicadoresStock = ExtraeCampo(DTConfRepre.Rows(0).Item("IndicadoresStock"), True, "dd/MM/yy")
        End If

    End Sub

    ''' <summary>
    ''' Shows how many articles exist under the current flags. A COUNT query always returns exactly
    ''' one row, so reading Rows(0) is safe even when no articles match.
    ''' </summary>
    Private Sub CalculaTotal()
        Dim DsTotal As New DataSet
        If compraventa Then
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where Compraventa='True'", DsTotal)
            lbRegistros.Text = "Hay " & ExtraeCampo(DsTotal.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos de compraventa dados de alta"
        ElseIf SinCompuestos Then
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where isNull(Compuesto,'False')='False'", DsTotal)
            lbRegistros.Text = "Hay " & ExtraeCampo(DsTotal.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        ElseIf SoloCompuestos Then
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos Where isNull(Compuesto,'False')='True'", DsTotal)
            lbRegistros.Text = "Hay " & ExtraeCampo(DsTotal.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        Else
            ConsultaSQL("SELECT Count(Narticulo) As Total FROM Articulos", DsTotal)
            lbRegistros.Text = "Hay " & ExtraeCampo(DsTotal.Tables(0).Rows(0)("Total"), "", "dd/MM/yy") & " artículos dados de alta"
        End If
    End Sub

    ''' <summary>
    ''' Writes the Image kept in the selected item's Tag to TempImg.jpg in the temp folder,
    ''' replacing any earlier file because of FileMode.Create, and then opens it with the shell's
    ''' default viewer. Any failure, including a Tag that is not an Image, ends in the error message
    ''' box.
    ''' </summary>
    Private Sub VerDocumento()
        'Abrir el documento seleccionado en la tabla con la aplicación predeterminada del sistema
        'para ese tipo de documento.
        If Tabla.SelectedItems.Count > 0 Then
            Dim documento As String
            documento = "TempImg.jpg"

            Try
                Dim datos() As Byte
                Dim im As Image
                Dim sm As New System.IO.MemoryStream
                im = CType(Tabla.SelectedItems(0).Tag, Image)
                im.Save(sm, System.Drawing.Imaging.ImageFormat.Jpeg)
                ' Creamos el destino de la carpeta si no existe.
                System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath)
                sm.Close()
                datos = sm.GetBuffer
                Dim fs As New System.IO.FileStream(System.IO.Path.GetTempPath & documento, System.IO.FileMode.Create)
                fs.Write(datos, 0, datos.GetLength(0))
                fs.Close()
                ' UseShellExecute makes Windows open the file through its file-type association
                ' instead of trying to run it as a program.
                Dim startInfo As New ProcessStartInfo(System.IO.Path.GetTempPath & documento)

                startInfo.UseShellExecute = True
                Process.Start(startInfo)
            Catch ex As Exception
                MsgBox("Error abriendo archivo" & Chr(13) & Chr(10) & "Error: " & ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs the article search and refills the list. Groups, items, thumbnails and the size/color
    ''' grid are cleared before reloading. Without any criterion and without chkTodos, only the grid
    ''' and the items are cleared.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Filtro As String
        Dim OrderBy As String
        Dim comprav As String
        Dim Secciones As String
        Dim Refer As New DataSet
        Dim IndexGrupo As Integer
        Dim c As Integer = 0
        Dim listItem As ListViewItem
        Dim lDataset As New DataSet
        Dim lDataRow As DataRow
        Dim pdownt As Integer
        Dim conversionImage As Image

        ' The category and family filters count as criteria only when their checkbox is ticked and
        ' a value has been picked into the label's Tag.
        If txtCodigo.Text <> "" Or txtNombre.Text <> "" Or txtReferencia.Text <> "" Or txtReferenciaCliente.Text <> "" Or txtReferenciaProveedor.Text <> "" Or (ckCategoria.Checked = True And Not lbRefCategoria.Tag Is Nothing) Or (ckFamilia.Checked = True And Not lbRefFamilia.Tag Is Nothing) Or chkTodos.Checked = True Then
            Filtro = ""
            comprav = ""
            Secciones = ""
            OrderBy = " ORDER BY Articulos.NArticulo,Articulos.Nombre"
            ' Filtro is assigned, not appended, by the composite flags, so SoloCompuestos wins
            ' when both are set. The category, family and subfamily conditions are appended after
            ' that.
            If compraventa Then
                comprav = " AND Articulos.Compraventa='True'"
            End If
            If SinCompuestos Then
                Filtro = " AND isNull(Articulos.Compuesto,'False')='False'"
            End If
            If SoloCompuestos Then
                Filtro = " AND isNull(Articulos.Compuesto,'False')='True'"
            End If

            If ckCategoria.Checked Then
                ' The condition tests the label's Text, but the value comes from its Tag. For
                ' example, Tag "12" adds " AND Articulos.NCategoria='12'".
                Filtro = Filtro & IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoria.Tag) & "'", "")
            End If
            ' Grouping changes only the sort order, so all rows of one group come together; the
            ' articles inside each group are still ordered by code.
            Select Case cbAgrupar.Text
                Case "Familia"
                    OrderBy = " ORDER BY Familias.Nombre,Articulos.NArticulo,Articulos.Nombre "
                Case "Categoría"
                    OrderBy = " ORDER BY Categorias.Nombre,Articulos.NArticulo,Articulos.Nombre "
                Case "Sección"
                    OrderBy = " ORDER BY Imagenes.Seccion,Articulos.NArticulo,Articulos.Nombre "
            End Select
            ' Keeps each article's main image and, through the isnull default of 1, articles whose
            ' left join found no image row at all.
            Secciones = " and isnull(Imagenes.ImagenPrincipal,1)=1"
            ' The subfamily condition applies only inside an active family filter, matching the
            ' join that links subfamilies through both keys.
            If ckFamilia.Checked Then
                Filtro = Filtro & IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")
                If ckSubfamilia.Checked Then
                    Filtro = Filtro & IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamilia.Tag) & "'", "")
                End If
            End If
            ' Three variants of the query: a client reference joins ReferenciasClientes, a
            ' supplier reference joins ReferenciasProveedores, and the client variant wins when
            ' both are filled. Empty boxes become LIKE '%%', and single quotes are doubled. The
            ' code is matched as a substring, so "12" matches 12, 112 and 1203. Rows whose joined
            ' value is NULL never satisfy a LIKE, so articles without a matching reference row
            ' drop out.
            If txtReferenciaCliente.Text <> "" Then
                ConsultaSQL("SELECT Categorias.nombre as Categoria,Familias.Nombre as Familia,Tallas,NGrupoTallas,NGrupoColores,Imagenes.Seccion,Imagenes.NSeccion,Imagenes.Pie,Imagenes.ImagenPrincipal,Imagenes.Imagen,Articulos.NArticulo AS Codigo, Articulos.Referencia,Articulos.Nombre,CAST(Articulos.Observaciones AS VARCHAR)   FROM Articulos left outer join imagenes on imagenes.narticulo=articulos.narticulo  LEFT OUTER JOIN ReferenciasClientes ON Articulos.NArticulo = ReferenciasClientes.NArticulo  LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMArca  LEFT OUTER JOIN Calidades ON Articulos.NCalidad = Calidades.NCalidad  LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia  LEFT OUTER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia  LEFT OUTER JOIN Categorias ON Articulos.NCategoria = Categorias.NCategoria  LEFT OUTER JOIN TiposIVA ON Articulos.NIva = TiposIVA.NIVA  LEFT OUTER JOIN  ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo   WHERE Articulos.Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%'  AND ReferenciasClientes.Referencia LIKE '%" & Replace(Trim(txtReferenciaCliente.Text), "'", "''") & "%'  And Articulos.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%'  AND Articulos.NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" & comprav & Filtro & Secciones & OrderBy, lDataset)
            ElseIf txtReferenciaProveedor.Text <> "" Then
                ConsultaSQL("SELECT  Categorias.nombre as Categoria,Familias.Nombre as Familia,Tallas,NGrupoTallas,NGrupoColores,Imagenes.Seccion,Imagenes.NSeccion,Imagenes.Pie,Imagenes.ImagenPrincipal,Imagenes.Imagen,Articulos.NArticulo AS Codigo, Articulos.Referencia,Articulos.Nombre,CAST(Articulos.Observaciones AS VARCHAR)   FROM Articulos left outer join imagenes on imagenes.narticulo=articulos.narticulo  LEFT OUTER JOIN ReferenciasProveedores ON Articulos.NArticulo = ReferenciasProveedores.NArticulo  LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMArca  LEFT OUTER JOIN Calidades ON Articulos.NCalidad = Calidades.NCalidad  LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia  LEFT OUTER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia  LEFT OUTER JOIN Categorias ON Articulos.NCategoria = Categorias.NCategoria  LEFT OUTER JOIN TiposIVA ON Articulos.NIva = TiposIVA.NIVA  LEFT OUTER JOIN  ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo   WHERE Articulos.Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%'  AND ReferenciasProveedores.Referencia LIKE '%" & Replace(Trim(txtReferenciaProveedor.Text), "'", "''") & "%' And Articulos.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%'  AND Articulos.NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" & comprav & Filtro & Secciones & OrderBy, lDataset)
            Else
                ConsultaSQL("SELECT  Categorias.nombre as Categoria,Familias.Nombre as Familia,Tallas,NGrupoTallas,NGrupoColores,Imagenes.Seccion,Imagenes.NSeccion,Imagenes.Pie,Imagenes.ImagenPrincipal,Imagenes.Imagen,Articulos.NArticulo AS Codigo, Articulos.Referencia,Articulos.Nombre,CAST(Articulos.Observaciones AS VARCHAR)   FROM Articulos left outer join imagenes on imagenes.narticulo=articulos.narticulo  LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMArca  LEFT OUTER JOIN Calidades ON Articulos.NCalidad = Calidades.NCalidad  LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia  LEFT OUTER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia  LEFT OUTER JOIN Categorias ON Articulos.NCategoria = Categorias.NCategoria  LEFT OUTER JOIN TiposIVA ON Articulos.NIva = TiposIVA.NIVA  LEFT OUTER JOIN  ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo   WHERE Articulos.Referencia LIKE '%" & Replace(Trim(txtReferencia.Text), "'", "''") & "%'  And Articulos.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & "%'  AND Articulos.NArticulo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%'" & comprav & Filtro & Secciones & OrderBy, lDataset)
            End If
            ' Clearing imgSecciones keeps earlier image keys from resolving to pictures of a
            ' previous search.
            dgTallasColores.Rows.Clear()
            Tabla.Groups.Clear()
            Tabla.Items.Clear()
            imgSecciones.Images.Clear()
            ' Joins can return several rows for one article. IndexGrupo remembers the last code
            ' added, and rows that repeat it in sequence are skipped, which relies on the ORDER BY
            ' keeping an article's rows adjacent. It starts at 0, so an article with code 0 would
            ' also be skipped.
            For Each lDataRow In lDataset.Tables(0).Rows
                If IndexGrupo <> ExtraeCampo(lDataRow("Codigo"), 0, "dd/MM/yy") Then
                    IndexGrupo = ExtraeCampo(lDataRow("Codigo"), 0, "dd/MM/yy")
                    Select Case cbAgrupar.Text
                        Case "Familia"
                            ' One group is added for each article, using the family, category or
                            ' section name as both key and header.
                            Tabla.Groups.Add(ExtraeCampo(lDataRow("Familia"), "", "dd/MM/yy"), ExtraeCampo(lDataRow("Familia"), "", "dd/MM/yy"))
                        Case "Categoría"
                            Tabla.Groups.Add(ExtraeCampo(lDataRow("Categoria"), "", "dd/MM/yy"), ExtraeCampo(lDataRow("Categoria"), "", "dd/MM/yy"))
                        Case "Sección"
                            Tabla.Groups.Add(ExtraeCampo(lDataRow("Seccion"), "", "dd/MM/yy"), ExtraeCampo(lDataRow("Seccion"), "", "dd/MM/yy"))
                    End Select

                    Dim bytes As Byte() = Nothing
                    ' A missing image falls back to ImagenEnBlanco. When the result is still
                    ' Nothing, the item gets neither a picture nor a Tag.
                    bytes = IIf(IsDBNull(lDataRow("Imagen")), ImagenEnBlanco, lDataRow("Imagen"))
                    pdownt = Nothing
                    If Not IsNothing(bytes) Then
                        pdownt = bytes.GetUpperBound(0)
                        Dim conversionByte As New System.IO.MemoryStream(bytes)

                        conversionImage = Image.FromStream(conversionByte)
                        ' The image key joins code, upper-cased section and section number, for
                        ' example "125_VERANO_3". The same key is rebuilt below to find the image
                        ' index.
                        imgSecciones.Images.Add(lDataRow("Codigo") & "_" & ExtraeCampo(lDataRow("seccion"), "", "dd/MM/yy").ToUpper & "_" & ExtraeCampo(lDataRow("NSeccion"), "", "dd/MM/yy"), conversionImage)
                    End If

                    ' Subitems are added in the order tallas, size group, color group, code. The
                    ' cTallas, cGrupoTallas, cGrupoColores and cNArticulo columns used elsewhere
                    ' read them by index, so the column order must stay in step with this order.
                    listItem = Tabla.Items.Add(ExtraeCampo(lDataRow("Nombre"), "", "dd/MM/yy"))

                    listItem.SubItems.Add(ExtraeCampo(lDataRow("Tallas"), "", "dd/MM/yy"))
                    listItem.SubItems.Add(ExtraeCampo(lDataRow("NGrupoTallas"), "", "dd/MM/yy"))
                    listItem.SubItems.Add(ExtraeCampo(lDataRow("NGrupoColores"), "", "dd/MM/yy"))
                    listItem.SubItems.Add(ExtraeCampo(lDataRow("Codigo"), "", "dd/MM/yy"))

                    Select Case cbAgrupar.Text
                        Case "Familia"
                            listItem.Group = Tabla.Groups.Item(ExtraeCampo(lDataRow("Familia"), "", "dd/MM/yy"))
                        Case "Categoría"
                            listItem.Group = Tabla.Groups.Item(ExtraeCampo(lDataRow("Categoria"), "", "dd/MM/yy"))
                        Case "Sección"
                            listItem.Group = Tabla.Groups.Item(ExtraeCampo(lDataRow("Seccion"), "", "dd/MM/yy"))
                    End Select
                    If Not IsNothing(bytes) Then
                        listItem.ImageIndex = imgSecciones.Images.IndexOfKey(lDataRow("Codigo") & "_" & ExtraeCampo(lDataRow("seccion"), "", "dd/MM/yy").ToUpper & "_" & ExtraeCampo(lDataRow("NSeccion"), "", "dd/MM/yy"))
                        ' The Tag keeps the image that VerDocumento saves and opens on
                        ' double-click.
                        listItem.Tag = ExtraeCampo(conversionImage, "", "dd/MM/yy")
                    End If

                    listItem = Nothing
                    c = c + 1
                End If
            Next
        Else
            ' Groups and thumbnails are left in place on this path; the next real search clears
            ' them.
            dgTallasColores.Rows.Clear()
            Tabla.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Marks each grid cell except column 0 by whether a stock record exists for its size (row cell
    ''' 0) and color (column header). An existing combination gets "0" right-aligned; a missing one
    ''' gets a red read-only "X". A non-numeric code returns at once and leaves the cells empty. The
    ''' query sums minimum and located stock per combination, but only the existence of a row is
    ''' used here.
    ''' </summary>
    Private Sub GeneraTablaCombinacionesStock(ByVal NArticulo As String)
        If Not IsNumeric(NArticulo) Then
            Exit Sub
        End If
        Dim Dt As New DataTable
        ConsultaSQL("Select DISTINCT StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,MedidasArticulosPorDefecto.NMedidaArticulo,SUM(StockArticulos.StockMin) as StockMin,SUM(ISNULL(StockUbicacion.Cantidad,0)) as Cantidad FROM StockArticulos LEFT OUTER JOIN StockUbicacion ON StockArticulos.NArticulo=StockUbicacion.NArticulo AND StockArticulos.Talla=StockUbicacion.Talla AND StockArticulos.Color=StockUbicacion.Color AND StockArticulos.NAlmacen=StockUbicacion.NAlmacen LEFT OUTER JOIN MedidasArticulosPorDefecto ON StockArticulos.NArticulo=MedidasArticulosPorDefecto.NArticulo AND StockArticulos.Talla=MedidasArticulosPorDefecto.Talla AND StockArticulos.Color=MedidasArticulosPorDefecto.Color where StockArticulos.NArticulo='" & NArticulo & "' GROUP BY StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,MedidasArticulosPorDefecto.NMedidaArticulo", Dt, -1)
        Dim dvtStockArticulos As DataView = New DataView(Dt)
        Dim StyleNoDisponible As New DataGridViewCellStyle()
        StyleNoDisponible.BackColor = Color.FromArgb(255, 226, 227, 204)
        Dim StyleNormal As New DataGridViewCellStyle()
        StyleNormal.Alignment = DataGridViewContentAlignment.MiddleRight
        StyleNormal.ForeColor = Color.Black
        Dim StyleAviso As New DataGridViewCellStyle()
        StyleAviso.Alignment = DataGridViewContentAlignment.MiddleCenter
        StyleAviso.ForeColor = Color.Red


        For Each x As DataGridViewRow In dgTallasColores.Rows
            For Each y As DataGridViewCell In x.Cells
                If y.ColumnIndex > 0 Then
                    ' For size "M" and color "Rojo" the filter is ISNULL(Talla,'')='M' AND
                    ' ISNULL(Color,'')='Rojo'. Articles without sizes or colors have "" in the row
                    ' or header, which matches stock rows with a null or empty value.
                    dvtStockArticulos.RowFilter = "ISNULL(Talla,'')='" & Replace(CStr(x.Cells(0).Value), "'", "''") & "' AND ISNULL(Color,'')='" & Replace(dgTallasColores.Columns(y.ColumnIndex).HeaderText, "'", "''") & "'"
                    Dim DtFilt As DataTable = dvtStockArticulos.ToTable
                    If DtFilt.Rows.Count > 0 Then
                        ' Stored quantities may replace this "0" afterwards in
                        ' Tabla_SelectedIndexChanged.
                        y.Value = "0"
                        y.Style = StyleNormal
                    Else
                        y.Value = "X"
                        y.Style = StyleAviso
                        y.ReadOnly = True
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch. Column 0 is a frozen, read-only size column. There is one
    ''' editable column per color from CargarTablaColores, or a single blank column when the article
    ''' has none. Rows are the sizes from CargarTablaTallas when Articulos.Tallas is true, otherwise
    ''' one blank row. Whether sizes are used is read again from Articulos, not taken from the list
    ''' item.
    ''' </summary>
    Private Sub GeneraTablaTallasColores(ByVal pNArticulo As String, ByVal pTallas As Boolean, ByVal pGrupoTallas As String, ByVal pGrupoColores As String)
        Dim DsDatos As New DataSet
        'Sacar los valores de la tabla GruposTallas,GruposColores
        Dim DGrupoTallas As DataTable = clsDatosArticulo.CargarTablaTallas(pNArticulo)
        Dim DGrupoColores As DataTable = clsDatosArticulo.CargarTablaColores(pNArticulo)
        Dim FilaTallaAdd As DataGridViewRow
        Dim DTablaTallas As New DataTable
        Dim FilaColorAdd As DataGridViewRow
        Dim Contador As Integer
        Dim DrTallasColores As DataRow
        Dim ArticuloTallas As Boolean = False
        Dim dt As DataTable = New DataTable()
        dgTallasColores.Rows.Clear()
        dgTallasColores.Columns.Clear()
        ConsultaSQL("Select Tallas from Articulos Where NArticulo='" & pNArticulo & "'", dt, -1)

        If dt.Rows.Count > 0 Then
            ArticuloTallas = ExtraeCampo(dt.Rows(0).Item("Tallas"), False, "dd/MM/yy")
        End If
        dgTallasColores.AllowUserToOrderColumns = False
        dgTallasColores.AllowUserToResizeColumns = False
        dgTallasColores.AllowUserToResizeRows = False
        Dim conta As Integer
        'Recorrer la Tabla DGrupoColores para ir creando las columnas del grid
        conta = 1
        ' Column 0 has an empty header; size values live in its cells.
        dgTallasColores.Columns.Add("Colores", "")
        dgTallasColores.Columns(0).Frozen = True
        dgTallasColores.Columns(0).ReadOnly = True
        If DGrupoColores.Rows.Count > 0 Then
            For Each DrTallasColores In DGrupoColores.Rows
                ' The header text is the color itself, and it is the key later used to match stock
                ' rows and stored quantities.
                dgTallasColores.Columns.Add(ExtraeCampo(DrTallasColores("Color"), "", "dd/MM/yy"), ExtraeCampo(DrTallasColores("Color"), "", "dd/MM/yy"))
                dgTallasColores.Columns(conta).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                dgTallasColores.Columns(conta).ReadOnly = False
                dgTallasColores.Columns(conta).SortMode = DataGridViewColumnSortMode.NotSortable
                conta += 1
            Next
        Else
            ' conta is still 1 here, so both lines set up the same single blank column.
            dgTallasColores.Columns.Add("", "")
            dgTallasColores.Columns(1).ReadOnly = False
            dgTallasColores.Columns(conta).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End If

        'Recorrer la Tabla DGrupoTallas para ir creando las filas del grid
        conta = 0
        If ArticuloTallas = True Then
            For Each DrTallasColores In DGrupoTallas.Rows
                FilaTallaAdd = New DataGridViewRow()
                FilaTallaAdd.CreateCells(dgTallasColores)
                FilaTallaAdd.Cells(0).Value = ExtraeCampo(DrTallasColores("Talla"), "", "dd/MM/yy")
                FilaTallaAdd.Cells(0).Style.BackColor = Color.FromKnownColor(KnownColor.Control)
                ' Inserting at a rising index keeps the sizes in the order the table returned
                ' them.
                dgTallasColores.Rows.Insert(conta, FilaTallaAdd)
                conta += 1
            Next
        Else
            FilaColorAdd = New DataGridViewRow()
            FilaColorAdd.CreateCells(dgTallasColores)
            FilaColorAdd.Cells(0).Value = ""
            dgTallasColores.Rows.Insert(conta, FilaColorAdd)
            conta += 1
        End If
        ' Must run after columns and rows exist, because it walks every cell.
        GeneraTablaCombinacionesStock(pNArticulo)

        ' Puts the cursor on the first color cell of the first row and starts editing, so the user
        ' can type a quantity straight away. BeginEdit(True) selects the cell's existing text.
        If dgTallasColores.Rows.Count > 0 Then
            If dgTallasColores.Rows(0).Cells.Count > 1 Then
                With dgTallasColores
                    .CurrentCell = .Rows(0).Cells(1)
                    .BeginEdit(True)
                End With
            End If
        End If

        TablaCargada = True
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Keys pressed with Shift held are ignored. F4 returns the selected article without filling
    ''' CombinacionesSeleccionadas or setting DialogResult. Enter moves from the list into the grid,
    ''' steps across the grid, and from the last cell moves on to the next article.
    ''' </summary>
    Private Sub dlgBuscadorArticulosVisual_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolBarButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F4
                    If Tabla.SelectedItems.Count > 0 Then
                        Codigo = Tabla.SelectedItems(0).SubItems.Item(cNArticulo.Index).Text
                        ' The reference comes from the label that CargarDatosControles filled for
                        ' the current selection.
                        Referencia = lbReferencia.Text
                        Nombre = Tabla.SelectedItems(0).Text
                        Me.Close()
                    End If
                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    If Me.ActiveControl.Name = "Tabla" Then
                        dgTallasColores.Focus()
                        dgTallasColores.BeginEdit(True)
                    ElseIf Me.ActiveControl.Name = "dgTallasColores" Then
                        ' In the bottom-right cell, Enter selects the next list item, unless the
                        ' current one is the last, and returns focus to the list. The resulting
                        ' selection change rebuilds the grid.
                        If dgTallasColores.SelectedCells(0).RowIndex = dgTallasColores.Rows.Count - 1 And dgTallasColores.SelectedCells(0).ColumnIndex = dgTallasColores.ColumnCount - 1 Then

                            If Tabla.SelectedItems(0).Index < (Tabla.Items.Count - 1) Then
                                ' The next item is selected first. SelectedItems stays sorted by
                                ' index, so SelectedItems(0) is then still the old item, which is
                                ' deselected. For example, with item 3 selected, item 4 is
                                ' selected and item 3 is cleared.
                                Tabla.Items(Tabla.SelectedItems(0).Index + 1).Selected = True
                                Tabla.Items(Tabla.SelectedItems(0).Index).Selected = False
                                Tabla.Focus()
                            End If
                        ElseIf dgTallasColores.SelectedCells(0).ColumnIndex = dgTallasColores.ColumnCount - 1 Then
                            ' At the end of a row, Enter jumps to column 1 of the next row,
                            ' skipping the read-only size column.
                            dgTallasColores.Rows(dgTallasColores.SelectedCells(0).RowIndex + 1).Cells(1).Selected = True
                            dgTallasColores.SelectedCells(0).Selected() = False
                            dgTallasColores.BeginEdit(True)
                        Else
                            ' Otherwise Enter moves one column to the right on the same row.
                            dgTallasColores.Rows(dgTallasColores.SelectedCells(0).RowIndex).Cells(dgTallasColores.SelectedCells(0).ColumnIndex + 1).Selected = True
                            dgTallasColores.SelectedCells(0).Selected() = False
                            dgTallasColores.BeginEdit(True)
                        End If
                    Else
                        SendEnter(Me)
                    End If
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Down arrow moves focus to the list and selects its first item; Enter runs the search.
    ''' </summary>
    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            RedibujaTabla()
        End If
    End Sub

    ''' <summary>
    ''' Down selects the first list item without moving focus, unlike the name box; Enter runs the
    ''' search.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Then
            If Tabla.Items.Count > 0 Then
                Tabla.Items(0).Selected = True
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            RedibujaTabla()
        End If
    End Sub

    ''' <summary>
    ''' EndEdit first, so a cell still being edited raises CellEndEdit and its value reaches
    ''' ArrayStruArticulos before the copy. Entries with zero quantity are left out of
    ''' CombinacionesSeleccionadas.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        dgTallasColores.EndEdit()
        Dim StruArt As New struArticulo
        For Each st As struArticulo In ArrayStruArticulos
            If CDec(ModuloComun.TextoNumerico(st.Cantidad, "0", vbTrue, False)) <> 0 Then
                CombinacionesSeleccionadas.AddCombinacionesArticuloVariosRow(st.Talla, st.Color, st.Cantidad, st.NArticulo)
            End If
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clearing Codigo lets the caller tell that no article was returned through F4.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Codigo = ""
        OK = False
        Me.Close()
    End Sub

    Private Sub txtReferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        If e.KeyCode = Keys.Enter Then
            RedibujaTabla()
        End If
    End Sub

    ''' <summary>
    ''' Typing a reference unticks chkTodos, so emptying the box later no longer lists every
    ''' article.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
        chkTodos.Checked = False
    End Sub

    ''' <summary>
    ''' Hiding the panel keeps the picked category in the Tag, but RedibujaTabla ignores it while
    ''' the checkbox is off. The family and subfamily toggles below work the same way.
    ''' </summary>
    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A picked value is kept only when the picker returns a numeric code, so closing it without a
    ''' choice leaves the previous category in place. The Tag holds the id that the filter uses.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Categorias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefCategoria.Tag = dlg.Codigo
            lbRefCategoria.Text = dlg.Referencia
            lbCategoria.Text = dlg.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Choosing a new family resets the subfamily, since a subfamily is only meaningful inside its
    ''' family.
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlg.ShowDialog()
        If IsNumeric(dlg.Codigo) Then
            lbRefFamilia.Tag = dlg.Codigo
            lbRefFamilia.Text = dlg.Referencia
            lbFamilia.Text = dlg.Nombre
            lbRefSubfamilia.Tag = ""
            lbRefSubfamilia.Text = ""
            lbSubfamilia.Text = "<NINGUNA>"
        End If
    End Sub

    Private Sub btnBuscarSubfamilia_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        ' In Visual Basic a Nothing Tag also compares equal to "", so the warning appears until a
        ' family has been picked.
        If lbRefFamilia.Tag = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        Else
            Dim dlg As New dlgBuscador
            dlg.Owner = Me
            ' Passing the family limits the picker to that family's subfamilies.
            dlg.NFamilia = lbRefFamilia.Tag
            dlg.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            dlg.ShowDialog()
            If IsNumeric(dlg.Codigo) Then
                lbRefSubfamilia.Tag = dlg.Codigo
                lbRefSubfamilia.Text = dlg.Referencia
                lbSubfamilia.Text = dlg.Nombre
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter runs the search using the client reference variant of the query.
    ''' </summary>
    Private Sub txtReferenciaCliente_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtReferenciaCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            RedibujaTabla()
        End If
    End Sub

    ''' <summary>
    ''' As with the other reference boxes, typing unticks chkTodos.
    ''' </summary>
    Private Sub txtReferenciaCliente_TextChanged(sender As Object, e As System.EventArgs) Handles txtReferenciaCliente.TextChanged
        FormatoTextBox(sender, 55)
        chkTodos.Checked = False
    End Sub

    ''' <summary>
    ''' Enter runs the search using the supplier reference variant of the query.
    ''' </summary>
    Private Sub txtReferenciaProveedor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtReferenciaProveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            RedibujaTabla()
        End If
    End Sub

    Private Sub txtReferenciaProveedor_TextChanged(sender As Object, e As System.EventArgs) Handles txtReferenciaProveedor.TextChanged
        FormatoTextBox(sender, 55)
        chkTodos.Checked = False
    End Sub

    ''' <summary>
    ''' Opens the selected article's image outside the application.
    ''' </summary>
    Private Sub Tabla_DoubleClick(sender As Object, e As System.EventArgs) Handles Tabla.DoubleClick
        VerDocumento()
    End Sub

    ''' <summary>
    ''' Commits any pending cell edit and, when exactly one item is selected, rebuilds the grid, the
    ''' article labels and the stock label. Events raised while nothing is selected leave the grid
    ''' as it is.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        dgTallasColores.EndEdit()
        If Tabla.SelectedItems.Count = 1 Then
            ' The flag stays up only during the rebuild, so edit events raised by it are ignored.
            CargandoFilas = True
            GeneraTablaTallasColores(Tabla.SelectedItems(0).SubItems.Item(cNArticulo.Index).Text, Tabla.SelectedItems(0).SubItems.Item(cTallas.Index).Text, Tabla.SelectedItems(0).SubItems.Item(cGrupoTallas.Index).Text, Tabla.SelectedItems(0).SubItems.Item(cGrupoColores.Index).Text)
            CargandoFilas = False
            ' Also sets lbNombre.Tag, which the stock lookups below and in CellClick use as the
            ' article code.
            CargarDatosControles(Tabla.SelectedItems(0).SubItems.Item(cNArticulo.Index).Text)
            Dim struArt As New struArticulo
            'Cargar las cantidades del gridCombinaciones si corresponde
            For Each row As DataGridViewRow In dgTallasColores.Rows
                For Each cel As DataGridViewCell In row.Cells
                    For Each structu As struArticulo In ArrayStruArticulos
                        If structu.NArticulo = Tabla.SelectedItems(0).SubItems.Item(cNArticulo.Index).Text And dgTallasColores.Columns(cel.ColumnIndex).HeaderText = structu.Color And row.Cells(0).Value = structu.Talla Then
                            cel.Value = structu.Cantidad
                        End If
                    Next
                Next
            Next
            Dim oClase As New clsDatosArticulo

            ' Initial stock lookup for the first row's size, passing column 0's header, which is
            ' empty, as the color.
            oClase.CargarDatosDesdeColumna(lbNombre.Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgTallasColores.Rows(0).Cells(0).Value, dgTallasColores.Columns(0).HeaderText, "", "", "", "", "", False, "", "")

            ' Green when stock is above zero, salmon otherwise. Indicator mode hides the number
            ' and shows only availability.
            If MostrarIndicadoresStock Then
                If oClase.StockActual > 0 Then
                    lbStock.Text = "DISPONIBLE"
                    lbStock.BackColor = Color.LightGreen
                Else
                    lbStock.Text = "NO DISPONIBLE"
                    lbStock.BackColor = Color.LightSalmon
                End If
            Else
                If oClase.StockActual > 0 Then
                    lbStock.Text = "CANTIDAD: " & oClase.StockActual
                    lbStock.BackColor = Color.LightGreen
                Else
                    lbStock.Text = "CANTIDAD: " & oClase.StockActual
                    lbStock.BackColor = Color.LightSalmon
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads one article with its joined descriptive names and shows name, family, category and
    ''' reference. The code is kept in lbNombre.Tag for later stock lookups.
    ''' </summary>
    Private Sub CargarDatosControles(ByVal NArticulo As String)
        Dim dt As New DataTable
        ConsultaSQL("SELECT Articulos.*,ModelosEtiquetas.Nombre AS NombreEtiq,Categorias.Referencia AS RefCategoria,Categorias.Nombre AS Categoria,Familias.Referencia AS RefFamilia,Familias.Nombre AS Familia,SubFamilias.Referencia AS RefSubFamilia,SubFamilias.Nombre AS SubFamilia,Temporadas.Referencia as RefTemporada, Temporadas.Nombre as Temporada,Marcas.Referencia as RefMarca,Marcas.Marca,Calidades.Referencia as RefCalidad,Calidades.CAlidad, GruposColores.Nombre As GrupoColor,GruposTallas.Nombre As GrupoTalla, TiposIVA.Nombre AS IVAVenta  FROM  Articulos LEFT OUTER JOIN Temporadas ON Articulos.NTemporada = Temporadas.NTemporada  LEFT OUTER JOIN GruposColores ON Articulos.NGrupoColores = GruposColores.NGrupoColores  LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMArca  LEFT OUTER JOIN Calidades ON Articulos.NCalidad = Calidades.NCalidad  LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia  LEFT OUTER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia  LEFT OUTER JOIN Categorias ON Articulos.NCategoria = Categorias.NCategoria  LEFT OUTER JOIN TiposIVA ON Articulos.NIva = TiposIVA.NIVA  LEFT OUTER JOIN  ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo   LEFT OUTER JOIN GruposTallas ON Articulos.NGrupoTallas = GruposTallas.NGrupoTallas  Where NArticulo='" & NArticulo & "'", dt, -1)
        lbNombre.Tag = NArticulo
        lbNombre.Text = ExtraeCampo(dt.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        lbFamilia1.Text = ExtraeCampo(dt.Rows(0).Item("Familia"), "", "dd/MM/yy")
        lbCategoria1.Text = ExtraeCampo(dt.Rows(0).Item("Categoria"), "", "dd/MM/yy")
        lbReferencia.Text = ExtraeCampo(dt.Rows(0).Item("Referencia"), "", "dd/MM/yy")
    End Sub

    ''' <summary>
    ''' Clicks on the header row (index -1) are ignored. Otherwise it looks up stock for the clicked
    ''' size and color, shows it in the same way as on selection, and then starts editing the
    ''' clicked cell.
    ''' </summary>
    Private Sub dgTallasColores_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim oClase As New clsDatosArticulo
        oClase.CargarDatosDesdeColumna(lbNombre.Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgTallasColores.Rows(e.RowIndex).Cells(0).Value, dgTallasColores.Columns(e.ColumnIndex).HeaderText, "", "", "", "", "", False, "", "")

        If MostrarIndicadoresStock Then
            If oClase.StockActual > 0 Then
                lbStock.Text = "DISPONIBLE"
                lbStock.BackColor = Color.LightGreen
            Else
                lbStock.Text = "NO DISPONIBLE"
                lbStock.BackColor = Color.LightSalmon
            End If
        Else
            If oClase.StockActual > 0 Then
                lbStock.Text = "CANTIDAD: " & oClase.StockActual
                lbStock.BackColor = Color.LightGreen
            Else
                lbStock.Text = "CANTIDAD: " & oClase.StockActual
                lbStock.BackColor = Color.LightSalmon
            End If
        End If

        dgTallasColores.BeginEdit(True)
    End Sub
    ''' <summary>
    ''' Attached to the grid's editing control in EditingControlShowing.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Removed in CellEndEdit along with the numeric handler; removing a handler that was never
    ''' attached does nothing.
    ''' </summary>
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Detaches the editing handlers, then, unless the grid is being rebuilt, replaces every stored
    ''' entry of the selected article with one entry per cell outside column 0, and refreshes the
    ''' totals.
    ''' </summary>
    Private Sub dgTallasColores_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellEndEdit
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If
        If CargandoFilas = False Then
            If Tabla.SelectedItems.Count > 0 Then
                Dim nArt As Integer = CInt(Tabla.SelectedItems(0).SubItems.Item(cNArticulo.Index).Text)
                Dim struArt As New struArticulo
                ' Removing from an ArrayList invalidates its enumerator, so after each removal
                ' Continue While restarts the For Each from the start. The loop ends after a full
                ' pass finds no entry for the article; three stored entries take four passes.
                While True
                    For Each structu As struArticulo In ArrayStruArticulos
                        If structu.NArticulo = nArt Then
                            ArrayStruArticulos.Remove(structu)
                            Continue While
                        End If
                    Next
                    Exit While
                End While
                For Each row As DataGridViewRow In dgTallasColores.Rows
                    For Each cel As DataGridViewCell In row.Cells
                        If cel.ColumnIndex <> 0 Then
                            struArt = New struArticulo()
                            struArt.NArticulo = nArt
                            ' Every cell is stored, including read-only "X" cells and empty ones,
                            ' whatever value TextoNumerico produces for them.
                            struArt.Cantidad = TextoNumerico(cel.Value, "0", vbTrue, False)
                            struArt.Talla = row.Cells(0).Value
                            struArt.Color = dgTallasColores.Columns(cel.ColumnIndex).HeaderText
                            ArrayStruArticulos.Add(struArt)
                            ' Called after each added cell; the call after the last cell leaves
                            ' the labels matching the full list.
                            RecalcularTotales()
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Columns.Add(name, header) creates text box columns, so the editing control can be held as a
    ''' text box editing control. Its TextChanged event is hooked for numeric formatting until the
    ''' edit ends.
    ''' </summary>
    Private Sub dgTallasColores_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTallasColores.EditingControlShowing
        'SI ESTOY EDITANDO UN CONTROL
        If Me.dgTallasColores.SelectedCells.Count > 0 Then
            EditingControlTexto = e.Control

            AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged

        End If
    End Sub

    ''' <summary>
    ''' Opens the image viewer for the selected article, copying across the labels already shown
    ''' here.
    ''' </summary>
    Private Sub btnVerImagenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerImagenes.Click
        If Tabla.SelectedItems.Count > 0 Then
            Dim dlg As New dlgVerImagenes
            dlg.Owner = Me
            dlg.lbNombre.Text = lbNombre.Text
            dlg.lbCategoria1.Text = lbCategoria1.Text
            dlg.lbFamilia1.Text = lbFamilia1.Text
            dlg.NArticulo = Tabla.SelectedItems(0).SubItems.Item(cNArticulo.Index).Text
            dlg.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same search as pressing Enter in a filter box.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btnFiltrar.Click
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Adds up the quantities of every stored entry across all articles. Prices are looked up only
    ''' with a nonzero client, and the offer price is used when an offer is active. For example, 2
    ''' units at 10.5 plus 3 units at an active offer of 8 give quantity 5 and total 45, shown as
    ''' 145 accumulated when PrecioAcumulado is 100.
    ''' </summary>
    Private Sub RecalcularTotales()
        Dim oClase As New clsDatosArticulo
        Dim cantAcum As Double = 0
        Dim total As Double = 0
        Dim strDetPreArt As clsDatosArticulo.strDetallePrecioCombinacionArticulo
        For Each stru As struArticulo In ArrayStruArticulos
            cantAcum = cantAcum + stru.Cantidad
            If TextoNumerico(NCliente, "0", vbTrue, False) <> 0 Then
                strDetPreArt = clsDatosArticulo.PrecioCombinacionCliente(NCliente, stru.NArticulo, stru.Talla, stru.Color, "", "")
                If strDetPreArt.OfertaActiva Then
                    total = total + strDetPreArt.PrecioOferta * stru.Cantidad
                Else
                    total = total + strDetPreArt.Precio * stru.Cantidad
                End If
            End If
        Next
        lbCantTotal.Text = cantAcum
        ' Both totals are formatted with the application's sales decimal setting.
        lbPrecioTotal.Text = Format(total, Aplicacion.Decimales.DecimVenta)
        lbTotalAcumulado.Text = Format(total + PrecioAcumulado, Aplicacion.Decimales.DecimVenta)
    End Sub

    Private Sub dgTallasColores_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellContentClick

    End Sub
End Class
