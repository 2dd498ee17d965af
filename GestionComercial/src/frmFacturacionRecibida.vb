''' <summary>
''' Queries received (supplier) invoices under optional filters, then shows them in a grid with one
''' row per VAT line, grouped by invoice, and sums them into totals labels. Each checkbox only shows
''' or hides its input; RedibujaTabla reads the checkbox states directly to build the SQL WHERE
''' suffix and refill dtEstadisticaFacturacion. Clicking a column header sets OrdenDatos and
''' redraws. Printing copies the rows of the last redraw into a report dataset, together with a text
''' summary of the filters. Load must run first, because it fills the combos and binds the grid
''' columns that both RedibujaTabla and printing rely on.
''' </summary>
Public Class frmFacturacionRecibida
    ''' <summary>
    ''' Holds the WHERE suffix from the latest RedibujaTabla run, with each condition starting with
    ''' " AND " so it can follow "WHERE 1=1".
    ''' </summary>
    Dim Filtro As String
    Dim Filtro2 As String
    ''' <summary>
    ''' DataView sort expression set by column header clicks. When it is empty, the rows keep the
    ''' query's ORDER BY NFactura.
    ''' </summary>
    Dim OrdenDatos As String = ""
    ''' <summary>
    ''' Flattened rows that the grid shows and that printing copies. RedibujaTabla replaces it with
    ''' a new table on each run.
    ''' </summary>
    Dim dtEstadisticaFacturacion As New DataSetImp.EstFacturacionRecibidaDataTable

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The title bar buttons are hidden again on every resize, so they never reappear; the form is
    ''' closed through btnCerrar.
    ''' </summary>
    Private Sub frmFacturacionRecibida_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub


    ''' <summary>
    ''' Only visibility and focus change here. Whether the supplier filter applies depends solely on
    ''' chProveedor.Checked.
    ''' </summary>
    Private Sub chProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProveedor.CheckedChanged
        If chProveedor.Checked Then
            txtProveedor.Visible = True
            btnBuscarProveedor.Visible = True
            txtProveedor.Focus()
        Else
            txtProveedor.Visible = False
            btnBuscarProveedor.Visible = False
        End If
    End Sub

    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        f.Cargar = True
        f.ShowDialog()

        ' Only the name is copied back, not the code. The filter then matches any supplier whose
        ' name contains this text.
        If f.Codigo <> "" Then
            txtProveedor.Text = f.Nombre

        End If

    End Sub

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
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True

            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
    End Sub

    Private Sub chPagadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPagadas.CheckedChanged
        If chPagadas.Checked Then
            Panel2.Visible = True

        Else
            Panel2.Visible = False

        End If

    End Sub


    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid and totals from the database. The joins return one row per VAT line of an
    ''' invoice, so rows that share an invoice number must be merged for display and counted once
    ''' for invoice-level amounts.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Sql As String
        Dim FiltroProveedor As String
        Dim FiltroFechas As String
        Dim FiltroCodigo As String
        Dim FiltroPagadas As String
        Dim FiltroTipoIva As String
        Dim FiltroTipoRetencion As String
        Dim FiltroTipoGasto As String

        Dim TOtalBase As Decimal
        Dim TotalCobrado As Decimal
        Dim TotalPendiente As Decimal
        Dim TotalIva As Decimal
        Dim TotalImpIva As Decimal
        Dim TotalImpRec As Decimal
        Dim TotalRetencion As Decimal

        Dim dt As New DataTable

        Dim dv As DataView


        If chProveedor.Checked Then
            ' The CI_AI collation makes the substring match ignore case and accents. Doubling
            ' single quotes keeps a name with an apostrophe from ending the SQL literal.
            FiltroProveedor = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtProveedor.Text.Replace("'", "''") & "%'"

        Else
            FiltroProveedor = ""


        End If

        If chFechaInicio.Checked Then
            ' Dates are sent as dd/MM/yyyy text literals, so the server must read them as
            ' day-month-year. BETWEEN includes both end dates.
            FiltroFechas = " AND FacturasEntrada.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            FiltroFechas = ""


        End If

        If chCodigo.Checked Then
            FiltroCodigo = " AND FacturasEntrada.NFactura LIKE '%" & txtCodigo.Text.Replace("'", "''") & "%' "
        Else
            FiltroCodigo = ""
        End If

        If chPagadas.Checked Then
            If rbPagado.Checked Then
                ' Keeps invoices with any paid amount, whether fully or partly paid. The other
                ' branch keeps only invoices with nothing paid. The CASE repeats the Cobrado
                ' column expression from the SELECT.
                FiltroPagadas = " AND CAST(CASE FacturasEntrada.Cobrada WHEN 'Sí' THEN FacturasEntrada.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) <> 0"
            Else
                FiltroPagadas = " AND CAST(CASE FacturasEntrada.Cobrada WHEN 'Sí' THEN FacturasEntrada.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) = 0"

            End If
        Else
            FiltroPagadas = ""

        End If

        If ckTipoIva.Checked Then
            ' Matches invoices having at least one VAT line of the chosen type. All VAT lines of
            ' those invoices are still returned, not only the matching one.
            FiltroTipoIva = " AND FacturasEntrada.NFactura IN (SELECT IvaFacturaEntrada.NFactura FROM IvaFacturaEntrada WHERE IvaFacturaEntrada.TipoIva='" & cbTipoIva.SelectedValue & "')"
        End If

        If ckTipoRetencion.Checked Then
            ' With "<NINGUNO>" selected, the value is an empty code, so this compares against ''.
            FiltroTipoRetencion = " AND FacturasEntrada.TipoRetencion='" & cbTipoRetencion.SelectedValue & "'"


        End If

        If ckTipoGasto.Checked Then
            FiltroTipoGasto = " AND FacturasEntrada.NGasto='" & cbTipoGasto.SelectedValue & "'"


        End If




        ' Unchecked filters contribute an empty string, or an unassigned string that concatenates
        ' as empty, so only active conditions appear.
        Filtro = FiltroFechas & FiltroProveedor & FiltroCodigo & FiltroPagadas & FiltroTipoIva & FiltroTipoRetencion & FiltroTipoGasto

        ' Cobrado is the full Total when Cobrada is 'Sí', otherwise the sum of this invoice's due
        ' dates marked Cobrado=1. Pendiente is Total minus Cobrado. For example, Total 1210 with
        ' Cobrada 'No' and paid due dates of 500 gives Cobrado 500 and Pendiente 710.
        Sql = "SELECT FacturasEntrada.NFactura,CAST(FacturasEntrada.BaseImponible AS DECIMAL(12, 2)) AS BaseImponible, " & _
                    "FacturasEntrada.Fecha, FacturasEntrada.NProveedor, " & _
                    "Proveedores.Nombre AS NombreProveedor, " & _
                    "TiposIva.Nombre as TipoIva, " & _
                    "CAST(IvaFacturaEntrada.BaseImponible AS DECIMAL(12, 2)) as BaseImponibleIva, " & _
                    "CAST(IvaFacturaEntrada.CuotaIva AS DECIMAL(12, 2)) as CuotaIva, " & _
                    "CAST(IvaFacturaEntrada.CuotaRecargo AS DECIMAL(12, 2)) as CuotaRecargo, " & _
                    "CAST(IvaFacturaEntrada.Total AS DECIMAL(12, 2)) as TotalIva, " & _
                    "TiposRetencion.Nombre as TipoRetencion, " & _
                    "CAST(FacturasEntrada.ImporteRetencion AS DECIMAL(12, 2)) as CuotaRetencion, " & _
                    "FacturasEntrada.NGasto as NTipoGasto, TiposGastos.Nombre as NombreTipoGasto, " & _
                    "CAST(FacturasEntrada.Total AS DECIMAL(12, 2)) AS Total, " & _
                    "FacturasEntrada.Cobrada, " & _
                    "CAST(CASE FacturasEntrada.Cobrada WHEN 'Sí' THEN FacturasEntrada.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) as Cobrado, " & _
                    "CAST(FacturasEntrada.Total AS DECIMAL(12, 2)) - CAST(CASE FacturasEntrada.Cobrada WHEN 'Sí' THEN FacturasEntrada.Total ELSE ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) AS Pendiente " & _
                    "FROM FacturasEntrada LEFT OUTER JOIN Proveedores ON FacturasEntrada.NProveedor=Proveedores.NProveedor " & _
                    "LEFT OUTER JOIN IvaFacturaEntrada ON FacturasEntrada.NFactura = IvaFacturaEntrada.NFactura " & _
                    "LEFT OUTER JOIN TiposIVA ON IvaFacturaEntrada.TipoIVA = TiposIVA.NIVA " & _
                    "LEFT OUTER JOIN TiposRetencion ON FacturasEntrada.TipoRetencion = TiposRetencion.NRetencion " & _
                     "LEFT OUTER JOIN TiposGastos ON FacturasEntrada.NGasto = TiposGastos.Codigo " & _
                    "LEFT OUTER JOIN (SELECT VencimientosFacturasEntrada.NFactura,SUM(VencimientosFacturasEntrada.Total) as Total FROM VencimientosFacturasEntrada WHERE VencimientosFacturasEntrada.Cobrado=1 GROUP BY VencimientosFacturasEntrada.NFactura) AS Vencim ON FacturasEntrada.NFactura = Vencim.NFactura " & _
                    "WHERE 1=1 " & Filtro & " ORDER BY FacturasEntrada.NFactura"


        ConsultaSQL(Sql, dt, -1)

        Tabla.DataSource = Nothing

        dtEstadisticaFacturacion = New DataSetImp.EstFacturacionRecibidaDataTable

        ' Sorting happens client-side on the fetched rows. OrdenDatos always ends in NFactura, so
        ' lines of one invoice stay adjacent when the main key is an invoice-level column.
        dv = New DataView(dt, "", OrdenDatos, DataViewRowState.CurrentRows)

        Dim IdAnterior As String
        Dim dr As DataRowView
        IdAnterior = ""

        ' IdAnterior tracks the previous invoice number. The first row of each invoice becomes a
        ' full header row, and later rows of the same invoice become continuation rows.
        For Each dr In dv
            If IdAnterior <> ExtraeCampo(dr("NFactura"), "", "dd/MM/yy") Then
                IdAnterior = ExtraeCampo(dr("NFactura"), "", "dd/MM/yy")
                ' Each field goes through ExtraeCampo with a default that matches the column: ""
                ' for text, 0 for amounts, Now for the date.
                dtEstadisticaFacturacion.AddEstFacturacionRecibidaRow(IdAnterior, ExtraeCampo(dr("NProveedor"), "", "dd/MM/yy"), ExtraeCampo(dr("NombreProveedor"), "", "dd/MM/yy"), ExtraeCampo(dr("NTipoGasto"), "", "dd/MM/yy"), ExtraeCampo(dr("NombreTipoGasto"), "", "dd/MM/yy"), ExtraeCampo(dr("Fecha"), Now, "dd/MM/yy"), ExtraeCampo(dr("BaseImponible"), 0, "dd/MM/yy"), ExtraeCampo(dr("TipoIva"), "", "dd/MM/yy"), ExtraeCampo(dr("BaseImponibleIva"), 0, "dd/MM/yy"), ExtraeCampo(dr("CuotaIva"), 0, "dd/MM/yy"), ExtraeCampo(dr("CuotaRecargo"), 0, "dd/MM/yy"), ExtraeCampo(dr("TotalIva"), 0, "dd/MM/yy"), ExtraeCampo(dr("TipoRetencion"), "", "dd/MM/yy"), ExtraeCampo(dr("CuotaRetencion"), 0, "dd/MM/yy"), ExtraeCampo(dr("Total"), 0, "dd/MM/yy"), ExtraeCampo(dr("Cobrado"), 0, "dd/MM/yy"), ExtraeCampo(dr("Pendiente"), 0, "dd/MM/yy"))
                ' Invoice-level amounts are summed only on header rows; adding them per VAT line
                ' would count an invoice once per line. Note that TOtalBase sums Total and
                ' TotalIva sums BaseImponible, as the label assignments below reflect.
                TOtalBase += ExtraeCampo(dr("Total"), 0, "dd/MM/yy")
                TotalCobrado += ExtraeCampo(dr("Cobrado"), 0, "dd/MM/yy")
                TotalPendiente += ExtraeCampo(dr("Pendiente"), 0, "dd/MM/yy")
                TotalIva += ExtraeCampo(dr("BaseImponible"), 0, "dd/MM/yy")
                TotalRetencion += ExtraeCampo(dr("CuotaRetencion"), 0, "dd/MM/yy")

            Else
                ' Continuation rows keep only VAT-line data plus supplier and expense type.
                ' Invoice number, date, retention and invoice amounts are blanked or zeroed, so
                ' totals and colouring treat them as part of the header above.
                dtEstadisticaFacturacion.AddEstFacturacionRecibidaRow("", ExtraeCampo(dr("NProveedor"), "", "dd/MM/yy"), ExtraeCampo(dr("NombreProveedor"), "", "dd/MM/yy"), ExtraeCampo(dr("NTipoGasto"), "", "dd/MM/yy"), ExtraeCampo(dr("NombreTipoGasto"), "", "dd/MM/yy"), Nothing, 0, ExtraeCampo(dr("TipoIva"), "", "dd/MM/yy"), ExtraeCampo(dr("BaseImponibleIva"), 0, "dd/MM/yy"), ExtraeCampo(dr("CuotaIva"), 0, "dd/MM/yy"), ExtraeCampo(dr("CuotaRecargo"), 0, "dd/MM/yy"), ExtraeCampo(dr("TotalIva"), 0, "dd/MM/yy"), "", 0, 0, 0, 0)
            End If



            ' VAT and surcharge amounts belong to each VAT line, so they are added for every row.
            ' An invoice with two VAT lines contributes both quotas.
            TotalImpIva += ExtraeCampo(dr("CuotaIva"), 0, "dd/MM/yy")
            TotalImpRec += ExtraeCampo(dr("CuotaRecargo"), 0, "dd/MM/yy")

        Next

        Tabla.DataSource = dtEstadisticaFacturacion

        Dim Color1 As Color
        Dim Color2 As Color
        Color1 = Color.White
        Color2 = Color.LightGreen

        ' Colouring needs the bound rows, so it runs after DataSource is set. Each grid row's
        ' DataBoundItem is the DataRowView of the matching table row.
        For Each row As DataGridViewRow In Tabla.Rows
            dr = row.DataBoundItem


            ' The band colour flips only on header rows, so every line of one invoice shares a
            ' colour. It starts White, which makes the first invoice Gainsboro.
            If ExtraeCampo(dr("NFactura"), "", "dd/MM/yy") <> "" Then
                If Color1.Name = Color.White.Name Then
                    Color1 = Color.Gainsboro
                Else
                    Color1 = Color.White
                End If

            End If


            row.DefaultCellStyle.BackColor = Color1

            ' The paid cell is green when Cobrado reaches Total, a third colour when partly paid,
            ' and pink when nothing is paid. Continuation rows skip this and inherit their
            ' header's Color2.
            If dr("NFactura") <> "" Then
                If dr("Cobrado") >= dr("Total") Then
                    Color2 = Color.LightGreen

                Else
                    If dr("Cobrado") <> 0 Then
                        Color2 = Color.FromArgb(-80)

                    Else
                        Color2 = Color.LightPink

                    End If
                End If
            End If

            row.Cells(cPagado.Index).Style.BackColor = Color2

            ' Continuation rows carry "" or 0 in invoice-level cells. Setting their text colour to
            ' the background hides those values so each invoice's amounts appear once.
            If dr("NFactura") = "" Then
                row.Cells(cNombreProveedor.Index).Style.ForeColor = row.DefaultCellStyle.BackColor
                row.Cells(cNombreTipoGasto.Index).Style.ForeColor = row.DefaultCellStyle.BackColor
                row.Cells(cBaseImp.Index).Style.ForeColor = row.DefaultCellStyle.BackColor
                row.Cells(cTotal.Index).Style.ForeColor = row.DefaultCellStyle.BackColor
                row.Cells(cImporteRetencion.Index).Style.ForeColor = row.DefaultCellStyle.BackColor
                row.Cells(cPagado.Index).Style.ForeColor = Color2
                row.Cells(cPendiente.Index).Style.ForeColor = row.DefaultCellStyle.BackColor
            Else
                row.Cells(cNombreProveedor.Index).Style.ForeColor = row.DefaultCellStyle.ForeColor
                row.Cells(cNombreTipoGasto.Index).Style.ForeColor = row.DefaultCellStyle.ForeColor
                row.Cells(cBaseImp.Index).Style.ForeColor = row.DefaultCellStyle.ForeColor
                row.Cells(cTotal.Index).Style.ForeColor = row.DefaultCellStyle.ForeColor
                row.Cells(cImporteRetencion.Index).Style.ForeColor = row.DefaultCellStyle.ForeColor
                row.Cells(cPagado.Index).Style.ForeColor = row.DefaultCellStyle.ForeColor
                row.Cells(cPendiente.Index).Style.ForeColor = row.DefaultCellStyle.ForeColor

            End If

        Next

        ' Each label shows two decimals with group separators; for example, 12345.5 becomes
        ' "12,345.50" under an English culture.
        lbTotalBase.Text = Format(TotalIva, "#,##0.00")
        lbTotalIva.Text = Format(TotalImpIva, "#,##0.00")
        lbTotalRecargo.Text = Format(TotalImpRec, "#,##0.00")
        lbTotalRetencion.Text = Format(TotalRetencion, "#,##0.00")
        lbTotalFactura.Text = Format(TOtalBase, "#,##0.00")
        lbTotalCobFactura.Text = Format(TotalCobrado, "#,##0.00")
        lbTotalPteFactura.Text = Format(TotalPendiente, "#,##0.00")

    End Sub

    ''' <summary>
    ''' Builds a text of the active filters and picks the report layout from the dialog. It fills
    ''' the report with the rows of the last redraw, so the rows reflect the last Filtrar, while the
    ''' conditions text reads the controls at print time.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim f As New dlgTipoImpresionEstFacturasRecibidas
        f.Owner = Me
        Dim Rpt As Object
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Condiciones As String
            Dim Condiciones2 As String
            Dim dsSel As New DataSetImp

            If chProveedor.Checked Then
                Condiciones = "Proveedor: '" & txtProveedor.Text & "'" & vbCrLf
            Else
                Condiciones = "Proveedor: <Todos>" & vbCrLf

            End If

            If chFechaInicio.Checked Then
                Condiciones = Condiciones & "Fecha: desde '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' hasta '" & Format(dtHasta.Value, "dd/MM/yyyy") & "'" & vbCrLf
            Else
                Condiciones = Condiciones & "Fecha: <Todas>" & vbCrLf

            End If

            If chCodigo.Checked Then
                Condiciones = Condiciones & "Nº Factura: '" & txtCodigo.Text & "'" & vbCrLf
            End If

            If chPagadas.Checked Then
                If rbPagado.Checked Then
                    Condiciones = Condiciones & "Ver solo Facturas Pagadas Total o Parcialmente." & vbCrLf
                Else
                    Condiciones = Condiciones & "Ver solo Facturas Pendientes de Pagar." & vbCrLf

                End If
            End If

            If ckTipoIva.Checked Then
                Condiciones = Condiciones & "Facturas con Tipo de Iva: '" & cbTipoIva.Text & "'" & vbCrLf

            End If

            If ckTipoRetencion.Checked Then
                Condiciones = Condiciones & "Facturas con Tipo de Retención: '" & cbTipoRetencion.Text & "'" & vbCrLf

            End If

            If ckTipoGasto.Checked Then
                Condiciones = Condiciones & "Facturas con Tipo de Gasto: '" & cbTipoGasto.Text & "'" & vbCrLf


            End If

            If f.rbNormal.Checked Then
                ' Rpt is declared as Object, so SetDataSource below is late-bound and works for
                ' either report class.
                Rpt = New rptEstFacturacionRecibida
            Else
                Rpt = New rptEstFacturacionRecibidaAgrupado
            End If


            ' The filter summary goes in the first field; the remaining fields are passed empty.
            dsSel.Condiciones2.AddCondiciones2Row(Condiciones, "", "", "", "", "", "")

            ' ImportRow copies each row into the fresh DataSetImp, leaving the grid's table bound
            ' and unchanged.
            For Each dR As DataSetImp.EstFacturacionRecibidaRow In dtEstadisticaFacturacion
                dsSel.EstFacturacionRecibida.ImportRow(dR)

            Next
            Rpt.SetDataSource(dsSel)

            Dim dlg As New dlgImprimir
            dlg.Owner = Me
            dlg.Impresora.ReportSource = Rpt
            dlg.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Combos are filled before the grid is set up, so the filter values exist before any redraw.
    ''' </summary>
    Private Sub frmFacturacionRecibida_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarCombos()

        ' Only the designer columns are shown. Each is bound below by DataPropertyName to a column
        ' of EstFacturacionRecibidaDataTable, and the colouring code finds cells through these
        ' columns' indexes.
        Tabla.AutoGenerateColumns = False

        cNFactura.DataPropertyName = "NFactura"
        cNProveedor.DataPropertyName = "NProveedor"
        cNombreProveedor.DataPropertyName = "NombreProveedor"
        cNTipoGasto.DataPropertyName = "NTipoGasto"
        cNombreTipoGasto.DataPropertyName = "NombreTipogasto"
        cFecha.DataPropertyName = "Fecha"
        cBaseImp.DataPropertyName = "BaseImponible"
        cTipoIva.DataPropertyName = "TipoIva"
        cImporteIva.DataPropertyName = "CuotaIva"
        cImporteRecargo.DataPropertyName = "CuotaRecargo"
        cTipoRetencion.DataPropertyName = "TipoRetencion"
        cImporteRetencion.DataPropertyName = "CuotaRetencion"
        cTotal.DataPropertyName = "Total"
        cPagado.DataPropertyName = "Cobrado"
        cPendiente.DataPropertyName = "Pendiente"

    End Sub

    ''' <summary>
    ''' Fills the three filter combos. Each one gets a default selection, so SelectedValue has a
    ''' value whenever its checkbox is ticked.
    ''' </summary>
    Private Sub CargarCombos()
        Dim dtTiposIVA As New dsAplicacion.IvaDataTable


        ' Sorting by Predefinido DESC puts the default VAT type first, so selecting index 0 picks
        ' it.
        ConsultaSQL("SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA", dtTiposIVA, -1)

        cbTipoIva.DataSource = dtTiposIVA
        cbTipoIva.DisplayMember = "NombreTipoIva"
        cbTipoIva.ValueMember = "NTipoIva"
        If cbTipoIva.Items.Count > 0 Then

            cbTipoIva.SelectedIndex = 0

        End If


        Dim dt As New DataTable
        Dim dr As DataRow


        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", dt, -1)

        ' A "<NINGUNO>" row with an empty code is inserted at the top so the retention filter can
        ' ask for invoices without a retention type.
        dr = dt.NewRow
        dr("NRetencion") = ""
        dr("Nombre") = "<NINGUNO>"
        dt.Rows.InsertAt(dr, 0)

        cbTipoRetencion.DataSource = dt
        cbTipoRetencion.DisplayMember = "Nombre"
        cbTipoRetencion.ValueMember = "NRetencion"
        If cbTipoRetencion.Items.Count > 0 Then
            Dim dtTipoRetPred As New DataTable
            Dim dv As DataView
            ' The predefined retention type is preselected when one exists; otherwise the
            ' "<NINGUNO>" row is selected.
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", dtTipoRetPred, -1)
            If dtTipoRetPred.Rows.Count > 0 Then
                dv = New DataView
                cbTipoRetencion.SelectedValue = ExtraeCampo(dtTipoRetPred.Rows(0).Item("NRetencion"), "", "dd/MM/yy")
            Else
                cbTipoRetencion.SelectedIndex = 0
            End If
        End If

        Dim dtTiposGasto As New DataTable
        ConsultaSQL("SELECT Nombre,Codigo FROM TiposGastos ORDER BY Codigo", dtTiposGasto, -1)

        cbTipoGasto.DataSource = dtTiposGasto
        cbTipoGasto.DisplayMember = "Nombre"
        cbTipoGasto.ValueMember = "Codigo"
        If cbTipoGasto.Items.Count > 0 Then

            cbTipoGasto.SelectedIndex = 0

        End If

    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    Private Sub Tabla_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged

    End Sub


    Private Sub ckTipoRetencion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTipoRetencion.CheckedChanged
        If ckTipoRetencion.Checked Then
            cbTipoRetencion.Visible = True

        Else
            cbTipoRetencion.Visible = False

        End If
    End Sub

    Private Sub ckTipoIva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTipoIva.CheckedChanged
        If ckTipoIva.Checked Then
            cbTipoIva.Visible = True

        Else
            cbTipoIva.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Re-sorts by the clicked column and queries again. Only invoice-level columns are sortable;
    ''' VAT-line columns differ within one invoice and could split its lines apart.
    ''' </summary>
    Private Sub Tabla_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Tabla.ColumnHeaderMouseClick


        Select Case e.ColumnIndex


            Case cNFactura.Index, cFecha.Index, cNombreProveedor.Index, cNombreTipoGasto.Index, cBaseImp.Index, cTipoRetencion.Index, cImporteRetencion.Index, cTotal.Index, cPagado.Index, cPendiente.Index
                ' The direction toggles whenever OrdenDatos exists without "DESC ". Starting from
                ' empty, clicking Total gives "Total, NFactura", a second click gives "Total DESC
                ' , NFactura", and a third returns to ascending. Clicking Fecha while the sort is
                ' ascending on another column goes straight to "Fecha DESC , NFactura".
                If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
                    OrdenDatos = Tabla.Columns(e.ColumnIndex).DataPropertyName & " DESC , " & Tabla.Columns(cNFactura.Name).DataPropertyName
                Else
                    OrdenDatos = Tabla.Columns(e.ColumnIndex).DataPropertyName & ", " & Tabla.Columns(cNFactura.Name).DataPropertyName
                End If
                RedibujaTabla()
        End Select

    End Sub

    ''' <summary>
    ''' As with the other filter checkboxes, this changes only visibility. RedibujaTabla reads
    ''' ckTipoGasto.Checked itself.
    ''' </summary>
    Private Sub ckTipoGasto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTipoGasto.CheckedChanged
        If ckTipoGasto.Checked Then
            cbTipoGasto.Visible = True

        Else
            cbTipoGasto.Visible = False

        End If

    End Sub

    Private Sub txtProveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProveedor.TextChanged
        ' Both text boxes pass themselves and 55 to the shared FormatoTextBox helper on every
        ' edit.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

End Class
