' Builds the production summary of the statistics dialog and wires several small handlers. The
' view button turns the name, colour, size and date controls into SQL filter fragments. It then
' runs one of two grouped queries over order detail lines joined to orders and articles, and fills
' TablaFab with quantities to produce and produced, plus two totals. The list's sorter is detached
' while rows are added and reattached afterwards. Column clicks on seven lists sort through the
' shared OrdenarFilas comparer, and the other handlers toggle filter controls or open modal search
' dialogs that copy a chosen name into a text box.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shown as the total of quantity produced, which is summed from CantidadProducida.
    ''' </summary>
    Friend WithEvents lbTotalImpFab As System.Windows.Forms.Label
    ''' <summary>
    ''' Shown as the total of quantity to produce, which is summed from CantidadProducir.
    ''' </summary>
    Friend WithEvents lbTotalCantFab As System.Windows.Forms.Label
    ''' <summary>
    ''' Opens the family search, and is shown or hidden together with txtFamilia by chFamilia.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' Opens the client search for txtNombre3, and is shown or hidden by chCliente3.
    ''' </summary>
    Friend WithEvents btnBuscarCliente3 As System.Windows.Forms.Button


#Region "Resumen Fabricacion"


    ''' <summary>
    ''' Each optional filter is a fragment that starts with AND, or is empty, so it can be appended
    ''' after WHERE 1=1 in any order and any combination.
    ''' </summary>
    Private Sub btnVerFab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerFab.Click
        ' Running sums across all result rows: Total adds CantidadProducir and TotalImp adds
        ' CantidadProducida, so with no rows both labels show 0.00.
        Dim Total As Double
        Dim TotalImp As Double

        Dim rs As New DataSet

        Dim SQLFiltroFecha As String
        Dim PrecioIndicado As String
        Dim FiltrarNombre, FiltrColor, FiltrTalla As String


        If chNombreFab.Checked = True And txtArticuloFab.Text <> "" Then
            ' The collation makes the match case- and accent-insensitive, and the surrounding %
            ' signs make it a substring match. Single quotes are doubled so the text stays inside
            ' the SQL literal.
            FiltrarNombre = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtArticuloFab.Text.Replace("'", "''") & "%'"
        Else
            FiltrarNombre = ""
        End If

        ' Index 0 is treated as no filter. Otherwise only the text after the first hyphen is used,
        ' trimmed, so an entry such as "12 - XL" filters on XL.
        If cbColoresFab.SelectedIndex > 0 Then
            FiltrColor = " AND DetalleArticulosOrden.Color='" & cbColoresFab.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            FiltrColor = ""
        End If

        If cbTallasFab.SelectedIndex > 0 Then
            FiltrTalla = " AND DetalleArticulosOrden.Talla='" & cbTallasFab.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            FiltrTalla = ""
        End If

        ' When unchecked, SQLFiltroFecha stays Nothing, which concatenates as an empty string in
        ' the queries below.
        If chFechaFab.Checked = True Then
            SQLFiltroFecha = " AND Ordenes.Fecha BETWEEN '" & Format(dtDesdeFab.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaFab.Value, "dd/MM/yyyy") & "' "
            PrecioIndicado = "Fabricación de artículos entre " & Format(dtDesdeFab.Value, "dd/MM/yyyy") & " y " & Format(dtHastaFab.Value, "dd/MM/yyyy")
        End If

        ' The sorter is removed so that adding rows does not re-sort the list on each insert; it
        ' is put back once filling is done.
        TablaFab.ListViewItemSorter = Nothing
        TablaFab.Items.Clear()
        Dim Imp As DataSetImp

        ' When checked, rows are grouped per article, size and colour. Otherwise they are grouped
        ' per article only and sizes and colours are summed together.
        If chTallasColoresFab.Checked Then
            ' ISNULL keeps each sum at 0 when every value in a group is NULL.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia,DetalleArticulosOrden.Talla,DetalleArticulosOrden.Color, Articulos.NArticulo, ISNULL(SUM(DetalleArticulosOrden.CantidadProducida), 0) AS CantidadProducida, ISNULL(SUM(DetalleArticulosOrden.CantidadProducir), 0)  AS CantidadProducir  FROM DetalleArticulosOrden INNER JOIN  Ordenes ON DetalleArticulosOrden.Norden = Ordenes.Norden INNER JOIN  Articulos ON DetalleArticulosOrden.NArticulo = Articulos.NArticulo   WHERE  1=1 " & FiltrarNombre & FiltrColor & FiltrTalla & SQLFiltroFecha & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia,DetalleArticulosOrden.Talla,DetalleArticulosOrden.Color Order By NArticulo", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                Imp = New DataSetImp
                For Each row As DataRow In rs.Tables(0).Rows
                    TablaFab.Items.Add(ExtraeCampo(row.Item("NArticulo"), "", "dd/MM/yy"))
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(ExtraeCampo(row.Item("Referencia"), "", "dd/MM/yy"))
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(ExtraeCampo(row.Item("Nombre"), "", "dd/MM/yy"))
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(ExtraeCampo(row.Item("Talla"), "", "dd/MM/yy"))
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(ExtraeCampo(row.Item("Color"), "", "dd/MM/yy"))
                    ' Column order is code, reference, name, size, colour, to produce, produced;
                    ' both quantities are formatted with two decimals and thousands separators.
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row.Item("CantidadProducir"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row.Item("CantidadProducida"), 0, "dd/MM/yy"), "#,##0.00"))

                    Total += ExtraeCampo(row.Item("CantidadProducir"), 0, "dd/MM/yy")
                    TotalImp += ExtraeCampo(row.Item("CantidadProducida"), 0, "dd/MM/yy")

                Next


            End If
        Else

            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.NArticulo, ISNULL(SUM(DetalleArticulosOrden.CantidadProducida), 0) AS CantidadProducida, ISNULL(SUM(DetalleArticulosOrden.CantidadProducir), 0)  AS CantidadProducir  FROM DetalleArticulosOrden INNER JOIN  Ordenes ON DetalleArticulosOrden.Norden = Ordenes.Norden INNER JOIN  Articulos ON DetalleArticulosOrden.NArticulo = Articulos.NArticulo  WHERE   1=1 " & SQLFiltroFecha & FiltrarNombre & FiltrColor & FiltrTalla & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia Order By NArticulo", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                Dim Imp2 As DataSetImp
                Imp2 = New DataSetImp
                For Each row As DataRow In rs.Tables(0).Rows
                    TablaFab.Items.Add(ExtraeCampo(row.Item("NArticulo"), "", "dd/MM/yy"))
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(ExtraeCampo(row.Item("Referencia"), "", "dd/MM/yy"))
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(ExtraeCampo(row.Item("Nombre"), "", "dd/MM/yy"))
                    ' Blank size and colour cells keep the quantity columns in the same positions
                    ' as in the detailed layout.
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add("")
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add("")
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row.Item("CantidadProducir"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaFab.Items(TablaFab.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(row.Item("CantidadProducida"), 0, "dd/MM/yy"), "#,##0.00"))

                    Total += ExtraeCampo(row.Item("CantidadProducir"), 0, "dd/MM/yy")
                    TotalImp += ExtraeCampo(row.Item("CantidadProducida"), 0, "dd/MM/yy")

                Next


            End If

        End If


        ' Reattaching the comparer lets the column-click handlers below keep sorting this list.
        TablaFab.ListViewItemSorter = OrdenarFilas

        lbTotalCantFab.Text = Format(Total, "#,##0.00")
        lbTotalImpFab.Text = Format(TotalImp, "#,##0.00")


    End Sub

#End Region


#Region "Ordenar Columnas"

    Private Sub TablaArt_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaArt.ColumnClick
        ' Each of these handlers passes the clicked column, its own list and the shared
        ' OrdenarFilas comparer to OrdenarListView.
        OrdenarListView(e.Column, TablaArt, OrdenarFilas)
    End Sub
    Private Sub TablaArt6_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaArt6.ColumnClick
        OrdenarListView(e.Column, TablaArt6, OrdenarFilas)
    End Sub
    Private Sub TablaMat_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaMat.ColumnClick
        OrdenarListView(e.Column, TablaMat, OrdenarFilas)
    End Sub
    Private Sub lstConsumos_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstConsumos.ColumnClick
        OrdenarListView(e.Column, lstConsumos, OrdenarFilas)
    End Sub
    Private Sub Tabla2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla2.ColumnClick
        OrdenarListView(e.Column, Tabla2, OrdenarFilas)
    End Sub
    Private Sub Tabla3_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla3.ColumnClick
        OrdenarListView(e.Column, Tabla3, OrdenarFilas)
    End Sub
    Private Sub TablaFab_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaFab.ColumnClick
        OrdenarListView(e.Column, TablaFab, OrdenarFilas)
    End Sub


#End Region

    Private Sub TablaArt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaArt.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows the family box and its search button only while the family filter is checked, and
    ''' moves focus to txtArticulo.
    ''' </summary>
    Private Sub chFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFamilia.CheckedChanged
        If chFamilia.Checked Then
            txtFamilia.Visible = True
            Button4.Visible = True
            txtArticulo.Focus()
        Else
            txtFamilia.Visible = False
            Button4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the search dialog in family mode as a modal child of this form. The family name is
    ''' copied only when a code was chosen, so cancelling leaves txtFamilia unchanged.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim myForm As New dlgBuscador
        myForm.Owner = Me
        myForm.TipoBuscador = dlgBuscador.Buscadores.Familias
        myForm.ShowDialog()
        If myForm.Codigo <> "" Then
            txtFamilia.Text = myForm.Nombre
        Else
            Exit Sub
        End If
    End Sub



    ''' <summary>
    ''' Client search for txtNombre2, which also sets Cargar before showing the dialog. An empty
    ''' Codigo leaves the text box as it was.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim myForm As New dlgBuscador
        myForm.Owner = Me
        myForm.TipoBuscador = dlgBuscador.Buscadores.Clientes
        myForm.Cargar = True
        myForm.ShowDialog()
        If myForm.Codigo <> "" Then
            txtNombre2.Text = myForm.Nombre
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows the client box and its search button only while the client filter is checked.
    ''' </summary>
    Private Sub chCliente3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente3.CheckedChanged
        If chCliente3.Checked Then
            txtNombre3.Visible = True
            btnBuscarCliente3.Visible = True

        Else
            txtNombre3.Visible = False
            btnBuscarCliente3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same client search as above, but the result fills txtNombre3.
    ''' </summary>
    Private Sub btnBuscarCliente3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente3.Click
        Dim myForm As New dlgBuscador
        myForm.Owner = Me
        myForm.TipoBuscador = dlgBuscador.Buscadores.Clientes
        myForm.Cargar = True
        myForm.ShowDialog()
        If myForm.Codigo <> "" Then
            txtNombre3.Text = myForm.Nombre
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same client search, but the result fills txtNombre.
    ''' </summary>
    Private Sub btnBuscarCli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCli.Click
        Dim myForm As New dlgBuscador
        myForm.Owner = Me
        myForm.TipoBuscador = dlgBuscador.Buscadores.Clientes
        myForm.Cargar = True
        myForm.ShowDialog()
        If myForm.Codigo <> "" Then
            txtNombre.Text = myForm.Nombre
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Reloads the profits list by delegating to CargarListaBeneficios.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        CargarListaBeneficios()
    End Sub
End Class
