' Fills the profit listing grid when the filter button is clicked. It builds WHERE fragments from
' the checked filters, loads the grouped sale invoice lines into dtListadoVentas, then walks those
' rows in query order. For each row it looks up a unit cost by the method chosen in cbTipoCoste,
' writes a detail row to TablaBeneficios and adds to both the running group subtotal and the grand
' totals. When grouping is on, the query's ORDER BY keeps each group's rows together, and the
' group-break logic relies on that to emit one header and one subtotal per group. TextoSQL doubles
' the quotes in each value spliced into the SQL text.
Partial Public Class frmListadoBeneficios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the listing in one pass: filters become SQL fragments, one query loads the sale lines,
    ''' then one cost query runs per returned row, so database round trips grow with the number of
    ''' sale lines.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' Campos collects the article, category, family, subfamily, brand, quality, season, client
        ' type, client and sales rep conditions. Each fragment starts with AND because it is
        ' appended after the fixed WHERE condition.
        Dim Campos As String = ""
        Dim FiltroSerie As String = ""
        Dim FiltroFechas As String = ""
        Dim FiltroFechas2 As String = ""
        Dim Agrupar As String = ""
        Dim Agrupacion As String = ""
        Dim dsBeneficios As DataSet
        ' Holds the unit cost of the current row and is reassigned for each row by the cost Select
        ' Case for indices 0 to 4.
        Dim PrecioNBenef As Double

        ' Index 2 averages the most recent N purchase lines, so N must be typed. Only emptiness is
        ' checked here; text that Val reads as 0 later yields TOP 0, an empty inner set whose Avg
        ' is NULL.
        If cbTipoCoste.SelectedIndex = 2 And txtNumFacturas.Text = "" Then 'Si el precio de coste procede de la media de las ultimas X facturas de compra
            MsgBox("Debe indicar el numero de compras para el calculo del precio de coste.", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' The reference goes to LIKE as typed, so % or _ entered by the user act as wildcards. An
        ' empty box adds no condition even when the checkbox is ticked.
        If ckArticulo.Checked Then ' Filtro articulo
            Campos &= IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & TextoSQL(txtRefArticulo.Text) & "'", "")
        End If
        If ckFechaLiquidación.Checked Then 'Filtro fechas
            ' The upper bound gets 23:59:59 appended so sales timed during the last selected day
            ' are included, not only those at midnight.
            FiltroFechas = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            FiltroFechas2 = " AND FacturasEntrada.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        If ckCategoria.Checked Then 'Filtro categoria
            ' For the lookup filters the label's Text only tells whether something was picked. The
            ' value compared in SQL is the key stored in the label's Tag.
            Campos &= IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & TextoSQL(lbRefCategoria.Tag) & "'", "")
        End If
        If ckFamilia.Checked Then 'Filtro familia
            Campos &= IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & TextoSQL(lbRefFamilia.Tag) & "'", "")
        End If
        If chSubfamilia.Checked Then 'Filtro subfamilia
            Campos &= IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubFamilia='" & TextoSQL(lbRefSubfamilia.Tag) & "'", "")
        End If
        If ckMarca.Checked Then 'Filtro marca
            Campos &= IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & TextoSQL(lbRefMarca.Tag) & "'", "")
        End If
        If ckCalidad.Checked Then 'Filtro calidad
            Campos &= IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & TextoSQL(lbRefCalidad.Tag) & "'", "")
        End If
        If ckTemporada.Checked Then 'Filtro Temporada
            Campos &= IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & TextoSQL(lbRefTemporada.Tag) & "'", "")
        End If
        If chTipoCliente.Checked Then 'Filtro Tipo Clientes
            Campos &= IIf(lbNtipoCliente.Text <> "", " AND Clientes.NTipoCliente='" & TextoSQL(lbNtipoCliente.Tag) & "'", "")
        End If
        If chCliente.Checked Then 'Filtro Cliente
            Campos &= IIf(lbNCliente.Text <> "", " AND Clientes.NCliente='" & TextoSQL(lbNCliente.Tag) & "'", "")
        End If
        If chRepresentante.Checked Then 'Filtro Representante
            ' This condition is on the invoice header, not on the client, so it selects by the
            ' representative recorded on each sale invoice.
            Campos &= IIf(lbNRepresentante.Text <> "", " AND Facturas.NRepresentante='" & TextoSQL(lbNRepresentante.Tag) & "'", "")
        End If


        'Agrupar
        If chAgrupar.Checked Then
            ' Agrupar only feeds the ORDER BY. Putting the group name first makes every row of one
            ' group arrive consecutively, which the group-break loop below needs.
            If rbAgruparCategoria.Checked Then
                Agrupar = " Categorias.Nombre, "
            ElseIf rbAgruparFamilias.Checked Then
                Agrupar = " Familias.Nombre, "
            ElseIf rbAgruparSubfamilias.Checked Then
                Agrupar = " Subfamilias.Nombre, "
            End If
        End If

        ' tipo 0 keeps only series not marked OcultarSerie; through isNull, an invoice with no
        ' matching SeriesFacturas row counts as not hidden. 1 keeps only hidden series, and 2 or
        ' any other value adds no condition.
        Select Case tipo
            Case 0
                FiltroSerie = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'False'"
            Case 1
                FiltroSerie = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'True'"
            Case 2
                FiltroSerie = ""
        End Select

        ' A fresh table on each click discards the previous results. The query returns one row per
        ' invoice line key (concept, invoice, article, cost, color, size), with PrecioV as amount
        ' over measured quantity rounded to 4 decimals: Importe 100 over Cantidad 4 times
        ' CantidadMedida 2.5 gives 10. ImporteC and BeneficioPorc come back as 0 and are computed
        ' below.
        dtListadoVentas = New DataSetImp.ListadoVentasDataTable

        ' Consulta de los articulos y los precios de venta
        ConsultaSQL(" Select DetalleFactura.NConcepto,Facturas.NFactura,Facturas.DtoPPago " & _
           ",Categorias.Nombre As Categoria, Familias.Nombre As Familia, Subfamilias.Nombre AS Subfamilia, " & _
           "Articulos.NArticulo,Articulos.Referencia,Articulos.Nombre AS Articulo,DetalleFactura.Color,DetalleFactura.Talla," & _
           "Sum(DetalleFactura.Cantidad) AS Cantidad,Case Sum(DetalleFactura.Cantidad*DetalleFactura.CantidadMedida) When 0 then 0 " & _
           "Else Round(Sum(DetalleFactura.Importe)/Sum(DetalleFactura.Cantidad*DetalleFactura.CantidadMedida),4) End As PrecioV,Sum(DetalleFactura.Importe) AS ImporteV," & _
           "DetalleFactura.Coste As PrecioC,0 AS ImporteC,Sum(DetalleFactura.Importe) As BeneficioEur, 0 As BeneficioPorc " & _
           "From DetalleFactura " & _
           " INNER JOIN Facturas ON Facturas.NFactura=DetalleFactura.NFactura " & _
           " INNER JOIN Articulos ON Articulos.NArticulo=DetalleFactura.NArticulo " & _
           " LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(Facturas.NFactura,1,1) " & _
           " LEFT OUTER JOIN Categorias On Articulos.NCategoria=Categorias.NCategoria " & _
           " LEFT OUTER JOIN Familias On Articulos.NFamilia=Familias.NFamilia " & _
           " LEFT OUTER JOIN SubFamilias On Articulos.NSubFamilia=SubFamilias.NSubFamilia " & _
           " INNER JOIN Clientes ON Clientes.NCliente=Facturas.NCliente " & _
           " WHERE DetalleFactura.Cantidad<>0 and DetalleFactura.CantidadMedida<>0 " & Campos & FiltroSerie & FiltroFechas & _
           " GROUP BY DetalleFactura.NConcepto,Facturas.NFactura,Facturas.DtoPPago,Articulos.NArticulo,Articulos.Referencia,Articulos.Nombre ,DetalleFactura.Coste,DetalleFactura.Color,DetalleFactura.Talla," & _
           "Categorias.Nombre ," & _
           " Familias.Nombre  ," & _
           " Subfamilias.Nombre Order By " & IIf(chAgrupar.Checked, Agrupar, "") & " Articulos.Narticulo,DetalleFactura.Talla,DetalleFactura.Color ", dtListadoVentas, -1)

        ' When grouping is off this stays "", so GrupoAnterior stays "" and no final subtotal row is
        ' written.
        Dim GrupoActual As Object = ""
        ' Names the group whose subtotal is being accumulated; it is updated at the end of each
        ' iteration.
        Dim GrupoAnterior As String = ""

        ' Clearing first makes repeated clicks replace the grid rather than append to it.
        TablaBeneficios.Rows.Clear()
        ' Agrupacion is the column alias in the query result that holds the group name, matching
        ' the sort key chosen in Agrupar.
        If chAgrupar.Checked Then
            If rbAgruparCategoria.Checked Then
                Agrupacion = "Categoria"
            ElseIf rbAgruparFamilias.Checked Then
                Agrupacion = "Familia"
            ElseIf rbAgruparSubfamilias.Checked Then
                Agrupacion = "Subfamilia"
            End If
        End If

        ' These three hold the current group's subtotal and are reset at each group change. The
        ' Total variables below cover every row and are never reset.
        Dim CantidadAnt As Double = 0
        Dim PrecioVentaAnt As Double = 0
        Dim PrecioCompraAnt As Double = 0
        Dim TotalCantidades As Double = 0
        Dim TotalVentas As Double = 0
        Dim TotalCompras As Double = 0

        ' Rows arrive in query order, so a group change is detected only by comparing with the
        ' previous row's group.
        For Each rw As DataRow In dtListadoVentas.Rows
            'Sacamos la agrupacion
            If chAgrupar.Checked Then
                GrupoActual = ExtraeCampo(rw(Agrupacion))
                ' A change while GrupoAnterior is empty is treated as the start of the listing.
                ' Rows whose extracted group name is empty never trigger a change, so if they come
                ' first they get no header and their amounts go into the next group's subtotal.
                If GrupoActual <> GrupoAnterior Then
                    'mostramos los totales de la cabecera
                    If GrupoAnterior <> "" Then
                        ' Closing the previous group writes, in order, a subtotal row, a blank
                        ' spacer row and the new group's header, and only then clears the
                        ' accumulators.
                        TablaBeneficios.Rows.Add()
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cArticulo.Name).Value = "Totales " & GrupoAnterior
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cCantidad.Name).Value = CantidadAnt
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cImporteV.Name).Value = Format(PrecioVentaAnt, "#,##" & Aplicacion.Decimales.DecimVenta)
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cImporteC.Name).Value = Format(PrecioCompraAnt, "#,##" & Aplicacion.Decimales.DecimVenta)
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioEur.Name).Value = Format(PrecioVentaAnt - PrecioCompraAnt, "#,##" & Aplicacion.Decimales.DecimCompra)
                        ' Margin on sale price divides profit by sales; the other option divides
                        ' by cost. With sales 38 and cost 24, 100*14/38 gives 36.84, while
                        ' 100*14/24 gives 58.33.
                        If rbBeneficioPrecio.Checked Then
                            If PrecioVentaAnt <> 0 Then
                                TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = Format(100 * ((PrecioVentaAnt - PrecioCompraAnt) / PrecioVentaAnt), "#,##" & Aplicacion.Decimales.DecimVenta)
                            Else
                                TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = 0
                            End If
                        ElseIf PrecioCompraAnt <> 0 Then
                            ' (V/C - 1)*100 equals 100*(V-C)/C, the same formula the detail rows
                            ' and the final subtotal use: 38/24 - 1 = 0.5833, so 58.33.
                            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = Format(((PrecioVentaAnt / PrecioCompraAnt) - 1) * 100, "#,##" & Aplicacion.Decimales.DecimVenta)
                        Else
                            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = 0
                        End If
                        ' Salmon marks subtotal rows and steel blue marks group headers, which
                        ' sets both apart from detail rows.
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSalmon
                        'cabecera
                        TablaBeneficios.Rows.Add()
                        TablaBeneficios.Rows.Add()
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cArticulo.Name).Value = GrupoActual
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
                        'Reseteamos a 0
                        CantidadAnt = 0
                        ' The reset happens after the subtotal is written and before the current
                        ' row's amounts are added below, so the current row counts toward the new
                        ' group.
                        PrecioVentaAnt = 0
                        PrecioCompraAnt = 0
                    Else 'Primera fila
                        'cabecera
                        TablaBeneficios.Rows.Add()
                        ' For the first group there is no earlier subtotal to close, so only the
                        ' header is written.
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cArticulo.Name).Value = GrupoActual
                        TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
                    End If
                End If
            End If

            'Calculamos el precio de coste
            Select Case cbTipoCoste.SelectedIndex
                ' Each case queries the row's article, color and size. If no row comes back, the
                ' sale line's PrecioC is used, and PrecioC is also passed to ExtraeCampo when the
                ' returned Precio is read. Here the newest purchase by invoice date is taken, with
                ' unit price Precio divided by CantidadMedida.
                Case 1 'Coste del último precio de compra
                    ConsultaSQL("Select Precio/CantidadMedida AS Precio,fecha from DetalleFacturaEntrada LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura Where NArticulo='" & TextoSQL(ExtraeCampo(rw("NArticulo"), 0)) & "' and Color='" & TextoSQL(ExtraeCampo(rw("Color"))) & "' and Talla='" & TextoSQL(ExtraeCampo(rw("Talla"))) & "' Order By Fecha desc", dsBeneficios)
                    If dsBeneficios.Tables(0).Rows.Count > 0 Then
                        PrecioNBenef = ExtraeCampo(dsBeneficios.Tables(0).Rows(0)("Precio"), ExtraeCampo(rw("PrecioC"), 0))
                    Else
                        PrecioNBenef = ExtraeCampo(rw("PrecioC"), 0)
                    End If
                ' Averages every purchase line for this article, color and size, with no date
                ' limit. Avg without GROUP BY always returns one row, so with no purchases the row
                ' exists but holds NULL.
                Case 0 'Coste Medio de todas las facturas
                    ConsultaSQL("Select Avg(Precio/CantidadMedida) AS Precio  from DetalleFacturaEntrada Where NArticulo='" & TextoSQL(ExtraeCampo(rw("NArticulo"), 0)) & "'  and Color='" & TextoSQL(ExtraeCampo(rw("Color"))) & "' and Talla='" & TextoSQL(ExtraeCampo(rw("Talla"))) & "'", dsBeneficios)
                    If dsBeneficios.Tables(0).Rows.Count > 0 Then
                        PrecioNBenef = ExtraeCampo(dsBeneficios.Tables(0).Rows(0)("Precio"), ExtraeCampo(rw("PrecioC"), 0))
                    Else
                        PrecioNBenef = ExtraeCampo(rw("PrecioC"), 0)
                    End If
                ' N comes from CLng(Val(...)), so "5" averages the five newest purchase lines by
                ' date, and text such as "abc" gives 0.
                Case 2 'Coste medio de las ultimas x facturas
                    ConsultaSQL("Select Avg(Precio) AS Precio From (Select TOP " & CLng(Val(txtNumFacturas.Text)) & " Precio/CantidadMedida AS Precio from DetalleFacturaEntrada LEFT OUTER JOIN FacturasEntrada ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura Where NArticulo='" & TextoSQL(ExtraeCampo(rw("NArticulo"), 0)) & "' " & _
                                " and Color='" & TextoSQL(ExtraeCampo(rw("Color"))) & "' and Talla='" & TextoSQL(ExtraeCampo(rw("Talla"))) & "' " & _
                                " Order By Fecha desc) As T1", dsBeneficios)
                    If dsBeneficios.Tables(0).Rows.Count > 0 Then
                        PrecioNBenef = ExtraeCampo(dsBeneficios.Tables(0).Rows(0)("Precio"), ExtraeCampo(rw("PrecioC"), 0))
                    Else
                        PrecioNBenef = ExtraeCampo(rw("PrecioC"), 0)
                    End If
                ' Re-reads Coste from the sale line itself, matched on concept, invoice, article,
                ' color and size; isnull turns a NULL cost into 0.
                Case 3 'Coste de la factura de venta
                    ConsultaSQL("Select isnull(Coste,0) as Precio From DetalleFactura Where NConcepto='" & TextoSQL(ExtraeCampo(rw("NConcepto"))) & "' and NFactura='" & TextoSQL(ExtraeCampo(rw("NFactura"))) & "' and NArticulo='" & TextoSQL(ExtraeCampo(rw("NArticulo"), 0)) & "' and Color='" & TextoSQL(ExtraeCampo(rw("Color"))) & "' and Talla='" & TextoSQL(ExtraeCampo(rw("Talla"))) & "'", dsBeneficios)
                    If dsBeneficios.Tables(0).Rows.Count > 0 Then
                        PrecioNBenef = ExtraeCampo(dsBeneficios.Tables(0).Rows(0)("Precio"), ExtraeCampo(rw("PrecioC"), 0))
                    Else
                        PrecioNBenef = ExtraeCampo(rw("PrecioC"), 0)
                    End If
                ' Uses PrecioEscandallado when it is not NULL and PrecioCoste otherwise.
                Case 4 'Calculado con el escandallo
                    ConsultaSQL("Select isnull(PrecioEscandallado,PrecioCoste) as Precio From PreciosCosteArticulos Where NArticulo='" & TextoSQL(ExtraeCampo(rw("NArticulo"), 0)) & "' and Color='" & TextoSQL(ExtraeCampo(rw("Color"))) & "' and Talla='" & TextoSQL(ExtraeCampo(rw("Talla"))) & "'", dsBeneficios)
                    If dsBeneficios.Tables(0).Rows.Count > 0 Then
                        PrecioNBenef = ExtraeCampo(dsBeneficios.Tables(0).Rows(0)("Precio"), ExtraeCampo(rw("PrecioC"), 0))
                    Else
                        PrecioNBenef = ExtraeCampo(rw("PrecioC"), 0)
                    End If
            End Select

            ' One detail row is added per query row, and the last grid row is addressed by index
            ' because Rows.Add() appends at the end.
            TablaBeneficios.Rows.Add()
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cNArticulo.Name).Value = ExtraeCampo(rw("NArticulo"))
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cReferencia.Name).Value = ExtraeCampo(rw("Referencia"))
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cArticulo.Name).Value = ExtraeCampo(rw("Articulo"))
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cColor.Name).Value = ExtraeCampo(rw("Color"))
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cTalla.Name).Value = ExtraeCampo(rw("Talla"))
            Dim Cantidad As Double = ExtraeCampo(rw("Cantidad"), 0)
            ' The invoice's early-payment discount is taken off the unit price: PrecioV 10 with
            ' DtoPPago 5 gives 10 - 0.5 = 9.5, and Cantidad 4 then gives ImporteV 38.
            Dim PrecioV As Double = ExtraeCampo(rw("PrecioV"), 0) - ((ExtraeCampo(rw("PrecioV"), 0) * ExtraeCampo(rw("DtoPPago"), 0)) / 100)
            Dim ImporteV As Double = PrecioV * Cantidad

            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cCantidad.Name).Value = Cantidad
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cPrecioV.Name).Value = Format(PrecioV, Aplicacion.Decimales.DecimVenta)
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cImporteV.Name).Value = Format(ImporteV, Aplicacion.Decimales.DecimVenta)

            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cPrecioC.Name).Value = Format(PrecioNBenef, Aplicacion.Decimales.DecimCompra)
            ' Cost total is unit cost times quantity: 6 * 4 = 24, so BeneficioEur below is 38 - 24
            ' = 14.
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cImporteC.Name).Value = Format(PrecioNBenef * Cantidad, Aplicacion.Decimales.DecimCompra)

            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioEur.Name).Value = Format(ImporteV - (PrecioNBenef * Cantidad), Aplicacion.Decimales.DecimVenta)
            ' Zero divisors show 0 instead of dividing: zero sales in margin mode, zero cost in
            ' markup mode.
            If rbBeneficioPrecio.Checked Then
                If ImporteV <> 0 Then
                    TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = Format(100 * (ImporteV - (PrecioNBenef * Cantidad)) / ImporteV, Aplicacion.Decimales.DecimVenta)
                Else
                    TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = 0
                End If
            Else
                If PrecioNBenef * Cantidad <> 0 Then
                    TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = Format(100 * (ImporteV - (PrecioNBenef * Cantidad)) / (PrecioNBenef * Cantidad), Aplicacion.Decimales.DecimVenta)
                Else
                    TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = 0
                End If
            End If


            ' The group and grand accumulators take the same three amounts, so the grand totals
            ' equal the sum of all subtotals.
            CantidadAnt += Cantidad
            PrecioVentaAnt += ImporteV
            PrecioCompraAnt += PrecioNBenef * Cantidad

            TotalCantidades += Cantidad
            TotalVentas += ImporteV
            TotalCompras += PrecioNBenef * Cantidad


            ' When grouping is off GrupoActual stays empty, so this keeps GrupoAnterior empty too.
            GrupoAnterior = GrupoActual
        Next

        ' The footer labels show grand totals over all listed rows, using the same margin or
        ' markup choice as the rows.
        lbTotalCant.Text = TotalCantidades
        lbTotalImp.Text = Format(TotalVentas, "#,##" & Aplicacion.Decimales.DecimVenta)
        lbTotalCompras.Text = Format(TotalCompras, "#,##" & Aplicacion.Decimales.DecimCompra)
        lbTotalBenef.Text = Format(TotalVentas - TotalCompras, "#,##" & Aplicacion.Decimales.DecimVenta)
        If rbBeneficioPrecio.Checked Then
            If TotalVentas <> 0 Then
                lbBenefPorc.Text = Format(100 * ((TotalVentas - TotalCompras) / TotalVentas), "#,##" & Aplicacion.Decimales.DecimVenta)
            Else
                lbBenefPorc.Text = 0
            End If
        Else
            If TotalCompras <> 0 Then
                lbBenefPorc.Text = Format(100 * ((TotalVentas - TotalCompras) / TotalCompras), "#,##" & Aplicacion.Decimales.DecimVenta)
            Else
                lbBenefPorc.Text = 0
            End If
        End If


        ' The loop writes a subtotal only when a new group starts, so the last group's subtotal is
        ' written here, after the loop.
        If chAgrupar.Checked And GrupoAnterior <> "" Then
            TablaBeneficios.Rows.Add()
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cArticulo.Name).Value = "Totales " & GrupoAnterior
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cCantidad.Name).Value = CantidadAnt
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cImporteV.Name).Value = Format(PrecioVentaAnt, "#,##" & Aplicacion.Decimales.DecimVenta)
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cImporteC.Name).Value = Format(PrecioCompraAnt, "#,##" & Aplicacion.Decimales.DecimCompra)
            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioEur.Name).Value = Format(PrecioVentaAnt - PrecioCompraAnt, "#,##" & Aplicacion.Decimales.DecimVenta)
            If rbBeneficioPrecio.Checked Then
                If PrecioVentaAnt <> 0 Then
                    TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = Format(100 * ((PrecioVentaAnt - PrecioCompraAnt) / PrecioVentaAnt), "#,##" & Aplicacion.Decimales.DecimVenta)
                Else
                    TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = 0
                End If
            Else
                If PrecioCompraAnt <> 0 Then
                    TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = Format(100 * ((PrecioVentaAnt - PrecioCompraAnt) / PrecioCompraAnt), "#,##" & Aplicacion.Decimales.DecimVenta)
                Else
                    TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).Cells(cBeneficioPorc.Name).Value = 0
                End If
            End If


            TablaBeneficios.Rows(TablaBeneficios.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSalmon
        End If

    End Sub

    'Duplica las comillas simples para incluir el valor en un literal SQL
    Private Shared Function TextoSQL(ByVal valor As Object) As String
        ' Doubling each quote keeps the value inside its quoted SQL literal, so it's becomes
        ' it''s.
        Return Replace(CStr(valor), "'", "''")
    End Function

End Class
