' Builds the commercial stock listing. The checked filters become both a readable summary in
' Condiciones and extra SQL conditions, and one large query gathers, per article, colour and size,
' the quantities produced, bought, sold, in stock and pending into the typed table
' dtStockComercial. When valuation is checked, a second query per row sets the cost price and the
' value of available stock. That table then fills the TreeGrid, either flat or grouped by family,
' category or season through GenerarNodoGrupo and GenerarNodoArticulo, and the footer labels show
' column totals. Each call rebuilds the table, the tree and the totals from scratch.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmListadoStockComercial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ordenacion is pasted verbatim after ORDER BY, so callers must pass column names that exist
    ''' in the query below; the default orders by reference, then colour, then size.
    ''' </summary>
    Private Sub Filtrar(Optional ByVal Ordenacion As String = " Articulos.Referencia,CombinacionesArticulo.Color,CombinacionesArticulo.Talla")
        Dim Instruccion As String = ""
        ' Condiciones is a form-level field, cleared here so a summary from an earlier run does
        ' not carry over; each checked filter adds one line, and that line is empty when the
        ' filter has no value selected.
        Condiciones = ""

        If ckArticulo.Checked Then
            ' The summary line depends on the reference textbox, while the SQL clause on the next
            ' line depends on the name label being filled; the IN list is built by
            ' CargarCodigoElementosFiltro from the rows in dtFiltroArticulos.
            Condiciones = String.Concat(Condiciones, IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, ""), vbNewLine)
            Instruccion = String.Concat(Instruccion, IIf(lbNomArticulo.Text <> "", " AND Articulos.nArticulo IN (" & CargarCodigoElementosFiltro(dtFiltroArticulos) & ")", ""))
        End If
        If ckCategoria.Checked Then
            Condiciones = String.Concat(Condiciones, IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, ""), vbNewLine)
            ' The visible label shows the reference, but the SQL compares the internal code kept
            ' in the label's Tag; single quotes are doubled so the value stays inside the SQL
            ' string literal.
            Instruccion = String.Concat(Instruccion, IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & Replace(lbRefCategoria.Tag, "'", "''") & "'", ""))
        End If
        If ckFamilia.Checked Then
            Condiciones = String.Concat(Condiciones, IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, ""), vbNewLine)
            Instruccion = String.Concat(Instruccion, IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & Replace(lbRefFamilia.Tag, "'", "''") & "'", ""))

            ' Subfamily is nested inside the family check, so its condition is added only when the
            ' family filter is also checked.
            If ckSubfamilia.Checked Then
                Condiciones = String.Concat(Condiciones, IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, ""), vbNewLine)
                Instruccion = String.Concat(Instruccion, IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & Replace(lbRefSubfamilia.Tag, "'", "''") & "'", ""))
            End If
        End If
        If ckMarca.Checked Then
            Condiciones = String.Concat(Condiciones, IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, ""), vbNewLine)
            Instruccion = String.Concat(Instruccion, IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & Replace(lbRefMarca.Tag, "'", "''") & "'", ""))
        End If
        If ckCalidad.Checked Then
            Condiciones = String.Concat(Condiciones, IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, ""), vbNewLine)
            Instruccion = String.Concat(Instruccion, IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & Replace(lbRefCalidad.Tag, "'", "''") & "'", ""))
        End If
        If ckTemporada.Checked Then
            Condiciones = String.Concat(Condiciones, IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, ""), vbNewLine)
            Instruccion = String.Concat(Instruccion, IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & Replace(lbRefTemporada.Tag, "'", "''") & "'", ""))
        End If

        ' These four options refer to columns of the derived tables joined below by alias; ISNULL
        ' turns a combination with no matching rows into 0, so it is excluded along with those
        ' whose quantity sums to zero.
        If ckArticulosStock.Checked Then
            Condiciones = String.Concat(Condiciones, "Sólo articulos con stock.", vbNewLine)
            Instruccion = Instruccion & " AND ISNULL(VistaStockArticulosSinBloqueo.StockDisponible,0) <> 0 "
        End If
        If chPendientesServir.Checked Then
            Condiciones = String.Concat(Condiciones, "Sólo articulos con cantidad pendiente de servir.", vbNewLine)
            Instruccion = Instruccion & " AND ISNULL(DetPedArticulo.CantidadPendienteServir,0) <> 0 "
        End If
        If chPendientesRecibir.Checked Then
            Condiciones = String.Concat(Condiciones, "Sólo articulos con cantidad pendiente de recibir.", vbNewLine)
            Instruccion = Instruccion & " AND ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0) <> 0 "
        End If
        If chPendienteProducir.Checked Then
            Condiciones = String.Concat(Condiciones, "Sólo articulos con cantidad pendiente de producir.", vbNewLine)
            Instruccion = Instruccion & " AND ISNULL(DetOrdenArticulo.CantidadPendienteFabricar,0) <> 0 "
        End If


        Dim sSql As String = "Select Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre,CombinacionesArticulo.Color,CombinacionesArticulo.Talla, ISNULL(Familias.Referencia,'') as RefFamilia,Familias.Nombre as NombreFamilia,ISNULL(Categorias.Referencia,'') as RefCategoria,Categorias.Nombre as NombreCategoria,ISNULL(Temporadas.Referencia,'') as RefTemporada,Temporadas.Nombre as NombreTemporada, " & _
                             "ISNULL(DetOrdenArticulo.CantidadPendienteFabricar,0) as CantidadPendienteProducir, ISNULL(DetOrdenArticulo.CantidadProducida,0) as CantidadProducida, ISNULL(DetOrdenArticulo.CantidadPendienteFabricar,0) + ISNULL(DetOrdenArticulo.CantidadProducida,0) AS Produccion, " & _
                             "isnull(DetPedEntArticulo.CantidadPendienteRecibir,0) AS CantidadPendienteRecibir,isnull(DetAlbEntArticulo.CantidadRecibida,0) as CantidadRecibida, (ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0) + ISNULL(DetAlbEntArticulo.CantidadRecibida,0)) as Compra, " & _
                             "ISNULL(DetAlbArticulo.CantidadAlbaranes,0) AS CantidadAlbaranes, ISNULL(DetFacArticulo.CantidadFacturas,0)  As CantidadFacturas, isnull(DetPedArticulo.CantidadPendienteServir,0) AS CantidadPendienteServir, " & _
                             "(ISNULL(DetAlbArticulo.CantidadAlbaranes,0) + ISNULL(DetPedArticulo.CantidadPendienteServir,0) + ISNULL(DetFacArticulo.CantidadFacturas,0)) as Venta, ROUND(ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0),4) AS StockActual, " & _
                             "ROUND(ISNULL(VistaStockArticulosSinBloqueo.CantidadPreparar,0),4) AS StockPreparacion, ROUND(ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0),4) - ROUND(ISNULL(VistaStockArticulosSinBloqueo.CantidadPreparar,0),4) AS StockDisponible, ROUND(ISNULL(VistaStockArticulosSinBloqueo.CantidadStock,0) + ISNULL(DetPedEntArticulo.CantidadPendienteRecibir,0)+isnull(DetOrdenArticulo.CantidadPendienteFabricar,0)-isNull(DetPedArticulo.CantidadPendienteServir,0),4) as StockPotencial, cast(PreciosCosteArticulos.PrecioCoste AS Decimal(10,2)) AS Precio, cast(0 AS Decimal(10,2)) As Importe " & _
                             " FROM Articulos " & _
                             " INNER JOIN (SELECT StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color FROM StockArticulos GROUP BY StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color) AS CombinacionesArticulo ON Articulos.NArticulo = CombinacionesArticulo.NArticulo " & _
                             " LEFT OUTER JOIN Familias ON Articulos.NFamilia=Familias.NFamilia " & _
                             " LEFT OUTER JOIN Categorias ON Articulos.NCategoria=Categorias.NCategoria " & _
                             " LEFT OUTER JOIN Temporadas ON Articulos.NTemporada=Temporadas.NTemporada " & _
                             " LEFT OUTER JOIN (SELECT DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Color,SUM(DetalleAlbaranEntrada.Cantidad * DetalleAlbaranEntrada.CantidadMedida) as CantidadRecibida" & _
                             " FROM DetalleAlbaranEntrada GROUP BY DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Color) as DetAlbEntArticulo ON CombinacionesArticulo.NArticulo = DetAlbEntArticulo.NArticulo AND CombinacionesArticulo.Talla = DetAlbEntArticulo.Talla AND CombinacionesArticulo.Color = DetAlbEntArticulo.Color " & _
                             " LEFT OUTER JOIN (SELECT DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color, SUM((CASE WHEN DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida, 0) AND DetallePedidoEntrada.Cantidad > 0 THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida, 0) ELSE 0 END) * DetallePedidoEntrada.CantidadMedida) as CantidadPendienteRecibir " & _
                             " FROM DetallePedidoEntrada " & _
                             " INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido " & _
                             " WHERE ISNULL(PedidosEntrada.Archivado,'0')='0' AND ISNULL(DetallePedidoEntrada.Origen,'1')='1' " & _
                             " GROUP BY DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color) as DetPedEntArticulo ON CombinacionesArticulo.NArticulo = DetPedEntArticulo.NArticulo AND CombinacionesArticulo.Talla = DetPedEntArticulo.Talla AND CombinacionesArticulo.Color = DetPedEntArticulo.Color " & _
                             " LEFT OUTER JOIN (SELECT DetalleArticulosOrden.NArticulo,DetalleArticulosOrden.Talla,DetalleArticulosOrden.Color, SUM((CASE WHEN DetalleArticulosOrden.CantidadProducir > isnull(DetalleArticulosOrden.CantidadProducida, 0) AND DetalleArticulosOrden.CantidadProducir > 0 THEN DetalleArticulosOrden.CantidadProducir -  isnull(DetalleArticulosOrden.CantidadProducida, 0) ELSE 0 END) / (CASE ISNULL(DetalleArticulosOrden.CantidadMedida, 0) WHEN 0 THEN 1 ELSE DetalleArticulosOrden.CantidadMedida END)) as CantidadPendienteFabricar, " & _
                             " SUM(isnull(DetalleArticulosOrden.CantidadProducida, 0)) AS CantidadProducida " & _
                             " FROM DetalleArticulosOrden " & _
                             " INNER JOIN Ordenes ON DetalleArticulosOrden.NOrden=Ordenes.NOrden " & _
                             " INNER JOIN (SELECT dpo.NOrden,dpo.IDLineaArticulo FROM DetalleProcesosOrden dpo INNER JOIN ProcesosProduccion pp ON dpo.NProceso=pp.Codigo WHERE ISNULL(pp.TipoProceso,0)<>2 GROUP BY dpo.NOrden,dpo.IDLineaArticulo) dp ON DetalleArticulosOrden.NOrden=dp.NOrden AND DetalleArticulosOrden.Indice=dp.IDLineaArticulo " & _
                             " WHERE isnull(Ordenes.Archivado,'0')='0' AND isnull(Ordenes.Estado,0)<=1 GROUP BY DetalleArticulosOrden.NArticulo,DetalleArticulosOrden.Talla,DetalleArticulosOrden.Color) as DetOrdenArticulo ON CombinacionesArticulo.NArticulo = DetOrdenArticulo.NArticulo AND CombinacionesArticulo.Talla = DetOrdenArticulo.Talla AND CombinacionesArticulo.Color = DetOrdenArticulo.Color " & _
                             " LEFT OUTER JOIN (SELECT DetalleAlbaran.NArticulo,DetalleAlbaran.Talla,DetalleAlbaran.Color,SUM(DetalleAlbaran.Cantidad * DetalleAlbaran.CantidadMedida) as CantidadAlbaranes" & _
                                               " FROM DetalleAlbaran INNER JOIN Albaranes ON Albaranes.NAlbaran=DetalleAlbaran.NAlbaran" & _
                                               " Where " & _
                                               " isNull(Albaranes.Archivado,'0')='0' and isNull(Albaranes.NFactura,'')=''  " & _
                                               " GROUP BY DetalleAlbaran.NArticulo,DetalleAlbaran.Talla,DetalleAlbaran.Color ) as DetAlbArticulo ON CombinacionesArticulo.NArticulo = DetAlbArticulo.NArticulo AND CombinacionesArticulo.Talla = DetAlbArticulo.Talla AND CombinacionesArticulo.Color = DetAlbArticulo.Color  " & _
                             " LEFT OUTER JOIN (SELECT DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color,SUM(DetalleFactura.Cantidad * DetalleFactura.CantidadMedida) as CantidadFacturas" & _
                             " FROM DetalleFactura GROUP BY DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color) as DetFacArticulo ON CombinacionesArticulo.NArticulo = DetFacArticulo.NArticulo AND CombinacionesArticulo.Talla = DetFacArticulo.Talla AND CombinacionesArticulo.Color = DetFacArticulo.Color " & _
                             " LEFT OUTER JOIN (SELECT ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color, SUM((CASE WHEN ArticulosPedidos.Cantidad > ISNULL(ArticulosPedidos.CantidadServida, 0) AND ArticulosPedidos.Cantidad > 0 THEN ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida, 0) ELSE 0 END) * ArticulosPedidos.CantidadMedida) as CantidadPendienteServir " & _
                             " FROM ArticulosPedidos INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido " & _
                             " WHERE ISNULL(Pedidos.Archivado,'0')='0' " & _
                             " GROUP BY ArticulosPedidos.NArticulo,ArticulosPedidos.Talla,ArticulosPedidos.Color) as DetPedArticulo ON CombinacionesArticulo.NArticulo = DetPedArticulo.NArticulo AND CombinacionesArticulo.Talla = DetPedArticulo.Talla AND CombinacionesArticulo.Color = DetPedArticulo.Color " & _
                             " LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON CombinacionesArticulo.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND CombinacionesArticulo.Talla = VistaStockArticulosSinBloqueo.Talla AND CombinacionesArticulo.Color = VistaStockArticulosSinBloqueo.Color " & _
                             " LEFT OUTER JOIN PreciosCosteArticulos ON CombinacionesArticulo.NArticulo = PreciosCosteArticulos.NArticulo AND CombinacionesArticulo.Talla = PreciosCosteArticulos.Talla AND CombinacionesArticulo.Color = PreciosCosteArticulos.Color " & _
                             " WHERE 1=1 " & Instruccion & " order by  " & Ordenacion

        ' A new typed table is created on each run, so rows from the previous listing are
        ' discarded before ConsultaSQL fills it.
        dtStockComercial = New DataSetImp.EstStockComercialDataTable

        ModuloComun.ConsultaSQL(sSql, dtStockComercial, -1)

        ' Valuation issues one extra query per row, so its cost grows with the number of
        ' combinations listed. cbTipoCoste selects how the unit cost is taken from purchase
        ' invoice lines that match the row's article, colour and size.
        If chValorado.Checked Then
            ' PrecioAbs is declared outside the loop and is only assigned inside the recognised
            ' cost modes.
            Dim PrecioAbs As Double = 0
            Dim Ds As DataSet
            For Each Fila As DataRow In dtStockComercial.Rows
                Select Case cbTipoCoste.SelectedIndex
                    ' Mode 1 takes the unit price of the newest purchase invoice by date, dividing
                    ' Precio by CantidadMedida; with no invoice lines, the Else branch keeps the
                    ' row's cost price from PreciosCosteArticulos.
                    Case 1
                        ModuloComun.ConsultaSQL("Select Precio/CantidadMedida AS Precio,fecha from DetalleFacturaEntrada LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura Where NArticulo='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("NArticulo"), "", "dd/MM/yy"), "'", "''") & "' and Color='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("Color"), "", "dd/MM/yy"), "'", "''") & "' and Talla='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("Talla"), "", "dd/MM/yy"), "'", "''") & "' Order By Fecha desc", Ds)
                        If Ds.Tables(0).Rows.Count > 0 Then
                            PrecioAbs = ModuloComun.ExtraeCampo(Ds.Tables(0).Rows(0).Item("Precio"), ModuloComun.ExtraeCampo(Fila.Item("Precio"), 0, "dd/MM/yy"), "dd/MM/yy")
                        Else
                            PrecioAbs = ModuloComun.ExtraeCampo(Fila.Item("Precio"), 0, "dd/MM/yy")
                        End If
                    ' Mode 0 is a weighted average. Each line's Precio*Cantidad is divided by the
                    ' total Cantidad*CantidadMedida of all matching lines, with 0 replaced by 1,
                    ' and the results are summed. For example, 2 units at 10 and 3 at 20 with a
                    ' measure of 1 give (20 + 60) / 5 = 16. The outer SUM returns one row even
                    ' when nothing matches, so a null result is handled through the row's cost
                    ' price, which is passed as the alternative value.
                    Case 0
                        ModuloComun.ConsultaSQL("Select Sum(Precio) As Precio From  (" & _
                                                "Select (Precio*Cantidad)/(Select CASE sum(Cantidad*CantidadMedida) WHEN 0 THEN 1 ELSE sum(Cantidad*CantidadMedida) END from DetalleFacturaEntrada Where NArticulo='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("NArticulo"), "", "dd/MM/yy"), "'", "''") & "'  and Color='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("Color"), "", "dd/MM/yy"), "'", "''") & "' and Talla='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("Talla"), "", "dd/MM/yy"), "'", "''") & "') AS Precio  from DetalleFacturaEntrada Where NArticulo='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("NArticulo"), "", "dd/MM/yy"), "'", "''") & "'  and Color='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("Color"), "", "dd/MM/yy"), "'", "''") & "' and Talla='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("Talla"), "", "dd/MM/yy"), "'", "''") & "') AS T1", Ds)
                        If Ds.Tables(0).Rows.Count > 0 Then
                            PrecioAbs = ModuloComun.ExtraeCampo(Ds.Tables(0).Rows(0).Item("Precio"), ModuloComun.ExtraeCampo(Fila.Item("Precio"), 0, "dd/MM/yy"), "dd/MM/yy")
                        Else
                            PrecioAbs = ModuloComun.ExtraeCampo(Fila.Item("Precio"), 0, "dd/MM/yy")
                        End If
                    ' Mode 2 averages the unit price of the newest N invoice lines, where N comes
                    ' from txtNumFacturas through Val and Fix. For example, "3.7" gives TOP 3, and
                    ' non-numeric text gives 0, which makes AVG null.
                    Case 2
                        ModuloComun.ConsultaSQL("Select Avg(Precio/CantidadMedida) AS Precio From (Select TOP " & Fix(Val(txtNumFacturas.Text)) & " Precio,CantidadMedida from DetalleFacturaEntrada LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura Where NArticulo='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("NArticulo"), "", "dd/MM/yy"), "'", "''") & "'  and Color='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("Color"), "", "dd/MM/yy"), "'", "''") & "' and Talla='" & Replace(ModuloComun.ExtraeCampo(Fila.Item("Talla"), "", "dd/MM/yy"), "'", "''") & "'  Order By Fecha desc) As T1", Ds)
                        If Ds.Tables(0).Rows.Count > 0 Then
                            PrecioAbs = ModuloComun.ExtraeCampo(Ds.Tables(0).Rows(0).Item("Precio"), ModuloComun.ExtraeCampo(Fila.Item("Precio"), 0, "dd/MM/yy"), "dd/MM/yy")
                        Else
                            PrecioAbs = ModuloComun.ExtraeCampo(Fila.Item("Precio"), 0, "dd/MM/yy")
                        End If
                End Select
                ' Both values are written back into the row, formatted with the purchase decimal
                ' setting. Importe is available stock times unit cost, so 12 × 2.5 gives 30.
                Fila.Item("Precio") = Format(PrecioAbs, Aplicacion.Decimales.DecimCompra)
                Fila.Item("Importe") = Format(ModuloComun.ExtraeCampo(Fila.Item("StockDisponible"), 0, "dd/MM/yy") * PrecioAbs, Aplicacion.Decimales.DecimCompra)
            Next
        End If

        ' dt receives the distinct groups, and dv provides the sorting used to build them.
        Dim dt As New DataTable
        Dim dv As New DataView(dtStockComercial)

        ' The tree is emptied before it is rebuilt, so repeated calls do not add nodes on top of
        ' earlier ones.
        TreeGrid.Nodes.Clear()
        ' Index 0 gives a flat list of combinations; 1, 2 and 3 group by family, category and
        ' season respectively.
        If cbAgrupacion.SelectedIndex > 0 Then

            Select Case cbAgrupacion.SelectedIndex
                Case 1
                    ' ToTable with distinct set to True keeps one row per reference and name pair,
                    ' in sort order. Articles without a family collect under the empty reference
                    ' produced by ISNULL in the query.
                    dv.Sort = "RefFamilia,Referencia,Color,Talla"
                    dt = dv.ToTable(True, "RefFamilia", "NombreFamilia")
                    cNombreArticulo2.HeaderText = "Familia / Artículo"

                    Dim dv2 As New DataView(dtStockComercial)
                    For Each Fila As DataRow In dt.Rows
                        ' dv2 is refiltered to the current group's reference, and its ToTable copy
                        ' gives GenerarNodoGrupo only that group's rows to place under the new
                        ' node n1.
                        dv2.RowFilter = "RefFamilia='" & Replace(ModuloComun.ExtraeCampo(Fila.Item(0), "", "dd/MM/yy"), "'", "''") & "'"
                        ' The group node is labelled with the name column, while the filter above
                        ' matches on the reference column.
                        Dim n1 As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(CStr(ModuloComun.ExtraeCampo(Fila.Item(1), "", "dd/MM/yy")))
                        GenerarNodoGrupo(n1, Fila, dv2.ToTable)
                    Next

                Case 2
                    ' Same pattern as the family case, keyed on category reference and name.
                    dv.Sort = "RefCategoria,Referencia,Color,Talla"
                    dt = dv.ToTable(True, "RefCategoria", "NombreCategoria")
                    cNombreArticulo2.HeaderText = "Categoría / Artículo"

                    Dim dv2 As New DataView(dtStockComercial)
                    For Each Fila As DataRow In dt.Rows
                        dv2.RowFilter = "RefCategoria='" & Replace(ModuloComun.ExtraeCampo(Fila.Item(0), "", "dd/MM/yy"), "'", "''") & "'"
                        Dim n1 As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(CStr(ModuloComun.ExtraeCampo(Fila.Item(1), "", "dd/MM/yy")))
                        GenerarNodoGrupo(n1, Fila, dv2.ToTable)
                    Next

                Case 3
                    ' Same pattern again, keyed on season reference and name.
                    dv.Sort = "RefTemporada,Referencia,Color,Talla"
                    dt = dv.ToTable(True, "RefTemporada", "NombreTemporada")
                    cNombreArticulo2.HeaderText = "Temporada / Artículo"

                    Dim dv2 As New DataView(dtStockComercial)
                    For Each Fila As DataRow In dt.Rows
                        dv2.RowFilter = "RefTemporada='" & Replace(ModuloComun.ExtraeCampo(Fila.Item(0), "", "dd/MM/yy"), "'", "''") & "'"
                        Dim n1 As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(CStr(ModuloComun.ExtraeCampo(Fila.Item(1), "", "dd/MM/yy")))
                        GenerarNodoGrupo(n1, Fila, dv2.ToTable)
                    Next
            End Select
        Else
            ' Without grouping, each combination row becomes a top-level node labelled with the
            ' article name, and GenerarNodoArticulo fills in its columns.
            cNombreArticulo2.HeaderText = "Artículo"
            For Each Fila As DataRow In dtStockComercial.Rows
                Dim n1 As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(ModuloComun.ExtraeCampo(Fila.Item("Nombre"), "", "dd/MM/yy"))
                GenerarNodoArticulo(n1, Fila)
            Next
        End If


        ' These totals cover every row in dtStockComercial, whatever the grouping. Compute returns
        ' DBNull for a SUM over an empty table, so 0 is passed as the alternative value.
        lbProducido.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(CantidadProducida)", ""), 0, "dd/MM/yy")
        lbPendienteProducir.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(CantidadPendienteProducir)", ""), 0, "dd/MM/yy")
        lbProduccion.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(Produccion)", ""), 0, "dd/MM/yy")
        lbTotalRecibida.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(CantidadRecibida)", ""), 0, "dd/MM/yy")
        lbTotalPendienteRecibir.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(CantidadPendienteRecibir)", ""), 0, "dd/MM/yy")
        lbTotalCompra.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(Compra)", ""), 0, "dd/MM/yy")

        lbTotalStockAlbaranado.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(CantidadAlbaranes)", ""), 0, "dd/MM/yy")
        lbTotalStockFacturado.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(CantidadFacturas)", ""), 0, "dd/MM/yy")
        lbTotalStockPendienteServir.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(CantidadPendienteServir)", ""), 0, "dd/MM/yy")
        lbTotalVenta.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(Venta)", ""), 0, "dd/MM/yy")
        lbTotalStockActual.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(StockActual)", ""), 0, "dd/MM/yy")
        lbTotalStockPreparacion.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(StockPreparacion)", ""), 0, "dd/MM/yy")
        lbTotalStockDisponible.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(StockDisponible)", ""), 0, "dd/MM/yy")
        lbTotalStockPotencial.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(StockPotencial)", ""), 0, "dd/MM/yy")
        ' The total value is 0 unless valuation was checked, because Importe comes from the query
        ' as a constant 0.
        lbTotalImp.Text = ModuloComun.ExtraeCampo(dtStockComercial.Compute("SUM(Importe)", ""), 0, "dd/MM/yy")
    End Sub

End Class
