''' <summary>
''' Lists raw-material stock in the TablaMaterias grid, filtered by name, by a stock range and by
''' whether zero-stock materials are shown, and prints that grid as a report. Each checkbox only
''' shows or hides its own filter inputs. The filter button calls GeneraTablaMaterias, which queries
''' the database, applies the range filter row by row and fills the grid. The print button reads the
''' grid back, so it prints whatever the last filtering left there. The search button only fills the
''' name box; filtering waits for the filter button.
''' </summary>
Public Class frmListadoStockMP
    ''' <summary>
    ''' Set to False while GeneraTablaMaterias rebuilds the grid and to True once every row is
    ''' added.
    ''' </summary>
    Dim cargado As Boolean
    Private Sub chNombreM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombreM.CheckedChanged
        If chNombreM.Checked = True Then
            txtNombreM.Visible = True
            btnBuscarM.Visible = True
            ' Focus moves to the name box so the user can type at once.
            txtNombreM.Focus()
        Else
            txtNombreM.Visible = False
            btnBuscarM.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The range inputs only appear here; GeneraTablaMaterias applies them only while this box is
    ''' checked.
    ''' </summary>
    Private Sub chStockM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chStockM.CheckedChanged
        If chStockM.Checked = True Then
            lbEntreM.Visible = True
            lbYM.Visible = True
            StockMinM.Visible = True
            StockMaxM.Visible = True
        Else
            lbEntreM.Visible = False
            lbYM.Visible = False
            StockMinM.Visible = False
            StockMaxM.Visible = False
        End If
    End Sub

    Private Sub ckMateriasPrimasSinStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMateriasPrimasSinStock.CheckedChanged

    End Sub

    ''' <summary>
    ''' The grid is cleared first, so each call fully replaces the previous listing.
    ''' </summary>
    Private Sub GeneraTablaMaterias()
        cargado = False
        Dim dt As New DataTable, filtro As String, filtro2 As String, i As Integer = 0
        TablaMaterias.Rows.Clear()

        If chNombreM.Checked Then
            ' Single quotes are doubled so a name with an apostrophe stays inside the SQL literal.
            ' The CI_AI collation makes the match ignore case and accents, so "camion" finds
            ' "Camión".
            filtro = " AND MateriasPrimas.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtNombreM.Text, "'", "''") & "%'"
        Else
            filtro = ""
        End If

        If ckMateriasPrimasSinStock.Checked = True Then
            filtro2 = ""
        Else
            ' This condition applies to each location row before grouping. Materials with no
            ' location rows count as 0 and drop out, as do rows holding 0.
            filtro2 = " AND ISNULL(StUbic.Cantidad,0) <> 0"
        End If
        filtro += filtro2

        ' The LEFT JOINs keep materials with no color or no stock rows, and Sum(isNull(...)) turns
        ' a missing stock into 0. "Where 1=1" lets filter add its AND clauses unchanged.
        Call ModuloComun.ConsultaSQL("SELECT MateriasPrimas.NMateriaPrima, ColoresMP.Nombre AS Color, MateriasPrimas.Medida, Sum(isNull(StUbic.Cantidad,0)) as Stock, MateriasPrimas.Nombre,MateriasPrimas.StockMin " & _
                                " FROM  MateriasPrimas  LEFT OUTER JOIN ColoresMP ON MateriasPrimas.NColorMP = ColoresMP.NColorMP  LEFT OUTER JOIN (Select * From StockUbicacionMP) As StUbic " & _
                                " ON MateriasPrimas.NMateriaPrima=StUbic.NMateriaPrima  Where 1=1 " & filtro & " GROUP BY  ColoresMP.Nombre , MateriasPrimas.Medida,  MateriasPrimas.Nombre,MateriasPrimas.StockMin,MateriasPrimas.NMateriaPrima order by MateriasPrimas.NMateriaPrima", dt, -1)
        Dim row As DataRow
        Dim dgRow As DataGridViewRow
        Dim strC As Boolean
        For Each row In dt.Rows
            dgRow = New DataGridViewRow
            If chStockM.Checked Then
                ' The range is inclusive at both ends and is checked on the summed stock. With min
                ' 10 and max 20, stocks of 10 and 20 are listed and 21 is skipped.
                If ModuloComun.ExtraeCampo(row("Stock"), 0, "dd/MM/yy") >= StockMinM.Value And ModuloComun.ExtraeCampo(row("Stock"), 0, "dd/MM/yy") <= StockMaxM.Value Then
                    strC = True
                Else
                    strC = False
                End If
            Else
                strC = True
            End If
            If strC = True Then
                ' Rows.Add returns the new row's index, and the row is fetched back by it; the row
                ' created above is discarded.
                i = TablaMaterias.Rows.Add
                dgRow = TablaMaterias.Rows.Item(i)
                dgRow.Cells(cNMatPrima.Name).Value = ModuloComun.ExtraeCampo(row("NMateriaPrima"), "", "dd/MM/yy")
                dgRow.Cells(cNombreMatPrima.Name).Value = ModuloComun.ExtraeCampo(row("Nombre"), "", "dd/MM/yy")
                dgRow.Cells(cMedidaMatPrima.Name).Value = ModuloComun.ExtraeCampo(row("Medida"), "", "dd/MM/yy")
                ' A material with no color shows "Ninguno".
                dgRow.Cells(cColorMatPrima.Name).Value = ModuloComun.ExtraeCampo(row("Color"), "Ninguno", "dd/MM/yy")
                dgRow.Cells(cStockMatPrima.Name).Value = CStr(ModuloComun.ExtraeCampo(row("Stock"), 0, "dd/MM/yy"))
                dgRow.Cells(cStockMinMatPrima.Name).Value = ModuloComun.ExtraeCampo(row("StockMin"), 0, "dd/MM/yy")

                ' Green needs stock strictly above the minimum, so stock 5 with minimum 5 is
                ' shaded salmon.
                If ModuloComun.ExtraeCampo(row("Stock"), 0, "dd/MM/yy") > ModuloComun.ExtraeCampo(row("StockMin"), 0, "dd/MM/yy") Then
                    dgRow.DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    dgRow.DefaultCellStyle.BackColor = Color.LightSalmon
                End If
            End If
        Next
        cargado = True

    End Sub

    Private Sub btnFiltrarM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrarM.Click
        Call GeneraTablaMaterias()
    End Sub

    Private Sub frmListadoStockMP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmListadoStockMP_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim Stock, Total, multi As Object
        Dim D As Double = 0
        Dim row As New DataGridViewRow
        Dim data As New DataSetImp
        Dim dlg As New dlgImprimir
        multi = 0
        Stock = 0
        Total = 0
        dlg.Owner = Me

        For Each row In TablaMaterias.Rows
            ' An empty stock cell counts as 0, so CDbl never receives an empty string.
            If CStr(row.Cells(cStockMatPrima.Name).Value) <> "" Then
                Stock = CDbl(row.Cells(cStockMatPrima.Name).Value)
            Else
                Stock = 0
            End If

            ' Total is multi times Stock, and multi is set to 0 above.
            Total = multi * Stock
            ' Each grid row becomes one report row; the name cell is passed twice and the unused
            ' fields get "" or 0.
            data.Stock.AddStockRow(row.Cells(cNMatPrima.Name).Value, row.Cells(cMedidaMatPrima.Name).Value, row.Cells(cNombreMatPrima.Name).Value, row.Cells(cColorMatPrima.Name).Value, "", "", "", row.Cells(cStockMatPrima.Name).Value, row.Cells(cStockMinMatPrima.Name).Value, 0, 0, 0, 0, CDbl(Format(Total, "#.##0,00")), "", row.Cells(cNombreMatPrima.Name).Value, "")
        Next

        Dim reporte As Object = New lstStockMP
        reporte.SetDataSource(data)
        dlg.Impresora.ReportSource = reporte
        dlg.Impresora.Refresh()
        ' The dialog is modal, so the dialog and the report are disposed only after the user
        ' closes it.
        dlg.ShowDialog()
        dlg.Dispose()
        reporte.Dispose()
    End Sub

    Private Sub btnBuscarM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarM.Click
        Dim buscador As New dlgBuscador
        buscador.Owner = Me
        buscador.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        buscador.ShowDialog()
        ' An empty Codigo means nothing was chosen. Otherwise only the name is copied, and the
        ' listing stays as it was until filtering runs again.
        If buscador.Codigo <> "" Then
            txtNombreM.Text = buscador.Nombre

        End If

    End Sub
End Class
