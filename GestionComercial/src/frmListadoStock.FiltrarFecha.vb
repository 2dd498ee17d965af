' Lists article stock up to, or between, chosen dates. FiltrarFecha turns the checked filter
' controls into two things: SQL conditions and a readable summary of the chosen filters. It then
' either passes the grouped query result to one of four Crystal reports, or loads it into
' TablaArticulosFecha with stock and cost totals. The other handlers look after the filter panels:
' check boxes show or hide panels, and search buttons store a chosen code in a label's Tag.
' CargarUbicaciones and cbPasillo_SelectedIndexChanged fill the aisle and row combos in cascade,
' but only when exactly one warehouse is selected.
Imports GestionComercial.ModuloComun
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmListadoStock
    'Historico de stock en una fecha
    Private Sub FiltrarFecha(Optional ByVal Imprimir As Boolean = False, Optional ByVal Valorado As Boolean = False)
        ' Condiciones collects article and date clauses, each starting with " AND ", so they can
        ' follow the WHERE(1 = 1) of the query directly.
        Dim Condiciones As String = ""
        Dim SqlStockFechas As String
        Dim SqlMovimientos As String = ""
        Dim CondicionStockNegativoFecha As String = ""
        ' FiltroSeleccionado is the human-readable counterpart of the conditions; it is only used
        ' as the report heading when printing.
        Dim FiltroSeleccionado As String = ""
        Dim DsArticulosFecha As DataSet
        Dim DsImpresion As New DataSetImp


        Dim RowArticuloFecha As DataGridViewRow
        Dim IndiceNuevaFila As Integer

        Dim TotalStock As Double = 0
        Dim CosteTotal As Double = 0
        Dim RowArticulosFechas As DataRow


        If ckArticuloFecha.Checked Then
            ' When the reference box is empty, no condition is added and only a blank line goes
            ' into the description. The reference is matched with LIKE, so wildcards typed by the
            ' user take effect; doubling quotes keeps the literal intact.
            FiltroSeleccionado = FiltroSeleccionado & IIf(txtRefArticuloFecha.Text <> "", "Artículo: " & txtRefArticuloFecha.Text & " - " & lbNomArticuloFecha.Text, "") & vbNewLine
            Condiciones = Condiciones & IIf(txtRefArticuloFecha.Text <> "", " AND Articulos.Referencia like '" & txtRefArticuloFecha.Text.Replace("'", "''") & "'", "")
        End If
        If ckFechaCreacionFecha.Checked Then
            FiltroSeleccionado = FiltroSeleccionado & " Creados Entre las Fechas: '" & dtCreacionDesdeFecha.Value.ToString("dd/MM/yyyy") & "' y '" & dtCreacionHastaFecha.Value.ToString("dd/MM/yyyy") & "'" & vbNewLine
            ' The upper bound gets " 23:59:59" appended so articles created at any time on the
            ' last selected day still fall inside the BETWEEN range.
            Condiciones = Condiciones & " AND Articulos.FechaCreacion BETWEEN '" & Format(dtCreacionDesdeFecha.Value, "dd/MM/yyyy") & "' AND '" & Format(dtCreacionHastaFecha.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If
        If ckStockEntreFechas.Checked Then
            ' The From picker's own Checked state decides the mode. If it is on, only movements
            ' inside the range are summed. If it is off, movements from a fixed early start up to
            ' the end of the To date are summed, which gives the stock as it stood on that date.
            If dtStockFechaDesde.Checked Then
                FiltroSeleccionado = FiltroSeleccionado & " Stock Entre las Fechas: '" & dtStockFechaDesde.Value.ToString("dd/MM/yyyy") & "' y '" & dtStockFechaHasta.Value.ToString("dd/MM/yyyy") & "'" & vbNewLine
                Condiciones = Condiciones & " AND MovimientosArticulos.Fecha BETWEEN '" & Format(dtStockFechaDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtStockFechaHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
            Else
                FiltroSeleccionado = FiltroSeleccionado & " Stock a Fecha:  '" & dtStockFechaHasta.Value.ToString("dd/MM/yyyy") & "'" & vbNewLine
                Condiciones = Condiciones & " AND MovimientosArticulos.Fecha BETWEEN '01/01/1900 00:00:00' AND '" & Format(dtStockFechaHasta.Value, "dd/MM/yyyy") & " 23:59:59' "

            End If

        End If
        ' When ckStockEntreFechas is unchecked, no movement-date condition is added at all, so
        ' StockTotal sums every movement on record.
        If ckCategoriaFecha.Checked Then
            FiltroSeleccionado = FiltroSeleccionado & IIf(lbRefCategoriaFecha.Text <> "", "Categoria: " & lbRefCategoriaFecha.Text & " - " & lbCategoriaFecha.Text, "") & vbNewLine
            ' The filter compares against the code held in the label's Tag, while Text only
            ' carries the reference shown to the user and written into the description.
            Condiciones = Condiciones & IIf(lbRefCategoriaFecha.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoriaFecha.Tag) & "'", "")
        End If
        If ckFamiliaFecha.Checked Then
            FiltroSeleccionado = FiltroSeleccionado & IIf(lbRefFamiliaFecha.Text <> "", "Familia: " & lbRefFamiliaFecha.Text & " - " & lbFamiliaFecha.Text, "") & vbNewLine
            Condiciones = Condiciones & IIf(lbRefFamiliaFecha.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamiliaFecha.Tag) & "'", "")
            ' The subfamily filter is only read inside the family branch, so a checked subfamily
            ' has no effect unless the family filter is checked too.
            If ckSubFamiliaFecha.Checked Then
                FiltroSeleccionado = FiltroSeleccionado & IIf(lbRefSubfamiliaFecha.Text <> "", "Subfamilia: " & lbRefSubfamiliaFecha.Text & " - " & lbSubfamiliaFecha.Text, "") & vbNewLine
                Condiciones = Condiciones & IIf(lbRefSubfamiliaFecha.Text <> "", " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamiliaFecha.Tag) & "'", "")
            End If
        End If
        If ckMarcaFecha.Checked Then
            FiltroSeleccionado = FiltroSeleccionado & IIf(lbRefMarcaFecha.Text <> "", "Marca: " & lbRefMarcaFecha.Text & " - " & lbMarcaFecha.Text, "") & vbNewLine
            Condiciones = Condiciones & IIf(lbRefMarcaFecha.Text <> "", " AND Articulos.NMarca='" & CStr(lbRefMarcaFecha.Tag) & "'", "")
        End If
        If ckCalidadFecha.Checked Then
            FiltroSeleccionado = FiltroSeleccionado & IIf(lbRefCalidadFecha.Text <> "", "Calidad: " & lbRefCalidadFecha.Text & " - " & lbCalidadFecha.Text, "") & vbNewLine
            Condiciones = Condiciones & IIf(lbRefCalidadFecha.Text <> "", " AND Articulos.NCalidad='" & CStr(lbRefCalidadFecha.Tag) & "'", "")
        End If
        If ckTemporadaFecha.Checked Then
            FiltroSeleccionado = FiltroSeleccionado & IIf(lbRefTemporadaFecha.Text <> "", "Temporada: " & lbRefTemporadaFecha.Text & " - " & lbTemporadaFecha.Text, "") & vbNewLine
            Condiciones = Condiciones & IIf(lbRefTemporadaFecha.Text <> "", " AND Articulos.NTemporada='" & CStr(lbRefTemporadaFecha.Tag) & "'", "")
        End If
        If ckArticulosStockFecha.Checked Then
            FiltroSeleccionado = FiltroSeleccionado & "Sólo articulos con stock." & vbNewLine
            ' This goes in HAVING and tests StockTotal, the sum of the movements up to the date.
            CondicionStockNegativoFecha = " AND Sum(MovimientosArticulos.Cantidad)<>0 "
        End If
        ' With the warehouse filter checked but no warehouses in dtFiltroAlmacenesFechas, neither
        ' a condition nor a description line is added, so all warehouses are counted.
        If ckAlmacenFecha.Checked Then
            If dtFiltroAlmacenesFechas.Rows.Count > 0 Then
                FiltroSeleccionado = FiltroSeleccionado & "Almacenes: " & lbAlmacenesFechas.Text & vbNewLine
                ' The string from CargarCodigoElementosFiltro is placed verbatim inside IN (...),
                ' so it has to be a comma-separated list of codes ready for SQL.
                Dim NAlmacenes As String = CargarCodigoElementosFiltro(dtFiltroAlmacenesFechas)
                ' SqlMovimientos filters the movements by warehouse and location.
                SqlMovimientos = " AND MovimientosArticulos.NAlmacen IN (" & NAlmacenes & ")"

                ' Location clauses apply only when the location box is both visible and checked.
                ' Aisle, row and level are each optional, and an empty combo adds no clause.
                If ckUbicacionFechas.Visible And ckUbicacionFechas.Checked Then
                    FiltroSeleccionado = FiltroSeleccionado & "Ubicación: " & cbPasilloFecha.Text & "-" & cbHileraFecha.Text & "-" & cbAlturaFecha.Text & vbNewLine
                    If cbPasilloFecha.Text <> "" Then
                        SqlMovimientos = SqlMovimientos & " AND MovimientosArticulos.NPasillo='" & cbPasilloFecha.Text.Replace("'", "''") & "'"

                    End If
                    If cbHileraFecha.Text <> "" Then
                        SqlMovimientos = SqlMovimientos & " AND MovimientosArticulos.Hilera='" & cbHileraFecha.Text.Replace("'", "''") & "'"
                    End If
                    If cbAlturaFecha.Text <> "" Then
                        SqlMovimientos = SqlMovimientos & " AND MovimientosArticulos.Altura='" & cbAlturaFecha.Text.Replace("'", "''") & "'"
                    End If
                End If
            End If
        Else
            SqlMovimientos = ""
        End If

        ' The query sums movement quantities per article, colour and size. PrecioCompra takes
        ' PrecioEscandallado when present and PrecioCoste otherwise. The price table is reached
        ' through MedidasArticulosPorDefecto, so an article/size/colour with no default-measure
        ' row gets a null price. HAVING(1 = 1) lets the optional stock condition be appended with
        ' a leading AND.
        SqlStockFechas = "SELECT MovimientosArticulos.Color, MovimientosArticulos.Talla, SUM(MovimientosArticulos.Cantidad) AS StockTotal, " & _
                            " MedidasArticulosPorDefecto.NMedidaArticulo AS Medida, Articulos.Referencia, Articulos.NArticulo, Articulos.Nombre, " & _
                            " Temporadas.Nombre AS Temporada, CASE Articulos.CompraVenta WHEN 1 THEN 'Si' WHEN 0 THEN 'No' END AS CV, isnull(PreciosCosteArticulos.PrecioEscandallado,PreciosCosteArticulos.PrecioCoste) as PrecioCompra " & _
                            " FROM MovimientosArticulos INNER JOIN Articulos ON MovimientosArticulos.NArticulo = Articulos.NArticulo LEFT OUTER JOIN" & _
                            " Temporadas ON Articulos.NTemporada = Temporadas.NTemporada LEFT OUTER JOIN " & _
                            " MedidasArticulosPorDefecto ON MovimientosArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo AND " & _
                            " MovimientosArticulos.Talla = MedidasArticulosPorDefecto.Talla And MovimientosArticulos.Color = MedidasArticulosPorDefecto.Color " & _
                            " LEFT OUTER JOIN PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo" & _
                            " and  PreciosCosteArticulos.Talla = MedidasArticulosPorDefecto.Talla " & _
                            " AND PreciosCosteArticulos.Color = MedidasArticulosPorDefecto.Color " & _
                            " WHERE(1 = 1) " & Condiciones & SqlMovimientos & _
                            " GROUP BY MovimientosArticulos.Color, MovimientosArticulos.Talla, MedidasArticulosPorDefecto.NMedidaArticulo, Articulos.Referencia, Articulos.NArticulo, " & _
                            " Articulos.Nombre, Temporadas.Nombre, Articulos.CompraVenta, PreciosCosteArticulos.PrecioEscandallado,PreciosCosteArticulos.PrecioCoste HAVING(1 = 1) " _
                            & CondicionStockNegativoFecha & " ORDER BY Articulos.NArticulo, MovimientosArticulos.Color, MovimientosArticulos.Talla"


        ' The print path and the grid path run the same SQL; they differ only in where the rows
        ' end up.
        If Imprimir Then

            ' Rows go straight into the typed ListadoArticulos table of DataSetImp, so its columns
            ' must match the aliases selected in the query.
            ConsultaSQL(SqlStockFechas, DsImpresion.ListadoArticulos, -1)
            ' The description of the active filters travels to the report as a single Condiciones2
            ' row; the remaining six columns are left empty.
            DsImpresion.Condiciones2.AddCondiciones2Row(FiltroSeleccionado, "", "", "", "", "", "")
            ' Declared as Object because four unrelated report classes can be assigned.
            ' SetDataSource, Close and Dispose are therefore resolved by late binding at run time.
            Dim rptLibre As Object
            'Mostramos el informe.

            If moduloSinTallaColor Then
                ' moduloSinTallaColor picks the layout without size and colour, and Valorado picks
                ' the variant with prices; the two flags together give four reports.
                If Valorado Then
                    rptLibre = New rptListadoStockFechasSinTallaColorValorado
                Else
                    rptLibre = New rptListadoStockFechasSinTallaColor
                End If
            Else
                If Valorado Then
                    rptLibre = New rptListadoStockFechasValorado
                Else
                    rptLibre = New rptListadoStockFechas
                End If
            End If

            Dim dlgImp As New dlgImprimir
            ' The data source has to be set before the report is handed to the viewer and
            ' refreshed, so the viewer renders with data. Closing and disposing the report come
            ' only after the modal dialog returns.
            rptLibre.SetDataSource(DsImpresion)
            dlgImp.Impresora.ReportSource = rptLibre
            dlgImp.Impresora.Refresh()
            dlgImp.ShowDialog()
            dlgImp.Dispose()
            rptLibre.Close()
            rptLibre.Dispose()


        Else


            ' Clearing first stops repeated runs from piling rows on top of earlier results.
            TablaArticulosFecha.Rows.Clear()

            ' The loop below reads Tables(0), so ConsultaSQL must leave the result set in
            ' DsArticulosFecha.
            ConsultaSQL(SqlStockFechas, DsArticulosFecha)


            For Each RowArticulosFechas In DsArticulosFecha.Tables(0).Rows

                ' Rows.Add() returns the index of the new empty row, which is then fetched so its
                ' cells can be filled by column name.
                IndiceNuevaFila = TablaArticulosFecha.Rows.Add()
                RowArticuloFecha = TablaArticulosFecha.Rows.Item(IndiceNuevaFila)

                ' Text columns pass an empty string as the second argument of ExtraeCampo, while
                ' the numeric columns below pass 0.
                RowArticuloFecha.Cells(cNArticuloFecha.Name).Value = ExtraeCampo(RowArticulosFechas("NArticulo"), "", "dd/MM/yy")
                RowArticuloFecha.Cells(cReferenciaArticuloFecha.Name).Value = ExtraeCampo(RowArticulosFechas("Referencia"), "", "dd/MM/yy")
                RowArticuloFecha.Cells(cNombreArticuloFecha.Name).Value = ExtraeCampo(RowArticulosFechas("Nombre"), "", "dd/MM/yy")
                RowArticuloFecha.Cells(cColorArticulofecha.Name).Value = ExtraeCampo(RowArticulosFechas("Color"), "", "dd/MM/yy")
                RowArticuloFecha.Cells(cTallaArticulofecha.Name).Value = ExtraeCampo(RowArticulosFechas("Talla"), "", "dd/MM/yy")

                RowArticuloFecha.Cells(cStTotalFecha.Name).Value = Format(ExtraeCampo(RowArticulosFechas("StockTotal"), 0, "dd/MM/yy"), "0.00")
                RowArticuloFecha.Cells(cPrecioCoste.Name).Value = Format(ExtraeCampo(RowArticulosFechas("PrecioCompra"), 0, "dd/MM/yy"), "0.00")
                ' Row cost is price times stock, formatted to two decimals; for example, price
                ' 2.50 and stock 4 show "10.00". A null price makes the row cost 0.
                RowArticuloFecha.Cells(cCosteTotal.Name).Value = Format(CDbl(ExtraeCampo(RowArticulosFechas("PrecioCompra"), 0, "dd/MM/yy")) * CDbl(ExtraeCampo(RowArticulosFechas("StockTotal"), 0, "dd/MM/yy")), "0.00")
                ' The stock total adds the raw summed quantity, not the formatted cell text.
                TotalStock += ExtraeCampo(RowArticulosFechas("StockTotal"), 0, "dd/MM/yy")
                ' The cost total adds each row's already rounded cell value. For example, three
                ' rows with price 0.333 and stock 1 each show "0.33" and total 0.99, not the 1.00
                ' that rounding the exact sum would give.
                CosteTotal += RowArticuloFecha.Cells(cCosteTotal.Name).Value
            Next
            lbTotalStockFecha.Text = Format(TotalStock, "0.00")
            lbCoste.Text = Format(CosteTotal, "0.00")
        End If

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoStock_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The title-bar buttons are hidden again on every resize, which leaves btnCerrar as the
        ' way to close the form.
        Me.ControlBox = False
    End Sub


    ''' <summary>
    ''' Each filter check box only toggles the visibility of its own panel; the filter values inside
    ''' the panel are kept when it is hidden.
    ''' </summary>
    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked Then
            Me.PanelCategoria.Visible = True
        Else
            Me.PanelCategoria.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        ' The search dialog is shown modally with this form as owner; TipoBuscador chooses which
        ' list it searches.
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Categorias
        Buscador.ShowDialog()
        ' Only a numeric code is accepted. The Tag then gets the code and the two labels get the
        ' reference and name; otherwise the earlier selection stays as it was.
        If IsNumeric(Buscador.Codigo) Then
            lbRefCategoria.Tag = Buscador.Codigo
            lbRefCategoria.Text = Buscador.Referencia
            lbCategoria.Text = Buscador.Nombre
        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then
            Me.PanelFamilia.Visible = True
        Else
            Me.PanelFamilia.Visible = False
        End If
    End Sub

    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Familias
        Buscador.ShowDialog()
        If IsNumeric(Buscador.Codigo) Then
            lbRefFamilia.Tag = Buscador.Codigo
            lbRefFamilia.Text = Buscador.Referencia
            lbFamilia.Text = Buscador.Nombre
        End If
    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then
            Me.PanelMarca.Visible = True
        Else
            Me.PanelMarca.Visible = False
        End If
    End Sub

    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Marcas
        Buscador.ShowDialog()
        If IsNumeric(Buscador.Codigo) Then
            lbRefMarca.Tag = Buscador.Codigo
            lbRefMarca.Text = Buscador.Referencia
            lbMarca.Text = Buscador.Nombre
        End If
    End Sub

    Private Sub ckCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked Then
            Me.PanelCalidad.Visible = True
        Else
            Me.PanelCalidad.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
        Buscador.ShowDialog()
        If IsNumeric(Buscador.Codigo) Then
            lbRefCalidad.Tag = Buscador.Codigo
            lbRefCalidad.Text = Buscador.Referencia
            lbCalidad.Text = Buscador.Nombre
        End If
    End Sub

    Private Sub ckTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked Then
            Me.PanelTemporada.Visible = True
        Else
            Me.PanelTemporada.Visible = False
        End If
    End Sub

    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        Buscador.ShowDialog()
        If IsNumeric(Buscador.Codigo) Then
            lbRefTemporada.Tag = Buscador.Codigo
            lbRefTemporada.Text = Buscador.Referencia
            lbTemporada.Text = Buscador.Nombre
        End If
    End Sub

    Private Sub frmListadoStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Shows the panel holding both the warehouse list and the location controls.
    ''' </summary>
    Private Sub ckAlmacen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckAlmacen.CheckedChanged
        If ckAlmacen.Checked Then
            PanelAlmacenesUbicacion.Visible = True
        Else
            PanelAlmacenesUbicacion.Visible = False
        End If
    End Sub

    Private Sub btnVerReservas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerReservas.Click
        Dim DetalleReservas As dlgDetalleReservas
        ' Needs a selected row in TablaArticulos. Article, size and colour are taken from the
        ' first selected row, so the details dialog opens for that exact combination.
        If TablaArticulos.SelectedRows.Count > 0 Then
            DetalleReservas = New dlgDetalleReservas
            DetalleReservas.NArticulo = TablaArticulos.SelectedRows(0).Cells(cNArticulo.Name).Value
            DetalleReservas.Talla = TablaArticulos.SelectedRows(0).Cells(cTallaArticulo.Name).Value
            DetalleReservas.Color = TablaArticulos.SelectedRows(0).Cells(cColorArticulo.Name).Value
            DetalleReservas.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless moduloAlmacen is set.
    ''' </summary>
    Private Sub CargarUbicaciones()
        Dim DsAlturas As DataSet
        Dim RowAlturas As DataRow
        Dim NAlmacen As String
        If moduloAlmacen Then

            DsAlturas = New DataSet
            ' All three location combos are emptied together so no row or level from an earlier
            ' warehouse remains. A blank first aisle lets the user choose no aisle.
            cbPasillo.Items.Clear()
            cbHilera.Items.Clear()
            cbAltura.Items.Clear()
            cbPasillo.Items.Add("")
            ' Location filtering only makes sense for a single warehouse. With zero or several,
            ' the check box is hidden and also unchecked so a stale location cannot stay active.
            If dtFiltroAlmacenes.Rows.Count = 1 Then
                ckUbicacion.Visible = True
                NAlmacen = dtFiltroAlmacenes(0).Codigo
                ' Distinct aisles of active locations in that warehouse are listed in aisle order.
                ConsultaSQL("SELECT DISTINCT Alturas.nPasillo FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where Alturas.NAlmacen='" & NAlmacen & "' AND Alturas.Activo='True' Order By Alturas.nPasillo", DsAlturas)
                For Each RowAlturas In DsAlturas.Tables(0).Rows
                    cbPasillo.Items.Add(ExtraeCampo(RowAlturas("nPasillo"), "", "dd/MM/yy"))
                Next

            Else
                ckUbicacion.Visible = False
                ckUbicacion.Checked = False
            End If
        End If
    End Sub

    Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged
        Dim DsAlturas As DataSet
        Dim RowAlturas As DataRow
        Dim NAlmacen As String
        If moduloAlmacen Then

            DsAlturas = New DataSet

            ' Choosing an aisle empties both the row and level combos and adds a blank row entry.
            ' Only rows are loaded here; levels are left empty.
            cbHilera.Items.Clear()
            cbAltura.Items.Clear()
            cbHilera.Items.Add("")
            ' VB's And evaluates both sides, so the aisle value is converted even when the
            ' warehouse count is not one. Rows load only when the aisle converted through
            ' TextoNumerico is above zero.
            If dtFiltroAlmacenes.Rows.Count = 1 And CDbl(TextoNumerico(CStr(cbPasillo.SelectedItem), "0", -1, False)) > 0 Then
                NAlmacen = dtFiltroAlmacenes(0).Codigo
                ' The check above uses SelectedItem, but the query uses the combo's Text, with
                ' quotes doubled for the SQL literal.
                ConsultaSQL("SELECT DISTINCT Alturas.Hilera FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where Alturas.NAlmacen='" & NAlmacen & "' AND Alturas.NPasillo='" & cbPasillo.Text.Replace("'", "''") & "' AND Alturas.Activo='True' Order By Alturas.Hilera", DsAlturas)
                For Each RowAlturas In DsAlturas.Tables(0).Rows
                    cbHilera.Items.Add(ExtraeCampo(RowAlturas("Hilera"), "", "dd/MM/yy"))
                Next

            End If
        End If
    End Sub


End Class
