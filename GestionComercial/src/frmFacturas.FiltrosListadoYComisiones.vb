' These are event handlers for the invoice list form. Filter checkboxes and text boxes show or
' hide their inputs and call InicializaTimer, and the timer's tick calls RedibujaTabla, so each
' filter change redraws the grid once. In the archived view (Archivado true), filter edits
' schedule nothing, and btnFiltrar is what refreshes. ImprimirFacturas asks for a listing type and
' fills the Cabecera and Lineas tables of a datosImp2 set for one of three report classes. The
' commission buttons either total the commissions of the selected invoices to open an
' incoming-invoice form, or set the liquidated flag in the database and in the grid.
Imports GestionComercial.ModuloComun
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Partial Public Class frmFacturas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checking shows the date-range pickers and their labels and puts focus on the start date.
    ''' Unchecking hides them. Either way a refresh is scheduled.
    ''' </summary>
    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked Then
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
        ' In the archived view, changes are not applied automatically; btnFiltrar_Click starts the
        ' timer without this check.
        If Not Archivado Then
            InicializaTimer()
        End If
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Not Archivado Then
            InicializaTimer()
        End If
    End Sub

    ''' <summary>
    ''' An empty Codigo after the dialog closes is taken as no selection. Only the chosen name is
    ''' copied into txtCliente, so later filtering works from the displayed name. Cargar is set here
    ''' but not in the representative searches.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlg.Cargar = True
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            txtCliente.Text = dlg.Nombre
            If Not Archivado Then
                InicializaTimer()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Schedules a redraw whatever Archivado is, which makes it the only refresh path for filter
    ''' changes in the archived view.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        InicializaTimer()
    End Sub


    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    ''' <summary>
    ''' Same pattern as the client search but with the representatives list. The name goes to
    ''' txtRepresentante, whose TextChanged handler also schedules a refresh.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            txtRepresentante.Text = dlg.Nombre
            If Not Archivado Then
                InicializaTimer()
            End If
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
        If Not Archivado Then
            InicializaTimer()
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke calls InicializaTimer. Changes made before the next tick still produce a
    ''' single RedibujaTabla call, because the tick stops the timer before redrawing.
    ''' </summary>
    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then
            InicializaTimer()
        End If
    End Sub


    Private Sub rbBebe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Archivado Then
            InicializaTimer()
        End If
    End Sub


    ''' <summary>
    ''' Acts only on the first selected row. The grid is redrawn only when the dialog reports ok, so
    ''' a cancelled change leaves the current rows untouched.
    ''' </summary>
    Private Sub btnModificarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarRepresentante.Click
        If dgFacturas.SelectedRows.Count > 0 Then
            Dim dlg As New dlgCambiarRepresentante
            dlg.Owner = Me
            dlg.NFactura = dgFacturas.SelectedRows(0).Cells(cNFactura.Index).Value
            dlg.ShowDialog()
            If dlg.ok Then
                RedibujaTabla()
            End If
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirFacturas()
    End Sub
    
    ''' <summary>
    ''' Printing takes one of four branches chosen by dlgTipo.tipoListado. Types 0 and 4 read the
    ''' rows currently in dgFacturas. Type 2 and every other value run a grouped query using Filtro
    ''' instead of the grid. Each branch passes datos to a report object and shows it in
    ''' dlgImprimir.
    ''' </summary>
    Private Sub ImprimirFacturas()
        Dim dlg As New dlgImprimir
        Dim dlgTipo As dlgTipoImpresionListado
        Dim datos As New datosImp2
        Dim dsImprimir As New DataSet
        Dim msgFiltro As String

        dlgTipo = New dlgTipoImpresionListado
        dlgTipo.Owner = Me
        dlgTipo.ShowDialog()

        ' Cancelling the type dialog returns before any data is built or any query runs.
        If Not dlgTipo.ok Then Return

        ' msgFiltro starts as Nothing, and & treats it as an empty string. Each active filter
        ' appends one line, e.g. a client filter plus a code filter gives "Cliente: X" and
        ' "Factura Nº Y" on two lines.
        If chCliente.Checked Then
            msgFiltro = msgFiltro & "Cliente: " & txtCliente.Text & vbCrLf
        End If
        If chFechaInicio.Checked Then
            msgFiltro = msgFiltro & "Desde el " & Format(dtDesde.Value, "dd/MM/yyyy") & " hasta el " & Format(dtHasta.Value, "dd/MM/yyyy") & vbCrLf
        End If

        If Archivado Then
            msgFiltro = msgFiltro & "Facturas Archivadas" & vbCrLf
        End If
        If chCodigo.Checked Then
            msgFiltro = msgFiltro & "Factura Nº " & txtCodigo.Text & vbCrLf
        End If

        If chRepresentante.Checked Then
            msgFiltro = msgFiltro & "Facturas del representante " & txtRepresentante.Text & vbCrLf
        End If
        If chSubagente.Checked Then
            msgFiltro = msgFiltro & "Facturas del subagente " & txtSubagente.Text & vbCrLf
        End If

        ' Cabecera and Lineas columns are positional, so the order of the arguments decides which
        ' report field each value lands in. Changing the order here requires the same change in
        ' the report layout.
        If dlgTipo.tipoListado = 0 Then
            datos.Cabecera.AddCabeceraRow(msgFiltro, lbTotalFactura.Text, lbTotalCobFactura.Text, lbTotalPteFactura.Text, ModuloComun.NombreEmpresa.ToUpper, "LISTADO DE FACTURAS EMITIDAS", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
            For Each fila As DataGridViewRow In dgFacturas.Rows
                ' Eleven grid cells are copied in this order, padded with nine empty strings to
                ' fill the row. Values pass through as the grid holds them, so the report shows
                ' what the user sees.
                datos.Lineas.AddLineasRow(fila.Cells(cNFactura.Index).Value, fila.Cells(cFecha.Index).Value, fila.Cells(cCliente.Index).Value, fila.Cells(cRepresentante.Index).Value, fila.Cells(cBaseImponible.Index).Value, fila.Cells(cTipoIva.Index).Value, fila.Cells(cImporteIva.Index).Value, fila.Cells(cTotal.Index).Value, fila.Cells(cCobrado.Index).Value, fila.Cells(cPendiente.Index).Value, fila.Cells(cComisionesLiquidadas.Index).Value, "", "", "", "", "", "", "", "", "")
            Next

            Dim lfact As New ListadoFacturasClientes
            dlg.Owner = Me
            lfact.SetDataSource(datos)
            dlg.Impresora.ReportSource = lfact
            dlg.Impresora.Refresh()
            dlg.ShowDialog()

        ElseIf dlgTipo.tipoListado = 4 Then
            Dim sumaBase As Double = 0
            Dim sumaIva, sumaRecargo, ivaRow, recargoRow As Double
            Dim dsIva As New DataSet

            For Each fila As DataGridViewRow In dgFacturas.Rows
                If dlgTipo.tipoIva.Trim.ToUpper = "TODOS" Or CStr(fila.Cells(cTipoIva.Index).Value).Trim.ToUpper = dlgTipo.tipoIva.Trim.ToUpper Then
                    ' VAT and surcharge amounts are re-read from Facturas for each included row,
                    ' one query per row. Single quotes in the invoice number are doubled to keep
                    ' the SQL literal intact.
                    ConsultaSQL("SELECT * FROM Facturas Where NFactura='" & Replace(Convert.ToString(fila.Cells(cNFactura.Index).Value), "'", "''") & "'", dsIva)
                    If dsIva.Tables(0).Rows.Count > 0 Then
                        ' When the invoice is not found, the else branch counts it as zero VAT and
                        ' zero surcharge, but its base still adds to sumaBase.
                        ivaRow = ExtraeCampo(dsIva.Tables(0).Rows(0).Item("ImporteIva"), 0, "dd/MM/yy")
                        recargoRow = ExtraeCampo(dsIva.Tables(0).Rows(0).Item("ImporteRecargo"), 0, "dd/MM/yy")
                    Else
                        ivaRow = 0
                        recargoRow = 0
                    End If
                    ' This layout differs from type 0. The total goes in the seventh position, and
                    ' the formatted VAT and surcharge come after the pending amount, in positions
                    ' ten and eleven.
                    datos.Lineas.AddLineasRow(fila.Cells(cNFactura.Index).Value, fila.Cells(cFecha.Index).Value, fila.Cells(cCliente.Index).Value, fila.Cells(cRepresentante.Index).Value, fila.Cells(cBaseImponible.Index).Value, fila.Cells(cTipoIva.Index).Value, fila.Cells(cTotal.Index).Value, fila.Cells(cCobrado.Index).Value, fila.Cells(cPendiente.Index).Value, Format(ivaRow, "#,##0.00"), Format(recargoRow, "#,##0.00"), "", "", "", "", "", "", "", "", "")
                    ' Running totals cover included rows only. For example, bases 100 and 50 with
                    ' VAT 21 and 10.5 give sumaBase 150 and sumaIva 31.5, printed with two
                    ' decimals and grouping in the current culture.
                    sumaBase = sumaBase + CDbl(fila.Cells(cBaseImponible.Index).Value)
                    sumaIva = sumaIva + ivaRow
                    sumaRecargo = sumaRecargo + recargoRow

                End If
            Next

            'Para mostrar los totales de la tabla
            datos.Cabecera.AddCabeceraRow(msgFiltro, lbTotalFactura.Text, lbTotalCobFactura.Text, lbTotalPteFactura.Text, Format(sumaBase, "#,##0.00"), Format(sumaIva, "#,##0.00"), Format(sumaRecargo, "#,##0.00"), ModuloComun.NombreEmpresa.ToUpper, "DESGLOSE DE IVA DE FACTURAS", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
            ' The header row is added after the loop because it carries the three sums, which are
            ' known only once every row has been visited.
            Dim lfact As New listadoFacturasClientesIva
            dlg.Owner = Me
            lfact.SetDataSource(datos)
            dlg.Impresora.ReportSource = lfact
            dlg.Impresora.Refresh()
            dlg.ShowDialog()

        ElseIf dlgTipo.tipoListado = 2 Then
            Dim stSQL As String
            Dim sumaBase As Double

            ' Per-client base totals are computed in SQL, grouped by client number, NIF, town and
            ' name. Filter conditions come from Filtro after "Where 1=1", so Filtro must be empty
            ' or begin with a connective such as AND. Only Facturas columns are selected; the
            ' joined tables serve conditions in Filtro.
            stSQL = "SELECT Facturas.NIF, SUM(Facturas.BaseImponible) AS Base, Facturas.Cliente, Facturas.Poblacion As Pobl " & _
                            " FROM Facturas LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(Facturas.NFactura,1,1) " & _
                            " LEFT OUTER JOIN Clientes ON Clientes.NCliente=Facturas.NCliente LEFT OUTER JOIN TiposClientes ON TiposClientes.Codigo=Clientes.NTipoCliente " & _
                            " LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante " & _
                            " LEFT OUTER JOIN Representantes AS Representantes_1 ON Clientes.NRepresentante2 = Representantes_1.NRepresentante " & _
                            " Where 1=1 " & Filtro & _
                           " GROUP BY Facturas.NCliente, Facturas.NIF, Facturas.Poblacion, Facturas.Cliente"

            ' This result depends on Filtro, not on the grid rows, so it can differ from what
            ' dgFacturas currently shows.
            ConsultaSQL(stSQL, dsImprimir)
            For Each fila As DataRow In dsImprimir.Tables(0).Rows
                ' The first column is left blank, and NIF, client name and town shift one position
                ' to the right. The summed base is formatted with two decimals.
                datos.Lineas.AddLineasRow("", ExtraeCampo(fila.Item("NIF"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("Cliente"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("Pobl"), "", "dd/MM/yy"), Format(CDbl(ExtraeCampo(fila.Item("Base"), 0, "dd/MM/yy")), "#,##0.00"), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
                ' DataRow lookup falls back to a case-insensitive match, so "base" reads the same
                ' column as the alias "Base".
                sumaBase = sumaBase + ExtraeCampo(fila.Item("base"), 0, "dd/MM/yy")
            Next

            'Para mostrar los totales de la tabla
            datos.Cabecera.AddCabeceraRow(msgFiltro, "LISTADO DE BASE IMPONIBLE POR CLIENTES", ModuloComun.NombreEmpresa.ToUpper, Format(sumaBase, "#,##0.00"), "Base Imp.", "CLIENTE", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")

            ' The VAT-by-client branch uses the same report class. Only the header texts, such as
            ' "Base Imp." versus "Imp. IVA" and the title, distinguish the two listings.
            Dim lfact As New ListadoBasesClientes
            dlg.Owner = Me
            lfact.SetDataSource(datos)
            dlg.Impresora.ReportSource = lfact
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        Else

            ' Every tipoListado other than 0, 4 or 2 lands here: VAT plus surcharge summed per
            ' client, with the same joins and grouping as the base listing.
            Dim stSQL As String
            Dim sumaIva As Double

            stSQL = "SELECT Facturas.NIF, SUM(Facturas.ImporteIva + Facturas.ImporteRecargo) AS Iva, Facturas.Cliente, Facturas.Poblacion As Pobl " & _
            " FROM Facturas " & _
            " LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(Facturas.NFactura,1,1) " & _
            " LEFT OUTER JOIN Clientes ON Clientes.NCliente=Facturas.NCliente LEFT OUTER JOIN TiposClientes ON TiposClientes.Codigo=Clientes.NTipoCliente " & _
            " LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante " & _
            " LEFT OUTER JOIN Representantes AS Representantes_1 ON Clientes.NRepresentante2 = Representantes_1.NRepresentante " & _
            " Where 1=1 " & Filtro & _
           " GROUP BY Facturas.NCliente, Facturas.NIF,  Facturas.Poblacion, Facturas.Cliente"

            ConsultaSQL(stSQL, dsImprimir)
            For Each fila As DataRow In dsImprimir.Tables(0).Rows
                datos.Lineas.AddLineasRow("", ExtraeCampo(fila.Item("NIF"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("Cliente"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("Pobl"), "", "dd/MM/yy"), Format(CDbl(ExtraeCampo(fila.Item("Iva"), 0, "dd/MM/yy")), "#,##0.00"), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
                ' Each client's amount is rounded to two decimals before it is added, so the total
                ' matches the printed lines. For example, 10.004 and 5.004 add up to 15.00, not
                ' the 15.01 that rounding the raw sum would give.
                sumaIva += Math.Round(ExtraeCampo(fila.Item("iva"), 0, "dd/MM/yy"), 2)
            Next

            'Para mostrar los totales de la tabla
            datos.Cabecera.AddCabeceraRow(msgFiltro, "LISTADO DE IMPORTES DE IVA POR CLIENTE", ModuloComun.NombreEmpresa.ToUpper, Format(sumaIva, "#,##0.00"), "Imp. IVA", "CLIENTE", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")

            Dim lfact As New ListadoBasesClientes
            dlg.Owner = Me
            lfact.SetDataSource(datos)
            dlg.Impresora.ReportSource = lfact
            dlg.Impresora.Refresh()
            dlg.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Opens the commissions editor for the first selected invoice only. The grid is not redrawn
    ''' afterwards.
    ''' </summary>
    Private Sub btnCambioComisiones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioComisiones.Click
        If dgFacturas.SelectedRows.Count > 0 Then
            Dim dlg As New dlgCambiarComisiones
            dlg.Owner = Me
            dlg.NFacturaCargar = dgFacturas.SelectedRows(0).Cells(cNFactura.Index).Value
            dlg.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The pending/collected choice only affects the list while chCobradas is checked, so changing
    ''' it otherwise schedules nothing.
    ''' </summary>
    Private Sub rbPendiente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPendiente.CheckedChanged
        If chCobradas.Checked Then
            If Not Archivado Then
                InicializaTimer()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Panel2 is visible only while chCobradas is checked.
    ''' </summary>
    Private Sub chCobradas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCobradas.CheckedChanged
        If chCobradas.Checked Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If
        If Not Archivado Then
            InicializaTimer()
        End If
    End Sub

    ''' <summary>
    ''' Adds up the commissions of all selected invoices and, if the total is positive, opens an
    ''' incoming-invoice form preloaded with that total, a text for its concept, and the invoice
    ''' numbers.
    ''' </summary>
    Private Sub btnFacturarComisiones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturarComisiones.Click
        If dgFacturas.SelectedRows.Count <= 0 Then Exit Sub

        Dim suma As Double
        Dim totalComis As Double
        Dim concepto As String
        Dim dsComis As New DataSet
        ' VB array bounds are inclusive, so with three selected rows this array has indices 0 to
        ' 3. The slot past the last filled index stays Nothing when passed to facturasCom.
        Dim facturas(dgFacturas.SelectedRows.Count) As String
        Dim i As Integer = 0

        For Each fila As DataGridViewRow In dgFacturas.SelectedRows
            ' Sums ValorComision over detail lines whose Importe is non-zero, grouped by the
            ' invoice's base, which yields at most one row per invoice. Only Comis is read from
            ' the result.
            ConsultaSQL("SELECT  SUM(ISNULL(ValorComision, 0)) AS Comis,AVG(ISNULL(PorcComision, 0)) AS MediaCom,Facturas.BaseImponible " & _
                        " FROM DetalleFactura INNER JOIN Facturas ON Facturas.NFactura=DetalleFactura.NFactura" & _
                        " Where DetalleFactura.NFactura='" & Replace(Convert.ToString(fila.Cells(cNFactura.Index).Value), "'", "''") & "' and isNull(DetalleFactura.Importe,0)<>0" & _
                        " Group By Facturas.BaseImponible ", dsComis)
            ' An invoice with no qualifying detail lines returns no row and contributes 0.
            If dsComis.Tables(0).Rows.Count > 0 Then
                totalComis = ExtraeCampo(dsComis.Tables(0).Rows(0).Item("Comis"), 0, "dd/MM/yy")
            Else
                totalComis = 0
            End If

            suma += totalComis
            facturas(i) = fila.Cells(cNFactura.Index).Value
            i += 1

        Next

        ' With a date filter active, the concept names the range in dd/MM/yyyy form and ends with
        ' a line break; otherwise it is a fixed text.
        If chFechaInicio.Checked Then
            concepto = "Comisiones de facturas desde el " & Format(dtDesde.Value, "dd/MM/yyyy") & " hasta el " & Format(dtHasta.Value, "dd/MM/yyyy") & vbCrLf
        Else
            concepto = "Comisiones de facturas"
        End If

        ' A total of zero or less blocks creation. For example, selecting invoices with 12.50 and
        ' 0 in commissions opens the form with 12.50, while two zero invoices show the message.
        If suma > 0 Then
            Dim dlgNuevo As New frmDetalleFacturaEntrada
            dlgNuevo.Text = "Nueva Fact. Ent."
            dlgNuevo.facturaComisiones = True
            dlgNuevo.conceptoComisiones = concepto
            dlgNuevo.totalComisiones = suma
            dlgNuevo.facturasCom = facturas
            dlgNuevo.WindowState = FormWindowState.Maximized
            dlgNuevo.MdiParent = Me.ParentForm
            Principal.AbrirForm(dlgNuevo, "Nueva Fact. Ent.")
        Else
            MsgBox("El total de comisiones de las facturas seleccionadas es 0,no puede generarse una factura.", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' The first selected row decides the direction. If it shows "NO", every selected invoice is
    ''' marked liquidated; otherwise every one is marked not liquidated, whatever each row's own
    ''' state is.
    ''' </summary>
    Private Sub btnLiquidadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiquidadas.Click
        If dgFacturas.SelectedRows.Count > 0 Then
            Dim liq As Boolean
            If dgFacturas.SelectedRows(0).Cells(cComisionesLiquidadas.Index).Value = "NO" Then
                liq = True
                If MsgBox("¿Confirma marcar las facturas como liquidadas?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                liq = False
                If MsgBox("¿Confirma marcar las facturas como no liquidadas?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            ' Each invoice is written to the database first and then its grid cell is updated. The
            ' database stores '1' or '0', while the grid shows "SI" or "NO".
            For Each fila As DataGridViewRow In dgFacturas.SelectedRows
                If liq Then
                    EjecutaSQL("UPDATE Facturas SET ComisionesLiquidadas='1' WHERE NFactura='" & Replace(Convert.ToString(fila.Cells(cNFactura.Index).Value), "'", "''") & "'", True, Nothing, Nothing)
                    fila.Cells(cComisionesLiquidadas.Index).Value = "SI"
                Else
                    EjecutaSQL("UPDATE Facturas SET ComisionesLiquidadas='0' where NFactura='" & Replace(Convert.ToString(fila.Cells(cNFactura.Index).Value), "'", "''") & "'", True, Nothing, Nothing)
                    fila.Cells(cComisionesLiquidadas.Index).Value = "NO"
                End If
            Next

            ' Schedules a redraw even in the archived view, unlike the filter handlers.
            InicializaTimer()

        End If
    End Sub

    ''' <summary>
    ''' Subagents are picked from the same representatives list. Only the name is copied into
    ''' txtSubagente.
    ''' </summary>
    Private Sub btnSubagente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubagente.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            txtSubagente.Text = dlg.Nombre
            If Not Archivado Then
                InicializaTimer()
            End If
        End If
    End Sub

    Private Sub chSubagente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSubagente.CheckedChanged
        If chSubagente.Checked Then
            txtSubagente.Visible = True
            btnSubagente.Visible = True
            txtSubagente.Focus()
        Else
            txtSubagente.Visible = False
            btnSubagente.Visible = False
        End If
        If Not Archivado Then
            InicializaTimer()
        End If
    End Sub

    Private Sub txtSubagente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubagente.TextChanged
        FormatoTextBox(sender, 55)
        If Not Archivado Then
            InicializaTimer()
        End If
    End Sub

    ''' <summary>
    ''' Enabling and starting the timer only schedules the next tick; the interval is whatever
    ''' timerFiltro already has. Calling this while the timer is running does not add another
    ''' redraw.
    ''' </summary>
    Private Sub InicializaTimer()
        timerFiltro.Enabled = True
        timerFiltro.Start()
    End Sub

    ''' <summary>
    ''' Stopping before redrawing makes each scheduling produce exactly one RedibujaTabla call
    ''' instead of one per interval.
    ''' </summary>
    Private Sub timerFiltro_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerFiltro.Tick
        timerFiltro.Stop()
        timerFiltro.Enabled = False
        RedibujaTabla()

    End Sub


    Private Sub btnImprimir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir2.Click

    End Sub

    ''' <summary>
    ''' Opens a new invoice form set to correct the first selected invoice. Nothing happens when no
    ''' row is selected.
    ''' </summary>
    Private Sub btnNuevaFacturaRectificativa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaFacturaRectificativa.Click
        If dgFacturas.SelectedRows.Count <= 0 Then Exit Sub

        Dim dlg As New frmDetalleFactura
        dlg.NFacturaRectificar = dgFacturas.SelectedRows(0).Cells(cNFactura.Index).Value
        ModuloComun.Principal.AbrirForm(dlg, "Nueva Factura")
    End Sub

    Private Sub dgFacturas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFacturas.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a cell reuses btnVer's click handler, so both paths open the selected
    ''' invoice in the same way.
    ''' </summary>
    Private Sub dgFacturas_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFacturas.CellDoubleClick
        btnVer.PerformClick()
    End Sub

End Class
