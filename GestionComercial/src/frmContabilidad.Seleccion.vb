' Selection, filter and export handlers for the accounting form's tables Tabla through Tabla5.
' Each CalcularSeleccionN adds up an amount column over its table's checked rows and writes the
' total to a label. It returns early while the matching BloquearCalculoSeleccionN flag is raised.
' The bulk select and deselect buttons raise the flag, change every item, lower the flag and then
' recalculate once. The date checkboxes for tables 3 to 5 show or hide their range pickers and
' re-run FiltrarN, as does any picker change. btnAceptar sends the selected tab and transfer
' format to one generator routine.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Raising the flag first makes every ItemChecked fired by the loop return at once from
    ''' CalcularSeleccion1. The total is then summed once after the loop, instead of once per row:
    ''' 200 rows cost one pass, not 200.
    ''' </summary>
    Private Sub btnSeleccionarTodo1_Click(sender As Object, e As EventArgs) Handles btnSeleccionarTodo1.Click
        BloquearCalculoSeleccion1 = True
        For Each elemento As ListViewItem In Tabla.Items
            elemento.Checked = True
        Next
        BloquearCalculoSeleccion1 = False
        Call CalcularSeleccion1()
    End Sub

    ''' <summary>
    ''' Same pattern for Tabla2. The closing CalcularSeleccion2 finds no checked items, so the label
    ''' shows a zero total in the "#,##0.00" pattern.
    ''' </summary>
    Private Sub btnDeseleccionarTodo2_Click(sender As Object, e As EventArgs) Handles btnDeseleccionarTodo2.Click
        BloquearCalculoSeleccion2 = True
        For Each elemento As ListViewItem In Tabla2.Items
            elemento.Checked = False
        Next
        BloquearCalculoSeleccion2 = False
        Call CalcularSeleccion2()
    End Sub

    ''' <summary>
    ''' The date-range labels and pickers are visible only while chFecha3 is checked. Filtrar3 runs
    ''' in both branches, so the list follows the checkbox state either way.
    ''' </summary>
    Private Sub chFecha3_CheckedChanged(sender As Object, e As EventArgs) Handles chFecha3.CheckedChanged
        If chFecha3.Checked = True Then
            Label7.Visible = True
            Label8.Visible = True
            dtDesde3.Visible = True
            dtHasta3.Visible = True
        Else
            Label7.Visible = False
            Label8.Visible = False
            dtDesde3.Visible = False
            dtHasta3.Visible = False
        End If

        Call Filtrar3()
    End Sub

    ''' <summary>
    ''' Every change to either end of the range re-runs Filtrar3 at once. A user stepping through
    ''' dates causes one filter per step.
    ''' </summary>
    Private Sub dtDesde3_ValueChanged(sender As Object, e As EventArgs) Handles dtDesde3.ValueChanged
        Call Filtrar3()
    End Sub

    Private Sub dtHasta3_ValueChanged(sender As Object, e As EventArgs) Handles dtHasta3.ValueChanged
        Call Filtrar3()
    End Sub

    ''' <summary>
    ''' Bulk check for Tabla3, with the same raise, loop, lower and recalculate order as the other
    ''' tables.
    ''' </summary>
    Private Sub btnSeleccionarTodo3_Click(sender As Object, e As EventArgs) Handles btnSeleccionarTodo3.Click
        BloquearCalculoSeleccion3 = True
        For Each elemento As ListViewItem In Tabla3.Items
            elemento.Checked = True
        Next
        BloquearCalculoSeleccion3 = False
        Call CalcularSeleccion3()
    End Sub

    Private Sub btnDeseleccionarTodo3_Click(sender As Object, e As EventArgs) Handles btnDeseleccionarTodo3.Click
        BloquearCalculoSeleccion3 = True
        For Each elemento As ListViewItem In Tabla3.Items
            elemento.Checked = False
        Next
        BloquearCalculoSeleccion3 = False
        Call CalcularSeleccion3()
    End Sub

    ''' <summary>
    ''' Same show-and-filter logic as chFecha3, applied to the tab 4 controls and Filtrar4.
    ''' </summary>
    Private Sub chFecha4_CheckedChanged(sender As Object, e As EventArgs) Handles chFecha4.CheckedChanged
        If chFecha4.Checked = True Then
            Label11.Visible = True
            Label12.Visible = True
            dtDesde4.Visible = True
            dtHasta4.Visible = True
        Else
            Label11.Visible = False
            Label12.Visible = False
            dtDesde4.Visible = False
            dtHasta4.Visible = False
        End If

        Call Filtrar4()
    End Sub

    Private Sub dtDesde4_ValueChanged(sender As Object, e As EventArgs) Handles dtDesde4.ValueChanged
        Call Filtrar4()
    End Sub

    Private Sub dtHasta4_ValueChanged(sender As Object, e As EventArgs) Handles dtHasta4.ValueChanged
        Call Filtrar4()
    End Sub

    ''' <summary>
    ''' Bulk check for Tabla4. The flag suppresses the per-item recalculation, and
    ''' CalcularSeleccion4 runs once at the end.
    ''' </summary>
    Private Sub btnSeleccionarTodo4_Click(sender As Object, e As EventArgs) Handles btnSeleccionarTodo4.Click
        BloquearCalculoSeleccion4 = True
        For Each elemento As ListViewItem In Tabla4.Items
            elemento.Checked = True
        Next
        BloquearCalculoSeleccion4 = False
        Call CalcularSeleccion4()

    End Sub

    Private Sub btnDeseleccionarTodo4_Click(sender As Object, e As EventArgs) Handles btnDeseleccionarTodo4.Click
        BloquearCalculoSeleccion4 = True
        For Each elemento As ListViewItem In Tabla4.Items
            elemento.Checked = False
        Next
        BloquearCalculoSeleccion4 = False
        Call CalcularSeleccion4()

    End Sub

    ''' <summary>
    ''' The path label and Examinar button are visible only while the index is not above 0. This
    ''' includes index 0 and also -1, when nothing is selected.
    ''' </summary>
    Private Sub cbTraspaso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTraspaso.SelectedIndexChanged
        If cbTraspaso.SelectedIndex > 0 Then
            Label1.Visible = False
            lblRuta2.Visible = False
            btnExaminar2.Visible = False
        Else
            Label1.Visible = True
            lblRuta2.Visible = True
            btnExaminar2.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Same show-and-filter logic as chFecha3, applied to the tab 5 controls and Filtrar5.
    ''' </summary>
    Private Sub chFecha5_CheckedChanged(sender As Object, e As EventArgs) Handles chFecha5.CheckedChanged
        If chFecha5.Checked = True Then
            Label14.Visible = True
            Label15.Visible = True
            dtDesde5.Visible = True
            dtHasta5.Visible = True
        Else
            Label14.Visible = False
            Label15.Visible = False
            dtDesde5.Visible = False
            dtHasta5.Visible = False
        End If

        Call Filtrar5()
    End Sub

    Private Sub dtDesde5_ValueChanged(sender As Object, e As EventArgs) Handles dtDesde5.ValueChanged
        Call Filtrar5()
    End Sub

    Private Sub dtHasta5_ValueChanged(sender As Object, e As EventArgs) Handles dtHasta5.ValueChanged
        Call Filtrar5()
    End Sub

    ''' <summary>
    ''' A header click sorts Tabla by the clicked column through OrdenarListView. Each table passes
    ''' its own variable (OrdenarFilas1 here), so the tables never share sort state.
    ''' </summary>
    Private Sub Tabla_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Tabla.ColumnClick
        OrdenarListView(e.Column, Tabla, OrdenarFilas1)
    End Sub

    ''' <summary>
    ''' A single user check fires this once. During a bulk loop it fires once per item, but each of
    ''' those calls returns at once while the flag is up.
    ''' </summary>
    Private Sub Tabla_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles Tabla.ItemChecked

        Call CalcularSeleccion1()

    End Sub

    ''' <summary>
    ''' The text of column 5 is added to a Decimal through Visual Basic's implicit conversion, so
    ''' each checked cell must hold a number the current culture can parse. For example, checked
    ''' rows of 1234.5 and 10 give 1244.5, which shows as 1,244.50 in a point-decimal culture.
    ''' </summary>
    Private Sub CalcularSeleccion1()
        If BloquearCalculoSeleccion1 = True Then Exit Sub

        Dim Total As Decimal
        For Each elemento As ListViewItem In Tabla.CheckedItems
            Total = Total + elemento.SubItems(5).Text
        Next
        ' The pattern adds group separators and exactly two decimals. With no checked rows the
        ' loop adds nothing, and the label shows 0 as 0.00.
        lbTotalFacturasSeleccionadas.Text = Format(Total, "#,##0.00")

        ' The flag stays lowered after each recalculation, so later ItemChecked events update the
        ' label.
        BloquearCalculoSeleccion1 = False

    End Sub

    ''' <summary>
    ''' A click on the table lowers its flag, so the ItemChecked events that follow the click are
    ''' not skipped even if the flag was left raised.
    ''' </summary>
    Private Sub Tabla_Click(sender As Object, e As EventArgs) Handles Tabla.Click
        BloquearCalculoSeleccion1 = False
    End Sub

    ''' <summary>
    ''' The Tabla2 to Tabla5 click handlers repeat this for their own flags.
    ''' </summary>
    Private Sub Tabla2_Click(sender As Object, e As EventArgs) Handles Tabla2.Click
        BloquearCalculoSeleccion2 = False
    End Sub

    Private Sub Tabla3_Click(sender As Object, e As EventArgs) Handles Tabla3.Click
        BloquearCalculoSeleccion3 = False
    End Sub

    Private Sub Tabla4_Click(sender As Object, e As EventArgs) Handles Tabla4.Click
        BloquearCalculoSeleccion4 = False
    End Sub

    Private Sub Tabla5_Click(sender As Object, e As EventArgs) Handles Tabla5.Click
        BloquearCalculoSeleccion5 = False
    End Sub

    ''' <summary>
    ''' Recalculates the Tabla2 total on every check change, unless a bulk operation holds the flag.
    ''' </summary>
    Private Sub Tabla2_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles Tabla2.ItemChecked

        Call CalcularSeleccion2()

    End Sub

    ''' <summary>
    ''' Same summing as CalcularSeleccion1, but the amount is read from column 6 and written to the
    ''' collections total label.
    ''' </summary>
    Private Sub CalcularSeleccion2()
        If BloquearCalculoSeleccion2 = True Then Exit Sub

        Dim Total As Decimal
        For Each elemento As ListViewItem In Tabla2.CheckedItems
            Total = Total + elemento.SubItems(6).Text
        Next
        lbTotalCobrosSeleccionados.Text = Format(Total, "#,##0.00")
        BloquearCalculoSeleccion2 = False

    End Sub
    Private Sub Tabla3_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles Tabla3.ItemChecked

        Call CalcularSeleccion3()

    End Sub

    ''' <summary>
    ''' The supplier-invoice total reads column 5, as Tabla does. Tabla2, Tabla4 and Tabla5 read
    ''' column 6 instead.
    ''' </summary>
    Private Sub CalcularSeleccion3()
        If BloquearCalculoSeleccion3 = True Then Exit Sub

        Dim Total As Decimal
        For Each elemento As ListViewItem In Tabla3.CheckedItems
            Total = Total + elemento.SubItems(5).Text
        Next
        lbTotalFacturasProveedorSeleccionadas.Text = Format(Total, "#,##0.00")
        BloquearCalculoSeleccion3 = False

    End Sub

    Private Sub Tabla4_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles Tabla4.ItemChecked

        Call CalcularSeleccion4()

    End Sub

    ''' <summary>
    ''' Sums column 6 of Tabla4's checked rows into the payments total.
    ''' </summary>
    Private Sub CalcularSeleccion4()
        If BloquearCalculoSeleccion4 = True Then Exit Sub

        Dim Total As Decimal
        For Each elemento As ListViewItem In Tabla4.CheckedItems
            Total = Total + elemento.SubItems(6).Text
        Next
        lbTotalPagosSeleccionados.Text = Format(Total, "#,##0.00")
        BloquearCalculoSeleccion4 = False

    End Sub

    Private Sub Tabla5_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles Tabla5.ItemChecked
        Call CalcularSeleccion5()

    End Sub

    ''' <summary>
    ''' Sums column 6 of Tabla5's checked rows into the returns total, using the same flag guard as
    ''' the other tables.
    ''' </summary>
    Private Sub CalcularSeleccion5()
        If BloquearCalculoSeleccion5 = True Then Exit Sub

        Dim Total As Decimal
        For Each elemento As ListViewItem In Tabla5.CheckedItems
            Total = Total + elemento.SubItems(6).Text
        Next
        lbTotalDevolucionesSeleccionadas.Text = Format(Total, "#,##0.00")
        BloquearCalculoSeleccion5 = False

    End Sub

    Private Sub Tabla2_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Tabla2.ColumnClick
        OrdenarListView(e.Column, Tabla2, OrdenarFilas2)
    End Sub

    ''' <summary>
    ''' Tabla5 keeps its sort state in OrdenarDev rather than in a numbered OrdenarFilas variable.
    ''' </summary>
    Private Sub Tabla5_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Tabla5.ColumnClick
        OrdenarListView(e.Column, Tabla5, OrdenarDev)
    End Sub

    Private Sub Tabla3_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Tabla3.ColumnClick
        OrdenarListView(e.Column, Tabla3, OrdenarFilas3)
    End Sub

    Private Sub Tabla4_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles Tabla4.ColumnClick
        OrdenarListView(e.Column, Tabla4, OrdenarFilas4)
    End Sub

    ''' <summary>
    ''' Bulk check for Tabla5. CalcularSeleccion5 runs once after the flag is lowered.
    ''' </summary>
    Private Sub btnSeleccionarTodo5_Click(sender As Object, e As EventArgs) Handles btnSeleccionarTodo5.Click
        BloquearCalculoSeleccion5 = True
        For Each elemento As ListViewItem In Tabla5.Items
            elemento.Checked = True
        Next
        BloquearCalculoSeleccion5 = False
        Call CalcularSeleccion5()
    End Sub

    ''' <summary>
    ''' Bulk uncheck for Tabla5. The closing recalculation shows the zero total.
    ''' </summary>
    Private Sub btnDeseleccionarTodo5_Click(sender As Object, e As EventArgs) Handles btnDeseleccionarTodo5.Click
        BloquearCalculoSeleccion5 = True
        For Each elemento As ListViewItem In Tabla5.Items
            elemento.Checked = False
        Next
        BloquearCalculoSeleccion5 = False
        Call CalcularSeleccion5()
    End Sub

    Private Sub Tabla2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tabla2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Generates the transfer file of the tab shown: Contaplus (cbTraspaso index 0) or A3. Returns
    ''' have only the Contaplus layout.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Any index above 0 selects A3. Index 0, and -1 when nothing is selected, both take the
        ' Contaplus routines.
        Dim A3 As Boolean = cbTraspaso.SelectedIndex > 0
        ' The tab names do not match the generator numbers. TabPage1 goes to the "2" routines,
        ' TabPage2 to "3", TabPage3 to "4" and TabPage4 to "5". A tab not listed here generates
        ' nothing.
        If Tabcontrol1.SelectedTab Is tpIngresos Then
            If A3 Then GenerarFicheroA3() Else GenerarFichero()
        ElseIf Tabcontrol1.SelectedTab Is TabPage1 Then
            If A3 Then GenerarFichero2A3() Else GenerarFichero2()
        ElseIf Tabcontrol1.SelectedTab Is TabPage4 Then
            GenerarFichero5()
        ElseIf Tabcontrol1.SelectedTab Is TabPage2 Then
            If A3 Then GenerarFichero3A3() Else GenerarFichero3()
        ElseIf Tabcontrol1.SelectedTab Is TabPage3 Then
            If A3 Then GenerarFichero4A3() Else GenerarFichero4()
        End If
    End Sub
End Class
