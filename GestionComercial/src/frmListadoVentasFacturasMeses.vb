' Builds a yearly sales grid from invoice lines, with one row per client, representative, brand,
' category, article or family, one column per month and a Total column. Filtrar turns the checkbox
' filters, the chosen year and the `tipo` series mode into one pivoted SQL query. It loads the
' result into dtTablaCruzada, binds it to the grid Tabla and styles the total row and column.
' btnImprimir_Click copies that same table into the report dataset, so a printout shows whatever
' the last Filtrar produced and is empty before the first one. Ctrl+Alt+N cycles `tipo` and
' re-runs Filtrar; Load prepares the year, the series combo and the detail level but runs no
' query.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class frmListadoVentasFacturasMeses

    ''' <summary>
    ''' Result of the last Filtrar, replaced by a new table on every run; the print routine reads
    ''' its rows by position.
    ''' </summary>
    Dim dtTablaCruzada As New DataTable
    ''' <summary>
    ''' Series visibility mode used by Filtrar: 0 keeps series whose OcultarSerie is false or null,
    ''' 1 keeps only flagged series, and 2 applies no series condition.
    ''' </summary>
    Dim tipo As Integer = 0

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoVentasFacturasMeses_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each Ctrl+Alt+N advances `tipo` 0→1→2→0 and re-queries at once; the number of trailing
        ' quote marks in the title shows the current mode (one for 1, two for 2, none for 0).
        If e.Control And e.Alt And e.KeyCode = Keys.N Then
            Select Case tipo
                Case 0
                    Me.Text = "Listado de Ventas Anual (Facturas) '"
                    tipo = 1
                Case 1
                    Me.Text = "Listado de Ventas Anual (Facturas)  ''"
                    tipo = 2
                Case 2
                    Me.Text = "Listado de Ventas Anual (Facturas) "
                    tipo = 0
            End Select

            Filtrar()
        End If
    End Sub

    Private Sub frmListadoVentasFacturasMeses_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The caption buttons are removed again on every resize, leaving btnCerrar as the form's
        ' own close button.
        Me.ControlBox = False
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        ' Filtrar checks only the Checked state, so text left in a hidden box is ignored while the
        ' box is unchecked.
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        ' An empty Codigo means the dialog closed without a choice. Only the name is copied,
        ' because Filtrar matches clients by a LIKE on the name, so other clients whose names
        ' contain it are included too.
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlg.Cargar = True
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then txtCliente.Text = dlg.Nombre
        dlg.Dispose()
    End Sub

    Private Sub ckSerie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSerie.CheckedChanged
        If ckSerie.Checked Then
            cbSerie.Visible = True
            cbSerie.Focus()
        Else
            cbSerie.Visible = False
        End If
    End Sub

    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If
    End Sub

    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        ' Same pattern for representatives; the chosen name feeds the LIKE condition on
        ' Representantes.Nombre.
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then txtRepresentante.Text = dlg.Nombre
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Builds the WHERE fragments, the per-dimension select lists and the month pivot, then runs
    ''' the query and formats the grid; the total row is identified as the last row by the ORDER BY.
    ''' </summary>
    Private Sub Filtrar()
        Dim sSQL As String
        Dim Condiciones As String
        Dim Condiciones2 As String
        Dim CondicionesSeccion As String
        Dim CondicionSerieOcultar As String
        ' Case- and accent-insensitive substring match through the CP850_CI_AI collation; single
        ' quotes are doubled so a name like o'neil becomes 'o''neil' inside the literal.
        If chCliente.Checked Then
            Condiciones = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            Condiciones = ""
        End If
        If ckSerie.Checked Then
            ' Keeps invoices whose number starts with the selected series code; the join below
            ' also takes the series as the first character of NFactura.
            Condiciones2 = " AND Facturas.NFactura LIKE '" + cbSerie.SelectedValue + "%' "
        Else
            Condiciones2 = ""
        End If
        If chRepresentante.Checked Then
            CondicionesSeccion = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
        Else
            CondicionesSeccion = ""
        End If
        ' The year is quoted as text and compared with YEAR(Facturas.Fecha); the optional client,
        ' series and representative fragments each begin with AND, so they can simply be appended.
        Dim CondicionesSQL As String = "YEAR(Facturas.Fecha)='" _
                                    & udAño.Value.ToString() _
                                    & "' " _
                                    & Condiciones _
                                    & Condiciones2 _
                                    & CondicionesSeccion

        ' Referencia and Orden are hidden later; Orden is 1 only for the '-1' total row, so ORDER
        ' BY Orden places it last. The name column takes the combo's text as its header.
        Dim ParteCabecera As String = "pvt.Referencia, CASE pvt.Referencia WHEN '-1' THEN '1' ELSE '0' END as Orden, pvt.nombre as " + cbDetalle.Text + " "
        Dim FROM1 As String
        Dim FROM2 As String
        Dim FROM3 As String
        Dim JoinArticulos As String
        ' The index is shifted by one, so index 0 falls to -1 and reaches Case Else (Familia),
        ' index 1 maps to Cliente, and index 5 maps to Artículo. Load selects index 0, so Familia
        ' is the default detail.
        Select Case cbDetalle.SelectedIndex - 1
            Case 0 'Cliente
                ' Each dimension gets three select lists with the same amount expression, the line
                ' Importe scaled by (1 - DtoPPago/100) with nulls as zero. FROM1 tags rows with
                ' their month, FROM2 repeats them under month 0 to feed the Total column, and
                ' FROM3 relabels every row as '-1'/'Total' per month to form the bottom row.
                FROM1 = "Facturas.NCliente as Referencia, Clientes.Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                FROM2 = "Facturas.NCliente as Referencia, Clientes.Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                FROM3 = "'-1' as Referencia, 'Total' as Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                JoinArticulos = ""
            Case 1 'Representante
                FROM1 = "Facturas.NRepresentante as Referencia, Representantes.Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                FROM2 = "Facturas.NRepresentante as Referencia, Representantes.Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                FROM3 = "'-1' as Referencia, 'Total' as Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                JoinArticulos = ""
            Case 2 'Marca
                FROM1 = "Marcas.Referencia, Marcas.Marca as Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                FROM2 = "Marcas.Referencia, Marcas.Marca as Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                FROM3 = "'-1' as Referencia, 'Total' as Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                ' Outer joins keep invoice lines with no article or brand, which then group under
                ' a null reference and name.
                JoinArticulos = "LEFT OUTER JOIN Articulos ON DetalleFactura.NArticulo=Articulos.NArticulo " _
                                  & "LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMarca"
            Case 3 'Categoría
                FROM1 = "Categorias.Referencia, Categorias.Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                FROM2 = "Categorias.Referencia, Categorias.Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                FROM3 = "'-1' as Referencia, 'Total' as Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                JoinArticulos = "LEFT OUTER JOIN Articulos ON DetalleFactura.NArticulo=Articulos.NArticulo " _
                                  & "LEFT OUTER JOIN Categorias ON Articulos.NCategoria = Categorias.NCategoria"
            Case 4 'Artículo
                FROM1 = "Articulos.Referencia, Articulos.Referencia + ' - ' + Articulos.Nombre AS Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                FROM2 = "Articulos.Referencia, Articulos.Referencia + ' - ' + Articulos.Nombre AS Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                FROM3 = "'-1' as Referencia, 'Total' as Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                JoinArticulos = "LEFT OUTER JOIN Articulos ON DetalleFactura.NArticulo=Articulos.NArticulo "
            Case Else 'Familia
                FROM1 = "Familias.Referencia, Familias.Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                FROM2 = "Familias.Referencia, Familias.Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, 0 AS Mes"
                FROM3 = "'-1' as Referencia, 'Total' as Nombre, ISNULL(DetalleFactura.Importe,0) * (1 - (ISNULL(Facturas.DtoPPago,0)/100)) as Importe, MONTH(Facturas.Fecha) AS Mes"
                JoinArticulos = "LEFT OUTER JOIN Articulos ON DetalleFactura.NArticulo=Articulos.NArticulo " _
                                  & "LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia"
        End Select

        ' `tipo` only takes the values 0 to 2 (see the KeyDown cycle), so one of these three cases
        ' always sets the condition.
        Select Case tipo
            Case 0
                CondicionSerieOcultar = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'False'"
            Case 1
                CondicionSerieOcultar = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'True'"
            Case 2
                CondicionSerieOcultar = ""
        End Select

        Dim i As Integer
        Dim Columnas As String = ""

        ' For each month the text "01/mm/year" is implicitly converted to a Date so that Format
        ' "MMMM" yields the month name as the column alias; Columnas ends as "[1],...,[12], [0]".
        For i = 1 To 12
            Dim fecha As Date = "01/" & i.ToString("00") & "/" & udAño.Value.ToString()
            ParteCabecera = ParteCabecera + ", CAST([" _
                                        & i _
                                        & "] AS DECIMAL(10,2)) AS " _
                                        & fecha.ToString("MMMM") + " "
            Columnas = Columnas & "[" & i & "],"

        Next
        ' Pivot bucket 0 collects the FROM2 rows, so it is each row's yearly sum.
        ParteCabecera = ParteCabecera + ", CAST([0] AS DECIMAL(10,2)) AS Total"


        Columnas = Columnas + " [0]"

        ' The three UNION ALL branches share joins and WHERE and differ only in their select
        ' lists. Inner joins to SeriesFacturas and Clientes drop lines whose invoice series or
        ' client is not found. PIVOT sums Importe per Mes into columns 0 to 12.
        sSQL = "SELECT " + ParteCabecera _
            + " FROM (SELECT " & FROM1 + " " _
          & "FROM DetalleFactura INNER JOIN Facturas on DetalleFactura.NFactura=Facturas.NFactura " _
              & "INNER JOIN SeriesFacturas on Substring(Facturas.NFactura,1,1)=SeriesFacturas.Serie " _
              & "INNER JOIN Clientes on Facturas.NCliente=Clientes.NCliente " _
              & "LEFT OUTER JOIN Representantes on Facturas.NRepresentante=Representantes.NRepresentante " _
          & JoinArticulos & " " _
          & "WHERE " & CondicionesSQL _
          & CondicionSerieOcultar & " " _
          & "UNION ALL " _
          & "SELECT " & FROM2 & " " _
          & "FROM DetalleFactura INNER JOIN Facturas on DetalleFactura.NFactura=Facturas.NFactura " _
          & "INNER JOIN SeriesFacturas on Substring(Facturas.NFactura,1,1)=SeriesFacturas.Serie " _
          & "INNER JOIN Clientes on Facturas.NCliente=Clientes.NCliente " _
          & "LEFT OUTER JOIN Representantes on Facturas.NRepresentante=Representantes.NRepresentante " _
          & JoinArticulos & " " _
          & "WHERE " & CondicionesSQL _
          & CondicionSerieOcultar & " " _
          & "UNION ALL " _
          & "SELECT " & FROM3 & " " _
          & "FROM DetalleFactura INNER JOIN Facturas on DetalleFactura.NFactura=Facturas.NFactura " _
          & "INNER JOIN SeriesFacturas on Substring(Facturas.NFactura,1,1)=SeriesFacturas.Serie " _
          & "INNER JOIN Clientes on Facturas.NCliente=Clientes.NCliente " _
          & "LEFT OUTER JOIN Representantes on Facturas.NRepresentante=Representantes.NRepresentante " _
          & JoinArticulos & " " _
          & "WHERE " & CondicionesSQL _
          & CondicionSerieOcultar & " " _
          & ") p PIVOT ( SUM(Importe) FOR Mes IN ( " + Columnas + " ) ) AS pvt ORDER BY Orden,Nombre"


        ' The grid is unbound before the new table is built so that AutoGenerateColumns (set at
        ' Load) recreates the columns for the new result.
        Tabla.DataSource = Nothing
        dtTablaCruzada = New DataTable
        ModuloComun.ConsultaSQL(sSQL, dtTablaCruzada, -1)
        Tabla.DataSource = dtTablaCruzada

        ' Styling runs only when the expected layout came back: columns 0 and 1 are Referencia and
        ' Orden, column 2 is the name, and every later column is an amount.
        If Tabla.Columns.Count > 3 Then
            Tabla.Columns(0).Visible = False
            Tabla.Columns(1).Visible = False
            Tabla.Columns(2).Width = 300
            Tabla.Columns(2).DefaultCellStyle.BackColor = Color.LemonChiffon
            For Each columna As DataGridViewColumn In Tabla.Columns
                If columna.Index > 2 Then
                    columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    columna.DefaultCellStyle.Format = "#,###,##0.00"
                End If
            Next

            ' Estilo de la Última Fila
            If Tabla.Rows.Count > 1 Then
                ' After ORDER BY Orden the last row is the total row; with a single row it is not
                ' highlighted.
                Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
            End If

            ' FROM3 has no month 0 rows, so the pivot leaves the total row's Total null. It is
            ' filled with SUM(Total) over the table, which skips that null and so adds up only the
            ' detail rows.
            If Tabla.Columns.Count > 1 And Tabla.Rows.Count > 0 Then
                Tabla.Columns(Tabla.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
                dtTablaCruzada.Rows(dtTablaCruzada.Rows.Count - 1).Item("Total") = ModuloComun.ExtraeCampo(dtTablaCruzada.Compute("SUM(Total)", ""), 0, "dd/MM/yy")
            End If
        End If

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim rpt
        Dim rptdts As New DataSetImp
        Dim Condiciones As String = ""
        Dim frm As dlgImprimir

        ' Builds the report header text, one line per filter. Representative appears only when
        ' checked, and the `tipo` series mode is not listed.
        Condiciones = "Año de Facturación: '" + udAño.Value.ToString() + "'" & vbCrLf

        If ckSerie.Checked Then
            Condiciones = Condiciones + "Serie de Facturas: '" + CStr(cbSerie.SelectedValue) + "'" & vbCrLf
        Else
            Condiciones = Condiciones + "Serie de Facturas: <Todas>" & vbCrLf
        End If

        If chCliente.Checked Then
            Condiciones = Condiciones + "Cliente: '" + txtCliente.Text + "'" & vbCrLf
        Else
            Condiciones = Condiciones + "Cliente: <Todos>" & vbCrLf
        End If

        If chRepresentante.Checked Then
            Condiciones = Condiciones + "Representante: '" + txtRepresentante.Text + "'" & vbCrLf
        End If

        Condiciones = Condiciones + "Detallado Por: '" + cbDetalle.Text + "'" & vbCrLf

        rpt = New rptListadoVentasPedidosAnual

        ' Cargar Parámetros
        rptdts.Condiciones2.AddCondiciones2Row(Condiciones, _
                                              "Listado de Ventas Anual (Facturas)", _
                                              cbDetalle.Text, "", "", "", "")

        ' Cargar Datos Columnas
        For Each fila As DataRow In dtTablaCruzada.Rows
            ' The last row (the total row) is left out. The other rows are read by position: 2 is
            ' the name, 3 to 14 are January to December and 15 is Total, matching the column order
            ' Filtrar builds, so reordering that header shifts these fields.
            If dtTablaCruzada.Rows.IndexOf(fila) < dtTablaCruzada.Rows.Count - 1 Then
                Dim rowDts As DataSetImp.EstVentasPedidosAnualRow = rptdts.EstVentasPedidosAnual.NewRow
                rowDts.Referencia = ExtraeCampo(fila.Item("Referencia"), "", "dd/MM/yy")
                rowDts.Nombre = ExtraeCampo(fila.Item(2), "", "dd/MM/yy")
                rowDts.Enero = ExtraeCampo(fila.Item(3), Nothing, "dd/MM/yy")
                rowDts.Febrero = ExtraeCampo(fila.Item(4), Nothing, "dd/MM/yy")
                rowDts.Marzo = ExtraeCampo(fila.Item(5), Nothing, "dd/MM/yy")
                rowDts.Abril = ExtraeCampo(fila.Item(6), Nothing, "dd/MM/yy")
                rowDts.Mayo = ExtraeCampo(fila.Item(7), Nothing, "dd/MM/yy")
                rowDts.Junio = ExtraeCampo(fila.Item(8), Nothing, "dd/MM/yy")
                rowDts.Julio = ExtraeCampo(fila.Item(9), Nothing, "dd/MM/yy")
                rowDts.Agosto = ExtraeCampo(fila.Item(10), Nothing, "dd/MM/yy")
                rowDts.Septiembre = ExtraeCampo(fila.Item(11), Nothing, "dd/MM/yy")
                rowDts.Octubre = ExtraeCampo(fila.Item(12), Nothing, "dd/MM/yy")
                rowDts.Noviembre = ExtraeCampo(fila.Item(13), Nothing, "dd/MM/yy")
                rowDts.Diciembre = ExtraeCampo(fila.Item(14), Nothing, "dd/MM/yy")
                rowDts.Total = ExtraeCampo(fila.Item(15), Nothing, "dd/MM/yy")
                rptdts.EstVentasPedidosAnual.AddEstVentasPedidosAnualRow(rowDts)
            End If
        Next

        ' The report is bound to the filled dataset before the preview dialog is shown; both are
        ' disposed once the dialog closes.
        rpt.SetDataSource(rptdts)

        frm = New dlgImprimir
        frm.Owner = Me
        frm.Impresora.ReportSource = rpt
        frm.ShowDialog()
        frm.Dispose()
        rpt.Dispose()
    End Sub

    Private Sub frmListadoVentasFacturasMeses_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the series combo must be filled before use, and setting the detail index
        ' last leaves Familia selected. No query runs until the user filters.
        udAño.Value = Now.Year
        CargarCombos()
        cbDetalle.SelectedIndex = 0
        Tabla.AutoGenerateColumns = True
    End Sub

    Private Sub CargarCombos()
        Dim dtSerie As New DataTable

        ' The series code is both the display and the value, so cbSerie.SelectedValue is the
        ' prefix Filtrar matches against NFactura.
        dtSerie = clsFacturaSalida.CargarTablaSeries("")

        cbSerie.DataSource = dtSerie
        cbSerie.DisplayMember = "Serie"
        cbSerie.ValueMember = "Serie"

        ' The first series is preselected only when the list is not empty.
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Tabla_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        ' Both name boxes pass through FormatoTextBox with the same argument on every text change.
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        Tabla.SelectAll()
    End Sub

    Private Sub CopiarSelecciónToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        ' GetClipboardContent returns Nothing when no cells are selected, so the clipboard is only
        ' replaced when there is something to copy.
        Dim contenido As DataObject = Tabla.GetClipboardContent()
        If contenido IsNot Nothing Then
            Clipboard.SetDataObject(contenido)
        End If
    End Sub
End Class
