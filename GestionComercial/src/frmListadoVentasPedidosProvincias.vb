''' <summary>
''' Builds an order sales listing grouped by province, with one tree node per province holding one
''' child row per client, and prints it as a summary or a detailed report. The filter checkboxes and
''' the search dialogs fill text boxes and labels. RedibujaTabla turns the checked filters into a
''' SQL WHERE fragment and loads per-client totals into dtVentasProvincias. It then derives
''' per-province totals into dtGruposProvincias and rebuilds the TreeGrid from both tables. Clicking
''' a column header changes OrdenDatos/OrdenDatosGrupos and redraws. Printing reads the two tables
''' as left by the last redraw, so Filtrar has to run before Imprimir has anything to print.
''' </summary>
Public Class frmListadoVentasPedidosProvincias
    Dim Filtro As String
    Dim Filtro2 As String
    ''' <summary>
    ''' SQL ORDER BY text for client rows, also reused as the DataView sort. It starts descending by
    ''' amount and is changed only by header clicks.
    ''' </summary>
    Dim OrdenDatos As String = "BaseImponible DESC"
    ''' <summary>
    ''' Sort text for the province rows. It is kept paired with OrdenDatos so both tree levels sort
    ''' on the same criterion.
    ''' </summary>
    Dim OrdenDatosGrupos As String = "BaseImponible DESC"
    ''' <summary>
    ''' One row per client and province with the summed BaseImponible, reloaded on every redraw and
    ''' read again by the detailed print.
    ''' </summary>
    Dim dtVentasProvincias As New DataTable
    ''' <summary>
    ''' Province totals derived from dtVentasProvincias, replaced as a whole on every redraw and
    ''' used by both print modes.
    ''' </summary>
    Dim dtGruposProvincias As New DataTable

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoVentasPedidosProvincias_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' This runs on every resize, so the control box stays hidden whatever state the window is
        ' brought to.
        Me.ControlBox = False
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If
    End Sub

    Private Sub chTipoCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTipoCliente.CheckedChanged
        If chTipoCliente.Checked = True Then
            pTipoCliente.Visible = True
        Else
            pTipoCliente.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlg.Cargar = True
        dlg.ShowDialog()

        ' An empty Codigo means the dialog closed without a choice. The name, not the code, is
        ' copied because the client filter matches on name with LIKE.
        If Not dlg.Codigo = "" Then
            txtCliente.Text = dlg.Nombre
        End If
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked = True Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label4.Visible = True
            Label2.Visible = True
            dtDesde.Focus()
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label4.Visible = False
            Label2.Visible = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.TiposClientes
        dlg.ShowDialog()

        ' Only a numeric code counts as a selection. Tag keeps the code used by the SQL filter,
        ' while the two labels show code and name.
        If IsNumeric(dlg.Codigo) Then
            lbNtipoCliente.Tag = dlg.Codigo
            lbNtipoCliente.Text = dlg.Codigo
            lbTipoCliente.Text = dlg.Nombre
        End If
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
    End Sub

    Private Sub chRepresentante_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked = True Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If
    End Sub

    Private Sub btnBuscarRepresentante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlg.ShowDialog()

        If Not dlg.Codigo = "" Then
            txtRepresentante.Text = dlg.Nombre
        End If
    End Sub

    Private Sub chSubagente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chSubagente.CheckedChanged
        If chSubagente.Checked = True Then
            txtSubagente.Visible = True
            btnSubagente.Visible = True
            txtSubagente.Focus()
        Else
            txtSubagente.Visible = False
            btnSubagente.Visible = False
        End If
    End Sub

    Private Sub btnSubagente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubagente.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlg.ShowDialog()

        If Not dlg.Codigo = "" Then
            txtSubagente.Text = dlg.Nombre
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFiltrar.Click
        RedibujaTabla()
    End Sub

    Private Sub RedibujaTabla()
        Dim SQL As String = "" 'Consulta que realizaremos en la Base de Datos
        Dim SQLWHERE As String
        Dim Pais As String, Provincia As String, Codigo As String, Cliente As String, FechaIni As String
        Dim Representante As String, Subagente As String, TipoCliente As String

        ' DoEvents lets the wait label paint before the query blocks the UI thread.
        lbEspera.Visible = True
        Application.DoEvents()

        'Modificamos el Filtro que nos afecta a todos los datos
        If chCliente.Checked Then
            ' Doubling single quotes keeps the typed text inside the SQL literal. The collation
            ' makes the match case- and accent-insensitive, and the % on both sides allows partial
            ' names, so "gar" finds "García".
            Cliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            Cliente = ""
        End If

        If chFechaInicio.Checked = True Then
            ' BETWEEN includes both ends. The dates are sent as dd/MM/yyyy text literals.
            FechaIni = " AND Pedidos.FechaPedido BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            FechaIni = ""
        End If

        If chCodigo.Checked = True Then
            ' The order number is matched as a substring. "12" matches orders 12, 112 and 1203.
            Codigo = " AND Pedidos.NPedido LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            Codigo = ""
        End If
        If chRepresentante.Checked Then
            Representante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
        Else
            Representante = ""
        End If

        If chTipoCliente.Checked = True Then
            ' With the checkbox on but no type picked (empty label), no condition is added and all
            ' types pass. When a type is picked, the code stored in Tag is compared.
            TipoCliente = IIf(lbNtipoCliente.Text <> "", " AND Clientes.NTipoCliente='" & lbNtipoCliente.Tag & "'", "")
        Else
            TipoCliente = ""
        End If

        If chSubagente.Checked Then
            ' The subagent is the client's second representative, joined as Representantes_1. The
            ' order's own representative is the one matched above.
            Subagente = " AND Representantes_1.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtSubagente.Text, "'", "''") & "%'"
        Else
            Subagente = ""
        End If

        If ckPais.Checked Then
            ' The province condition is applied only while the country is also checked, because
            ' its combo lists only provinces of the chosen country.
            Pais = " AND Clientes.NPais='" & cbPais.SelectedValue & "'"
            If ckProvincia.Checked Then
                Provincia = " AND Clientes.NProvincia='" & cbProvincia.SelectedValue & "'"
            Else
                Provincia = ""
            End If
        Else
            Pais = ""
            Provincia = ""
        End If

        ' Each fragment starts with " AND", so any mix of them appends cleanly after "WHERE 1=1".
        ' With nothing checked the filter is empty and every order is listed.
        Filtro = TipoCliente & FechaIni & Cliente & Codigo & Representante & Subagente & Pais & Provincia

        ' The inner joins drop orders whose client has no matching country or province row. The
        ' left joins keep orders with no representative or subagent. The tie-break columns after
        ' OrdenDatos give rows with equal amounts a stable order.
        SQL = "SELECT  Clientes.NPais, Clientes.NProvincia, Provincias.Nombre as NombreProvincia, " & _
            "Pedidos.NCliente, Clientes.Nombre AS NombreCliente, " & _
            "SUM(CAST(Pedidos.BaseImponible AS DECIMAL(12, 2))) AS BaseImponible" & _
            " FROM Pedidos INNER JOIN" & _
            " Clientes ON Pedidos.NCliente=Clientes.NCliente INNER JOIN" & _
            " Paises ON Clientes.NPais=Paises.Codigo INNER JOIN" & _
            " Provincias ON Clientes.NPais=Provincias.NPais AND Clientes.NProvincia=Provincias.Codigo LEFT OUTER JOIN" & _
            " Representantes ON Pedidos.NRepresentante=Representantes.NRepresentante LEFT OUTER JOIN" & _
            " Representantes AS Representantes_1 ON Clientes.NRepresentante2 = Representantes_1.NRepresentante" & _
            " WHERE 1=1 " & _
            Filtro & _
            " GROUP BY Clientes.NPais, Clientes.NProvincia, Provincias.Nombre, Pedidos.NCliente, Clientes.Nombre" & _
            " ORDER BY " & OrdenDatos & ",NombreProvincia,NPais,NProvincia"

        ConsultaSQL(SQL, dtVentasProvincias, -1)

        ' This view over the detail rows is reused later with a RowFilter per province, so its
        ' sort decides the order of each province's children.
        Dim dw As New DataView(dtVentasProvincias)
        dw.Sort = OrdenDatos & ",NombreProvincia,NPais,NProvincia"
        ' ToTable(True, ...) keeps one row per distinct country/province, giving one future group
        ' node per province.
        Dim dtGrupos As DataTable = dw.ToTable(True, "NPais", "NProvincia", "NombreProvincia")

        dtGrupos.Columns.Add(New DataColumn("BaseImponible", GetType(Decimal)))

        For Each row As DataRow In dtGrupos.Rows
            ' Each province total is the sum of its client rows. For example, clients at 100.00
            ' and 250.50 give the province 350.50.
            row("BaseImponible") = ExtraeCampo(dtVentasProvincias.Compute("SUM(BaseImponible)", "NPais='" & ExtraeCampo(row("NPais"), "", "dd/MM/yy") & "' AND NProvincia='" & ExtraeCampo(row("NProvincia"), "", "dd/MM/yy") & "'"), 0, "dd/MM/yy")
        Next
        ' The groups are re-sorted by OrdenDatosGrupos, so provinces can be ordered by their own
        ' total rather than by their first client's position.
        Dim dt1 As DataTable = New DataView(dtGrupos, "", OrdenDatosGrupos & ",NombreProvincia,NPais,NProvincia", DataViewRowState.CurrentRows).ToTable()

        dtGruposProvincias = dt1

        ' The tree is cleared before rebuilding so each redraw starts empty.
        TreeGrid.Nodes.Clear()

        ' Add Group Nodes
        For Each row As DataRow In dtGruposProvincias.Rows

            ' This narrows the shared view to the current province's clients. The sort set earlier
            ' still applies.
            dw.RowFilter = "NPais='" & ExtraeCampo(row("NPais"), "", "dd/MM/yy") & "' AND NProvincia='" & ExtraeCampo(row("NProvincia"), "", "dd/MM/yy") & "'"

            ' Adding with the province name fills the first column of the group node.
            Dim Nodo As AdvancedDataGridView.TreeGridNode = TreeGrid.Nodes.Add(ExtraeCampo(row("NombreProvincia"), "", "dd/MM/yy"))

            GenerarNodoGrupo(Nodo, row, dw.ToTable)
        Next

        ' The grand total sums the client rows, so it equals the sum of the province totals. For
        ' example, 1234.5 is shown as 1,234.50 with the current culture's separators.
        lbTotalBase.Text = Format(ExtraeCampo(dtVentasProvincias.Compute("SUM(BaseImponible)", ""), 0, "dd/MM/yy"), "#,##0.00")

        lbEspera.Visible = False
    End Sub

    ''' <summary>
    ''' Fills a province node: it gets its total, a highlight colour, and one child per client row
    ''' of dtGrupo.
    ''' </summary>
    Private Sub GenerarNodoGrupo(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow, ByVal dtGrupo As DataTable)
        ' The cell is addressed by column name here and by column index in GenerarNodoCliente.
        ' Both reach the same BaseImponible column.
        Nodo.Cells(cBaseImponible.Name).Value = ExtraeCampo(Row("BaseImponible"), 0, "dd/MM/yy")

        Nodo.DefaultCellStyle.BackColor = Color.LightSteelBlue

        For Each fila As DataRow In dtGrupo.Rows
            ' Add Child Nodes
            Dim child As AdvancedDataGridView.TreeGridNode = Nodo.Nodes.Add(ExtraeCampo(fila("NombreCliente"), "", "dd/MM/yy"))

            GenerarNodoCliente(child, fila)
        Next
    End Sub

    ''' <summary>
    ''' Puts a client's summed amount into the amount column of its child node. The name is already
    ''' set when the node is added.
    ''' </summary>
    Private Sub GenerarNodoCliente(ByRef Nodo As AdvancedDataGridView.TreeGridNode, ByVal Row As DataRow)

        Nodo.Cells(cBaseImponible.Index).Value = ExtraeCampo(Row("BaseImponible"), 0, "dd/MM/yy")

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim Condiciones As String, rpt As Object, dsInf As DataSetImp, bResumen As Boolean, dlg As dlgTipoImpresionAgrupacion

        ' The table has no columns until a first query has filled it, so printing before filtering
        ' does nothing.
        If dtVentasProvincias.Columns.Count <= 0 Then
            Exit Sub
        End If

        dsInf = New DataSetImp
        bResumen = False

        dlg = New dlgTipoImpresionAgrupacion
        ' Cancelling the print-type dialog aborts the print. The summary radio button selects the
        ' province-only report.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            bResumen = dlg.rbResumenGrupos.Checked
        Else
            Exit Sub
        End If

        ' The conditions text for the report header is built from the controls as they are now,
        ' not as they were at the last filter.
        If chCliente.Checked Then
            Condiciones = "Cliente: '" & txtCliente.Text & "'" & vbNewLine
        Else
            Condiciones = "Cliente: <Todos>" & vbNewLine
        End If

        If chFechaInicio.Checked = True Then
            Condiciones = Condiciones & "Fecha: desde '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' hasta '" & Format(dtHasta.Value, "dd/MM/yyyy") & "'" & vbNewLine
        Else
            Condiciones = Condiciones & "Fecha: <Todas>" & vbNewLine
        End If

        If chCodigo.Checked = True Then
            Condiciones = Condiciones & "Nº Pedido: '" & txtCodigo.Text & "'" & vbNewLine
        End If
        If chRepresentante.Checked Then
            Condiciones = Condiciones & "Representante: '" & txtRepresentante.Text & "'" & vbNewLine
        End If
        If chTipoCliente.Checked Then
            Condiciones = Condiciones & "Tipo de Cliente: '" & lbNtipoCliente.Text & "'" & vbNewLine
        End If
        If chSubagente.Checked Then
            Condiciones = Condiciones & "Subagente: '" & txtSubagente.Text & "'" & vbNewLine
        End If
        If ckPais.Checked Then
            Condiciones = Condiciones & "Pais: '" & cbPais.Text & "'" & vbNewLine
            If ckProvincia.Checked Then
                Condiciones = Condiciones & "Provincia: '" & cbProvincia.Text & "'" & vbNewLine
            End If
        End If

        ' Province rows are loaded in both modes. The summary report needs only these.
        For Each row As DataRow In dtGruposProvincias.Rows
            dsInf.EstVentasPedidosProvincias.AddEstVentasPedidosProvinciasRow(ExtraeCampo(row("NPais"), "", "dd/MM/yy"), _
                                                                              ExtraeCampo(row("NProvincia"), "", "dd/MM/yy"), _
                                                                              ExtraeCampo(row("NombreProvincia"), "", "dd/MM/yy"), _
                                     CDec(ExtraeCampo(row("BaseImponible"), "", "dd/MM/yy")))
        Next

        If bResumen Then
            rpt = New rptListadoVentasPedidosClientesProvinciasResumen
            dsInf.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas Por Provincias (Pedidos)", "", "", "", "", "")
        Else
            rpt = New rptListadoVentasPedidosClientesProvincias
            ' The detailed report also gets every client row, linked to its province through NPais
            ' and NProvincia.
            For Each row As DataRow In dtVentasProvincias.Rows
                dsInf.EstVentasPedidosProvinciasClientes.AddEstVentasPedidosProvinciasClientesRow(ExtraeCampo(row("NPais"), "", "dd/MM/yy"), _
                                                                                                  ExtraeCampo(row("NProvincia"), "", "dd/MM/yy"), _
                                                                                                  ExtraeCampo(row("NombreCliente"), "", "dd/MM/yy"), _
                                                                                                  CDec(ExtraeCampo(row("BaseImponible"), "", "dd/MM/yy")))
            Next

            dsInf.Condiciones2.AddCondiciones2Row(Condiciones, "Listado de Ventas Por Provincias Detallado (Pedidos)", "", "", "", "", "")
        End If

        ' rpt is declared As Object, so SetDataSource and Dispose are bound at run time on
        ' whichever report class was chosen.
        rpt.SetDataSource(dsInf)

        Dim frm As New dlgImprimir
        frm.Owner = Me
        frm.Impresora.ReportSource = rpt
        ' The viewer is modal, so the report is disposed only after the user closes it.
        frm.ShowDialog()
        frm.Dispose()
        rpt.Dispose()
    End Sub

    Private Sub frmListadoVentasPedidosProvincias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading the countries binds cbPais, which can raise SelectedIndexChanged and so also
        ' fill the provinces.
        CargarComboPaises()
    End Sub

    ''' <summary>
    ''' Reloads the province combo with the provinces of the selected country, ordered by name. It
    ''' then selects the first one if there are any.
    ''' </summary>
    Private Sub CargarComboProvincias()
        Dim dtMeses As New DataTable
        ConsultaSQL("SELECT Nombre, Codigo FROM Provincias WHERE NPais='" & ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy") & "' ORDER BY Nombre", dtMeses, -1)
        ' Value and display members are set before DataSource so the binding uses them as soon as
        ' it is assigned.
        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        cbProvincia.DataSource = dtMeses
        If cbProvincia.Items.Count > 0 Then
            cbProvincia.SelectedIndex = 0
        End If
    End Sub

    Private Sub CargarComboPaises()
        Dim dtMeses As New DataTable
        ConsultaSQL("SELECT Nombre, Codigo FROM Paises ORDER BY Nombre", dtMeses, -1)
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = dtMeses
        If cbPais.SelectedIndex > 0 Then
            cbPais.SelectedIndex = 0
        End If
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Tabla_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub TreeGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles TreeGrid.ColumnHeaderMouseClick
        Dim iColumn As Integer, bAlternarOrden As Boolean

        iColumn = e.ColumnIndex

        If iColumn = cProvinciaCliente.Index Then
            ' The toggle looks at the current OrdenDatos whatever column was last used. An
            ' ascending order becomes descending, and a descending or empty order becomes
            ' ascending. So from the default "BaseImponible DESC", a click on the amount header
            ' gives "BaseImponible".
            bAlternarOrden = InStr(OrdenDatos, " DESC") = 0 And OrdenDatos <> ""
            If bAlternarOrden Then
                ' The province column sorts groups by province name and children by client name.
                OrdenDatosGrupos = "NombreProvincia DESC"
                OrdenDatos = "NombreCliente DESC"
            Else
                OrdenDatosGrupos = "NombreProvincia"
                OrdenDatos = "NombreCliente"
            End If
        ElseIf iColumn = cBaseImponible.Index Then
            bAlternarOrden = InStr(OrdenDatos, " DESC") = 0 And OrdenDatos <> ""

            If bAlternarOrden Then
                OrdenDatosGrupos = "BaseImponible DESC"
                OrdenDatos = "BaseImponible DESC"
            Else
                OrdenDatosGrupos = "BaseImponible"
                OrdenDatos = "BaseImponible"
            End If
        End If

        ' The query runs again so the new ORDER BY and sort strings take effect.
        RedibujaTabla()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtSubagente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubagente.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()
    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Paises
        dlg.Cargar = True
        dlg.ShowDialog()

        If Not dlg.Codigo = "" Then
            ' Selecting the country by code, then reloading its provinces, keeps the province
            ' combo consistent with the country the dialog returned.
            cbPais.SelectedValue = dlg.Codigo
            CargarComboProvincias()
        End If
    End Sub

    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim dlg As New dlgBuscador

        ' The province search needs a country code, passed as NPais, so it is blocked until a
        ' country is selected.
        If cbPais.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Provincias
        dlg.NPais = cbPais.SelectedValue
        dlg.Cargar = True
        dlg.ShowDialog()

        If Not dlg.Codigo = "" Then
            cbProvincia.SelectedValue = dlg.Codigo
        End If
    End Sub

    Private Sub ckPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPais.CheckedChanged
        If ckPais.Checked = True Then
            PanelPais.Visible = True
        Else
            PanelPais.Visible = False
        End If
    End Sub

    Private Sub ckProvincia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckProvincia.CheckedChanged
        If ckProvincia.Checked = True Then
            PanelProvincia.Visible = True
        Else
            PanelProvincia.Visible = False
        End If
    End Sub

    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        TreeGrid.SelectAll()
    End Sub

    Private Sub CopiarSelecciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarSelecciónToolStripMenuItem.Click
        ' GetClipboardContent returns Nothing when no cells are selected, and in that case the
        ' clipboard is left untouched.
        Dim contenido As DataObject = TreeGrid.GetClipboardContent()
        If contenido IsNot Nothing Then
            Clipboard.SetDataObject(contenido)
        End If
    End Sub

    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbProvincia.SelectedIndexChanged

    End Sub
End Class
