' Fills the order statistics list with quantity, amount and profit per article from the sales
' orders, and shows or hides the filter controls on the article and manufacturing tabs.
' Button5_Click reads the checked filters and turns them into SQL condition fragments. It runs one
' grouped query through ConsultaSQL and writes one ListView row per group, plus three totals. The
' CheckedChanged handlers show or hide the inputs those fragments read, and the finder buttons put
' an article's name into the text box that the name filter matches against. chTallasColores6
' decides whether rows are grouped by size and colour or by article alone, and it also sets the
' widths of those two columns.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below can attach to these controls.
    ''' </summary>
    Friend WithEvents btnBuscar6 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TablaFab As System.Windows.Forms.ListView
    Friend WithEvents btnBuscarFab As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBenef2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each filter becomes a fragment starting with AND, appended after WHERE 1=1, so any subset of
    ''' filters joins cleanly and an unused filter adds nothing. The totals are local, so they
    ''' restart at zero on every click.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim Datos3 As New DataSet
        Dim Imp As Double
        Dim Cant As Double
        Dim Benef As Double
        Dim BuscaEnt As String
        Dim BuscaArt2 As String = ""
        Dim BuscaColor As String = ""
        Dim Texto As String
        Dim BuscaClt3 As String = ""
        Dim BuscaTalla As String = ""
        Dim TextoBuscaArt As String

        If chNombre6.Checked And txtArticulo6.Text <> "" Then
            ' Applies only when the box is checked and the text is not empty. Single quotes are
            ' doubled so a name such as O'Neil stays inside the literal, and the CI_AI collation
            ' ignores case and accents, so "camion" matches "Camión".
            BuscaArt2 = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtArticulo6.Text, "'", "''") & "%'"
        Else
            BuscaArt2 = ""
        End If

        ' Index 0 means no colour filter. The entry is split at its first hyphen, and the trimmed
        ' part after it is compared. "3 - Rojo" gives "Rojo", and "4 - Azul-Marino" gives
        ' "Azul-Marino" because the split count of 2 keeps later hyphens. Every entry after the
        ' first must contain a hyphen for index 1 to exist.
        If cbColores6.SelectedIndex > 0 Then
            BuscaColor = " AND ArticulosPedidos.Color='" & Replace(cbColores6.Text.Split(New Char() {"-"c}, 2)(1).Trim, "'", "''") & "' "
        Else
            BuscaColor = ""
        End If

        ' Same rule as the colour filter: index 0 means no filter, and the text after the first
        ' hyphen is the size value.
        If cbTallas6.SelectedIndex > 0 Then
            BuscaTalla = " AND ArticulosPedidos.Talla='" & Replace(cbTallas6.Text.Split(New Char() {"-"c}, 2)(1).Trim, "'", "''") & "' "
        Else
            BuscaTalla = ""
        End If

        ' Applies even with empty text, since LIKE '%%' then matches any name. Orders without a
        ' client have a null Clientes.Nombre from the outer join, so this filter drops them
        ' whenever it is checked.
        If chCliente3.Checked Then
            BuscaClt3 = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtNombre3.Text, "'", "''") & "%'"
        Else
            BuscaClt3 = ""
        End If

        ' BETWEEN includes both ends of the range. When the box is unchecked, BuscaEnt stays
        ' Nothing, which Visual Basic concatenation treats as empty text, so no date condition is
        ' added.
        If chFecha6.Checked Then
            BuscaEnt = " AND Pedidos.FechaEntrega BETWEEN '" & Format(dtDesde6.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta6.Value, "dd/MM/yyyy") & "' "
            Texto = "Pedidos de artículos a entregar entre " & Format(dtDesde6.Value, "dd/MM/yyyy") & " y " & Format(dtHasta6.Value, "dd/MM/yyyy")
        End If

        ' tipo selects orders by the first character of the order number: 0 excludes numbers
        ' starting with P, 1 keeps only those, and 2 adds no condition.
        Select Case tipo
            Case 0
                TextoBuscaArt = " and (LEFT(Pedidos.NPedido, 1) <> 'P')"
            Case 1
                TextoBuscaArt = " and (LEFT(Pedidos.NPedido, 1) = 'P')"
            Case 2
                TextoBuscaArt = ""
        End Select

        ' The sorter is removed before filling so the ListView does not reorder rows as they are
        ' added. Every SubItems.Add targets Items(Count - 1), which is the new item only while no
        ' sorting happens.
        TablaArt6.ListViewItemSorter = Nothing
        TablaArt6.Items.Clear()
        If chTallasColores6.Checked Then
            ' ImporteCoste is the average cost of the matching cost rows times the quantity sold.
            ' For example, 5 units sold for 100 at an average cost of 12 gives a cost of 60 and a
            ' profit of 40. Order lines with no PreciosCosteArticulos row count as cost 0 and still
            ' take part in the average.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia2, Articulos.Referencia,ArticulosPedidos.Talla,ArticulosPedidos.Color, Articulos.NArticulo, ISNULL(SUM(ArticulosPedidos.Importe), 0) AS Imp, ISNULL(SUM(ArticulosPedidos.Cantidad), 0)  AS Cant ,AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(ArticulosPedidos.Cantidad), 0) AS ImporteCoste " & _
" FROM ArticulosPedidos INNER JOIN  Pedidos ON ArticulosPedidos.NPedido = Pedidos.NPedido INNER JOIN  Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo LEFT OUTER JOIN Clientes On Pedidos.NCliente=Clientes.NCliente " & _
" LEFT OUTER JOIN  PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=ArticulosPedidos.NArticulo And PreciosCosteArticulos.Talla=ArticulosPedidos.Talla and PreciosCosteArticulos.Color=ArticulosPedidos.Color " & _
" WHERE  1=1 " & TextoBuscaArt & "" & BuscaArt2 & BuscaColor & BuscaTalla & BuscaEnt & BuscaClt3 & _
" GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia2, Articulos.Referencia,ArticulosPedidos.Talla,ArticulosPedidos.Color Order By NArticulo", Datos3)
            ' An empty result leaves the list empty and all three totals at 0.
            If Datos3.Tables(0).Rows.Count > 0 Then

                For Each DFila As DataRow In Datos3.Tables(0).Rows
                    ' Column order is number, Referencia, Referencia2, name, size, colour,
                    ' quantity, amount and profit. The chTallasColores6 handler relies on size and
                    ' colour being at indexes 4 and 5.
                    TablaArt6.Items.Add(ExtraeCampo(DFila("NArticulo"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(ExtraeCampo(DFila("Referencia"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(ExtraeCampo(DFila("Referencia2"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(ExtraeCampo(DFila("Nombre"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(ExtraeCampo(DFila("Talla"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(ExtraeCampo(DFila("Color"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DFila("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DFila("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    ' Profit per row is Imp minus ImporteCoste. For example, an amount of 250 with
                    ' a cost of 180 shows 70.
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DFila("Imp"), 0, "dd/MM/yy") - ExtraeCampo(DFila("ImporteCoste"), 0, "dd/MM/yy"), "#,##0.00"))
                    Cant = Cant + ExtraeCampo(DFila("Cant"), 0, "dd/MM/yy")
                    Imp = Imp + ExtraeCampo(DFila("Imp"), 0, "dd/MM/yy")
                    ' The totals add up exactly the values shown in the rows, so the profit label
                    ' equals the sum of the profit column.
                    Benef = Benef + ExtraeCampo(DFila("Imp"), 0, "dd/MM/yy") - ExtraeCampo(DFila("ImporteCoste"), 0, "dd/MM/yy")

                Next
            End If

        Else
            ' Rows are grouped by article only, yet the cost join still matches size and colour.
            ' AVG therefore mixes the cost rows of every size and colour sold: costs of 10 and 14
            ' for two sizes average to 12 before being multiplied by the total quantity.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia2, Articulos.Referencia, Articulos.NArticulo, ISNULL(SUM(ArticulosPedidos.Importe), 0) AS Imp, ISNULL(SUM(ArticulosPedidos.Cantidad), 0)  AS Cant ,AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(ArticulosPedidos.Cantidad), 0) AS ImporteCoste " & _
" FROM ArticulosPedidos INNER JOIN  Pedidos ON ArticulosPedidos.NPedido = Pedidos.NPedido INNER JOIN  Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo LEFT OUTER JOIN Clientes On Pedidos.NCliente=Clientes.NCliente " & _
" LEFT OUTER JOIN  PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=ArticulosPedidos.NArticulo And PreciosCosteArticulos.Talla=ArticulosPedidos.Talla and PreciosCosteArticulos.Color=ArticulosPedidos.Color " & _
" WHERE   1=1 " & TextoBuscaArt & "" & BuscaEnt & BuscaArt2 & BuscaColor & BuscaTalla & BuscaClt3 & _
" GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia2, Articulos.Referencia Order By NArticulo", Datos3)

            If Datos3.Tables(0).Rows.Count > 0 Then


                For Each DFila As DataRow In Datos3.Tables(0).Rows

                    TablaArt6.Items.Add(ExtraeCampo(DFila("NArticulo"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(ExtraeCampo(DFila("Referencia"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(ExtraeCampo(DFila("Referencia2"), "", "dd/MM/yy"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(ExtraeCampo(DFila("Nombre"), "", "dd/MM/yy"))

                    ' Two blank subitems keep quantity, amount and profit at indexes 6 to 8 in
                    ' both modes.
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add("")
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add("")
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DFila("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DFila("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt6.Items(TablaArt6.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DFila("Imp"), 0, "dd/MM/yy") - ExtraeCampo(DFila("ImporteCoste"), 0, "dd/MM/yy"), "#,##0.00"))
                    Cant = Cant + ExtraeCampo(DFila("Cant"), 0, "dd/MM/yy")
                    Imp = Imp + ExtraeCampo(DFila("Imp"), 0, "dd/MM/yy")
                    Benef = Benef + ExtraeCampo(DFila("Imp"), 0, "dd/MM/yy") - ExtraeCampo(DFila("ImporteCoste"), 0, "dd/MM/yy")

                Next
            End If
        End If
        ' The sorter is restored only after all rows are complete.
        TablaArt6.ListViewItemSorter = OrdenarFilas
        lbTotalCant6.Text = Format(Cant, "#,##0.00")
        lbTotalImp6.Text = Format(Imp, "#,##0.00")
        lbTotalBenef2.Text = Format(Benef, "#,##0.00")
    End Sub

    ''' <summary>
    ''' The hidden text box keeps its value, but Button5_Click ignores it while the box is
    ''' unchecked. Focus lets the user type at once.
    ''' </summary>
    Private Sub chNombre6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombre6.CheckedChanged
        If chNombre6.Checked Then
            txtArticulo6.Visible = True
            btnBuscar6.Visible = True
            txtArticulo6.Focus()
        Else
            txtArticulo6.Visible = False
            btnBuscar6.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The finder is modal, and an empty Codigo means nothing was chosen, so the text is left as it
    ''' was. The name is stored, not the code, because the filter matches Articulos.Nombre.
    ''' </summary>
    Private Sub btnBuscar6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar6.Click
        Dim Buscador As New dlgBuscadorArticulos
        Buscador.Owner = Me
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            txtArticulo6.Text = Buscador.Nombre
        End If
    End Sub

    ''' <summary>
    ''' The labels and both date pickers appear together. Their values are read only while chFecha6
    ''' is checked.
    ''' </summary>
    Private Sub chFecha6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha6.CheckedChanged
        If chFecha6.Checked Then
            Label32.Visible = True
            Label31.Visible = True
            dtDesde6.Visible = True
            dtHasta6.Visible = True
        Else
            Label32.Visible = False
            Label31.Visible = False
            dtDesde6.Visible = False
            dtHasta6.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Width 0 hides the size and colour columns without removing them, so subitem indexes stay the
    ''' same in both modes. Width 80 shows them again.
    ''' </summary>
    Private Sub chTallasColores6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTallasColores6.CheckedChanged
        If chTallasColores6.Checked Then
            TablaArt6.Columns.Item(4).Width = 80
            TablaArt6.Columns.Item(5).Width = 80
        Else
            TablaArt6.Columns.Item(4).Width = 0
            TablaArt6.Columns.Item(5).Width = 0
        End If
    End Sub
    ''' <summary>
    ''' With empty text, Enter opens the finder. Otherwise it takes the first article whose number
    ''' contains the typed text, in NArticulo order: typing 12 when 0120 and 1200 exist picks 0120.
    ''' When nothing matches, both the code and the name are cleared.
    ''' </summary>
    Private Sub txtArticulo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtArticulo.KeyDown
        Select Case e.KeyCode
            Case Is = Keys.Enter
                If txtArticulo.Text = "" Then
                    Dim Buscador As New dlgBuscadorArticulos
                    Buscador.Owner = Me
                    Buscador.ShowDialog()
                    If Buscador.Codigo <> "" Then
                        txtArticulo.Text = Buscador.Codigo
                        lblNombre.Text = Buscador.Nombre
                    End If
                Else
                    Dim Datos As New DataSet
                    ' Quotes are doubled so the typed text cannot end the literal early.
                    ConsultaSQL("Select NArticulo,Nombre From Articulos Where NArticulo like '%" & Replace(txtArticulo.Text, "'", "''") & "%' order by NArticulo", Datos)
                    If Datos.Tables(0).Rows.Count > 0 Then
                        txtArticulo.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                        lblNombre.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    Else
                        txtArticulo.Text = ""
                        lblNombre.Text = ""
                    End If
                End If
        End Select
    End Sub

    Private Sub txtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Same show, hide and focus rule as chNombre6, for the manufacturing tab's name filter.
    ''' </summary>
    Private Sub chNombreFab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNombreFab.CheckedChanged
        If chNombreFab.Checked Then
            txtArticuloFab.Visible = True
            btnBuscarFab.Visible = True
            txtArticuloFab.Focus()
        Else
            txtArticuloFab.Visible = False
            btnBuscarFab.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Works like btnBuscar6 and stores the chosen article's name, leaving the text unchanged if
    ''' nothing was picked.
    ''' </summary>
    Private Sub btnBuscarFab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFab.Click
        Dim Buscador As New dlgBuscadorArticulos
        Buscador.Owner = Me
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            txtArticuloFab.Text = Buscador.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Shows the manufacturing date labels and pickers only while this box is checked.
    ''' </summary>
    Private Sub chFechaFab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaFab.CheckedChanged
        If chFechaFab.Checked Then
            Label40.Visible = True
            Label41.Visible = True
            dtDesdeFab.Visible = True
            dtHastaFab.Visible = True
        Else
            Label40.Visible = False
            Label41.Visible = False
            dtDesdeFab.Visible = False
            dtHastaFab.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Width 0 hides columns 3 and 4 of TablaFab while keeping their positions, and width 80 shows
    ''' them.
    ''' </summary>
    Private Sub chTallasColoresFab_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTallasColoresFab.CheckedChanged
        If chTallasColoresFab.Checked Then
            TablaFab.Columns.Item(3).Width = 80
            TablaFab.Columns.Item(4).Width = 80
        Else
            TablaFab.Columns.Item(3).Width = 0
            TablaFab.Columns.Item(4).Width = 0
        End If
    End Sub

End Class
