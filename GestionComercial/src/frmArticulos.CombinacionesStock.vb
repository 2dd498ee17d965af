' Fills four grids that share one layout: sizes down column 0 and colors in the column headers.
' For the article code in txtCodigo, each cell shows that size/color combination's stock, prices
' and margin, raw materials, or default measures, and a last routine loads the balance-level rows
' for the article. GeneraTablaCombinacionesStock must run before the other three grid routines. It
' writes "X" into the same cell of all four grids for combinations with no stock record, and the
' other routines skip cells holding "X". Every cross-grid access uses the same column and row
' index, so the four grids must always have identical rows and columns.
Imports System.Drawing

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns of dgNivelesSaldo; CargaDatosNivelesSaldoUnicas addresses row cells through each
    ''' column's Name.
    ''' </summary>
    Friend WithEvents cNivelSaldo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cReferenciaNivelesSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticuloNivelesSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorNivelesSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaNivelesSaldo As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Combinaciones de Stock"
    ''' <summary>
    ''' Builds the stock grid and decides which combinations exist. A cell gets Cantidad, then "/",
    ''' then StockMin, then a space and the measure only when the measure text is not empty. A
    ''' combination with no row in the query result is marked with a red "X" here and in the other
    ''' three grids.
    ''' </summary>
    Private Sub GeneraTablaCombinacionesStock()
        ' A non-numeric article code leaves all grids untouched. The same guard opens each Genera
        ' routine.
        If Not IsNumeric(txtCodigo.Text) Then Exit Sub

        Dim dtCombinacionesStock As DataTable = New DataTable
        ' The inner query collapses StockArticulos to one row per article/size/color, summing
        ' StockMin. When a specific warehouse is selected (SelectedIndex > 0), NAlmacen is added
        ' to that grouping, the join and the WHERE clause, and the warehouse code is taken as the
        ' first two characters of cbAlmacen.Text. Index 0 therefore aggregates every warehouse.
        ' StockUbicacion is left-joined, so combinations with no located stock still appear, with
        ' Cantidad summed as 0.
        ConsultaSQL("Select DISTINCT CombinacionesArticulo.NArticulo,CombinacionesArticulo.Talla,CombinacionesArticulo.Color,MedidasArticulosPorDefecto.NMedidaArticulo" & _
                        ",CombinacionesArticulo.StockMin " & _
                        ",SUM(ISNULL(StockUbicacion.Cantidad,0)) as Cantidad " & _
                    "FROM (" & _
                        "SELECT StockArticulos.NArticulo, StockArticulos.Talla, StockArticulos.Color " & IIf(cbAlmacen.SelectedIndex > 0, ",StockArticulos.NAlmacen", "") & ", SUM(ISNULL(StockArticulos.StockMin,0)) as StockMin " & _
                        "FROM StockArticulos " & _
                        "GROUP BY StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color" & IIf(cbAlmacen.SelectedIndex > 0, ",StockArticulos.NAlmacen", "") & _
                    ") AS CombinacionesArticulo " & _
                    "LEFT OUTER JOIN StockUbicacion ON CombinacionesArticulo.NArticulo=StockUbicacion.NArticulo AND CombinacionesArticulo.Talla=StockUbicacion.Talla AND CombinacionesArticulo.Color=StockUbicacion.Color   " & IIf(cbAlmacen.SelectedIndex > 0, "AND CombinacionesArticulo.NAlmacen=StockUbicacion.NAlmacen", "") & "        " & _
                    "LEFT OUTER JOIN MedidasArticulosPorDefecto ON CombinacionesArticulo.NArticulo=MedidasArticulosPorDefecto.NArticulo AND CombinacionesArticulo.Talla=MedidasArticulosPorDefecto.Talla AND CombinacionesArticulo.Color=MedidasArticulosPorDefecto.Color" & _
                    " where CombinacionesArticulo.NArticulo='" & txtCodigo.Text & "' " & IIf(cbAlmacen.SelectedIndex > 0, "AND CombinacionesArticulo.NAlmacen='" & Replace(Mid(cbAlmacen.Text, 1, 2), "'", "''") & "' ", "") & _
                    "GROUP BY CombinacionesArticulo.NArticulo,CombinacionesArticulo.Talla,CombinacionesArticulo.Color, CombinacionesArticulo.StockMin ,MedidasArticulosPorDefecto.NMedidaArticulo", dtCombinacionesStock, -1)
        ' A single DataView is reused for every cell by changing its RowFilter. ToTable then
        ' copies out the matching rows.
        Dim dvCombinacionesStock As DataView = New DataView(dtCombinacionesStock)

        Dim CeldaColor As New DataGridViewCellStyle
        CeldaColor.BackColor = Color.FromArgb(255, 226, 227, 204) '226-227-204

        Dim CeldaCentradaBlue As New DataGridViewCellStyle
        CeldaCentradaBlue.Alignment = DataGridViewContentAlignment.MiddleCenter
        CeldaCentradaBlue.ForeColor = Color.Blue

        Dim CeldaCentradaRed As New DataGridViewCellStyle
        CeldaCentradaRed.Alignment = DataGridViewContentAlignment.MiddleCenter
        CeldaCentradaRed.ForeColor = Color.Red

        For Each RowArticulo As DataGridViewRow In dgCombinacionesStock.Rows
            For Each cell As DataGridViewCell In RowArticulo.Cells
                If cell.ColumnIndex > 0 Then
                    ' This is a DataView filter expression, not SQL Server syntax. ISNULL makes a
                    ' NULL Talla or Color in the data compare as '', so a blank size cell or blank
                    ' color header still finds its row.
                    dvCombinacionesStock.RowFilter = "ISNULL(Talla,'')='" & SqlStr(RowArticulo.Cells(0).Value) & "' AND ISNULL(Color,'')='" & SqlStr(dgCombinacionesStock.Columns(cell.ColumnIndex).HeaderText) & "'"
                    Dim dtCombinacionesStockFiltrado As DataTable = dvCombinacionesStock.ToTable()
                    ' Only the first matching row is used. The outer GROUP BY is expected to give
                    ' at most one row per size/color.
                    If dtCombinacionesStockFiltrado.Rows.Count > 0 Then
                        cell.Value = ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("Cantidad"), "", "dd/MM/yy") & "/" & ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("StockMin"), "", "dd/MM/yy") & IIf(ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("NMedidaArticulo"), "", "dd/MM/yy") = "", "", " " & ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("NMedidaArticulo"), "", "dd/MM/yy"))
                        cell.Style = CeldaCentradaBlue

                        ' An existing combination that a previous run had marked "X" is cleared in
                        ' the other grids. Without this, those cells would stay skipped by the
                        ' price, raw-material and measure routines after stock is added.
                        If Me.dgCombinacionesPrecios(cell.ColumnIndex, cell.RowIndex).Value = "X" Then
                            Me.dgCombinacionesPrecios(cell.ColumnIndex, cell.RowIndex).Value = ""
                            Me.dgCombinacionesPrecios(cell.ColumnIndex, cell.RowIndex).Style = CeldaCentradaBlue
                        End If

                        If Me.dgCombinacionesMatPrimas(cell.ColumnIndex, cell.RowIndex).Value = "X" Then
                            Me.dgCombinacionesMatPrimas(cell.ColumnIndex, cell.RowIndex).Value = ""
                            Me.dgCombinacionesMatPrimas(cell.ColumnIndex, cell.RowIndex).Style = CeldaCentradaBlue
                        End If

                        If Me.dgCombinacionesMedidas(cell.ColumnIndex, cell.RowIndex).Value = "X" Then
                            Me.dgCombinacionesMedidas(cell.ColumnIndex, cell.RowIndex).Value = ""
                            Me.dgCombinacionesMedidas(cell.ColumnIndex, cell.RowIndex).Style = CeldaCentradaBlue
                        End If
                    Else
                        ' A combination without stock data is treated as nonexistent. The red "X"
                        ' in all four grids is what the other Genera routines test to leave the
                        ' cell alone.
                        cell.Value = "X"
                        cell.Style = CeldaCentradaRed

                        Me.dgCombinacionesPrecios(cell.ColumnIndex, cell.RowIndex).Value = "X"
                        Me.dgCombinacionesPrecios(cell.ColumnIndex, cell.RowIndex).Style = CeldaCentradaRed

                        Me.dgCombinacionesMatPrimas(cell.ColumnIndex, cell.RowIndex).Value = "X"
                        Me.dgCombinacionesMatPrimas(cell.ColumnIndex, cell.RowIndex).Style = CeldaCentradaRed

                        Me.dgCombinacionesMedidas(cell.ColumnIndex, cell.RowIndex).Value = "X"
                        Me.dgCombinacionesMedidas(cell.ColumnIndex, cell.RowIndex).Style = CeldaCentradaRed
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills the price grid with cost, benefit, benefit percentage and tariff price for the tariff
    ''' chosen in cbTarifasPrecios. The tariff reference is the text before " - ". For "PVP -
    ''' General", InStr returns 4 and Mid(…, 1, 3) gives "PVP".
    ''' </summary>
    Private Sub GeneraTablaCombinacionesPrecios()
        If Not IsNumeric(txtCodigo.Text) Then Exit Sub

        Dim dtCombinacionesTarifas As DataTable = New DataTable
        Dim dtCombinacionesPrecioCoste As DataTable = New DataTable

        Dim TarifaPrecio As String = InStr(cbTarifasPrecios.Text, " - ")

        ' InStr returns 0 when " - " is absent and 1 when the text starts with it. In both cases
        ' there is no reference to look up, and the grid is left as it was.
        If TarifaPrecio > 1 Then
            ' Only active tariffs count: a NULL Desactivada is treated as '0'. Quotes in the
            ' reference are doubled before being placed in the SQL literal.
            ConsultaSQL("SELECT TarifasArticulos.Precio,TarifasArticulos.Talla,TarifasArticulos.Color FROM TarifasArticulos INNER JOIN Tarifas ON TarifasArticulos.NTarifa=Tarifas.NTarifa " & _
                        "Where ISNULL(Tarifas.Desactivada,'0')='0' AND TarifasArticulos.NArticulo='" & txtCodigo.Text & "' AND Tarifas.Referencia='" & Replace(Mid(cbTarifasPrecios.Text, 1, TarifaPrecio - 1), "'", "''") & "' ", dtCombinacionesTarifas, -1)

            ' The cost price prefers PrecioEscandallado and falls back to PrecioCoste only when it
            ' is NULL.
            ConsultaSQL("SELECT isnull(PrecioEscandallado,PrecioCoste) as PrecioCoste,Talla,Color FROM PreciosCosteArticulos Where NArticulo='" & txtCodigo.Text & "'", dtCombinacionesPrecioCoste, -1)

            Dim dvCombinacionesTarifas As DataView = New DataView(dtCombinacionesTarifas)
            Dim dvPrecioCoste As DataView = New DataView(dtCombinacionesPrecioCoste)
            Dim CeldaColor As New DataGridViewCellStyle
            CeldaColor.BackColor = Color.FromArgb(255, 226, 227, 204) '226-227-204

            Dim CeldaCentradaBlue As New DataGridViewCellStyle
            CeldaCentradaBlue.Alignment = DataGridViewContentAlignment.MiddleCenter
            CeldaCentradaBlue.ForeColor = Color.Blue


            For Each RowArticulo As DataGridViewRow In dgCombinacionesPrecios.Rows
                For Each cell As DataGridViewCell In RowArticulo.Cells
                    If cell.ColumnIndex > 0 Then
                        ' Skips combinations that GeneraTablaCombinacionesStock marked as
                        ' nonexistent.
                        If cell.Value <> "X" Then
                            dvCombinacionesTarifas.RowFilter = "ISNULL(Talla,'')='" & SqlStr(RowArticulo.Cells(0).Value) & "' AND ISNULL(Color,'')='" & SqlStr(dgCombinacionesPrecios.Columns(cell.ColumnIndex).HeaderText) & "'"
                            Dim dtCombinacionesTarifasFiltrado As DataTable = dvCombinacionesTarifas.ToTable()

                            ' A combination missing from the tariff or cost table counts as 0. For
                            ' example, a combination with a tariff price but no cost row shows a
                            ' benefit equal to the whole price.
                            Dim PrecioTarifa As Decimal
                            If dtCombinacionesTarifasFiltrado.Rows.Count > 0 Then
                                PrecioTarifa = ExtraeCampo(dtCombinacionesTarifasFiltrado.Rows(0).Item("Precio"), 0, "dd/MM/yy")
                            Else
                                PrecioTarifa = 0
                            End If

                            dvPrecioCoste.RowFilter = "ISNULL(Talla,'')='" & SqlStr(RowArticulo.Cells(0).Value) & "' AND ISNULL(Color,'')='" & SqlStr(dgCombinacionesPrecios.Columns(cell.ColumnIndex).HeaderText) & "'"
                            Dim dtPrecioCosteFiltrado As DataTable = dvPrecioCoste.ToTable()
                            Dim PrecioCoste As Decimal
                            If dtPrecioCosteFiltrado.Rows.Count > 0 Then
                                PrecioCoste = ExtraeCampo(dtPrecioCosteFiltrado.Rows(0).Item("PrecioCoste"), 0, "dd/MM/yy")
                            Else
                                PrecioCoste = 0
                            End If

                            ' With rbBeneficioPrecio checked, the percentage is margin over the
                            ' sale price; otherwise it is markup over cost. For tariff 100 and
                            ' cost 80, Beneficio is 20, giving 20% on price or 25% on cost. A zero
                            ' divisor yields 0% instead of a division error.
                            Dim Beneficio As Decimal = PrecioTarifa - PrecioCoste
                            Dim BeneficioPorcentaje As Decimal

                            If rbBeneficioPrecio.Checked Then
                                If PrecioTarifa <> 0 Then
                                    BeneficioPorcentaje = Beneficio / PrecioTarifa * 100
                                Else
                                    BeneficioPorcentaje = 0
                                End If
                            Else
                                If PrecioCoste <> 0 Then
                                    BeneficioPorcentaje = Beneficio / PrecioCoste * 100
                                Else
                                    BeneficioPorcentaje = 0
                                End If
                            End If

                            ' The decimals shown for cost and tariff come from the length of the
                            ' application's purchase and sale decimal settings minus 2. Benefit
                            ' and percentage always use 2 decimals. The multi-line text relies on
                            ' the cells wrapping lines.
                            cell.Value = "P. Coste: " & TextoNumerico(PrecioCoste, "0", Len(Aplicacion.Decimales.DecimCompra) - 2, False) _
                                & vbCrLf & "Benef.  : " & TextoNumerico(Beneficio, "0", 2, False) _
                                & vbCrLf & "Benef. %: " & TextoNumerico(BeneficioPorcentaje, "0", 2, False) _
                                & vbCrLf & "P. Trfa: " & TextoNumerico(PrecioTarifa, "0", Len(Aplicacion.Decimales.DecimVenta) - 2, False)
                            cell.Style = CeldaCentradaBlue
                        End If
                    End If
                Next
            Next
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fills the raw-materials grid with, per size/color, the number of composition lines and their
    ''' summed cost (CosteMedio × Cantidad). Only cells not marked "X" are written.
    ''' </summary>
    Private Sub GeneraTablaCombinacionesMateriasPrimas()
        If Not IsNumeric(txtCodigo.Text) Then Exit Sub

        Dim dtCombinacionesMAtPrimas As DataTable = New DataTable
        ' COUNT uses ComposicionArticulos.NMateriaPrima, so a component missing from
        ' MateriasPrimas is still counted. Its cost is NULL, though, and SQL SUM ignores it; if
        ' every component is missing, PrecioCoste comes back NULL.
        ConsultaSQL("Select ComposicionArticulos.Talla, ComposicionArticulos.Color," & _
                        "COUNT(ComposicionArticulos.NMateriaPrima) as NumMateriasPrimas," & _
                        "SUM(MateriasPrimas.CosteMedio * ComposicionArticulos.Cantidad) as PrecioCoste " & _
                        "from ComposicionArticulos LEFT OUTER JOIN MateriasPrimas " & _
                        "ON MateriasPrimas.NMateriaPrima=ComposicionArticulos.NMateriaPrima " & _
                        "Where ComposicionArticulos.NArticulo='" & txtCodigo.Text & "' " & _
                        "GROUP BY ComposicionArticulos.Talla, ComposicionArticulos.Color", dtCombinacionesMAtPrimas, -1)
        Dim dvCombinacionesMatPrimas As DataView = New DataView(dtCombinacionesMAtPrimas)

        Dim CeldaColor As New DataGridViewCellStyle
        CeldaColor.BackColor = Color.FromArgb(255, 226, 227, 204) '226-227-204

        Dim CeldaCentradaBlue As New DataGridViewCellStyle
        CeldaCentradaBlue.Alignment = DataGridViewContentAlignment.MiddleCenter
        CeldaCentradaBlue.ForeColor = Color.Blue

        For Each RowArticulo As DataGridViewRow In dgCombinacionesMatPrimas.Rows
            For Each cell As DataGridViewCell In RowArticulo.Cells
                If cell.ColumnIndex > 0 Then
                    If cell.Value <> "X" Then
                        dvCombinacionesMatPrimas.RowFilter = "ISNULL(Talla,'')='" & SqlStr(RowArticulo.Cells(0).Value) & "' AND ISNULL(Color,'')='" & SqlStr(dgCombinacionesMatPrimas.Columns(cell.ColumnIndex).HeaderText) & "'"
                        Dim dtCombinacionesStockFiltrado As DataTable = dvCombinacionesMatPrimas.ToTable()
                        Dim NumMatPrimas As Decimal
                        Dim PrecioCoste As Decimal
                        ' Combinations without a composition show 0 materials and 0 cost rather
                        ' than staying blank.
                        If dtCombinacionesStockFiltrado.Rows.Count > 0 Then
                            NumMatPrimas = ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("NumMateriasPrimas"), 0, "dd/MM/yy")
                            PrecioCoste = ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("PrecioCoste"), 0, "dd/MM/yy")
                        Else
                            NumMatPrimas = 0
                            PrecioCoste = 0
                        End If
                        ' With 3 components and a summed cost of 4.5, the cell reads "Nº Mat. : 3"
                        ' on one line and the cost, formatted with the purchase decimals, on the
                        ' next.
                        cell.Value = "Nº Mat. : " & NumMatPrimas & vbCrLf & "P. Coste: " & TextoNumerico(PrecioCoste, "0", Len(Aplicacion.Decimales.DecimCompra) - 2, False)

                        cell.Style = CeldaCentradaBlue
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills the measures grid with the default base, purchase, sales and production measure codes
    ''' of each size/color combination. Cells marked "X" by the stock routine are left alone.
    ''' </summary>
    Private Sub GeneraTablaCombinacionesMedidas()
        If Not IsNumeric(txtCodigo.Text) Then Exit Sub

        Dim dtCombinacionesMedidas As DataTable = New DataTable
        ConsultaSQL("SELECT NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion,Talla,Color FROM MedidasArticulosPorDefecto Where NArticulo='" & txtCodigo.Text & "'", dtCombinacionesMedidas, -1)
        Dim dvCombinacionesMedidas As DataView = New DataView(dtCombinacionesMedidas)
        Dim Medida$, MedidaCompras$, MedidaProduccion$, MedidaVentas$
        Dim CeldaColor As New DataGridViewCellStyle
        CeldaColor.BackColor = Color.FromArgb(255, 226, 227, 204) '226-227-204

        Dim CeldaCentradaBlue As New DataGridViewCellStyle
        CeldaCentradaBlue.Alignment = DataGridViewContentAlignment.MiddleCenter
        CeldaCentradaBlue.ForeColor = Color.Blue

        For Each RowArticulo As DataGridViewRow In dgCombinacionesMedidas.Rows
            For Each cell As DataGridViewCell In RowArticulo.Cells
                If cell.ColumnIndex > 0 Then
                    If cell.Value <> "X" Then
                        ' The filter uses the same NULL-to-'' matching as the other grids, so
                        ' blank sizes and colors line up in the same way.
                        dvCombinacionesMedidas.RowFilter = "ISNULL(Talla,'')='" & SqlStr(RowArticulo.Cells(0).Value) & "' AND ISNULL(Color,'')='" & SqlStr(dgCombinacionesMedidas.Columns(cell.ColumnIndex).HeaderText) & "'"

                        Dim dtCombinacionesStockFiltrado As DataTable = dvCombinacionesMedidas.ToTable()
                        If dtCombinacionesStockFiltrado.Rows.Count > 0 Then
                            Medida = ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("NMedidaArticulo"), 0, "dd/MM/yy")
                            MedidaCompras = ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("NMedidaCompras"), 0, "dd/MM/yy")
                            MedidaVentas = ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("NMedidaVentas"), 0, "dd/MM/yy")
                            MedidaProduccion = ExtraeCampo(dtCombinacionesStockFiltrado.Rows(0).Item("NMedidaProduccion"), 0, "dd/MM/yy")
                        Else
                            ' A combination with no row in MedidasArticulosPorDefecto still gets
                            ' the four labels, each with an empty value.
                            Medida = ""
                            MedidaCompras = ""
                            MedidaVentas = ""
                            MedidaProduccion = ""
                        End If

                        ' Four labelled lines per cell: BASE, COMPRAS, VENTAS and PRODUCCIÓN.
                        cell.Value = "BASE   : " & Medida & vbCrLf & "COMPRAS: " & MedidaCompras & vbCrLf & "VENTAS: " & MedidaVentas & vbCrLf & "PRODUCCIÓN : " & MedidaProduccion
                        cell.Style = CeldaCentradaBlue
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reloads dgNivelesSaldo with the balance-level entries stored for this article. There is one
    ''' grid row per distinct level/linked-article/size/color entry, ordered by level code. Unlike
    ''' the Genera routines it does not check that the code is numeric. Instead it doubles quotes in
    ''' the code.
    ''' </summary>
    Private Sub CargaDatosNivelesSaldoUnicas()
        Dim dtNivelesSaldo As DataTable = New DataTable

        ' The grid is emptied first, so calling this again replaces the rows instead of appending
        ' duplicates.
        dgNivelesSaldo.Rows.Clear()

        ' Both joins are LEFT OUTER, so an entry whose linked article or level no longer exists is
        ' still listed, with a NULL name and reference.
        ConsultaSQL("SELECT DISTINCT Articulos.Nombre AS Articulo, Articulos.Referencia, " & _
            "DetalleNivelesSaldoArticulo.TallaNivelSaldo, DetalleNivelesSaldoArticulo.ColorNivelSaldo, " & _
            "DetalleNivelesSaldoArticulo.NArticuloNivelSaldo, NivelesSaldo.Nombre AS NivelSaldo, " & _
            "DetalleNivelesSaldoArticulo.NNivelSaldo " & _
            "FROM DetalleNivelesSaldoArticulo " & _
            "LEFT OUTER JOIN Articulos ON DetalleNivelesSaldoArticulo.NArticuloNivelSaldo = Articulos.NArticulo " & _
            "LEFT OUTER JOIN NivelesSaldo ON DetalleNivelesSaldoArticulo.NNivelSaldo = NivelesSaldo.Codigo " & _
            " Where DetalleNivelesSaldoArticulo.NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "' " & _
            "ORDER BY DetalleNivelesSaldoArticulo.NNivelSaldo ", dtNivelesSaldo, -1)

        Dim NumLineaNivelesSaldo As Integer
        For Each drNivelesSaldo As DataRow In dtNivelesSaldo.Rows
            NumLineaNivelesSaldo = dgNivelesSaldo.Rows.Add
            ' The row Tag keeps the linked article number, and the level cell's Tag keeps the
            ' level code while its Value shows the name. Code reading the grid back must take
            ' identifiers from these Tags, not from the displayed text.
            dgNivelesSaldo.Rows(NumLineaNivelesSaldo).Tag = ExtraeCampo(drNivelesSaldo("NArticuloNivelSaldo"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NumLineaNivelesSaldo).Cells(cNivelSaldo.Name).Value = ExtraeCampo(drNivelesSaldo("NivelSaldo"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NumLineaNivelesSaldo).Cells(cNivelSaldo.Name).Tag = ExtraeCampo(drNivelesSaldo("NNivelSaldo"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NumLineaNivelesSaldo).Cells(cArticuloNivelesSaldo.Name).Value = ExtraeCampo(drNivelesSaldo("Articulo"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NumLineaNivelesSaldo).Cells(cReferenciaNivelesSaldo.Name).Value = ExtraeCampo(drNivelesSaldo("Referencia"), "", "dd/MM/yy")
            dgNivelesSaldo.Rows(NumLineaNivelesSaldo).Cells(cTallaNivelesSaldo.Name).Value = ExtraeCampo(drNivelesSaldo("TallaNivelSaldo"), 0, "dd/MM/yy")
            dgNivelesSaldo.Rows(NumLineaNivelesSaldo).Cells(cColorNivelesSaldo.Name).Value = ExtraeCampo(drNivelesSaldo("ColorNivelSaldo"), "", "dd/MM/yy")
        Next
    End Sub
End Class
