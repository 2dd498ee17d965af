' Builds and runs a profit-by-article report: the checked filter controls and the two grouping
' combo boxes are turned into fragments of one SQL statement that joins sales, costs and stock
' combinations per article, size and colour. The results are loaded into dtVentasPedidos. TreeGrid
' is then filled either with one node per group or with one node per row, and the summary labels
' are computed from the same table. Condiciones is rebuilt on every run as a readable list of the
' active filters, one per line. The form field tipo selects which invoice series are counted.
Imports System.Resources

Partial Public Class frmListadoBeneficiosArt
    Inherits System.Windows.Forms.Form

#Region "Funciones Generales"

    ''' <summary>
    ''' Runs the whole report in one pass: it collects filter text, builds the grouping and cost
    ''' fragments, runs the query, fills TreeGrid and sets the totals. Every step depends on the
    ''' strings assembled before it.
    ''' </summary>
    Private Sub Filtrar()

        ' Holds conditions for the outer WHERE over Articulos and the joined sales alias
        ' DetFacturas, not for the purchase subquery.
        Dim SQLFiltroCompras As Object = ""
        Dim stFiltroRepresentante As Object = ""
        ' These are typed Object but only ever hold strings. They are joined with both & and +
        ' when the final SQL is assembled.
        Dim SQLFiltroCabVentas, CondicionesVenta, condicionesCompra, SQLFiltroPais As Object
        Dim SQLFiltroProvincia As String
        Dim StrSQL As String
        Dim StrSqlGrupo, StrSqlGrupo2, StrGrupoSelect, StrGrupoSelect2 As String
        ' Each grouping level needs four matching strings. One goes in T1's select list, one in
        ' T1's GROUP BY, one in the sales subquery's select list and one in that subquery's GROUP
        ' BY.
        Dim StrSqlGrupoCFamilia, StrSqlGrupoCFamilia2, StrSqlGrupo2CFamilia, StrSqlGrupo2CFamilia2 As String

        Dim TipoSerie As String 'Para filtrar por serie visible u oculta
        Dim StritCSelect As String
        ' strJoinCoste1 is the cost join appended after the sales join, and strCabCostes supplies
        ' the CantidadComprada and PrecioCompra columns of T1.
        Dim strJoinCoste1, strCabCostes As String

        Dim Droweditable As DataRow
        Dim dvEditable As DataView
        Dim TreeGridNode As AdvancedDataGridView.TreeGridNode
        Dim TreeGridNode2 As AdvancedDataGridView.TreeGridNode

        'Inicializamos filtros
        SQLFiltroCabVentas = ""
        CondicionesVenta = ""
        condicionesCompra = ""
        SQLFiltroPais = ""
        SQLFiltroProvincia = ""
        ' Condiciones is a form-level field and is reset here, so text from a previous run never
        ' carries over.
        Condiciones = ""
        lbEspera.Visible = True
        ' Lets the waiting label paint before the query blocks the UI thread.
        Application.DoEvents()

        ''' ------------------------------------ REALIZAMOS EL FILTRADO DE LAS FACTURAS DE VENTAS --------------------
        ' PARA QUE MUESTRE LAS QUE INTERESAN

        If ckArticulo.Checked = True Then
            ' The line break is appended outside the IIf, so a checked filter with an empty
            ' reference still adds an empty line to Condiciones.
            Condiciones = Condiciones & IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
            ' Uses LIKE, so wildcard characters typed in the reference box act as patterns. Single
            ' quotes are doubled to keep the literal intact.
            SQLFiltroCompras &= IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        If ckCategoria.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
            ' The SQL compares against the key stored in Tag, while the description uses the
            ' visible Text. The condition is added only when that Text is non-empty.
            SQLFiltroCompras &= IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & Replace(CStr(lbRefCategoria.Tag), "'", "''") & "'", "")
        End If

        If ckFamilia.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
            SQLFiltroCompras &= IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & Replace(CStr(lbRefFamilia.Tag), "'", "''") & "'", "")

            ' The subfamily filter is nested, so it applies only when the family filter is also
            ' checked.
            If ckSubfamilia.Checked = True Then
                Condiciones = Condiciones & IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
                SQLFiltroCompras &= IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & Replace(CStr(lbRefSubfamilia.Tag), "'", "''") & "'", "")
            End If
        End If


        If ckMarca.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
            SQLFiltroCompras &= IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & Replace(CStr(lbRefMarca.Tag), "'", "''") & "'", "")
        End If

        If ckCalidad.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
            SQLFiltroCompras &= IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & Replace(CStr(lbRefCalidad.Tag), "'", "''") & "'", "")
        End If

        If ckTemporada.Checked = True Then
            Condiciones = Condiciones & IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf
            SQLFiltroCompras &= IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & Replace(CStr(lbRefTemporada.Tag), "'", "''") & "'", "")
        End If

        If chCliente.Checked = True Then
            Condiciones = Condiciones & IIf(lbNCliente.Text <> "", "Cliente: " & lbNCliente.Text & " - " & lbCliente.Text, "") & vbCrLf
            ' Plain assignment rather than &=, because this is the only condition ever placed in
            ' SQLFiltroCabVentas. It goes into the sales subquery, not the outer WHERE.
            SQLFiltroCabVentas = IIf(lbNCliente.Text <> "", " AND Clientes.NCliente='" & Replace(CStr(lbNCliente.Tag), "'", "''") & "'", "")
        End If

        If ckPais.Checked = True Then
            Condiciones = Condiciones & "Pais: " & cbPais.Text & vbCrLf
            ' The country key comes from SelectedValue, and the province filter below is reachable
            ' only when the country filter is on.
            SQLFiltroPais = " AND Clientes.NPais='" & Replace(CStr(cbPais.SelectedValue), "'", "''") & "'"
            If ckProvincia.Checked = True Then
                Condiciones = Condiciones & "Provincia: " & cbProvincia.Text & vbCrLf
                SQLFiltroProvincia = " AND Clientes.NProvincia='" & Replace(CStr(cbProvincia.SelectedValue), "'", "''") & "'"
            End If
        End If

        ''' Si solo se quieren artículos con ventas
        If chSoloVendidos.Checked = True Then
            Condiciones = Condiciones & "Solo artículos con alguna unidad vendida." & vbCrLf
            ' DetFacturas is a LEFT JOIN, so combinations with no sales come back as NULL.
            ' Wrapping the quantity in ISNULL makes this condition drop them.
            SQLFiltroCompras &= " AND ISNULL(DetFacturas.Cantidad,0)<>0"
        End If


        If ckFechaLiquidación.Checked Then
            Condiciones = Condiciones & "Fecha de las ventas entre " & Format(dtDesde.Value, "dd/MM/yyyy") & " y " & Format(dtHasta.Value, "dd/MM/yyyy") & vbCrLf
            ' Adding 23:59:59 to the upper bound includes sales made at any time on the last
            ' selected day. This goes into the sales subquery, so it limits which invoices are
            ' summed, not which articles appear.
            CondicionesVenta = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If

        If chFechaC.Checked Then
            Condiciones = Condiciones & "Fecha de las compras entre " & Format(dtDesdeC.Value, "dd/MM/yyyy") & " y " & Format(dtHastaC.Value, "dd/MM/yyyy") & vbCrLf
            ' The purchase date range only reaches the purchase-invoice subquery built for cost
            ' mode 0; cost mode 1 ignores it.
            condicionesCompra = " AND FacturasEntrada.Fecha BETWEEN '" & Format(dtDesdeC.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaC.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If

        If chRepresentante.Checked Then
            Condiciones = Condiciones & "Representante: " & txtRepresentante.Text & vbCrLf
            ' The accent- and case-insensitive collation plus % on both sides makes this a loose
            ' substring match on the representative's name. It is applied inside the sales
            ' subquery.
            stFiltroRepresentante &= " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
        End If

        ' The index is shifted down by one, so the first combo entry falls into Case Else and
        ' produces no grouping. For example, selecting the fourth entry gives Case 2 and groups by
        ' family. Every fragment ends with a comma because it is placed in front of fixed column
        ' lists.
        Select Case cbAgrupacion.SelectedIndex - 1
            Case 0
                ' For clients, NGrupo and NombreGrupo are the same value, the Cliente column the
                ' sales subquery exposes through StrSqlGrupoCFamilia.
                StrGrupoSelect = "ISNULL(DetFacturas.Cliente,'') as NGrupo, ISNULL(DetFacturas.Cliente,'') as NombreGrupo," 'Agrupamos por Clientes
                StrSqlGrupo = "ISNULL(DetFacturas.Cliente,'')  , ISNULL(DetFacturas.Cliente,'')  ,"
                StrSqlGrupoCFamilia = "Clientes.Nombre as Cliente,"
                StrSqlGrupoCFamilia2 = "Clientes.Nombre,"
            Case 1
                StrGrupoSelect = "ISNULL(DetFacturas.Representante,'') as NGrupo, ISNULL(DetFacturas.Representante,'') as NombreGrupo," 'Agrupamos por Representante
                StrSqlGrupo = "ISNULL(DetFacturas.Representante,'') , ISNULL(DetFacturas.Representante,'') ,"
                StrSqlGrupoCFamilia = "Representantes.Nombre as Representante,"
                StrSqlGrupoCFamilia2 = "Representantes.Nombre,"
            Case 2
                ' Family, brand, category and season come from tables joined to Articulos in the
                ' outer query, so the sales subquery needs no extra columns for them.
                StrGrupoSelect = "ISNULL(Familias.Referencia,'') as NGrupo,Familias.Nombre as NombreGrupo," 'Agrupamos por Familia
                StrSqlGrupo = "ISNULL(Familias.Referencia,'') ,Familias.Nombre,"
                StrSqlGrupoCFamilia = ""
                StrSqlGrupoCFamilia2 = ""
            Case 3
                StrGrupoSelect = "ISNULL(Marcas.Referencia,'') as NGrupo,Marcas.Marca as NombreGrupo," 'Agrupamos por Marca
                StrSqlGrupo = "ISNULL(Marcas.Referencia,''),Marcas.Marca,"
                StrSqlGrupoCFamilia = ""
                StrSqlGrupoCFamilia2 = ""
            Case 4
                StrGrupoSelect = "ISNULL(Categorias.Referencia,'') as NGrupo,Categorias.Nombre as NombreGrupo," 'Agrupamos por Categoría
                StrSqlGrupo = "ISNULL(Categorias.Referencia,'') ,Categorias.Nombre ,"
                StrSqlGrupoCFamilia = ""
                StrSqlGrupoCFamilia2 = ""
            Case 5
                StrGrupoSelect = "ISNULL(Temporadas.Referencia,'') as NGrupo,Temporadas.Nombre as NombreGrupo," 'Agrupamos por Temporada
                StrSqlGrupo = "ISNULL(Temporadas.Referencia,'') ,Temporadas.Nombre ,"
                StrSqlGrupoCFamilia = ""
                StrSqlGrupoCFamilia2 = ""
            Case 6
                ' Grouping by invoice needs NFactura and ClienteFactura from the sales subquery,
                ' which is why both extra fragments are filled here.
                StrGrupoSelect = "ISNULL(DetFacturas.NFactura,'') as NGrupo,DetFacturas.ClienteFactura as NombreGrupo," 'Agrupamos por Factura
                StrSqlGrupo = "ISNULL(DetFacturas.NFactura,''),DetFacturas.ClienteFactura ,"
                StrSqlGrupoCFamilia = "ISNULL(Facturas.NFactura,'') as NFactura,Clientes.Nombre as ClienteFactura," 'Agrupamos por Factura
                StrSqlGrupoCFamilia2 = "Facturas.NFactura,Clientes.Nombre, "
            Case Else
                StrGrupoSelect = ""
                StrSqlGrupo = ""
                StrSqlGrupoCFamilia = ""
                StrSqlGrupoCFamilia2 = ""
        End Select

        ' The second level is built only when it differs from the first. Repeating the same
        ' grouping would emit the same subquery columns twice.
        If (cbAgrupacion.SelectedIndex <> cbAgrupacion2.SelectedIndex) Then

            Select Case cbAgrupacion2.SelectedIndex - 1
                Case 0
                    ' Same mapping as the first level, but aliased NGrupo2 and NombreGrupo2 so
                    ' both levels can coexist in T1.
                    StrGrupoSelect2 = "ISNULL(DetFacturas.Cliente,'') as NGrupo2, ISNULL(DetFacturas.Cliente,'') as NombreGrupo2," 'Agrupamos por Clientes
                    StrSqlGrupo2 = "ISNULL(DetFacturas.Cliente,'') , ISNULL(DetFacturas.Cliente,'') ,"
                    StrSqlGrupo2CFamilia = "Clientes.Nombre as Cliente,"
                    StrSqlGrupo2CFamilia2 = "Clientes.Nombre,"
                Case 1
                    StrGrupoSelect2 = "ISNULL(DetFacturas.Representante,'') as NGrupo2, ISNULL(DetFacturas.Representante,'') as NombreGrupo2," 'Agrupamos por Representante
                    StrSqlGrupo2 = "ISNULL(DetFacturas.Representante,'')  , ISNULL(DetFacturas.Representante,'') ,"
                    StrSqlGrupo2CFamilia = "Representantes.Nombre as Representante,"
                    StrSqlGrupo2CFamilia2 = "Representantes.Nombre,"
                Case 2
                    StrGrupoSelect2 = "ISNULL(Familias.Referencia,'') as NGrupo2,Familias.Nombre as NombreGrupo2," 'Agrupamos por Familia
                    StrSqlGrupo2 = "ISNULL(Familias.Referencia,'')  ,Familias.Nombre  ,"
                    StrSqlGrupo2CFamilia = ""
                    StrSqlGrupo2CFamilia2 = ""
                Case 3
                    StrGrupoSelect2 = "ISNULL(Marcas.Referencia,'') as NGrupo2,Marcas.Marca as NombreGrupo2," 'Agrupamos por Marca
                    StrSqlGrupo2 = "ISNULL(Marcas.Referencia,'')  ,Marcas.Marca  ,"
                    StrSqlGrupo2CFamilia = ""
                    StrSqlGrupo2CFamilia2 = ""
                Case 4
                    StrGrupoSelect2 = "ISNULL(Categorias.Referencia,'') as NGrupo2,Categorias.Nombre as NombreGrupo2," 'Agrupamos por Categoría
                    StrSqlGrupo2 = "ISNULL(Categorias.Referencia,'')  ,Categorias.Nombre ,"
                    StrSqlGrupo2CFamilia = ""
                    StrSqlGrupo2CFamilia2 = ""
                Case 5
                    StrGrupoSelect2 = "ISNULL(Temporadas.Referencia,'') as NGrupo2,Temporadas.Nombre as NombreGrupo2," 'Agrupamos por Temporada
                    StrSqlGrupo2 = "ISNULL(Temporadas.Referencia,'')  ,Temporadas.Nombre  ,"
                    StrSqlGrupo2CFamilia = ""
                    StrSqlGrupo2CFamilia2 = ""
                Case 6
                    StrGrupoSelect2 = "ISNULL(DetFacturas.NFactura,'') as NGrupo2,DetFacturas.ClienteFactura as NombreGrupo2," 'Agrupamos por Factura
                    StrSqlGrupo2 = "ISNULL(DetFacturas.NFactura,'')  ,DetFacturas.ClienteFactura  ,"
                    StrSqlGrupo2CFamilia = "ISNULL(Facturas.NFactura,'') as NFactura,Clientes.Nombre as ClienteFactura," 'Agrupamos por Factura
                    StrSqlGrupo2CFamilia2 = "Facturas.NFactura,Clientes.Nombre, "
                Case Else
                    StrGrupoSelect2 = ""
                    StrSqlGrupo2 = ""
                    StrSqlGrupo2CFamilia = ""
                    StrSqlGrupo2CFamilia2 = ""
            End Select
        Else
            StrSqlGrupo2 = ""
            StrGrupoSelect2 = ""
            StrSqlGrupo2CFamilia = ""
            StrSqlGrupo2CFamilia2 = ""
        End If


        ' tipo is 0 for visible series only, 1 for hidden series only and 2 for no series filter.
        ' The series is looked up from the first character of the invoice number, on both the
        ' sales side and the purchase side.
        Select Case tipo
            Case 0
                TipoSerie = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'False'" ''Si mostrar solo ventas series visibles
                StritCSelect = " and isNull(SeriesFacturasEntrada.OcultarSerie,'False') = 'False'"
            Case 1
                TipoSerie = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'True'" ''Si mostrar solo ventas series ocultas
                StritCSelect = " and isNull(SeriesFacturasEntrada.OcultarSerie,'False') = 'True'"
            Case 2
                TipoSerie = ""
                StritCSelect = ""
        End Select

        ' Picks where PrecioCompra comes from. Mode 0 uses a weighted average over purchase
        ' invoices; mode 1 uses the price table.
        Select Case cbTipoCoste.SelectedIndex
            Case 0
                ' Purchase lines are summed per article, size and colour after applying the
                ' invoice's Descuento2 percentage. For example, 10 units with an import of 100 and
                ' a 10% discount give an import of 90.
                strJoinCoste1 = "LEFT OUTER JOIN (SELECT  DetalleFacturaEntrada.NArticulo,DetalleFacturaEntrada.Talla,DetalleFacturaEntrada.Color, " &
                                "SUM(ISNULL(DetalleFacturaEntrada.Cantidad,0)) AS Cantidad, " &
                                "SUM(ISNULL(DetalleFacturaEntrada.Importe,0) * (1 - (ISNULL(FacturasEntrada.Descuento2,0)/100))) AS Importe " &
                                "FROM DetalleFacturaEntrada " &
                                "INNER JOIN FacturasEntrada ON DetalleFacturaEntrada.NFactura=FacturasEntrada.NFactura " &
                                "LEFT OUTER JOIN SeriesFacturasEntrada ON Substring(FacturasEntrada.NFactura,1,1)=SeriesFacturasEntrada.Serie " &
                                "WHERE 1=1 " & condicionesCompra & StritCSelect & "" &
                                "GROUP BY  DetalleFacturaEntrada.NArticulo,DetalleFacturaEntrada.Talla,DetalleFacturaEntrada.Color) as DetFacturasE ON CombinacionesArticulo.NArticulo = DetFacturasE.NArticulo AND CombinacionesArticulo.Talla = DetFacturasE.Talla AND CombinacionesArticulo.Color = DetFacturasE.Color "

                ' Average purchase price is total discounted import divided by total quantity, so
                ' in the example above it is 90 / 10 = 9.00. It falls back to 0 when nothing was
                ' bought, which avoids division by zero.
                strCabCostes = "Sum(ISNULL(DetFacturasE.Cantidad,0)) AS CantidadComprada, " & "cast(CASE WHEN Sum(ISNULL(DetFacturasE.Cantidad,0)) <> 0 " & "THEN   Sum(ISNULL(DetFacturasE.Importe,0)) / Sum(ISNULL(DetFacturasE.Cantidad,0)) " & "ELSE 0 END AS Decimal(10,2)) AS PrecioCompra "

            Case 1
                ' Takes PrecioEscandallado when present, otherwise PrecioCoste, per article, size
                ' and colour.
                strJoinCoste1 = "LEFT OUTER JOIN (SELECT  NArticulo,Talla,Color, isNUll(PrecioEscandallado,PrecioCoste) AS PrecioCoste from PreciosCosteArticulos) as DetCostes " &
                                "ON CombinacionesArticulo.NArticulo = DetCostes.NArticulo AND CombinacionesArticulo.Talla = DetCostes.Talla AND CombinacionesArticulo.Color = DetCostes.Color "
                ' In this mode CantidadComprada is built from the sold quantity, since no purchase
                ' lines are joined.
                strCabCostes = "Sum(ISNULL(DetFacturas.Cantidad,0)) AS CantidadComprada, " &
                                "Cast(Sum(DetCostes.PrecioCoste) AS Decimal(10,2)) AS PrecioCompra "
        End Select


        ' T1 has one row per group key(s), article, colour and size. The outer select derives
        ' ImporteCompra as sold units × PrecioCompra, BeneficioE as ImporteVendido minus that
        ' cost, and BeneficioPorc as the margin over cost, set to 100 when cost is zero. For
        ' example, 10 units sold for 150 with PrecioCompra 9 give a cost of 90, a profit of 60 and
        ' 66.67%. CombinacionesArticulo is the distinct set of StockArticulos rows, so
        ' combinations without sales still appear. Sales imports are net of the invoice's
        ' DtoPPago, and the INNER JOIN to Clientes keeps only invoice lines whose client exists.
        StrSQL = "Select *,T1.CantidadVendida*T1.PrecioCompra AS ImporteCompra," & _
                "cast( T1.ImporteVendido-(T1.CantidadVendida*T1.PrecioCompra) AS Decimal(10,2)) AS BeneficioE, " & _
                "Cast(Case When T1.CantidadVendida*T1.PrecioCompra<>0 Then 100*(T1.ImporteVendido-T1.CantidadVendida*T1.PrecioCompra)/(T1.CantidadVendida*T1.PrecioCompra) Else 100  END AS Decimal(10,2)) AS BeneficioPorc " & _
                "from (Select " & StrGrupoSelect & StrGrupoSelect2 & "Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre,CombinacionesArticulo.Color,CombinacionesArticulo.Talla," & _
                "Sum(ISNULL(DetFacturas.Cantidad,0)) AS CantidadVendida, " & _
                "cast(CASE WHEN Sum(ISNULL(DetFacturas.Cantidad,0)) <> 0 " & _
                "THEN   Sum(ISNULL(DetFacturas.Importe,0)) / Sum(ISNULL(DetFacturas.Cantidad,0)) " & _
                "ELSE 0 END AS Decimal(10,2)) AS Precio, " & _
                "cast(sum(ISNULL(DetFacturas.Importe,0)) AS Decimal(10,2)) As ImporteVendido, " & strCabCostes & "" & _
                "FROM Articulos " & _
                "INNER JOIN (SELECT StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color FROM StockArticulos GROUP BY StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color) AS CombinacionesArticulo ON Articulos.NArticulo = CombinacionesArticulo.NArticulo " & _
                "LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia " & _
                "LEFT OUTER JOIN Marcas ON Articulos.NMarca=Marcas.NMarca " & _
                "LEFT OUTER JOIN Categorias ON Articulos.NCategoria=Categorias.NCategoria " & _
                "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada=Temporadas.NTemporada " & _
                "LEFT OUTER JOIN (SELECT " & StrSqlGrupoCFamilia & StrSqlGrupo2CFamilia & _
                    "DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color, " & _
                    "SUM(ISNULL(DetalleFactura.Cantidad,0)) AS Cantidad, " & _
                    "SUM(ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100))) AS Importe " & _
                    "FROM DetalleFactura " & _
                    "INNER JOIN Facturas ON DetalleFactura.NFactura=Facturas.NFactura " & _
                    "LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante " & _
                    "LEFT OUTER JOIN SeriesFacturas ON Substring(Facturas.NFactura,1,1)=SeriesFacturas.Serie " & _
                        "INNER JOIN Clientes ON Clientes.NCliente=Facturas.NCliente " & _
                        "WHERE 1=1 " & SQLFiltroCabVentas + CondicionesVenta & stFiltroRepresentante + SQLFiltroPais + SQLFiltroProvincia & TipoSerie & "" & _
                    "GROUP BY " & StrSqlGrupoCFamilia2 & StrSqlGrupo2CFamilia2 & "DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color) as DetFacturas " & _
                    "ON CombinacionesArticulo.NArticulo = DetFacturas.NArticulo AND CombinacionesArticulo.Talla = DetFacturas.Talla AND CombinacionesArticulo.Color = DetFacturas.Color " & strJoinCoste1 & "" & _
                    "WHERE 1=1 " & SQLFiltroCompras & " GROUP BY " & StrSqlGrupo & StrSqlGrupo2 & " Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre,CombinacionesArticulo.Color,CombinacionesArticulo.Talla " & _
                    ") AS T1 order by T1.Referencia,T1.Color,T1.Talla "


        ' A fresh typed table is created on each run, so rows from earlier runs are never mixed
        ' into the grid or the totals.
        dtVentasPedidos = New DataSetImp.EstVentasPedidosDataTable
        ConsultaSQL(StrSQL, dtVentasPedidos, 60)

        Dim dtAux As New DataTable
        Dim dvAux As New DataView(dtVentasPedidos)

        ' Clears the grid before repopulating so nodes from earlier runs do not accumulate.
        TreeGrid.Nodes.Clear()

        ' A grouped view is built when the first combo has any selection other than the first
        ' entry. Otherwise the grid shows one node per result row.
        If cbAgrupacion.SelectedIndex > 0 Then
            cNombreArticulo2.HeaderText = cbAgrupacion.Text & " / Artículo"
            dvEditable = New DataView(dtVentasPedidos)
            dvAux.Sort = "NGrupo,Referencia,Color,Talla"
            ' ToTable(True, ...) takes the distinct NGrupo/NombreGrupo pairs in the view's sort
            ' order, so groups are listed by key.
            dtAux = dvAux.ToTable(True, {"NGrupo", "NombreGrupo"})

            For Each Droweditable In dtAux.Rows
                ' The group key goes into a DataView filter expression, so its quotes are doubled
                ' just as in the SQL literals.
                dvEditable.RowFilter = "NGrupo='" & Replace(CStr(ExtraeCampo(Droweditable(0), "", "dd/MM/yy")), "'", "''") & "'"
                TreeGridNode = TreeGrid.Nodes.Add(CStr(ExtraeCampo(Droweditable(1), "", "dd/MM/yy")))
                ' Passes the group node, the group row and only that group's rows. The flag asks
                ' for a nested second level only when the second combo is set and differs from the
                ' first, which matches when NGrupo2 was actually produced by the query.
                GenerarNodoGrupo(TreeGridNode, Droweditable, dvEditable.ToTable, cbAgrupacion2.SelectedIndex > 0 And cbAgrupacion.SelectedIndex <> cbAgrupacion2.SelectedIndex)
            Next
        Else
            cNombreArticulo2.HeaderText = "Artículo"
            For Each Droweditable In dtVentasPedidos.Rows
                ' In the flat view each node is labelled with the article name. Colour and size
                ' combinations of the same article therefore appear as separate nodes with the
                ' same label.
                TreeGridNode2 = TreeGrid.Nodes.Add(ExtraeCampo(Droweditable.Item("Nombre"), "", "dd/MM/yy"))
                GenerarNodoArticulo(TreeGridNode2, Droweditable)
            Next
        End If

        ' Totales
        lbTotalVendido.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(CantidadVendida)", ""), 0, "dd/MM/yy"), "#,###")
        ' Totals are computed over every row of dtVentasPedidos, whatever grouping is shown, using
        ' the derived columns returned by the query.
        lbImporteVendido.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteVendido)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbImporteCompra.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteCompra)", ""), 0, "dd/MM/yy"), "#,##0.00")
        lbBeneficioE.Text = Format(ExtraeCampo(dtVentasPedidos.Compute("SUM(BeneficioE)", ""), 0, "dd/MM/yy"), "#,##0.00")
        ' The overall percentage is recalculated from the summed amounts instead of averaging row
        ' percentages. For example, sales of 1000 against a cost of 800 give 25.00. When total
        ' cost is zero it shows 100, which matches the per-row BeneficioPorc rule.
        lbBeneficioPorc.Text = IIf(ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteCompra)", ""), 0, "dd/MM/yy") <> 0, Format((100 * (ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteVendido)", ""), 0, "dd/MM/yy") - ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteCompra)", ""), 0, "dd/MM/yy"))) / ExtraeCampo(dtVentasPedidos.Compute("SUM(ImporteCompra)", ""), 0, "dd/MM/yy"), "#,##0.00"), 100)
        ' The waiting label shown at the start is hidden once the grid and totals are filled.
        lbEspera.Visible = False
    End Sub

#End Region


End Class
