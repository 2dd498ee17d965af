' Builds and previews a report of ordered articles for the statistics dialog, totalling quantity,
' amount and margin per article. CargaComboColores fills the colour combo boxes with a placeholder
' at index 0 followed by "group - colour" items. ImprimirPedidos reads the filter controls and the
' tipo field, turns each active filter into an SQL fragment, and appends them after "WHERE 1=1".
' It then runs one of two grouped queries, per article or per article, size and colour. The rows
' and their totals go into a DataSetImp, which is shown in a modal dlgImprimir preview.
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects the order-number filter in ImprimirPedidos: 0 drops orders whose number starts with
    ''' "P", 1 keeps only those, and 2 keeps all of them.
    ''' </summary>
    Private tipo As Integer
    Friend WithEvents cbTallas6 As System.Windows.Forms.ComboBox
    Friend WithEvents txtArticulo6 As System.Windows.Forms.TextBox
    Friend WithEvents chNombre6 As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesde6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHasta6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chTallasColores6 As System.Windows.Forms.CheckBox
    Friend WithEvents chFecha6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbColoresFab As System.Windows.Forms.ComboBox
    Friend WithEvents txtNombre3 As System.Windows.Forms.TextBox
    Friend WithEvents chCliente3 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Fills all five colour combos with the same items, so an index means the same colour in each
    ''' one. Index 0 is always "&lt; NINGUNO &gt;", and ImprimirPedidos reads that index as "no
    ''' colour filter". The list ends with index 0 selected.
    ''' </summary>
    Private Sub CargaComboColores()
        cbColores.Items.Clear()
        cbColores2.Items.Clear()
        cbColores6.Items.Clear()
        cbColoresFab.Items.Clear()
        cbColoresBen.Items.Clear()
        Dim registros As New DataSet

        cbColores.Items.Add("< NINGUNO >")
        cbColores2.Items.Add("< NINGUNO >")
        cbColores6.Items.Add("< NINGUNO >")
        cbColoresFab.Items.Add("< NINGUNO >")
        cbColoresBen.Items.Add("< NINGUNO >")

        ' The LEFT OUTER JOIN keeps colours that have no group. Ordering by group and then by
        ' colour keeps the colours of each group together in the combo.
        ConsultaSQL("Select *,Nombre from Colores LEFT OUTER JOIN GruposColores ON Colores.NGrupoColores=GruposColores.NGrupoColores Order by Colores.NGrupoColores,Color", registros)
        For Each rw As DataRow In registros.Tables(0).Rows
            cbColores.Items.Add(ExtraeCampo(rw.Item("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(rw.Item("Color"), "", "dd/MM/yy"))
            cbColores2.Items.Add(ExtraeCampo(rw.Item("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(rw.Item("Color"), "", "dd/MM/yy"))
            cbColores6.Items.Add(ExtraeCampo(rw.Item("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(rw.Item("Color"), "", "dd/MM/yy"))
            cbColoresFab.Items.Add(ExtraeCampo(rw.Item("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(rw.Item("Color"), "", "dd/MM/yy"))
            cbColoresBen.Items.Add(ExtraeCampo(rw.Item("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(rw.Item("Color"), "", "dd/MM/yy"))
        Next
        cbColores.SelectedIndex = 0
        cbColores2.SelectedIndex = 0
        cbColores6.SelectedIndex = 0
        cbColoresFab.SelectedIndex = 0
        cbColoresBen.SelectedIndex = 0
    End Sub

    Private Sub dlgEstadisticas_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize hides the title-bar control box, so the dialog closes through btnCerrar.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub ImprimirPedidos()
        Dim registros As New DataSet
        Dim registro As DataRow
        Dim total As Double
        Dim cantTotal As Double
        Dim importeTotal As Double
        Dim condDatos As String
        Dim condEstado As String
        Dim condCliente As String
        Dim condColor As String
        Dim condTalla As String

        Dim desde As String
        Dim condArticulo As String

        ' The article-name filter applies only when the box is checked and the text is not empty.
        ' Doubling single quotes keeps the text inside the SQL literal. The CI_AI collation makes
        ' the match ignore case and accents, so "camisón" matches "CAMISON".
        If (chNombre6.Checked = True And txtArticulo6.Text <> "") Then
            condArticulo = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtArticulo6.Text.Replace("'", "''") & "%'"
        Else
            condArticulo = ""
        End If

        If cbColores6.SelectedIndex > 0 Then
            ' The colour is taken from the text after the first hyphen, so the "group - colour"
            ' item format built in CargaComboColores must be kept.
            condColor = " AND ArticulosPedidos.Color='" & cbColores6.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            condColor = ""
        End If

        ' Reads the size the same way as the colour, from the text after the first hyphen. For
        ' example, "G1 - XL" gives "XL".
        If cbTallas6.SelectedIndex > 0 Then
            condTalla = " AND ArticulosPedidos.Talla='" & cbTallas6.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else
            condTalla = ""
        End If

        ' Unlike the article filter, this one applies whenever the box is checked, even with empty
        ' text. LIKE '%%' then matches every customer name that is not NULL.
        If (chCliente3.Checked = True) Then
            condCliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtNombre3.Text.Replace("'", "''") & "%'"
        Else
            condCliente = ""
        End If

        ' Any other value of tipo leaves condEstado unassigned. Concatenating it then adds
        ' nothing, so the query is not filtered by order number.
        Select Case tipo
            Case 0
                condEstado = " and (LEFT(Pedidos.NPedido, 1) <> 'P')"
            Case 1
                condEstado = " and (LEFT(Pedidos.NPedido, 1) = 'P')"
            Case 2
                condEstado = ""
        End Select

        ' BETWEEN includes both end dates. When the box is unchecked, condDatos stays Nothing and
        ' adds nothing to the WHERE clause. In that case the report heading is only the generic
        ' text.
        If chFecha6.Checked Then
            condDatos = " AND Pedidos.FechaEntrega BETWEEN '" & Format(dtDesde6.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta6.Value, "dd/MM/yyyy") & "' "
            desde = "Articulos pedidos para entregar entre " & Format(dtDesde6.Value, "dd/MM/yyyy") & " y " & Format(dtHasta6.Value, "dd/MM/yyyy")
        Else
            desde = "Articulos pedido"
        End If

        If chTallasColores6.Checked = False Then
            ' ImporteCoste is the average cost price of the matching cost rows times the quantity
            ' ordered. For example, costs 4 and 6 average 5, and 10 units give 50. Items with no
            ' PreciosCosteArticulos row count at zero cost.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia,Articulos.Referencia2, Articulos.NArticulo, ISNULL(SUM(ArticulosPedidos.Importe), 0) AS Imp, ISNULL(SUM(ArticulosPedidos.Cantidad), 0)  AS Cant ,AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(ArticulosPedidos.Cantidad), 0) AS ImporteCoste " _
                    & " FROM ArticulosPedidos INNER JOIN " _
                    & " Pedidos ON ArticulosPedidos.NPedido = Pedidos.NPedido INNER JOIN " _
                    & " Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo " _
                    & " LEFT OUTER JOIN " _
                      & "Clientes On Pedidos.NCliente=Clientes.NCliente " _
                      & " LEFT OUTER JOIN " _
                      & " PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=ArticulosPedidos.NArticulo And PreciosCosteArticulos.Talla=ArticulosPedidos.Talla and PreciosCosteArticulos.Color=ArticulosPedidos.Color " _
                    & " WHERE   1=1 " & condEstado & "" & condDatos & condArticulo & condColor & condTalla & condCliente & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia,Articulos.Referencia2 Order By NArticulo", registros)
            ' When the query returns no rows, no report or message is shown.
            If registros.Tables(0).Rows.Count > 0 Then
                Dim miDataSet As New DataSetImp
                For Each registro In registros.Tables(0).Rows

                    ' The margin column is Imp minus ImporteCoste. For example, 80 sold with a
                    ' cost of 50 gives 30. The argument order must match the Listado columns
                    ' expected by listadoFacturacionArticulo, and the unused columns are left
                    ' empty.
                    miDataSet.Listado.AddListadoRow(ExtraeCampo(registro.Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(registro.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(registro.Item("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(registro.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(registro.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"), ExtraeCampo(registro.Item("Referencia2"), "", "dd/MM/yy"), Format(ExtraeCampo(registro.Item("Imp"), 0, "dd/MM/yy") - ExtraeCampo(registro.Item("ImporteCoste"), 0, "dd/MM/yy"), "#,##0.00"), "", "", "", "", "", "", "", False, 0)
                    ' The three running totals feed the CondicionesListado row. total adds up the
                    ' per-row margins, so it equals importeTotal minus the summed costs.
                    cantTotal += ExtraeCampo(registro.Item("Cant"), 0, "dd/MM/yy")
                    importeTotal += ExtraeCampo(registro.Item("Imp"), 0, "dd/MM/yy")
                    total = total + ExtraeCampo(registro.Item("Imp"), 0, "dd/MM/yy") - ExtraeCampo(registro.Item("ImporteCoste"), 0, "dd/MM/yy")

                Next
                ' One CondicionesListado row carries the heading text and the formatted totals
                ' that the report prints once.
                miDataSet.CondicionesListado.AddCondicionesListadoRow(desde, Format(cantTotal, "#,##0.00"), Format(importeTotal, "#,##0.00"), Format(total, "#,##0.00"), "")
                ' Owner ties the preview to this dialog. ShowDialog blocks until the preview
                ' closes, and only then are the form and the report disposed.
                Dim formImprimir As New dlgImprimir
                formImprimir.Owner = Me
                Dim miListado As New listadoFacturacionArticulo
                miListado.SetDataSource(miDataSet)
                formImprimir.Impresora.ReportSource = miListado
                formImprimir.Impresora.Refresh()
                formImprimir.ShowDialog()
                formImprimir.Dispose()
                miListado.Dispose()
            End If
        Else

            ' Adding Talla and Color to the GROUP BY gives one row per article, size and colour.
            ' Each row's cost average then covers only the cost rows for that exact combination.
            ConsultaSQL(" SELECT Articulos.Nombre, Articulos.Referencia,Articulos.Referencia2,ArticulosPedidos.Talla,ArticulosPedidos.Color, Articulos.NArticulo, ISNULL(SUM(ArticulosPedidos.Importe), 0) AS Imp, ISNULL(SUM(ArticulosPedidos.Cantidad), 0)  AS Cant ,AVG(IsNull(PreciosCosteArticulos.PrecioCoste,0))*ISNULL(SUM(ArticulosPedidos.Cantidad), 0) AS ImporteCoste " _
                     & " FROM ArticulosPedidos INNER JOIN " _
                     & " Pedidos ON ArticulosPedidos.NPedido = Pedidos.NPedido INNER JOIN " _
                     & " Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo " _
                    & " LEFT OUTER JOIN " _
                      & "Clientes On Pedidos.NCliente=Clientes.NCliente " _
                    & " LEFT OUTER JOIN " _
                    & " PreciosCosteArticulos ON PreciosCosteArticulos.NArticulo=ArticulosPedidos.NArticulo And PreciosCosteArticulos.Talla=ArticulosPedidos.Talla and PreciosCosteArticulos.Color=ArticulosPedidos.Color " _
                    & " WHERE   1=1 " & condEstado & "" & condDatos & condArticulo & condColor & condTalla & condCliente & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia,Articulos.Referencia2,ArticulosPedidos.Talla,ArticulosPedidos.Color Order By NArticulo", registros)
            If registros.Tables(0).Rows.Count > 0 Then
                Dim miDataSet As New DataSetImp
                For Each registro In registros.Tables(0).Rows

                    ' Here Talla and Color take the positions that hold Referencia2 and the margin
                    ' in the per-article row. Everything after them shifts right to fit the column
                    ' layout of listadoFacturasTallaColor.
                    miDataSet.Listado.AddListadoRow(ExtraeCampo(registro.Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(registro.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(registro.Item("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(registro.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(registro.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"), ExtraeCampo(registro.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(registro.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(registro.Item("Referencia2"), "", "dd/MM/yy"), Format(ExtraeCampo(registro.Item("Imp"), 0, "dd/MM/yy") - ExtraeCampo(registro.Item("ImporteCoste"), 0, "dd/MM/yy"), "#,##0.00"), "", "", "", "", "", False, 0)
                    cantTotal += ExtraeCampo(registro.Item("Cant"), 0, "dd/MM/yy")
                    importeTotal += ExtraeCampo(registro.Item("Imp"), 0, "dd/MM/yy")
                    total = total + ExtraeCampo(registro.Item("Imp"), 0, "dd/MM/yy") - ExtraeCampo(registro.Item("ImporteCoste"), 0, "dd/MM/yy")

                Next
                ' The totals are built the same way as in the per-article branch, but over the
                ' size and colour rows.
                miDataSet.CondicionesListado.AddCondicionesListadoRow(desde, Format(cantTotal, "#,##0.00"), Format(importeTotal, "#,##0.00"), Format(total, "#,##0.00"), "")
                Dim formImprimir As New dlgImprimir
                formImprimir.Owner = Me
                ' The same preview flow as the per-article branch, using the size and colour
                ' report layout.
                Dim miListado As New listadoFacturasTallaColor
                miListado.SetDataSource(miDataSet)
                formImprimir.Impresora.ReportSource = miListado
                formImprimir.Impresora.Refresh()
                formImprimir.ShowDialog()
                formImprimir.Dispose()
                miListado.Dispose()
            End If
        End If

    End Sub

End Class
