' Lists stock per article, colour and size in the TablaArticulos grid and prints that list.
' Filtrar turns the checked filter options into SQL fragments, runs one grouped query, fills the
' grid and the total labels, and rebuilds the Condiciones summary text. Imprimir reads the grid
' back, not the database, together with Condiciones, so it reports whatever the last Filtrar left
' on screen. CargarDatosArticuloFecha and the search button resolve a typed or chosen article
' reference into its internal number, kept in the text box's Tag.
Partial Public Class frmListadoStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the article by exact reference; on a hit the Tag gets NArticulo and the text is
    ''' replaced by the stored reference, on a miss or empty text the label and Tag are cleared
    ''' while the typed text stays.
    ''' </summary>
    Private Sub CargarDatosArticuloFecha()
        Dim rs As New DataSet
        If txtRefArticuloFecha.Text <> "" Then
            ' Quotes are doubled so a reference such as AB'1 is sent as 'AB''1' and stays inside
            ' the literal.
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticuloFecha.Text, "'", "''") & "'", rs)
            ' Only the first row is used if several articles share the reference.
            If rs.Tables(0).Rows.Count > 0 Then

                txtRefArticuloFecha.Tag = ExtraeCampo(rs.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy")
                txtRefArticuloFecha.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                lbNomArticuloFecha.Text = ExtraeCampo(rs.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")

            Else
                lbNomArticuloFecha.Text = ""
                txtRefArticuloFecha.Tag = ""
            End If
        Else
            lbNomArticuloFecha.Text = ""
            txtRefArticuloFecha.Tag = ""
        End If
    End Sub

    ''' <summary>
    ''' The search dialog is modal and owned by this form; on OK it fills txtRefArticulo (not the
    ''' date field) and its Tag before CargarDatosArticulo runs.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dlgBuscador As New dlgBuscadorArticulos

        dlgBuscador.Owner = Me
        dlgBuscador.ShowDialog()

        If dlgBuscador.OK Then
            Me.txtRefArticulo.Text = dlgBuscador.Referencia
            txtRefArticulo.Tag = dlgBuscador.Codigo
            CargarDatosArticulo()

        End If
    End Sub

    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        ' Focus is moved only after the panel is shown, since a hidden control cannot take focus.
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Copies every grid row into ListadoArticulos in the report's column order, filling the
    ''' columns this listing does not use with "" or 0, and adds one Condiciones2 row holding the
    ''' filter summary.
    ''' </summary>
    Private Sub Imprimir()
        Dim dlgImp As dlgImprimir
        Dim ds As New DataSetImp()
        Dim rpt As Object

        For Each row As DataGridViewRow In TablaArticulos.Rows
            ' Stock cells hold the "0.00" strings written by Filtrar, so the report receives text,
            ' not raw numbers.
            ds.ListadoArticulos.AddListadoArticulosRow(row.Cells(cNArticulo.Index).Value, row.Cells(cReferenciaArticulo.Index).Value, row.Cells(cNombreArticulo.Index).Value, row.Cells(cTallaArticulo.Index).Value, row.Cells(cColorArticulo.Index).Value, "", "", row.Cells(cStPrep.Index).Value, row.Cells(cStDisp.Index).Value, row.Cells(cStReserv.Index).Value, row.Cells(cStTotal.Index).Value, 0, 0, 0, 0, 0, "", "")
        Next
        ds.Condiciones2.AddCondiciones2Row(Condiciones, "", "", "", "", "", "")

        ' moduloSinTallaColor picks the report layout; rpt is declared Object so both report
        ' classes accept SetDataSource through late binding.
        If moduloSinTallaColor Then
            rpt = New rptListadoStockSinTallaColor
        Else
            rpt = New rptListadoStock
        End If

        dlgImp = New dlgImprimir

        rpt.SetDataSource(ds)
        dlgImp.Impresora.ReportSource = rpt

        dlgImp.Impresora.Refresh()
        dlgImp.ShowDialog()
        ' Both objects are disposed only after the modal dialog closes, when the viewer no longer
        ' needs the report.
        dlgImp.Dispose()
        rpt.Dispose()

    End Sub


    ''' <summary>
    ''' Builds four fragments, each starting with " AND " so it can follow "1=1": strCondicionLeft
    ''' filters Articulos in WHERE, strCondicionRight filters StockArticulos by warehouse,
    ''' strCondicionSubqueryRight narrows the StockUbicacion subquery, and strCondicionHaving
    ''' filters on the summed quantity.
    ''' </summary>
    Private Sub Filtrar()
        Dim ConsultaStock As String
        Dim rsStock As DataSet
        Dim row As DataGridViewRow
        Dim strCondicionLeft As String = ""
        Dim strCondicionRight As String = ""
        Dim strCondicionHaving As String = ""
        Dim strCondicionSubqueryRight As String = ""
        Dim nFila As Integer
        Dim row_rs As DataRow
        Dim StockTotal As Double
        Dim StockDisp, StockPrep, StockReserv As Object


        'MONTAMOS EL STRING CON LAS CONDICIONES DEL FILTRADO
        Condiciones = ""

        If ckArticulo.Checked Then
            ' With the box checked but no reference typed, Condiciones gets only an empty line and
            ' no SQL condition is added; LIKE lets the user type % wildcards.
            Condiciones = Condiciones & IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & Me.lbNomArticulo.Text, "") & vbCrLf
            strCondicionLeft = strCondicionLeft & IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & Replace(Me.txtRefArticulo.Text, "'", "''") & "'", "")
        End If
        '----------Fecha de creación artículos-----------------------------------
        If ckFechaCreacion.Checked Then
            ' The upper bound gets 23:59:59 so articles created during the last chosen day are
            ' included.
            Condiciones = Condiciones & " Creados Entre las Fechas: '" & dtCreacionDesde.Value.ToString("dd/MM/yyyy") & "' y '" & dtCreacionHasta.Value.ToString("dd/MM/yyyy") & "'" & vbCrLf

            strCondicionLeft = strCondicionLeft & " AND Articulos.FechaCreacion BETWEEN '" & Format(dtCreacionDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtCreacionHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        '------------------------------------------------------------------------
        If ckCategoria.Checked Then
            Condiciones = Condiciones & IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
            ' The label text decides whether the filter applies, but the key compared in SQL comes
            ' from the label's Tag; the same pattern holds for familia, subfamilia, marca, calidad
            ' and temporada.
            strCondicionLeft = strCondicionLeft & IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & lbRefCategoria.Tag & "'", "")
        End If
        If ckFamilia.Checked Then
            Condiciones = Condiciones & IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
            strCondicionLeft = strCondicionLeft & IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & lbRefFamilia.Tag & "'", "")
            ' Subfamilia is only considered while Familia is also checked.
            If ckSubfamilia.Checked Then
                Condiciones = Condiciones & IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
                strCondicionLeft = strCondicionLeft & IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & lbRefSubfamilia.Tag & "'", "")
            End If
        End If
        If ckMarca.Checked Then
            Condiciones = Condiciones & IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
            strCondicionLeft = strCondicionLeft & IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & lbRefMarca.Tag & "'", "")
        End If
        If ckCalidad.Checked Then
            Condiciones = Condiciones & IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
            strCondicionLeft = strCondicionLeft & IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & lbRefCalidad.Tag & "'", "")
        End If

        If ckTemporada.Checked Then
            Condiciones = Condiciones & IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf
            strCondicionLeft = strCondicionLeft & IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & lbRefTemporada.Tag & "'", "")
        End If

        If ckArticulosStock.Checked Then
            Condiciones = Condiciones & "Sólo articulos con stock." & vbCrLf
            ' Assignment here, append below, so both stock conditions can be combined.
            strCondicionHaving = " AND Sum(isnull(StUbic.Cantidad,0))>0 "
        End If

        If ckMinimos.Checked Then
            Condiciones = Condiciones & "Sólo articulos con stock bajo mínimos." & vbCrLf
            ' StockMin is in the GROUP BY, which is what allows it in HAVING.
            strCondicionHaving &= " AND Sum(isnull(StUbic.Cantidad,0))<StockArticulos.StockMin "
        End If

        'Parte del almacén
        If ckAlmacen.Checked Then

            ' With no warehouses chosen, no warehouse restriction is applied and Condiciones
            ' mentions none.
            If dtFiltroAlmacenes.Rows.Count > 0 Then
                Condiciones = Condiciones & "Almacenes: " & Me.lbAlmacenes.Text & vbCrLf
                Dim str As String = CargarCodigoElementosFiltro(dtFiltroAlmacenes)
                ' The same code list restricts both the StockArticulos rows and the location
                ' quantities summed from the subquery.
                strCondicionSubqueryRight = " AND StockUbicacion.NAlmacen IN (" & str & ")"
                strCondicionRight = " AND StockArticulos.NAlmacen IN (" & str & ")"

                '------------UBICACION-----------------------------------
                If ckUbicacion.Visible And ckUbicacion.Checked Then
                    Condiciones = Condiciones & "Ubicación: " & Me.cbPasillo.Text & "-" & Me.cbHilera.Text & "-" & Me.cbAltura.Text & vbCrLf
                    ' Pasillo, hilera and altura are each optional; an empty combo adds no
                    ' condition.
                    If cbPasillo.Text <> "" Then strCondicionSubqueryRight &= " AND StockUbicacion.NPasillo='" & Replace(cbPasillo.Text, "'", "''") & "'"
                    If cbHilera.Text <> "" Then strCondicionSubqueryRight &= " AND StockUbicacion.Hilera='" & Replace(cbHilera.Text, "'", "''") & "'"
                    If cbAltura.Text <> "" Then strCondicionSubqueryRight &= " AND StockUbicacion.Altura='" & Replace(cbAltura.Text, "'", "''") & "'"

                End If
            End If
        Else
            strCondicionSubqueryRight = ""
            strCondicionRight = ""
        End If


        ' StockDisp is recomputed from location quantities: locations holding 10 and 5, with 3 to
        ' prepare and 2 reserved, give StockTotal 15 and StockDisp 10; isnull makes rows without
        ' locations count as 0.
        ConsultaStock = "Select StockArticulos.Color,StockArticulos.Talla,VistaStockArticulos.CantidadPreparar as StockPrep,VistaStockArticulos.CantidadReservada as StockReserv, " & _
                        " VistaStockArticulos.StockDisponible as StockDisp2," & _
                        "Sum(isnull(StUbic.Cantidad,0)) as StockTotal," & _
                        "Sum(isnull(StUbic.Cantidad,0))-VistaStockArticulos.CantidadPreparar -VistaStockArticulos.CantidadReservada as StockDisp, " & _
                        " MedidasArticulosPorDefecto.NMedidaArticulo as Medida," & _
                        "Articulos.Referencia,Articulos.NArticulo ,Articulos.Nombre ,"
        'Temporada
        ConsultaStock &= " Temporadas.Nombre As Temporada, "
        ' CompraVenta values other than 1 or 0 come back as NULL.
        ConsultaStock &= " Case Articulos.CompraVenta When 1 then 'Si' When 0 then 'No' end as CV,"
        'Stock Mínimos
        ConsultaStock &= "StockArticulos.StockMin  "

        ' StUbic joins on NAlmacen too, so quantities only count toward the matching warehouse;
        ' NAlmacen is not grouped, so several warehouses of one article, colour and size merge
        ' into one row unless their StockMin differ. Any column added to the SELECT must also be
        ' added to the GROUP BY.
        ConsultaStock &= " FROM Articulos " & _
                        " INNER JOIN StockArticulos ON Articulos.NArticulo = StockArticulos.NArticulo " & _
                        " INNER JOIN VistaStockArticulos ON StockArticulos.NArticulo = VistaStockArticulos.NArticulo " & _
                        "AND StockArticulos.Talla = VistaStockArticulos.Talla AND StockArticulos.Color = VistaStockArticulos.Color " & _
                        " LEFT OUTER JOIN Temporadas ON Articulos.NTemporada = Temporadas.NTemporada " & _
                        " LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia " & _
                        " LEFT OUTER JOIN MedidasArticulosPorDefecto ON StockArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo " & _
                        "AND StockArticulos.Talla = MedidasArticulosPorDefecto.Talla AND StockArticulos.Color = MedidasArticulosPorDefecto.Color " & _
                        " LEFT OUTER JOIN (SELECT * FROM StockUbicacion WHERE 1=1 " & strCondicionSubqueryRight & ") as StUbic  ON StockArticulos.NArticulo = StUbic.NArticulo AND StockArticulos.Talla = StUbic.Talla AND StockArticulos.Color = StUbic.Color AND StockArticulos.NAlmacen = StUbic.NAlmacen " & _
                        " WHERE 1=1 " & strCondicionLeft & strCondicionRight & _
                        " GROUP BY StockArticulos.Color,StockArticulos.Talla,VistaStockArticulos.CantidadPreparar,VistaStockArticulos.CantidadReservada,VistaStockArticulos.StockDisponible,MedidasArticulosPorDefecto.NMedidaArticulo ,Articulos.Referencia,Articulos.NArticulo,Articulos.Nombre, Temporadas.Nombre, Articulos.CompraVenta,StockArticulos.StockMin HAVING 1=1 " & strCondicionHaving & _
                        "  order by Articulos.NArticulo,StockArticulos.Color,StockArticulos.Talla"


        '---Sumatorios----
        StockPrep = 0
        ' The totals are declared Object, so the += below works through late binding on whatever
        ' ExtraeCampo returns.
        StockReserv = 0
        StockDisp = 0
        StockTotal = 0
        ' The grid is emptied first so each run replaces the previous listing instead of appending
        ' to it.
        Me.TablaArticulos.Rows.Clear()
        ConsultaSQL(ConsultaStock, rsStock)


        ' Rows arrive ordered by article number, colour and size, and the grid keeps that order.
        For Each row_rs In rsStock.Tables(0).Rows
            nFila = TablaArticulos.Rows.Add()
            row = TablaArticulos.Rows.Item(nFila)
            row.Cells(cNArticulo.Name).Value = ExtraeCampo(row_rs("NArticulo"), "", "dd/MM/yy")
            row.Cells(cReferenciaArticulo.Name).Value = ExtraeCampo(row_rs("Referencia"), "", "dd/MM/yy")
            row.Cells(cNombreArticulo.Name).Value = ExtraeCampo(row_rs("Nombre"), "", "dd/MM/yy")
            row.Cells(cColorArticulo.Name).Value = ExtraeCampo(row_rs("Color"), "", "dd/MM/yy")
            row.Cells(cTallaArticulo.Name).Value = ExtraeCampo(row_rs("Talla"), "", "dd/MM/yy")

            ' Cells show two decimals, while the totals below add the values before formatting, so
            ' rounding does not build up.
            row.Cells(cStDisp.Name).Value = Format(ExtraeCampo(row_rs("StockDisp"), 0, "dd/MM/yy"), "0.00")
            row.Cells(cStPrep.Name).Value = Format(ExtraeCampo(row_rs("StockPrep"), 0, "dd/MM/yy"), "0.00")
            row.Cells(cStReserv.Name).Value = Format(ExtraeCampo(row_rs("StockReserv"), 0, "dd/MM/yy"), "0.00")
            ' The minimum is shown in the grid but Imprimir does not pass it to the report.
            row.Cells(cMinimo.Name).Value = Format(ExtraeCampo(row_rs("StockMin"), 0, "dd/MM/yy"), "0.00")
            row.Cells(cStTotal.Name).Value = Format(ExtraeCampo(row_rs("StockTotal"), 0, "dd/MM/yy"), "0.00")
            StockPrep += ExtraeCampo(row_rs("StockPrep"), 0, "dd/MM/yy")
            StockReserv += ExtraeCampo(row_rs("StockReserv"), 0, "dd/MM/yy")
            StockDisp += ExtraeCampo(row_rs("StockDisp"), 0, "dd/MM/yy")
            StockTotal += ExtraeCampo(row_rs("StockTotal"), 0, "dd/MM/yy")
        Next
        ' The totals cover every row the last query returned.
        lbTotalStPrep.Text = Format(StockPrep, "0.00")
        lbTotalStReserv.Text = Format(StockReserv, "0.00")
        lbTotalStDisp.Text = Format(StockDisp, "0.00")
        lbTotalStockT.Text = Format(StockTotal, "0.00")
    End Sub

End Class
