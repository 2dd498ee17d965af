' Fills the customer form's order and invoice lists for the customer code in txtCodigo, and keeps
' their view buttons and total labels in step with them. Filter controls do not query directly:
' the date checkboxes, date pickers and served/archived options call IniciaTimer on tmrPedidos,
' tmrFacturas or tmrArticulos. Each timer's Tick handler stops its timer and then rebuilds the
' matching table. GeneraTablaPedidos and GeneraTablaFacturas each build extra WHERE conditions
' from the current filters, run the query through ConsultaSQL, refill a ListView and write column
' sums to labels. Selection handlers enable a view button only for a single selected row, and
' double-clicks go through those buttons.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Net.Mail
Imports iTextSharp
Imports System.Web
Imports Axios
Imports Negocio

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Detached while TablaFacturas is refilled and reattached at the end of GeneraTablaFacturas,
    ''' so sorting is applied only to the finished list.
    ''' </summary>
    Private OrdenarFilasFacturas As ListViewColumnSorter

    Friend WithEvents lbTotalBaseFacturas As System.Windows.Forms.Label
    Friend WithEvents lbTotalFacturas As System.Windows.Forms.Label
    Friend WithEvents lbTotalCobFacturas As System.Windows.Forms.Label
    Friend WithEvents lbTotalPteFacturas As System.Windows.Forms.Label
    ''' <summary>
    ''' Columns as filled by GeneraTablaFacturas: 0 Contabilizada text, 1 invoice number, 2 date, 3
    ''' representative, 4 base after prompt-payment discount, 5 VAT type, 6 total, 7 collected, 8
    ''' pending, 9 VAT plus surcharge; the totals and btnVerFactura read these positions by index.
    ''' </summary>
    Friend WithEvents TablaFacturas As System.Windows.Forms.ListView

    ''' <summary>
    ''' The button is enabled only when exactly one row is selected; no selection or several
    ''' selections disable it.
    ''' </summary>
    Private Sub TablaAlbaranes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaAlbaranes.SelectedIndexChanged
        If TablaAlbaranes.SelectedItems.Count = 1 Then
            btnVerAlbaran.Enabled = True
        Else
            btnVerAlbaran.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The date panel is visible only while date filtering is on, and a refresh is scheduled either
    ''' way so the list follows the new filter state.
    ''' </summary>
    Private Sub ckPedidosFechas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPedidosFechas.CheckedChanged
        If ckPedidosFechas.Checked Then
            PanelPedidosFechas.Visible = True
        Else
            PanelPedidosFechas.Visible = False
        End If
        IniciaTimer(Me.tmrPedidos)
    End Sub

    Private Sub ckPedidosServidos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPedidosServidos.CheckedChanged
        IniciaTimer(Me.tmrPedidos)
    End Sub

    Private Sub ckPedidosArchivados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPedidosArchivados.CheckedChanged
        IniciaTimer(Me.tmrPedidos)
    End Sub

    ''' <summary>
    ''' The order number is the item's main text, as set in GeneraTablaPedidos; with several rows
    ''' selected only the first is opened, and False is passed unchanged to
    ''' clsPedidoSalida.AbrirFormDetallePedido.
    ''' </summary>
    Private Sub btnVerPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click
        If TablaPedidos.SelectedItems.Count > 0 Then
            Dim NPedido As String = ""
            NPedido = TablaPedidos.SelectedItems(0).Text
            clsPedidoSalida.AbrirFormDetallePedido(NPedido, False)
        End If
    End Sub

    ''' <summary>
    ''' Routing through the button reuses its selection check; PerformClick does nothing while the
    ''' button is disabled.
    ''' </summary>
    Private Sub TablaPedidos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaPedidos.DoubleClick
        btnVerPedido.PerformClick()
    End Sub

    Private Sub TablaPedidos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaPedidos.SelectedIndexChanged
        If TablaPedidos.SelectedItems.Count = 1 Then
            btnVerPedido.Enabled = True
        Else
            btnVerPedido.Enabled = False
        End If
    End Sub

    Private Sub dtInicioPedidos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioPedidos.ValueChanged
        IniciaTimer(Me.tmrPedidos)
    End Sub

    Private Sub dtFinPedidos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinPedidos.ValueChanged
        IniciaTimer(Me.tmrPedidos)
    End Sub

    ''' <summary>
    ''' Stopping and disabling the timer first makes the rebuild run once per scheduled refresh
    ''' instead of repeating at every interval.
    ''' </summary>
    Private Sub tmrPedidos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPedidos.Tick
        tmrPedidos.Stop()
        tmrPedidos.Enabled = False
        GeneraTablaPedidos()
    End Sub

    ''' <summary>
    ''' Rebuilds TablaPedidos for the current customer from Pedidos joined to SeriesPedidos,
    ''' applying the date, served, archived and hidden-series filters, and sums base and total into
    ''' lbPedidosBaseImp and lbPedidosTotal.
    ''' </summary>
    Private Sub GeneraTablaPedidos()
        Dim Datos As DataSet

        Dim SerieOculta As Object = ""
        Dim CondFechas As String = ""
        ' Both pickers are written as dd/MM/yyyy text, and BETWEEN includes both end dates.
        If ckPedidosFechas.Checked Then
            CondFechas = CondFechas + " AND (FechaPedido BETWEEN '" + Me.dtInicioPedidos.Value.ToString("dd/MM/yyyy") + "' AND '" + Me.dtFinPedidos.Value.ToString("dd/MM/yyyy") + "')"
        End If
        ' Served orders are hidden unless the box is checked; only the exact Estado value
        ' 'SERVIDO' is excluded.
        If Not Me.ckPedidosServidos.Checked Then
            CondFechas = CondFechas + " AND Estado <> 'SERVIDO'"
        End If
        ' isnull treats a null Archivado as '0', so rows with no flag still count as not archived.
        If Not Me.ckPedidosArchivados.Checked Then
            CondFechas = CondFechas + " AND isnull(Archivado,'0') = '0'"
        End If
        ' The series is the first character of NPedido, matched to SeriesPedidos in the join.
        ' Orders whose series has OcultarSerie set are dropped, while orders with no matching
        ' series row are kept because isnull turns the missing flag into 0.
        If Not Aplicacion.MostrarSeriesOcultas Then
            SerieOculta = " AND isnull(SeriesPedidos.OcultarSerie,0)=0"
        End If

        Datos = New DataSet
        Dim BaseImp As Double = 0
        Dim Total As Double = 0

        ' BeginUpdate and EndUpdate wrap the clear and refill so the list repaints once. The
        ' labels are written even when no rows come back, so an empty result shows 0.00.
        Me.TablaPedidos.BeginUpdate()
        Me.TablaPedidos.Items.Clear()
        ' Quotes in the customer code are doubled so the code stays inside one string literal in
        ' the query.
        ConsultaSQL("SELECT * FROM Pedidos LEFT OUTER JOIN SeriesPedidos ON SeriesPedidos.Serie=Substring(Pedidos.NPedido,1,1) WHERE NCliente='" + Replace(Me.txtCodigo.Text, "'", "''") + "' " + CondFechas & SerieOculta & " ORDER BY NPedido", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            For Each Fila As DataRow In Datos.Tables(0).Rows
                Dim ItemX As ListViewItem

                ' Column order is number, date, base, total, state; btnVerPedido reads the number
                ' back from the item text.
                ItemX = Me.TablaPedidos.Items.Add(CStr(ExtraeCampo(Fila.Item("NPedido"), "", "dd/MM/yy")))
                ItemX.SubItems.Add(ExtraeCampo(Fila.Item("FechaPedido"), "", "dd/MM/yy"))
                ItemX.SubItems.Add(Format(ExtraeCampo(Fila.Item("BaseImponible"), 0, "dd/MM/yy"), "0.00"))
                ItemX.SubItems.Add(Format(ExtraeCampo(Fila.Item("Total"), 0, "dd/MM/yy"), "0.00"))
                ItemX.SubItems.Add(ExtraeCampo(Fila.Item("Estado"), "", "dd/MM/yy"))

                ItemX = Nothing

                ' Sums use the field values as returned, not the two-decimal text in the columns,
                ' so a label can differ from adding the shown figures by rounding.
                BaseImp = BaseImp + ExtraeCampo(Fila.Item("BaseImponible"), 0, "dd/MM/yy")
                Total = Total + ExtraeCampo(Fila.Item("Total"), 0, "dd/MM/yy")
            Next
        End If
        Me.lbPedidosBaseImp.Text = BaseImp.ToString("0.00")
        Me.lbPedidosTotal.Text = Total.ToString("0.00")
        Me.TablaPedidos.EndUpdate()
    End Sub

    Private Sub ckFacturasFechas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFacturasFechas.CheckedChanged
        If ckFacturasFechas.Checked Then
            PanelFacturasFechas.Visible = True
        Else
            PanelFacturasFechas.Visible = False
        End If
        IniciaTimer(Me.tmrFacturas)
    End Sub

    Private Sub dtInicioFacturas_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtInicioFacturas.ValueChanged
        IniciaTimer(Me.tmrFacturas)
    End Sub

    Private Sub dtFinFacturas_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFinFacturas.ValueChanged
        IniciaTimer(Me.tmrFacturas)
    End Sub

    Private Sub ckFacturasArchivadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFacturasArchivadas.CheckedChanged
        IniciaTimer(Me.tmrFacturas)
    End Sub

    Private Sub btnVerFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerFactura.Click
        If TablaFacturas.SelectedItems.Count > 0 Then
            Dim Formulario As New frmDetalleFactura
            ' Column 1 holds the invoice number because column 0 holds the Contabilizada text. The
            ' same number forms the window title passed to Principal.AbrirForm.
            Formulario.NFacturaCargar = TablaFacturas.SelectedItems(0).SubItems(1).Text
            Principal.AbrirForm(Formulario, "Factura " + Formulario.NFacturaCargar)
        End If
    End Sub

    Private Sub TablaFacturas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaFacturas.DoubleClick
        btnVerFactura.PerformClick()
    End Sub

    Private Sub TablaFacturas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaFacturas.SelectedIndexChanged
        If TablaFacturas.SelectedItems.Count = 1 Then
            btnVerFactura.Enabled = True
        Else
            btnVerFactura.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds TablaFacturas for the current customer with one query that also works out collected
    ''' amounts per invoice. It then colours each row by how much is collected, sets its icon and
    ''' sums the displayed columns into the five total labels.
    ''' </summary>
    Private Sub GeneraTablaFacturas()
        Dim NFactura As String
        Dim Cobrada As Boolean
        Dim ImporteMostrar As Double
        Dim CadenaSql As String
        Dim Datos As DataSet
        Dim DatosCliente As DataSet

        Dim CondFechas As String = ""
        Dim SerieOculta As Object = ""
        Dim Fila As DataRow
        Dim TotalFacturas As Double = 0
        Dim TotalCobFacturas As Double = 0
        Dim TotalPteFacturas As Double = 0
        Dim TotalBase As Double = 0
        Dim TotalIva As Double = 0
        Dim TotalDcto As Double
        Dim ImporteBaseImp, ImporteBase As Double

        If Me.ckFacturasFechas.Checked Then
            CondFechas = CondFechas + " AND (Facturas.Fecha BETWEEN '" + Me.dtInicioFacturas.Value.ToString("dd/MM/yyyy") + "' AND '" + Me.dtFinFacturas.Value.ToString("dd/MM/yyyy") + "')"
        End If
        If Not Me.ckFacturasArchivadas.Checked Then
            CondFechas = CondFechas + " AND isnull(Facturas.Archivado,'0') = '0'"
        End If
        If Not Aplicacion.MostrarSeriesOcultas Then
            SerieOculta = " AND isnull(SeriesFacturas.OcultarSerie,0)=0"
        End If
        Datos = New DataSet
        DatosCliente = New DataSet
        ' Without a sorter, Add appends at the end, which the Items.Count - 1 and fila1 indexing
        ' below depends on; with a sorter attached, new items could land at a sorted position
        ' instead.
        Me.TablaFacturas.ListViewItemSorter = Nothing

        Me.TablaFacturas.BeginUpdate()

        ' TotalCobrado is the full Total when Cobrada is 'Sí'. Otherwise it is the sum of
        ' collected installments (Cobrado=1) with no matching row in DevolucionesVencimientos. For
        ' example, Total 120 with collected installments of 30 and 20 gives TotalCobrado 50 and
        ' TotalPendiente 70. Vencim2 counts collected, unreturned installments of Clase '2' whose
        ' Fecha is later than now and later than FechaCobro.
        CadenaSql = "SELECT Facturas.NFactura," &
            "CASE isNull(Facturas.ComisionesLiquidadas, 'False') WHEN 'False' THEN 'NO' WHEN 'True' THEN 'SI' END AS Liq, " &
            "CAST(Facturas.BaseImponible AS DECIMAL(12, 2)) AS BaseImp, Facturas.DtoPPago, " &
            "CAST(Facturas.Importe * Facturas.DtoPPago / 100 AS DECIMAL(12, 2)) AS Descuento, " &
            "CASE ISNULL(Facturas.Contabilizada,'0') WHEN '1' THEN 'Sí' ELSE 'No' end as Contabilizada, " &
            "Facturas.Fecha, Facturas.Cliente, CAST(Facturas.ImporteIVA + Facturas.ImporteRecargo AS DECIMAL(12, 2)) AS ImporteIVA, TiposIVA.Nombre AS TipoIVA, " &
            "CAST(Facturas.Total AS DECIMAL(12, 2)) AS Total, Facturas.Cobrada, Representantes.Nombre AS Representante, " &
            "CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) as TotalCobrado, CAST(Facturas.Total AS DECIMAL(12, 2)) - CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) AS TotalPendiente , null as ColorFila," &
            "null as ColorCobrado, null as ColorContabilizado, Vencim1.Cobrado, " &
            "ISNULL(Vencim2.NoVencidos,0) AS NoVencidos " &
            "FROM Facturas LEFT OUTER JOIN Clientes ON Facturas.NCliente=Clientes.NCliente " &
            "LEFT OUTER JOIN TiposClientes ON Clientes.NTipoCliente=TIposClientes.Codigo " &
            "LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante " &
            "LEFT OUTER JOIN Representantes AS Representantes_1 ON Clientes.NRepresentante2 = Representantes_1.NRepresentante " &
            "LEFT OUTER JOIN TiposIVA ON Facturas.TipoIVA = TiposIVA.NIVA " &
            "LEFT OUTER JOIN (SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Total FROM VencimientosFacturas LEFT OUTER JOIN DevolucionesVencimientos ON DevolucionesVencimientos.NFactura=VencimientosFacturas.NFactura And DevolucionesVencimientos.NVto=VencimientosFacturas.Numero WHERE " &
            " (DevolucionesVencimientos.Numero IS NULL) and  VencimientosFacturas.Cobrado=1 GROUP BY VencimientosFacturas.NFactura) AS Vencim ON Facturas.NFactura = Vencim.NFactura " &
            "LEFT OUTER JOIN SeriesFacturas ON substring(Facturas.NFactura,1,1) = SeriesFacturas.Serie  " &
            "LEFT OUTER JOIN (SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Cobrado  " &
            "FROM VencimientosFacturas  " &
            "LEFT OUTER JOIN  DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND  " &
            " VencimientosFacturas.Numero = DevolucionesVencimientos.NVto WHERE  DevolucionesVencimientos.Numero IS NULL and VencimientosFacturas.Cobrado=1  GROUP BY VencimientosFacturas.NFactura) as Vencim1 ON Facturas.NFactura=Vencim1.NFactura  " &
            "LEFT OUTER JOIN (SELECT Venc.NFactura,COUNT(Venc.NFactura) as NoVencidos FROM VencimientosFacturas as Venc  LEFT OUTER JOIN  " &
            "DevolucionesVencimientos as Dev ON Venc.NFactura = Dev.NFactura AND  " &
            " Venc.Numero = Dev.NVto WHERE  Dev.Numero IS NULL " &
            "and Venc.Cobrado=1 AND Venc.Clase='2' AND Venc.Fecha > '" & SqlFecha(Now, False) & "' AND Venc.Fecha > Venc.FechaCobro " &
            " GROUP BY Venc.NFactura) as Vencim2 " &
            " ON Facturas.NFactura=Vencim2.NFactura " &
            "WHERE Facturas.NCliente='" & Replace(Me.txtCodigo.Text, "'", "''") & "' " + CondFechas & SerieOculta + " ORDER BY Facturas.NFactura"
        ConsultaSQL(CadenaSql, Datos)
        ' Because the list is cleared and unsorted, fila1 always equals Items.Count - 1 for the
        ' row just added, so both kinds of index reach the same item.
        Dim fila1 = 0
        Me.TablaFacturas.Items.Clear()
        Dim TotalCobrado As Double = 0
        For Each Fila In Datos.Tables(0).Rows
            NFactura = ExtraeCampo(Fila("NFactura"), "", "dd/MM/yy")
            ImporteMostrar = Format(ExtraeCampo(Fila("Total"), 0, "dd/MM/yy"), "0.00")
            TotalCobrado = Format(ExtraeCampo(Fila("TotalCobrado"), 0, "dd/MM/yy"), "0.00")

            ' The discount is recomputed from the rounded BaseImp, not taken from the query's
            ' Descuento, which is based on Importe. For example, BaseImp 100.00 and DtoPPago 2
            ' give TotalDcto 2.00 and a shown base of 98.00.
            ImporteBase = Format(CDbl(ExtraeCampo(Fila("BaseImp"), 0, "dd/MM/yy")), "0.00")
            TotalDcto = ExtraeCampo(Fila("DtoPPago"), 0, "dd/MM/yy")
            TotalDcto = Format(ImporteBase * TotalDcto / 100, "0.00")
            ImporteBase = Format(CDbl(ExtraeCampo(Fila("BaseImp"), 0, "dd/MM/yy")) - TotalDcto, "0.00")

            ' Only the exact text 'Sí' counts as paid, the same value the query tests.
            Cobrada = IIf(ExtraeCampo(Fila("Cobrada"), "", "dd/MM/yy") = "Sí", True, False)
            ' Item text is Contabilizada, with No for an empty field. The subitems follow in the
            ' fixed column order that the totals below read back by position.
            Me.TablaFacturas.Items.Add(ExtraeCampo(Fila("Contabilizada"), "No", "dd/MM/yy"))
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("NFactura"), "", "dd/MM/yy"))
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Fecha"), "", "dd/MM/yy"))
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Representante"), "", "dd/MM/yy"))
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(Format(ImporteBase, "0.00"))
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("TipoIVA"), "EXENTO", "dd/MM/yy"))
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila("Total"), "", "dd/MM/yy"), "0.00"))
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(Format(TotalCobrado, "0.00"))
            ' Pending is computed here from the rounded total and collected amounts, not read from
            ' the query's TotalPendiente.
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(Format(ImporteMostrar - TotalCobrado, "0.00"))
            Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("ImporteIva"), 0, "dd/MM/yy"))

            ' Row colour is green when the collected amount covers the total, pale yellow when
            ' part is collected and pink when nothing is. Absolute values let credit invoices
            ' compare the same way: Total -80 with -80 collected is green, and Total 120 with 50
            ' collected is yellow.
            If Math.Abs(ExtraeCampo(Fila("TotalCobrado"), 0, "dd/MM/yy")) >= Math.Abs(ExtraeCampo(Fila("Total"), 0, "dd/MM/yy")) Then
                Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).BackColor = Color.PaleGreen
            Else
                If Math.Abs(ExtraeCampo(Fila("TotalCobrado"), 0, "dd/MM/yy")) > 0 Then
                    Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).BackColor = Color.FromArgb(255, 255, 176)
                Else
                    Me.TablaFacturas.Items(Me.TablaFacturas.Items.Count - 1).BackColor = Color.LightPink
                End If
            End If

            ' The icon follows the same Contabilizada text shown in column 0.
            If (ExtraeCampo(Fila("Contabilizada"), "No", "dd/MM/yy") = "Sí") Then
                Me.TablaFacturas.Items(fila1).ImageIndex = 24
            Else
                Me.TablaFacturas.Items(fila1).ImageIndex = 25
            End If

            ' Totals add the displayed subitem text through implicit conversion, so they match the
            ' rounded figures in the columns. Column 4 holds the base after discount, so TotalBase
            ' is net of prompt-payment discounts.
            TotalFacturas = TotalFacturas + Me.TablaFacturas.Items(fila1).SubItems(6).Text
            TotalCobFacturas = TotalCobFacturas + Me.TablaFacturas.Items(fila1).SubItems(7).Text
            TotalPteFacturas = TotalPteFacturas + Me.TablaFacturas.Items(fila1).SubItems(8).Text
            TotalBase += Me.TablaFacturas.Items(fila1).SubItems(4).Text
            TotalIva += Me.TablaFacturas.Items(fila1).SubItems(9).Text

            fila1 = fila1 + 1
        Next
        Me.lbTotalBaseFacturas.Text = Format(TotalBase, "#,##0.00")
        Me.lbTotalIvaFacturas.Text = Format(TotalIva, "#,##0.00")
        Me.lbTotalFacturas.Text = Format(TotalFacturas, "#,##0.00")
        Me.lbTotalCobFacturas.Text = Format(TotalCobFacturas, "#,##0.00")
        Me.lbTotalPteFacturas.Text = Format(TotalPteFacturas, "#,##0.00")
        Me.TablaFacturas.EndUpdate()

        ' Assigning the sorter makes the ListView sort the new rows with OrdenarFilasFacturas.
        Me.TablaFacturas.ListViewItemSorter = Me.OrdenarFilasFacturas
    End Sub

    ''' <summary>
    ''' Works like tmrPedidos_Tick: the timer is stopped first so the invoice list is rebuilt once
    ''' per scheduled refresh.
    ''' </summary>
    Private Sub tmrFacturas_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFacturas.Tick
        tmrFacturas.Stop()
        tmrFacturas.Enabled = False
        GeneraTablaFacturas()
    End Sub

    Private Sub dtArticulosInicio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtArticulosInicio.ValueChanged
        IniciaTimer(Me.tmrArticulos)
    End Sub

    Private Sub dtArticulosFin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtArticulosFin.ValueChanged
        IniciaTimer(Me.tmrArticulos)
    End Sub

    ''' <summary>
    ''' A change to either article date refreshes both article tables, first GeneraTablaArticulos
    ''' and then GeneraTablaArticulosPedidos.
    ''' </summary>
    Private Sub tmrArticulos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrArticulos.Tick
        tmrArticulos.Stop()
        tmrArticulos.Enabled = False
        GeneraTablaArticulos()
        GeneraTablaArticulosPedidos()
    End Sub

End Class
