' Shows an article's purchase history and opens the screens related to it: delivery notes, label
' printing, stock locations and the size/colour combination grids. btnVerPedido builds SQL filter
' fragments from the filter controls and runs one of two grouped queries through ConsultaSQL into
' a DataSet. It fills TablaArt from the results and adds up quantity and amount totals. The first
' column of each TablaArt row holds the delivery note number, which btnVerAlbaran reads back to
' open that note. Double-clicks on the combination grids open an editing dialog only when the
' article is saved and in edit mode, and the grid is rebuilt when the dialog returns OK.
Imports System.Drawing.Printing
Imports Advantech.Adam
Imports System.Data.SqlClient
Imports System.IO.Ports

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Besides saving, whether this button is enabled serves as the edit-mode test in the
    ''' combination double-click handlers.
    ''' </summary>
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbStockTallasColores As System.Windows.Forms.GroupBox
    Friend WithEvents gbStockUnico As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Its checked state is passed to the stock locations dialog as ControlLotes.
    ''' </summary>
    Friend WithEvents ckControlLotes As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Lists the article's incoming delivery notes in TablaArt, filtered by the chosen size,
    ''' colour, date range and supplier, and shows quantity and amount totals beneath the list.
    ''' </summary>
    Private Sub btnVerPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click

        Dim Rst As New DataSet
        Dim WColor As String
        Dim WTalla As String
        Dim WFecha As String
        ' This fragment always restricts the query to the displayed article; its text goes through
        ' TextoNumerico before being quoted.
        Dim cadwhere As String = " AND Articulos.NArticulo='" & TextoNumerico(Me.lbNArticulo.Text) & "'"
        Dim WProveedor As String
        Dim Imp As Double
        Dim Cant As Double

        ' Index 0 is skipped, so the first combo entry means no colour filter. Single quotes in
        ' the text are doubled so they stay inside the SQL literal.
        If cbColores.SelectedIndex > 0 Then
            WColor = " AND DetalleAlbaranEntrada.Color='" & Replace(cbColores.Text, "'", "''") & "' "
        Else
            WColor = ""
        End If

        If cbTallas.SelectedIndex > 0 Then
            WTalla = " AND DetalleAlbaranEntrada.Talla='" & Replace(cbTallas.Text, "'", "''") & "' "
        Else
            WTalla = ""
        End If

        ' WFecha is assigned only when the date filter is on. Otherwise it stays Nothing, which
        ' the & operator joins as an empty string.
        If chFecha.Checked Then
            WFecha = " AND AlbaranesEntrada.Fecha BETWEEN '" & Format(Me.dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(Me.dtHasta.Value, "dd/MM/yyyy") & "' "
        End If

        If chProveedor.Checked = True Then
            ' The LIKE pattern has wildcards on both sides, so any supplier name containing the
            ' text matches. The CI_AI collation ignores case and accents.
            WProveedor = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtProveedor.Text, "'", "''") & "%'"
        Else
            WProveedor = ""
        End If


        ' The list is cleared before each search. Cant and Imp start at zero because Double locals
        ' default to 0.
        TablaArt.Items.Clear()
        ' With sizes/colours on, the query also groups by Talla and Color, giving one row per
        ' note, size, colour and price. Precio is in every GROUP BY, so one note with 3 units at
        ' 2.00 and 2 units at 2.50 shows as two rows.
        If chTallasColores.Checked Then
            ConsultaSQL(" SELECT Proveedores.Nombre,AlbaranesEntrada.Fecha,AlbaranesEntrada.NAlbaran, DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Color, " & _
                        " ISNULL(SUM(DetalleAlbaranEntrada.Importe), 0) AS Imp,isNUll(DetalleAlbaranEntrada.Precio,0) AS Pre," & _
                        " ISNULL(SUM(DetalleAlbaranEntrada.Cantidad), 0)  AS Cant " & _
                        " FROM DetalleAlbaranEntrada INNER JOIN  AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran = AlbaranesEntrada.NAlbaran INNER JOIN " & _
                        " Articulos ON DetalleAlbaranEntrada.NArticulo = Articulos.NArticulo   INNER JOIN " & _
                        " Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor " & _
                        " WHERE  DetalleAlbaranEntrada.CompraVenta='True'  " & cadwhere & WColor & WTalla & WProveedor & WFecha & _
                        " GROUP BY  Proveedores.Nombre,AlbaranesEntrada.NAlbaran,AlbaranesEntrada.Fecha, DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Precio Order By AlbaranesEntrada.NAlbaran", Rst)
            ' An empty result leaves the list empty and the totals at 0.
            If Rst.Tables(0).Rows.Count > 0 Then
                Dim Row As DataRow
                For Each Row In Rst.Tables(0).Rows

                    ' The column order is note number, date, supplier, size, colour, quantity,
                    ' price, amount. ExtraeCampo gets "" as its second argument for text columns
                    ' and 0 for numeric ones.
                    TablaArt.Items.Add(ExtraeCampo(Row.Item("NAlbaran"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(Row.Item("Fecha"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(Row.Item("Nombre"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(Row.Item("Talla"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(Row.Item("Color"), "", "dd/MM/yy"))

                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Row.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Row.Item("Pre"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Row.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    ' The totals add up the raw values, not the formatted text. For example, rows
                    ' with Cant 3 and 2 display a total of 5 with two decimals.
                    Cant = Cant + ExtraeCampo(Row.Item("Cant"), 0, "dd/MM/yy")
                    Imp = Imp + ExtraeCampo(Row.Item("Imp"), 0, "dd/MM/yy")

                Next
            End If
        Else
            ' WHERE 1=1 lets every filter fragment start with AND, whichever fragments are empty.
            ConsultaSQL(" SELECT Proveedores.Nombre,AlbaranesEntrada.Fecha,AlbaranesEntrada.NAlbaran, ISNULL(SUM(DetalleAlbaranEntrada.Importe), 0) AS Imp,isNUll(DetalleAlbaranEntrada.Precio,0) AS Pre," & _
                        " ISNULL(SUM(DetalleAlbaranEntrada.Cantidad), 0)  AS Cant " & _
                        " FROM DetalleAlbaranEntrada INNER JOIN AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran = AlbaranesEntrada.NAlbaran INNER JOIN " & _
                        " Articulos ON DetalleAlbaranEntrada.NArticulo = Articulos.NArticulo  INNER JOIN " & _
                        " Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor " & _
                        " WHERE 1=1 " & WFecha & cadwhere & WColor & WProveedor & WTalla & " GROUP BY  Proveedores.Nombre,AlbaranesEntrada.NAlbaran,AlbaranesEntrada.Fecha,DetalleAlbaranEntrada.Precio Order By AlbaranesEntrada.NAlbaran", Rst)
            If Rst.Tables(0).Rows.Count > 0 Then
                Dim Row As DataRow
                For Each Row In Rst.Tables(0).Rows
                    TablaArt.Items.Add(ExtraeCampo(Row.Item("NAlbaran"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(Row.Item("Fecha"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(Row.Item("Nombre"), "", "dd/MM/yy"))
                    ' The two blank subitems stand in for size and colour, so quantity, price and
                    ' amount stay in the same columns as in the other branch.
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add("")
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add("")
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Row.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Row.Item("Pre"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Row.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    Cant = Cant + ExtraeCampo(Row.Item("Cant"), 0, "dd/MM/yy")
                    Imp = Imp + ExtraeCampo(Row.Item("Imp"), 0, "dd/MM/yy")
                Next
            End If
        End If
        ' Both totals use the #,##0.00 pattern, so they show 0.00 when nothing matched.
        Me.lbTotalCant.Text = Format(Cant, "#,##0.00")
        Me.lbTotalImp.Text = Format(Imp, "#,##0.00")


    End Sub
    ''' <summary>
    ''' Opens the delivery note in the first selected list row. The note header is looked up first
    ''' to pass its archived and invoiced state to the dialog.
    ''' </summary>
    Private Sub btnVerAlbaran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaran.Click

        Dim Res As New DataSet
        If TablaArt.SelectedItems.Count > 0 Then
            Dim frm As New dlgDetalleAlbaranEntrada
            frm.NAlbaran = TablaArt.SelectedItems(0).Text
            ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(TablaArt.SelectedItems(0).Text, "'", "''") & "'", Res)
            If Res.Tables(0).Rows.Count > 0 Then
                frm.Archivado = ExtraeCampo(Res.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy")
                ' The note counts as invoiced whenever its NFactura field is not empty. If the
                ' header row is not found, neither flag is set here.
                frm.Facturado = IIf(ExtraeCampo(Res.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy") = "", False, True)
            End If
            Principal.AbrirForm(frm, "Alb. Ent. " & frm.NAlbaran)
        End If
    End Sub
    ''' <summary>
    ''' Opens the note selected in TablaArt2, taking the note number from the item text as in
    ''' btnVerAlbaran.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TablaArt2.SelectedItems.Count > 0 Then
            Dim frm As New frmDetalleAlbaran
            frm.NAlbaranCargar = TablaArt2.SelectedItems(0).Text

            Principal.AbrirForm(frm, "Albarán " & frm.NAlbaranCargar)

        End If

    End Sub
    Private Sub btnImprimirEtiq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiq.Click

        ' The quantity comes from txtCantidadVariosEscandallo, with 1 as TextoNumerico's second
        ' argument. The dialog is modal and owned by this form.
        Dim f As New dlgColaImpresionEtiquetasArticulos
        f.CantidadMateriasPrimas = TextoNumerico(txtCantidadVariosEscandallo.Text, 1)
        f.Owner = Me
        f.ShowDialog()

    End Sub
    Private Sub ckTallaColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTallaColor.CheckedChanged
        HabilitarTallasColores(ckTallaColor.Checked)
    End Sub
    ''' <summary>
    ''' Switches between the single-stock group and the size/colour stock group. When enabling, it
    ''' turns on only the size or colour groups whose checkboxes are ticked and leaves the others as
    ''' they were. When disabling, it turns both off.
    ''' </summary>
    Private Function HabilitarTallasColores(ByVal Habilit As Boolean)
        If Habilit = True Then
            PanelTallasColores.Visible = True
            gbStockUnico.Visible = False
            gbStockTallasColores.Visible = True
            If Me.chTallas.Checked = True Then
                gbTallas.Enabled = True
            End If
            If chColores.Checked = True Then
                gbColores.Enabled = True
            End If
        Else
            PanelTallasColores.Visible = False
            gbStockUnico.Visible = True
            gbStockTallasColores.Visible = False
            gbTallas.Enabled = False
            gbColores.Enabled = False
        End If
    End Function
    ''' <summary>
    ''' Puts a red, centred "X" in the same cell of all six combination grids. This only works if
    ''' the grids share one column and row layout. One style object is shared by all six cells.
    ''' </summary>
    Private Sub CambiarEstadoCeldasEliminarCombinacion(ByVal Columna As Integer, ByVal Fila As Integer)
        dgCombinacionesStock(Columna, Fila).Value = "X"
        dgCombinacionesPrecios(Columna, Fila).Value = "X"
        dgCombinacionesMatPrimas(Columna, Fila).Value = "X"
        dgCombinacionesMedidas(Columna, Fila).Value = "X"
        dgCombinacionesFT(Columna, Fila).Value = "X"
        dgCombinacionesEscandallo(Columna, Fila).Value = "X"
        Dim style As New DataGridViewCellStyle()
        style.Alignment = DataGridViewContentAlignment.MiddleCenter
        style.ForeColor = Color.Red
        dgCombinacionesStock(Columna, Fila).Style = style
        dgCombinacionesPrecios(Columna, Fila).Style = style
        dgCombinacionesMatPrimas(Columna, Fila).Style = style
        dgCombinacionesMedidas(Columna, Fila).Style = style
        dgCombinacionesFT(Columna, Fila).Style = style
        dgCombinacionesEscandallo(Columna, Fila).Style = style
    End Sub


    ''' <summary>
    ''' Needs the warehouse module, a selected warehouse stock row and at least one combination for
    ''' the article. The size and colour passed on come from the first combination row only.
    ''' </summary>
    Private Sub btnUbicacionesStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbicacionesStock.Click
        Dim tablaComb As New DataTable
        tablaComb = clsDatosArticulo.CargarTablaCombinaciones(Me.txtCodigo.Text)
        If ModuloComun.moduloAlmacen And dgStockAlmacenes.SelectedCells.Count > 0 And tablaComb.Rows.Count > 0 Then
            Dim frm As New dlgUbicacionesCombinacion
            frm.Owner = Me
            frm.NArticulo = Me.txtCodigo.Text
            frm.Talla = ExtraeCampo(tablaComb.Rows(0).Item("Talla"), "", "dd/MM/yy")
            frm.Color = ExtraeCampo(tablaComb.Rows(0).Item("Color"), "", "dd/MM/yy")
            ' The warehouse number and name are read from the row of the first selected cell in
            ' dgStockAlmacenes.
            frm.NAlmacen = dgStockAlmacenes.Item(cNAlmacenStock.Name, dgStockAlmacenes.SelectedCells(0).RowIndex).Value
            frm.ControlLotes = ckControlLotes.Checked
            frm.Text = "Ubicaciones del Artículo en el Almacén '" & dgStockAlmacenes.Item(cNomAlmacenStock.Name, dgStockAlmacenes.SelectedCells(0).RowIndex).Value & "'"
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Single-article stock is reloaded only when the dialog returns OK.
                CargaDatosStockUnico()
            End If
        Else
            ' If any condition fails the button is hidden, and nothing in this code shows it
            ' again.
            btnUbicacionesStock.Visible = False
        End If
    End Sub

    Private Sub dgCombinacionesPrecios_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesPrecios.CellContentClick

    End Sub

    Private Sub dgCombinacionesPrecios_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesPrecios.CellDoubleClick
        ' Column 0 holds the size label, so only colour columns can be edited. A numeric
        ' txtCodigo.Tag is the test for a saved article. Because And evaluates every operand, all
        ' three conditions are always checked.
        If e.ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CargarDatosCombinacionPrecios(e.ColumnIndex, e.RowIndex)
        Else
            MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub dgCombinacionesFT_CellContextMenuStripNeeded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles dgCombinacionesFT.CellContextMenuStripNeeded

    End Sub
    Private Sub dgCombinacionesFT_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesFT.CellDoubleClick
        If e.ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CargarDatosCombinacionFT(e.ColumnIndex, e.RowIndex)

        Else
            MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub dgCombinacionesEscandallo_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesEscandallo.CellDoubleClick
        If e.ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CargarDatosCombinacionEscandallo(e.ColumnIndex, e.RowIndex)
            ' After an escandallo edit the price grid is rebuilt as well, on top of the escandallo
            ' grid refresh that CargarDatosCombinacionEscandallo does on OK.
            GeneraTablaCombinacionesPrecios()
        Else
            MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub CargarDatosCombinacionFT(ByVal Columna As Integer, ByVal Fila As Integer)
        '********************CARGAR DATOS DE COMBINACION****************************
        If Fila < 0 Then Exit Sub
        Dim Fr As New dlgCombinacionFT

        ' The colour is read from the column name and the size from the first cell of the row,
        ' both in dgCombinacionesMatPrimas, so the indices must match that grid's layout.
        Dim Color As String = dgCombinacionesMatPrimas.Columns(Columna).Name()
        Dim Talla As String = dgCombinacionesMatPrimas.Rows(Fila).Cells(0).Value
        Fr.NArticulo = txtCodigo.Text
        ' The FT dialog gets its template from cbPlantillas, while the escandallo dialog below
        ' takes it from cbEscandallo.
        Fr.NPlantilla = cbPlantillas.SelectedValue
        Fr.Plantilla = cbPlantillas.Text
        Fr.Talla = Talla
        Fr.Color = Color

        If Fr.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.GeneraTablaCombinacionesFT()
        End If

    End Sub
    Private Sub CargarDatosCombinacionEscandallo(ByVal Columna As Integer, ByVal Fila As Integer)
        '********************CARGAR DATOS DE COMBINACION****************************
        If Fila >= 0 Then
            Dim Fr As New dlgCombinacionEscandallo
            Dim Color As String = dgCombinacionesMatPrimas.Columns(Columna).Name()
            Dim Talla As String = dgCombinacionesMatPrimas.Rows(Fila).Cells(0).Value
            Fr.NArticulo = txtCodigo.Text
            Fr.NPlantilla = cbEscandallo.SelectedValue
            Fr.Plantilla = cbEscandallo.Text
            Fr.Talla = Talla
            Fr.Color = Color
            If Fr.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.GeneraTablaCombinacionesEscandallo()
            End If
        End If
    End Sub

End Class
