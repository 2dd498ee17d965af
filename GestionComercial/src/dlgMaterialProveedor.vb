' Shows, for one supplier, each article, size and colour where more has gone out on supplier
' delivery notes than has come back in, and prints that list. A code typed in the box or picked in
' the search dialog is resolved by CargarDatosProveedor, which on a single match shows the name
' and calls Filtrar. Filtrar nets outgoing against incoming quantities and fills Tabla and the
' total label. Selecting a Tabla row loads the matching note lines into TablaS and TablaE, keyed
' on the article, size and colour columns Filtrar wrote. The toolbar button copies Tabla's rows
' into a report.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Public Class dlgMaterialProveedor

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim r As New dlgBuscador
        r.Owner = Me
        r.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        r.Cargar = True
        r.ShowDialog()

        If r.Codigo <> "" Then
            txtNProveedor.Text = r.Codigo
            CargarDatosProveedor()
            Filtrar()
        End If
    End Sub

    Private Sub dlgMaterialProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Filtro As String
    ''' <summary>
    ''' Sorter that is detached from Tabla while Filtrar refills it and attached again afterwards,
    ''' so clicking a column can re-sort the rows.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter
    Public codOrden As String

    ''' <summary>
    ''' Lists, for the supplier in the box, the net quantity still out per article, size and colour,
    ''' counting only lines with Origen '3' on orders in state '1' that are not archived. Rows where
    ''' out minus in is zero or less are dropped by HAVING. For example, 10 units out and 3 back
    ''' gives a row of 7.00, while 10 out and 10 back gives no row.
    ''' </summary>
    Private Sub Filtrar()
        Dim dTabla As DataSet
        Dim dFila As DataRow
        Dim Precio As Double

        ' With no sorter attached, the added items stay in the query's order of article and size
        ' order instead of being re-sorted on each insert.
        Tabla.ListViewItemSorter = Nothing

        ' Each branch multiplies Cantidad by CantidadMedida and fills only its own sum column with
        ' the other set to 0. The outer GROUP BY then merges the two branches per key before
        ' subtracting. The outer join to Ordenes still needs a matching order, because Estado =
        ' '1' is tested in WHERE. A null Archivado counts as 'False'.
        ConsultaSQL(" Select Sum(T1.CantidadSal)-Sum(T1.CantidadEnt) As Cantidad, " &
                     "T1.Color,T1.Talla,T1.Concepto,T1.Narticulo,T1.Referencia,T1.Orden" &
                     " from " &
                     "( " &
                     "SELECT SUM(DetalleAlbaranSalidaP.Cantidad*DetalleAlbaranSalidaP.CantidadMedida) AS CantidadSal,0 AS CantidadEnt," &
                     " DetalleAlbaranSalidaP.Color," &
                     " DetalleAlbaranSalidaP.Talla, " &
                     " DetalleAlbaranSalidaP.Concepto," &
                     " DetalleAlbaranSalidaP.NArticulo,Articulos.Referencia,Tallas.Orden " &
                     " FROM DetalleAlbaranSalidaP INNER JOIN " &
                     " AlbaranesSalidaP ON DetalleAlbaranSalidaP.NAlbaran = " &
                     " AlbaranesSalidaP.NAlbaran LEFT OUTER JOIN Ordenes ON AlbaranesSalidaP.NOrden = Ordenes.NOrden " &
                     " INNER JOIN " &
                     " Articulos ON DetalleAlbaranSalidaP.NArticulo = Articulos.NArticulo INNER JOIN " &
                     " Tallas ON DetalleAlbaranSalidaP.Talla = Tallas.Talla AND Articulos.NGrupoTallas = Tallas.NGrupoTallas " &
                     " WHERE isNull(Ordenes.Archivado,'False')='False' and ( AlbaranesSalidaP.NProveedor = '" & Replace(txtNProveedor.Text, "'", "''") & "') AND (Ordenes.Estado = '1') " &
                     "AND DetalleAlbaranSalidaP.Origen='3' " &
                     " GROUP BY DetalleAlbaranSalidaP.NArticulo, DetalleAlbaranSalidaP.Talla, DetalleAlbaranSalidaP.Color,Articulos.Referencia, " &
                     "DetalleAlbaranSalidaP.Concepto,Tallas.Orden  " &
                     " UNION ALL " &
                     " SELECT 0 AS CantidadSal,SUM(DetalleAlbaranEntrada.Cantidad*DetalleAlbaranEntrada.CantidadMedida) AS CantidadEnt," &
                     " DetalleAlbaranEntrada.Color," &
                     " DetalleAlbaranEntrada.Talla, " &
                     " DetalleAlbaranEntrada.Concepto," &
                     " DetalleAlbaranEntrada.NArticulo,Articulos.Referencia,Tallas.Orden " &
                     " FROM DetalleAlbaranEntrada INNER JOIN " &
                     " AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran = " &
                     " AlbaranesEntrada.NAlbaran LEFT OUTER JOIN Ordenes ON AlbaranesEntrada.NOrden = Ordenes.NOrden " &
                     " INNER JOIN " &
                     " Articulos ON DetalleAlbaranEntrada.NArticulo = Articulos.NArticulo INNER JOIN " &
                     " Tallas ON DetalleAlbaranEntrada.Talla = Tallas.Talla AND Articulos.NGrupoTallas = Tallas.NGrupoTallas " &
                     " WHERE isNull(Ordenes.Archivado,'False')='False' and ( AlbaranesEntrada.NProveedor = '" & Replace(txtNProveedor.Text, "'", "''") & "') AND (Ordenes.Estado = '1') " &
                     "AND DetalleAlbaranEntrada.Origen='3' " &
                     " GROUP BY DetalleAlbaranEntrada.NArticulo, DetalleAlbaranEntrada.Talla, DetalleAlbaranEntrada.Color,Articulos.Referencia, " &
                     "DetalleAlbaranEntrada.Concepto,Tallas.Orden " &
                     ") AS T1  " &
                     " GROUP BY  " &
                     "T1.Color,T1.Talla,T1.Concepto,T1.Narticulo,T1.Referencia,T1.Orden" &
                     " HAVING Sum(T1.CantidadSal)-Sum(T1.CantidadEnt)>0  " &
                     " Order By T1.NArticulo,T1.Orden ", dTabla)

        Tabla.Items.Clear()
        Dim i As Integer = 0
        Precio = 0
        For Each dFila In dTabla.Tables(0).Rows
            ' The columns go in the order article, concept, size, colour, quantity and reference.
            ' Tabla_SelectedIndexChanged reads indexes 0, 2 and 3, and the print button reads
            ' indexes 1 to 5, so any reordering here must be made there too.
            Tabla.Items.Add(ExtraeCampo(dFila.Item("NArticulo"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Concepto"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Talla"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Color"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dFila.Item("Cantidad"), 0, "dd/MM/yy"), "0.00"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Referencia"), "", "dd/MM/yy"))
            ' Precio sums the net quantities of all listed rows, not prices, and lbTotal shows it
            ' to two decimals.
            Precio = Precio + ExtraeCampo(dFila.Item("Cantidad"), 0, "dd/MM/yy")
            i = i + 1
        Next

        Tabla.ListViewItemSorter = OrdenarFilas
        lbTotal.Text = Format(Precio, "0.00")
    End Sub

    ''' <summary>
    ''' Enter with a code resolves it. Enter on an empty box opens the search dialog instead,
    ''' through the search button's click handler.
    ''' </summary>
    Private Sub txtNProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNProveedor.Text <> "" Then
                CargarDatosProveedor()
            Else
                btnBuscarProveedor.PerformClick()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Holds the code of the last supplier resolved to a single match, and is reset to empty when
    ''' resolution fails.
    ''' </summary>
    Private NProveedor As String
    Private Sub CargarDatosProveedor()
        Dim dTabla As DataSet
        ' An empty box does nothing, and the labels and lists keep their contents.
        If txtNProveedor.Text <> "" Then
            ' An exact code is tried first, then the code padded with zeros to six digits. Otherwise
            ' the leading % matches any supplier code that ends with the typed text, and a supplier
            ' is taken only when a single one matches; the box is then overwritten with that full code.
            Dim SQLProveedor As String = " SELECT Proveedores.NProveedor AS Codigo, Proveedores.Nombre FROM Proveedores WHERE NProveedor "
            ' The typed text is trimmed and its quotes are doubled before it goes into each of the
            ' three queries. For example, "42" is tried as '42', then as '000042', then as LIKE
            ' '%42'.
            Dim CodigoBuscado As String = Replace(Trim(txtNProveedor.Text), "'", "''")
            ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado & "'", dTabla)
            If dTabla.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado.PadLeft(6, "0"c) & "'", dTabla)
            If dTabla.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "LIKE '%" & CodigoBuscado & "'", dTabla)
            ' Zero matches or several LIKE matches both land in the Else branch.
            If dTabla.Tables(0).Rows.Count = 1 Then
                txtNProveedor.Text = ExtraeCampo(dTabla.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                lblNombre.Text = ExtraeCampo(dTabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                NProveedor = ExtraeCampo(dTabla.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                Filtrar()
            Else
                ' On failure only the code, the name and the box are cleared. Tabla, TablaS,
                ' TablaE and the total keep what the previous supplier showed.
                NProveedor = ""

                lblNombre.Text = ""
                txtNProveedor.Text = ""
                txtNProveedor.Focus()
            End If
        End If
    End Sub

    Private Sub txtNProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNProveedor.TextChanged

    End Sub

    ''' <summary>
    ''' The name from the dialog is shown at once, and CargarDatosProveedor then looks the code up
    ''' again and, on a single match, overwrites both fields and fills the list.
    ''' </summary>
    Private Sub btnBuscarProveedor_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim r As New dlgBuscador
        r.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        r.Owner = Me
        r.Cargar = True
        r.ShowDialog()

        If r.Codigo <> "" Then
            txtNProveedor.Text = r.Codigo
            lblNombre.Text = r.Nombre
            CargarDatosProveedor()
        End If
    End Sub

    ''' <summary>
    ''' Selection changes fire both when an item is selected and when it is deselected. With nothing
    ''' selected, both detail lists are cleared rather than left showing another row's lines.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            CargaTablaSalidas(Tabla.SelectedItems(0).SubItems(0).Text, Tabla.SelectedItems(0).SubItems(2).Text, Tabla.SelectedItems(0).SubItems(3).Text)
            CargaTablaEntradas(Tabla.SelectedItems(0).SubItems(0).Text, Tabla.SelectedItems(0).SubItems(2).Text, Tabla.SelectedItems(0).SubItems(3).Text)
        Else
            TablaS.Items.Clear()
            TablaE.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Lists every outgoing note line with Origen '3' for the given article, size and colour on a
    ''' non-archived order, across all suppliers, with each note's supplier name in a column.
    ''' Cantidad is shown as stored, without the CantidadMedida factor that Filtrar applies. The
    ''' inner join to Ordenes drops notes that have no order.
    ''' </summary>
    Private Sub CargaTablaSalidas(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String)
        Dim dTabla As DataSet
        Dim dFila As DataRow
        TablaS.Items.Clear()
        ConsultaSQL("Select Proveedores.Nombre AS Proveedor , AlbaranesSalidaP.AlbaranProveedor , AlbaranesSalidaP.NOrden,AlbaranesSalidaP.NAlbaran,  " &
                " AlbaranesSalidaP.Fecha,DetalleAlbaranSalidaP.Cantidad" &
                " FROM AlbaranesSalidaP INNER JOIN " &
                " DetalleAlbaranSalidaP ON AlbaranesSalidaP.NAlbaran = DetalleAlbaranSalidaP.NAlbaran " &
                " INNER JOIN Ordenes ON AlbaranesSalidaP.NOrden = Ordenes.NOrden  " &
                " LEFT OUTER JOIN Proveedores ON AlbaranesSalidaP.NProveedor = Proveedores.NProveedor " &
                " WHERE isnull(Ordenes.Archivado,'False')='False' " &
                " AND DetalleAlbaranSalidaP.Origen='3' " &
                " and (DetalleAlbaranSalidaP.NArticulo = '" & Replace(NArticulo, "'", "''") & "') AND (DetalleAlbaranSalidaP.Talla='" & Replace(Talla, "'", "''") & "') AND (DetalleAlbaranSalidaP.Color='" & Replace(Color, "'", "''") & "') ORDER BY NOrden,NAlbaran", dTabla)
        ' The columns go in the order note number, supplier's note number, date, supplier,
        ' quantity and order. This is the same layout that CargaTablaEntradas uses for TablaE.
        For Each dFila In dTabla.Tables(0).Rows
            TablaS.Items.Add(ExtraeCampo(dFila.Item("NAlbaran"), "", "dd/MM/yy"))
            TablaS.Items(TablaS.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("AlbaranProveedor"), "", "dd/MM/yy"))
            TablaS.Items(TablaS.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Fecha"), "", "dd/MM/yy"))
            TablaS.Items(TablaS.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Proveedor"), "", "dd/MM/yy"))
            TablaS.Items(TablaS.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Cantidad"), "", "dd/MM/yy"))
            TablaS.Items(TablaS.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("NOrden"), "", "dd/MM/yy"))
        Next

    End Sub


    ''' <summary>
    ''' Mirrors CargaTablaSalidas over incoming notes and fills TablaE, using the same filters and
    ''' column layout.
    ''' </summary>
    Private Sub CargaTablaEntradas(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String)
        Dim dTabla As DataSet
        Dim dFila As DataRow
        TablaE.Items.Clear()
        ConsultaSQL("Select Proveedores.Nombre AS Proveedor , AlbaranesEntrada.AlbaranProveedor , AlbaranesEntrada.NOrden,AlbaranesEntrada.NAlbaran,  " &
                " AlbaranesEntrada.Fecha,DetalleAlbaranEntrada.Cantidad" &
                " FROM AlbaranesEntrada INNER JOIN " &
                " DetalleAlbaranEntrada ON AlbaranesEntrada.NAlbaran = DetalleAlbaranEntrada.NAlbaran" &
                " INNER JOIN Ordenes ON AlbaranesEntrada.NOrden = Ordenes.NOrden  " &
                " LEFT OUTER JOIN Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor " &
                " WHERE isnull(Ordenes.Archivado,'False')='False' " &
                " AND DetalleAlbaranEntrada.Origen='3' " &
                " and (DetalleAlbaranEntrada.NArticulo = '" & Replace(NArticulo, "'", "''") & "') AND (DetalleAlbaranEntrada.Talla='" & Replace(Talla, "'", "''") & "') AND (DetalleAlbaranEntrada.Color='" & Replace(Color, "'", "''") & "') ORDER BY NOrden,NAlbaran", dTabla)
        For Each dFila In dTabla.Tables(0).Rows
            TablaE.Items.Add(ExtraeCampo(dFila.Item("NAlbaran"), "", "dd/MM/yy"))
            TablaE.Items(TablaE.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("AlbaranProveedor"), "", "dd/MM/yy"))
            TablaE.Items(TablaE.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Fecha"), "", "dd/MM/yy"))
            TablaE.Items(TablaE.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Proveedor"), "", "dd/MM/yy"))
            TablaE.Items(TablaE.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("Cantidad"), "", "dd/MM/yy"))
            TablaE.Items(TablaE.Items.Count - 1).SubItems.Add(ExtraeCampo(dFila.Item("NOrden"), "", "dd/MM/yy"))
        Next
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ver()
    End Sub
    Private Sub Ver()
    End Sub

    Private Sub Lista_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Ver()
    End Sub

    Private Sub Lista_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Returns the next fabrication note number for an order, as the highest existing NAlbaran plus
    ''' one, padded to three digits. For example, a highest number of 7 gives "008", and an order
    ''' with no notes gives isNull(…,0)+1, so "001". Numbers past 999 simply get longer, for example
    ''' "1000".
    ''' </summary>
    Private Function CalculaCodigoAlbaranFab(ByVal NOrden As String) As String
        Dim dTabla As New DataSet

        ConsultaSQL("Select isNull(Max(NAlbaran),0)+1 As maximo from AlbaranesFabricacion Where NOrden='" & Replace(NOrden, "'", "''") & "'", dTabla)
        If dTabla.Tables(0).Rows.Count > 0 Then
            Return Format(CInt(ExtraeCampo(dTabla.Tables(0).Rows(0).Item("Maximo"), 0, "dd/MM/yy")), "000")
        Else
            Return "001"
        End If
    End Function


    ''' <summary>
    ''' Prints the rows as Tabla currently shows them, including any column sort the user applied.
    ''' The header row carries the fixed title, the supplier name as the conditions text and the
    ''' total from lbTotal.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim r As lstMaterialesProveedor
        Dim sCondiciones As String
        sCondiciones = lblNombre.Text & vbNewLine

        Dim miDataSet As DataSetImp = New DataSetImp
        miDataSet.CondicionesListado.AddCondicionesListadoRow("LISTADO DE MATERIALES EN PROVEEDOR", sCondiciones, lbTotal.Text, "", "")
        For Each item As ListViewItem In Tabla.Items
            ' Each report row takes the reference, concept, size, colour and quantity, read from
            ' subitems 5, 1, 2, 3 and 4. The remaining fields are left blank, followed by True and
            ' 0.
            miDataSet.Listado.AddListadoRow(item.SubItems(5).Text, item.SubItems(1).Text, item.SubItems(2).Text, item.SubItems(3).Text, item.SubItems(4).Text, "", "", "", "", "", "", "", "", "", True, 0)
        Next

        Dim rImp As dlgImprimir
        rImp = New dlgImprimir
        rImp.Owner = Me
        r = New lstMaterialesProveedor
        ' The data source is set before the report is handed to the viewer and refreshed, so the
        ' preview is built from the filled data set.
        r.SetDataSource(miDataSet)
        rImp.Impresora.ReportSource = r
        rImp.Impresora.Refresh()
        rImp.ShowDialog()
        ' ShowDialog blocks until the preview closes. Only after that are the dialog and the
        ' report document closed and disposed.
        rImp.Dispose()
        r.Close()
        r.Dispose()
    End Sub

End Class
