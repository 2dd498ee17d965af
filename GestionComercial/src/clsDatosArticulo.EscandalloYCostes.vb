' Computes and stores the escandallo cost price of an article for each size and colour, and offers
' two cost lookups plus the removal of an article with its related rows.
' ActualizarEscandalloArticulo loads the article's escandallo characteristics once, then for each
' size/colour pair found in StockArticulos it filters those rows, gets a base cost from
' ObtenerCosteArticuloUltimasCompras and the summed raw-material cost, and applies each
' characteristic in order before updating PreciosCosteArticulos.
' ObtenerCosteMateriasPrimasDelArticulo and EliminarArticulo are not called by the other methods
' here. All reads go through ConsultaSQL and all writes through EjecutaSQL.
Imports GestionComercial.TablaDeTextosConFormato

Partial Public Class clsDatosArticulo

    ''' <summary>
    ''' Actualiza en la tabla preciocostearticulos, el precio de escandallado del artículo en función de su escandallo y sus características
    ''' </summary>
    ''' <param name="NArticulo"></param>
    ''' <param name="NEscandallo"></param>
    ''' <remarks></remarks>
    Public Shared Sub ActualizarEscandalloArticulo(ByVal NArticulo As String, Optional ByVal NEscandallo As Integer = -1)
        ' A non-numeric article code leaves the routine with nothing written.
        If Not IsNumeric(NArticulo) Then
            Exit Sub
        End If
        Dim DataTableEscandallo As New DataTable
        ' -1 means no group was passed, so it is read from the article; an article not found
        ' yields group 0.
        If NEscandallo = -1 Then
            Dim DatasetEscandallo As New DataSet
            ConsultaSQL("Select NEscandallo from articulos where narticulo='" & NArticulo & "'", DatasetEscandallo)
            If DatasetEscandallo.Tables(0).Rows.Count > 0 Then
                NEscandallo = ExtraeCampo(DatasetEscandallo.Tables(0).Rows(0).Item("NEscandallo"))
            Else
                NEscandallo = 0
            End If
        End If
        ' Keeps only characteristics that belong to the article's escandallo group;
        ' characteristics with no group row count as group 0.
        Dim filtro$ = " and (ISNULL(EscandallosGrupos.NGrupo, 0) = '" & NEscandallo & "') "
        ' Builds every size × colour combination from the article's size and colour groups and
        ' joins the group's characteristics to it. Each row takes the article-specific value or
        ' else the group default. It also carries the summed average cost of the raw materials in
        ' the composition for that size/colour and the current PrecioCoste. Rows are ordered by
        ' Grupo then Indice, and the loop below depends on that order.
        ConsultaSQL("SELECT T1.Indice, CaracteristicasEspecialesEscandallo.SobreMateriaPrima, EscandallosGrupos.Grupo, " &
                                " CaracteristicasEspecialesEscandallo.Codigo AS NCaracteristica, ISNULL(T1.Valor, EscandallosGrupos.ValorDefecto) AS valor, " &
                                " CaracteristicasEspecialesEscandallo.Nombre, CaracteristicasEspecialesEscandallo.TipoDato, T1.NArticulo, T1.Talla, T1.Color, " &
                                " SUM(MateriasPrimas.CosteMedio) AS CosteMP, PreciosCosteArticulos.PrecioCoste " &
                                " FROM PreciosCosteArticulos RIGHT OUTER JOIN " &
                                " (SELECT T2.Talla, T2.Color, T2.NArticulo, EscandallosArticulos.Indice, t3.NCaracteristica, EscandallosArticulos.Valor " &
                                " FROM (SELECT Tallas.Talla, Articulos_1.NArticulo, Colores.Color " &
                                " FROM Articulos AS Articulos_1 INNER JOIN " &
                                " GruposTallas ON Articulos_1.NGrupoTallas = GruposTallas.NGrupoTallas INNER JOIN " &
                                " Tallas ON GruposTallas.NGrupoTallas = Tallas.NGrupoTallas INNER JOIN " &
                                " GruposColores ON Articulos_1.NGrupoColores = GruposColores.NGrupoColores INNER JOIN " &
                                " Colores ON GruposColores.NGrupoColores = Colores.NGrupoColores " &
                                " WHERE (Articulos_1.NArticulo = '" & NArticulo & "')) AS T2 INNER JOIN " &
                                " (SELECT EscandallosGrupos_1.NCaracteristica, Articulos.NArticulo " &
                                " FROM EscandallosGrupos AS EscandallosGrupos_1 LEFT OUTER JOIN " &
                                " Articulos ON EscandallosGrupos_1.NGrupo = Articulos.NEscandallo) AS t3 ON T2.NArticulo = t3.NArticulo LEFT OUTER JOIN " &
                                " EscandallosArticulos ON t3.NCaracteristica = EscandallosArticulos.NCaracteristica AND t3.NArticulo = EscandallosArticulos.NArticulo AND " &
                                " T2.Color = EscandallosArticulos.Color AND T2.Talla = EscandallosArticulos.Talla AND " &
                                " T2.NArticulo = EscandallosArticulos.NArticulo " &
                                " WHERE (ISNULL(EscandallosArticulos.NArticulo, '" & NArticulo & "') = '" & NArticulo & "')) AS T1 ON PreciosCosteArticulos.NArticulo = T1.NArticulo AND " &
                                " PreciosCosteArticulos.Talla = T1.Talla AND PreciosCosteArticulos.Color = T1.Color LEFT OUTER JOIN " &
                                " ComposicionArticulos INNER JOIN " &
                                " MateriasPrimas ON ComposicionArticulos.NMateriaPrima = MateriasPrimas.NMateriaPrima ON T1.Color = ComposicionArticulos.Color AND  " &
                                " T1.Talla = ComposicionArticulos.Talla AND T1.NArticulo = ComposicionArticulos.NArticulo RIGHT OUTER JOIN " &
                                " EscandallosGrupos RIGHT OUTER JOIN " &
                                " CaracteristicasEspecialesEscandallo ON EscandallosGrupos.NCaracteristica = CaracteristicasEspecialesEscandallo.Codigo ON " &
                                " T1.NCaracteristica = CaracteristicasEspecialesEscandallo.Codigo " &
                                " WHERE (1 = 1) " & filtro & "  GROUP BY T1.Indice, CaracteristicasEspecialesEscandallo.SobreMateriaPrima, EscandallosGrupos.Grupo, CaracteristicasEspecialesEscandallo.Codigo, " &
                                " T1.Valor, EscandallosGrupos.ValorDefecto, CaracteristicasEspecialesEscandallo.Nombre, CaracteristicasEspecialesEscandallo.TipoDato, T1.NArticulo,  " &
                                " T1.Talla, T1.Color, PreciosCosteArticulos.PrecioCoste " &
                                " ORDER BY EscandallosGrupos.Grupo, T1.Indice", DataTableEscandallo, -1)
        Dim VistaDatosEscandallo As New DataView(DataTableEscandallo)
        Dim DatasetTyCArticulo As New DataSet
        ' Only size/colour pairs that exist in StockArticulos get a price update, even if the
        ' escandallo query produced more combinations.
        ConsultaSQL("SELECT distinct StockArticulos.Talla, StockArticulos.Color FROM Articulos RIGHT OUTER JOIN " &
                                " StockArticulos ON Articulos.NArticulo = StockArticulos.NArticulo where Articulos.narticulo='" & NArticulo & "'", DatasetTyCArticulo)
        For Each row As DataRow In DatasetTyCArticulo.Tables(0).Rows
            Dim Talla$ = ExtraeCampo(row.Item("Talla"), "", "dd/MM/yy")
            Dim Color$ = ExtraeCampo(row.Item("Color"), "", "dd/MM/yy")
            ' ISNULL on both sides lets a row with a null size or colour match an empty value read
            ' from stock.
            VistaDatosEscandallo.RowFilter = "ISNULL(Talla,'')='" & SqlStr(Talla) & "' AND ISNULL(Color,'')='" & SqlStr(Color) & "'"
            Dim DatosEscandallo As DataTable = VistaDatosEscandallo.ToTable
            Dim PrecioC As Double
            Dim PrecioE As Double
            If DatosEscandallo.Rows.Count > 0 Then
                Dim TablaGruposEscandallos As New DataTable
                ' The group's CostePrecioCompra flag decides whether the recent purchase cost is
                ' part of the base price.
                ConsultaSQL("Select CostePrecioCompra from GruposEscandallos Where Codigo='" & NEscandallo & "'", TablaGruposEscandallos, -1)
                If TablaGruposEscandallos.Rows.Count > 0 Then
                    ' Flag off: the base is the raw-material cost taken from the first filtered
                    ' row, and PrecioC stays 0. With PrecioC at 0, any later percentage set on raw
                    ' material adds nothing.
                    If ExtraeCampo(TablaGruposEscandallos.Rows(0).Item("CostePrecioCompra"), False) = False Then
                        PrecioE = ExtraeCampo(DatosEscandallo.Rows(0).Item("CosteMP"), 0)
                        PrecioC = 0
                    Else
                        ' Flag on: the base is purchase cost plus raw-material cost. For example,
                        ' a purchase cost of 10 and a CosteMP of 5 give PrecioE = 15 and PrecioC =
                        ' 10.
                        PrecioE = ObtenerCosteArticuloUltimasCompras(NArticulo, Talla, Color) + ExtraeCampo(DatosEscandallo.Rows(0).Item("CosteMP"), 0)
                        PrecioC = ObtenerCosteArticuloUltimasCompras(NArticulo, Talla, Color)
                    End If
                Else
                    PrecioE = 0
                    PrecioC = 0
                End If
                Dim SobreMateriaPrima As Object
                ' Characteristics are applied one after another to the running PrecioE, so each
                ' percentage compounds on everything added before it. Continuing the example (15 /
                ' 10): a numeric value of 2 gives 17. Then 10% on raw material adds 10% of
                ' PrecioC, giving 18. Then 10% not on raw material adds 10% of 18, giving 19.8.
                For Each RowEscandallo As DataRow In DatosEscandallo.Rows
                    ' TipoDato 0 adds the value as an amount and 1 treats it as a percentage; any
                    ' other type leaves the price unchanged.
                    Select Case ExtraeCampo(RowEscandallo.Item("TipoDato"))
                        Case 0  '// Si la característica es de tipo numérico
                            PrecioE += ExtraeCampo(RowEscandallo.Item("Valor"))
                        Case 1  '// Si la característica es porcentual
                            SobreMateriaPrima = ExtraeCampo(RowEscandallo.Item("SobreMateriaPrima"), False)
                            If SobreMateriaPrima = True Then '// Si es sobre materia prima
                                Dim Incremento As Double = (PrecioC * ExtraeCampo(RowEscandallo.Item("Valor"))) / 100
                                PrecioE += Incremento
                            ElseIf SobreMateriaPrima = False Then
                                Dim Incremento As Double = (PrecioE * ExtraeCampo(RowEscandallo.Item("Valor"))) / 100
                                PrecioE += Incremento
                            End If
                    End Select
                Next
            Else
                ' With no escandallo rows for this size/colour, both prices become the recent
                ' purchase cost, which is queried twice.
                PrecioC = ObtenerCosteArticuloUltimasCompras(NArticulo, Talla, Color)
                PrecioE = ObtenerCosteArticuloUltimasCompras(NArticulo, Talla, Color)
            End If
            ' Replacing the comma with a dot keeps the decimal point in the SQL text when the
            ' current culture uses a comma as the decimal separator.
            Dim SqlTyC$ = "Update PreciosCosteArticulos set PrecioCoste='" & Replace(PrecioC, ",", ".") & "',PrecioEscandallado='" & Replace(PrecioE, ",", ".") &
                    "' where narticulo='" & NArticulo & "' and talla='" & SqlStr(Talla) & "' and color='" & SqlStr(Color) & "'"
            EjecutaSQL(SqlTyC)
            ' In VB a Dim with no initializer inside a loop keeps its value from the previous
            ' pass, so both prices are zeroed before the next size/colour.
            PrecioE = 0
            PrecioC = 0
        Next
    End Sub

    ''' <summary>
    ''' Returns a weighted average unit cost from the most recent purchase invoices for one article,
    ''' size and colour. If that gives 0, it uses the stored PrecioCoste instead. When the article
    ''' number is zero or non-numeric, or the configured invoice count is not positive, the block is
    ''' skipped and the function returns 0, the default for Double.
    ''' </summary>
    Public Shared Function ObtenerCosteArticuloUltimasCompras(ByVal nArticulo As String, Optional ByVal Talla As String = "NINGUNA", Optional ByVal Color As String = "NINGUNO") As Double
        ' Veremos cómo se calcula el coste medio del artículo. Si hay más de la cantidad de TablaDeTextos de Ultimos Albaranes de Compras en la configuració, el
        ' el coste medio se calcula con los últimos X albaranes, siendo X la cantidad de TablaDeTextos indicada en la configuración.
        ' Si no hay más de la TablaDeTextos en la configuración, tenemos que ver de donde cogemos el coste medio. Si la TablaDeTextos de albaranes configurada es menor
        ' de uno, se coge el coste medio desde la ficha del artículo, en el caso contrario, con hay alguna compra del artículo se calcula el coste medio.
        Dim DatasetUltimasFacturas As New DataSet, UltFacturas$ = ""

        ' The invoice count comes from the first ConfiguracionGeneral row, with 1 passed as the
        ' fallback value; with no configuration row it stays 0.
        ConsultaSQL("Select * from ConfiguracionGeneral", DatasetUltimasFacturas)
        Dim UltimasFacturas As Integer
        If DatasetUltimasFacturas.Tables(0).Rows.Count > 0 Then
            UltimasFacturas = ExtraeCampo(DatasetUltimasFacturas.Tables(0).Rows(0).Item("AlbaranesCosteMedio"), 1)
        End If

        If TextoNumerico(nArticulo, "0") <> 0 And UltimasFacturas > 0 Then

            Dim TableAlbaranes As New DataTable, Coste As Double = 0
            Dim costeMedio As Double
            ' The inner query groups the lines of each matching invoice. Quantity is Cantidad ×
            ' CantidadMedida, using 1 when the measure is null. It keeps the N invoices with the
            ' highest NFactura, and the outer query sums amount and quantity over them. For
            ' example, invoices with 100 for 10 units and 60 for 5 units give 160 / 15 ≈ 10.67,
            ' rounded by Format to the configured purchase decimals. Lines with a null Origen
            ' count as origin '1'.
            ConsultaSQL("SELECT  Sum(T1.Importe) AS Imp, Sum (T1.Cantidad) AS Cant FROM (SELECT TOP(" & UltimasFacturas & ") DetalleFacturaEntrada.NFactura, Sum(DetalleFacturaEntrada.Importe) As Importe, " &
                        "Sum(DetalleFacturaEntrada.Cantidad * ISNULL(DetalleFacturaEntrada.CantidadMedida,1)) AS Cantidad FROM " &
                        "DetalleFacturaEntrada " &
                        "INNER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura " &
                        "WHERE (ISNULL(Origen, '1')='1') AND TALLA='" & SqlStr(Talla) & "' AND COLOR='" & SqlStr(Color) & "' and NArticulo='" & SqlStr(nArticulo) &
                        "'" & UltFacturas & " GROUP BY DetalleFacturaEntrada.NFactura Order By DetalleFacturaEntrada.NFactura DESC) AS T1 ", DatasetUltimasFacturas)
            If DatasetUltimasFacturas.Tables(0).Rows.Count > 0 Then
                ' A total quantity of zero or less gives cost 0 instead of dividing.
                If ExtraeCampo(DatasetUltimasFacturas.Tables(0).Rows(0).Item("Cant"), 0) > 0 Then
                    costeMedio = Format(ExtraeCampo(DatasetUltimasFacturas.Tables(0).Rows(0).Item("Imp"), 0) / ExtraeCampo(DatasetUltimasFacturas.Tables(0).Rows(0).Item("Cant"), 0), Aplicacion.Decimales.DecimCompra)
                Else
                    costeMedio = 0
                End If
            Else
                costeMedio = 0
            End If
            ' A zero average, whether from no invoices or a zero amount, falls back to the cost
            ' price stored for that size and colour, and to 0 if no row exists.
            If costeMedio = 0 Then
                Dim datasetPrecioCosteArticulos As New DataSet
                ConsultaSQL("Select preciocoste from PreciosCosteArticulos where TALLA='" & SqlStr(Talla) & "' AND COLOR='" & SqlStr(Color) & "' and NArticulo='" & SqlStr(nArticulo) & "'", datasetPrecioCosteArticulos)
                If datasetPrecioCosteArticulos.Tables(0).Rows.Count > 0 Then
                    costeMedio = ExtraeCampo(datasetPrecioCosteArticulos.Tables(0).Rows(0).Item("PrecioCoste"), 0)
                Else
                    costeMedio = 0
                End If
            End If
            Coste = costeMedio
            Return Coste
        End If
    End Function

    ''' <summary>
    ''' Adds CosteMedio × Cantidad for every composition line of the article, size and colour. For
    ''' example, lines of 2.5 × 4 and 1 × 3 give 13. Raw materials missing from MateriasPrimas count
    ''' as 0 through the left join.
    ''' </summary>
    Public Shared Function ObtenerCosteMateriasPrimasDelArticulo(ByVal nArticulo As String, Optional ByVal Talla$ = "NINGUNA", Optional ByVal Color$ = "NINGUNO") As Double
        Dim TotalCoste As Double = 0
        Dim DatasetMP As New DataSet
        ' Size and colour are compared through ISNULL(...,''), so passing empty strings selects
        ' composition lines whose size or colour is null. The default arguments match only rows
        ' that store those exact texts.
        ConsultaSQL("Select ColoresMP.Nombre as Color,MateriasPrimas.Medida,MateriasPrimas.Nombre as Materia,MateriasPrimas.CosteMedio, " &
                    " ComposicionArticulos.* from ComposicionArticulos LEFT OUTER JOIN MateriasPrimas ON " &
                    " MateriasPrimas.NMateriaPrima=ComposicionArticulos.NMateriaPrima left outer join ColoresMP on ColoresMP.NColorMP=MateriasPrimas.NColorMP Where " &
                    " ComposicionArticulos.NArticulo='" & SqlStr(nArticulo) & "' " &
                    " and isnull(ComposicionArticulos.Color,'')='" & SqlStr(Color) & "' " &
                    " and ISNULL(ComposicionArticulos.Talla,'')='" & SqlStr(Talla) & "'", DatasetMP)
        For Each row As DataRow In DatasetMP.Tables(0).Rows
            TotalCoste += CDbl(ExtraeCampo(row.Item("CosteMedio"), 0)) * CDbl(ExtraeCampo(row.Item("Cantidad"), 0))
        Next
        Return TotalCoste
    End Function

    ''' <summary>
    ''' Removes the article row and then its rows in each dependent table, each by its own
    ''' EjecutaSQL call. A non-numeric code deletes nothing.
    ''' </summary>
    Public Shared Sub EliminarArticulo(ByVal NArticulo As String)
        If Not IsNumeric(NArticulo) Then
            Exit Sub
        End If
        ' TextoNumerico turns the code into the numeric text used in every WHERE clause below, so
        ' all deletes target the same article key.
        EjecutaSQL("DELETE Articulos WHERE NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE StockArticulos WHERE NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE StockUbicacion WHere NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("Delete ReferenciasClientes Where NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("Delete ReferenciasProveedores Where NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE ComposicionArticulos Where NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE CompArticulo Where NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE PreciosCosteArticulos WHere NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE TarifasArticulos WHere NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE MedidasArticulos WHere NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE MedidasArticulosPorDefecto WHere NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE MedidasArticulosPorDefecto WHere NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE RoyaltiesArticulos WHere NArticulo='" & TextoNumerico(NArticulo) & "'")
        ' Images, documentation and web family links are keyed by article number too, so they are
        ' removed with the rest of the article's data.
        EjecutaSQL("DELETE from Imagenes WHERE NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE from Documentacion WHERE NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE from ValoresRoyaltiesArticulos WHERE NArticulo='" & TextoNumerico(NArticulo) & "'")
        EjecutaSQL("DELETE FamiliasArticulosWeb WHERE NArticulo='" & TextoNumerico(NArticulo) & "'")

    End Sub


End Class
