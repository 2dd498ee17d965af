''' <summary>
''' Manages commission settlements per representative: it lists saved settlements, builds new ones
''' from pending items, edits, deletes and prints them. Aplicacion.TipoLiquidacion sets the grid's
''' grain: in LiquidacionFacturas mode each row is one collected installment of VencimientosFacturas
''' (NFactura plus Numero), and in LiquidacionVencimientos mode each row is a whole invoice.
''' Bloquear and DesBloquear switch between browse mode and edit mode, and the cargando flag
''' silences change events while controls are filled by code. Date and representative changes
''' restart tmrBuscar, whose tick reloads the grid. Guardar rewrites the header and relinks every
''' checked row through its NLiquidacion column.
''' </summary>
Public Class frmLiquidaciones

    ''' <summary>
    ''' Re-entrancy guard. While True, CargaLiquidaciones, CargarVencimientosPeriodo,
    ''' InicializaTimer and Tabla_CellValueChanged return at once, so controls and check cells can
    ''' be set by code without starting reloads or per-row total recalculation. Every block that
    ''' sets it must clear it again, or the form stops reacting.
    ''' </summary>
    Dim cargando As Boolean
    ''' <summary>
    ''' True only between Modificar and Guardar or Cancelar. It makes tmrBuscar_Tick reload the
    ''' saved settlement plus the pending items, instead of only the pending items as for a new
    ''' settlement.
    ''' </summary>
    Dim Modificado As Boolean

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling each quote, so O'Neil
    ''' becomes O''Neil. Nothing and DBNull give an empty string, which the callers then compare as
    ''' ''.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Replace(CStr(Valor), "'", "''")
    End Function

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The handled key combination switches between showing only visible invoice series and showing
    ''' only hidden ones. It then restarts the search timer, so the pending-items grid is queried
    ''' again with the other series filter.
    ''' </summary>
    Private Sub frmLiquidaciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.N And e.Control = True And e.Alt = True
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' Does nothing while cargando is True, so the toggle takes effect on the grid only
                ' when the form is not filling controls.
                InicializaTimer()

        End Select
    End Sub

    ''' <summary>
    ''' The order matters. Browse mode is set first, and cargando is raised so that filling the
    ''' combos and date pickers fires no CargaLiquidaciones or timer reload. The single list load
    ''' happens at the end, after the flag is cleared.
    ''' </summary>
    Private Sub frmLiquidaciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        cargando = True

        ' The collection-date column is shown only in LiquidacionVencimientos mode; there it shows
        ' the invoice date, the same value as the invoice-date column.
        If Aplicacion.TipoLiquidacion = clsAplicacion.TiposLiquidaciones.LiquidacionVencimientos Then
            Tabla.Columns(cFechaCobro.Name).Visible = True
        Else
            Tabla.Columns(cFechaCobro.Name).Visible = False
        End If


        CargaComboRepresentantes()
        ' The list filter defaults to the start of the current year through today. Both values are
        ' assigned as strings and converted by the picker's Value setter.
        dtDesde.Value = "01/01/" & Now.Year
        dtHasta.Value = Now.ToShortDateString

        dtHastaLiq.Value = Now.ToShortDateString
        ' The settlement period defaults to the current month to date. The string is built day
        ' first, so it reads as the first of the month only under a day/month/year culture;
        ' Limpiar repeats the same construction.
        dtDesdeLiq.Value = "01/" & Format(Now.Month, "00") & "/" & Format(Now.Year, "0000")
        dtFechaLiq.Value = Now.ToShortDateString

        ' The installment-number column matters only in LiquidacionFacturas mode, where rows are
        ' installments; in the other mode a row is a whole invoice.
        Select Case Aplicacion.TipoLiquidacion
            Case clsAplicacion.TiposLiquidaciones.LiquidacionFacturas
                cNVto.Visible = True
            Case clsAplicacion.TiposLiquidaciones.LiquidacionVencimientos
                cNVto.Visible = False
        End Select


        ' Must be cleared before the call below, because CargaLiquidaciones exits at once while
        ' cargando is True.
        cargando = False

        CargaLiquidaciones()
    End Sub

    Private Sub CargaComboRepresentantes()
        Dim dt As New DataTable
        Dim dt2 As New DataTable

        ' The ORDER BY applies to the whole UNION, so the synthetic row's empty code must sort
        ' first; CargaLiquidaciones treats index 0 as no representative filter.
        ConsultaSQL("Select '< Todos >' As Nombre,'' AS NRepresentante UNION ALL SELECT Nombre,NRepresentante FROM Representantes ORDER BY NRepresentante", dt, -1)
        ConsultaSQL("SELECT Nombre,NRepresentante FROM Representantes ORDER BY NRepresentante", dt2, -1)

        cbFiltroRepresentante.DisplayMember = "Nombre"
        cbFiltroRepresentante.ValueMember = "NRepresentante"
        ' DisplayMember and ValueMember are set before DataSource so the binding uses them from
        ' the start. Assigning DataSource can raise SelectedIndexChanged, which is why Load calls
        ' this while cargando is True.
        cbFiltroRepresentante.DataSource = dt

        cbRepresentante.DisplayMember = "Nombre"
        cbRepresentante.ValueMember = "NRepresentante"
        cbRepresentante.DataSource = dt2

        If cbFiltroRepresentante.Items.Count > 0 Then
            cbFiltroRepresentante.SelectedIndex = 0
            cbRepresentante.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Every change of the representative filter reloads the settlement list right away, with no
    ''' timer.
    ''' </summary>
    Private Sub cbFiltroRepresentante_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFiltroRepresentante.SelectedIndexChanged
        CargaLiquidaciones()
    End Sub

    ''' <summary>
    ''' Fills the settlement list with saved settlements whose FechaLiq falls in the dtDesde–dtHasta
    ''' range, covering whole days from 00:00:00 to 23:59:59. Results are optionally limited to one
    ''' representative and show the highest number first. Each item's Text is the settlement number,
    ''' which lstLiquidaciones_SelectedIndexChanged and the print menu items pass on as the key.
    ''' </summary>
    Private Sub CargaLiquidaciones()
        If cargando Then Exit Sub
        Dim ds As New DataSet
        Dim TextoWhere As String

        If cbFiltroRepresentante.SelectedIndex > 0 Then
            TextoWhere = " and Liquidaciones.NRepresentante='" & TextoSQL(cbFiltroRepresentante.SelectedValue) & "'"
        Else
            TextoWhere = ""
        End If


        ' Dates are embedded as short-date text, so the database must read them in the same
        ' day/month order as the client. The LEFT JOIN keeps a settlement listed, with a blank
        ' name, even when its representative row is missing.
        ConsultaSQL("SELECT NLiquidacion,Representantes.Nombre AS Representante,FechaLiq,ImporteLiquidacion " & _
                    " FROM Liquidaciones LEFT OUTER JOIN Representantes ON Liquidaciones.NRepresentante=Representantes.NRepresentante" & _
                    " Where  FechaLiq between '" & dtDesde.Value.ToShortDateString & " 00:00:00' and '" & dtHasta.Value.ToShortDateString & " 23:59:59' " & TextoWhere & _
                    " Order by NLiquidacion DESC", ds)

        ' The list is cleared before filling so a reload replaces the items rather than appending
        ' to them.
        lstLiquidaciones.Items.Clear()

        For Each rw As DataRow In ds.Tables(0).Rows
            lstLiquidaciones.Items.Add(ExtraeCampo(rw.Item("NLiquidacion"), "", "dd/MM/yy"))
            lstLiquidaciones.Items(lstLiquidaciones.Items.Count - 1).SubItems.Add(ExtraeCampo(rw.Item("Representante"), "", "dd/MM/yy"))
            lstLiquidaciones.Items(lstLiquidaciones.Items.Count - 1).SubItems.Add(ExtraeCampo(rw.Item("FechaLiq"), "", "dd/MM/yy"))
            ' The amount is shown with thousands grouping and two decimals, for example 1234.5
            ' displays as 1,234.50 or 1.234,50 depending on culture.
            lstLiquidaciones.Items(lstLiquidaciones.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(rw.Item("ImporteLiquidacion"), 0, "dd/MM/yy"), "#,##0.00"))
        Next

    End Sub

    ''' <summary>
    ''' Starts a new settlement.
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    ''' <summary>
    ''' Browse mode: the detail panel is disabled, and only New and Close are enabled. Modify,
    ''' Delete and Print are enabled later by lstLiquidaciones_SelectedIndexChanged when exactly one
    ''' settlement is selected. The check column is made read-only so a loaded settlement cannot be
    ''' altered outside edit mode.
    ''' </summary>
    Private Sub Bloquear()
        Me.pDatosLiquidacion.Enabled = False
        lstLiquidaciones.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnImprimir.Enabled = False
        btnCerrar.Enabled = True
        cSeleccionar.ReadOnly = True
        pFiltro.Visible = True
    End Sub

    ''' <summary>
    ''' Edit mode, the mirror of Bloquear. The list is disabled so the selected settlement cannot
    ''' change while it is edited, and Close is disabled so the user must Save or Cancel. The check
    ''' column becomes editable and the list filter is hidden.
    ''' </summary>
    Private Sub DesBloquear()
        Me.pDatosLiquidacion.Enabled = True
        lstLiquidaciones.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = False
        btnImprimir.Enabled = False
        btnCerrar.Enabled = False
        cSeleccionar.ReadOnly = False
        pFiltro.Visible = False

    End Sub

    ''' <summary>
    ''' The order matters. Limpiar empties lbNLiquidacion, so the next number is assigned after it.
    ''' The pending items are then loaded with Borrar True, which clears the grid and checks every
    ''' row.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        btnEliminar.Enabled = False
        cbRepresentante.Focus()
        ' Resetting the pickers and combo here can restart tmrBuscar, but the direct
        ' CargarVencimientosPeriodo call below loads the grid without waiting for it.
        Limpiar()
        lbNLiquidacion.Text = AsignarCodigo()

        CargarVencimientosPeriodo(True)

    End Sub

    ''' <summary>
    ''' Empties the grid and resets number, period, settlement date and representative to their
    ''' defaults for a fresh settlement. DoEvents lets the change events and repaint triggered by
    ''' these assignments run before the caller continues.
    ''' </summary>
    Private Sub Limpiar()
        Tabla.Rows.Clear()
        lbNLiquidacion.Text = ""
        dtHastaLiq.Value = Now.ToShortDateString
        dtDesdeLiq.Value = "01/" & Format(Now.Month, "00") & "/" & Format(Now.Year, "0000")
        dtFechaLiq.Value = Now.ToShortDateString

        ' Selects the first real representative, whose code drives the pending-items query.
        If cbRepresentante.Items.Count > 0 Then cbRepresentante.SelectedIndex = 0

        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Proposes MAX(NLiquidacion)+1 as the next settlement number, so a highest number of 41 gives
    ''' "42". An empty table makes MAX NULL, which gives "1". The aggregate always returns one row,
    ''' so the initial "01" is replaced. The number is only shown here and is stored when Guardar
    ''' inserts the header.
    ''' </summary>
    Private Function AsignarCodigo() As String

        Dim ds As New DataSet

        AsignarCodigo = "01"

        ConsultaSQL("SELECT MAX(NLiquidacion)+1 FROM Liquidaciones", ds)

        For Each dtRw As DataRow In ds.Tables(0).Rows
            If IsDBNull(dtRw.Item(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = ExtraeCampo(dtRw.Item(0), "1", "dd/MM/yy")
            End If
        Next

    End Function

    ''' <summary>
    ''' Exactly one selected settlement loads it into the detail panel and enables Modify, Delete
    ''' and Print. Any other selection count disables them and empties the grid.
    ''' </summary>
    Private Sub lstLiquidaciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLiquidaciones.SelectedIndexChanged
        If lstLiquidaciones.SelectedItems.Count = 1 Then
            Cargaliquidacion(lstLiquidaciones.SelectedItems(0).Text)
            btnEliminar.Enabled = True
            btnModificar.Enabled = True
            btnImprimir.Enabled = True
        Else
            btnEliminar.Enabled = False
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
            Tabla.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Loads a saved settlement: its header goes into the edit controls, and the items already
    ''' linked to it are shown checked and light green. The still-unsettled items for the same
    ''' representative and period are then appended unchecked through
    ''' CargarVencimientosPeriodo(False), so Modificar can add or drop items. cargando stays True
    ''' while the header controls change, so their events do not start the timer.
    ''' </summary>
    Private Sub Cargaliquidacion(ByVal NLiquidacion As String)
        Dim ds As DataSet
        Dim ImporteFacturado As Decimal
        Dim ImporteFacturadoTotal As Decimal
        Dim ImporteCartera As Decimal
        Dim TotalFacturasLiq As Decimal
        Dim TotalLiquidacionLiq As Decimal

        cargando = True

        ConsultaSQL("Select * from Liquidaciones Where NLiquidacion='" & TextoSQL(NLiquidacion) & "'", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            ' Setting SelectedValue selects the stored representative in the editing combo; the
            ' three dates restore the period and the settlement date.
            cbRepresentante.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0).Item("NRepresentante"), "", "dd/MM/yy")

            lbNLiquidacion.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("NLiquidacion"), "", "dd/MM/yy")
            dtFechaLiq.Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaLiq"), "", "dd/MM/yy")
            dtDesdeLiq.Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaIni"), "", "dd/MM/yy")
            dtHastaLiq.Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaFin"), "", "dd/MM/yy")

        End If


        Select Case Aplicacion.TipoLiquidacion
            Case clsAplicacion.TiposLiquidaciones.LiquidacionFacturas
                ' Installments linked to this settlement. Remesa, Pagare and Letra take FechaCobro
                ' as their date, while Efecto and Cheque take the installment's Fecha, which is
                ' why two SELECTs are joined. An installment's base is prorated: with an invoice
                ' total of 1210, a base of 1000 and an installment of 605, the base is 605/1210 ×
                ' 1000 = 500. Facturas.Total <> 0 keeps that division defined.
                ConsultaSQL("Select VencimientosFacturas.FechaCobro,Facturas.Fecha as FechaFactura,VencimientosFacturas.NFactura, VencimientosFacturas.Numero,((VencimientosFacturas.Total / Facturas.Total) * Facturas.BaseImponible) as BaseImponible," & _
                            "Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente, " & _
                            " CAST(Facturas.BaseImponible AS DECIMAL(12, 2))  As BaseImponibleFac " & _
                            " from VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura  " & _
                            " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura" & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente " & _
                            " Where Facturas.Total <> 0 AND (VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Remesa & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Pagare & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Letra & "') and VencimientosFacturas.NLiquidacion='" & TextoSQL(NLiquidacion) & "' Group By VencimientosFacturas.NFactura,VencimientosFacturas.FechaCobro,Facturas.Fecha,VencimientosFacturas.Numero,Clientes.Nombre,VencimientosFacturas.Total,Facturas.Total,Facturas.BaseImponible " & _
                            " UNION ALL " & _
                            "Select  VencimientosFacturas.Fecha AS FechaCobro,Facturas.Fecha as FechaFactura,VencimientosFacturas.NFactura, VencimientosFacturas.Numero,((VencimientosFacturas.Total / Facturas.Total) * Facturas.BaseImponible) as BaseImponible,Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente, " & _
                            " CAST(Facturas.BaseImponible AS DECIMAL(12, 2))  As BaseImponibleFac " & _
                            " from VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura  " & _
                            " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura" & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente " & _
                            " Where Facturas.Total <> 0" & _
                            " AND (VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Efecto & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Cheque & "')" & _
                            " and VencimientosFacturas.NLiquidacion='" & TextoSQL(NLiquidacion) & "'" & _
                            " Group By VencimientosFacturas.NFactura,VencimientosFacturas.Fecha,Facturas.Fecha,VencimientosFacturas.Numero,Clientes.Nombre,VencimientosFacturas.Total,Facturas.Total,Facturas.BaseImponible" & _
                            " order By VencimientosFacturas.NFactura,Numero", ds)

                ' The grid is cleared so the settlement's own rows come first, before any pending
                ' rows are appended.
                Tabla.Rows.Clear()

                For Each rw As DataRow In ds.Tables(0).Rows

                    ImporteFacturado = 0
                    ' The invoice's total commission is prorated by the installment's share of the
                    ' base. With a commission of 50, an installment base of 500 and an invoice
                    ' base of 1000, the result is 50 × 500 / 1000 = 25. An invoice base of 0 skips
                    ' the division and leaves 0.
                    If ExtraeCampo(rw.Item("BaseImponibleFac"), 0, "dd/MM/yy") <> 0 Then
                        ImporteFacturado = (ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy") * ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy")) / ExtraeCampo(rw.Item("BaseImponibleFac"), 0, "dd/MM/yy")
                    End If
                    Tabla.Rows.Add()
                    ' Rows already in this settlement start checked, so saving unchanged keeps
                    ' them linked.
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cSeleccionar.Name).Value = True
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cNFactura.Name).Value = ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cNVto.Name).Value = ExtraeCampo(rw.Item("Numero"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cCliente.Name).Value = ExtraeCampo(rw.Item("Cliente"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cFechaCobro.Name).Value = ExtraeCampo(rw.Item("FechaCobro"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cFechaFactura.Name).Value = ExtraeCampo(rw.Item("FechaFactura"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cTotal.Name).Value = Format(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), "#,##0.00")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cTotalCom.Name).Value = Format(ImporteFacturado, "#,##0.00")

                    ' Light green marks rows that belong to the loaded settlement; appended
                    ' pending rows keep the default color.
                    Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen

                    ImporteFacturadoTotal += Math.Round(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
                    TotalFacturasLiq += Math.Round(ImporteFacturado, 2, MidpointRounding.AwayFromZero)

                Next

                ' Cleared before the call because CargarVencimientosPeriodo exits while cargando
                ' is True. Borrar False keeps the rows just added and appends the pending ones
                ' unchecked.
                cargando = False
                CargarVencimientosPeriodo(False)

            Case clsAplicacion.TiposLiquidaciones.LiquidacionVencimientos

                ' Whole invoices linked through Facturas.NLiquidacion. The commission is the full
                ' sum of the line commissions, with no proration, and the base is cast to two
                ' decimals.
                ConsultaSQL("Select  Facturas.Fecha,Facturas.NFactura,Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente, " & _
                            " CAST(Facturas.BaseImponible AS DECIMAL(12, 2))  As BaseImponible" & _
                            " from  Facturas " & _
                            " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura" & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente" & _
                            " Where Facturas.NLiquidacion='" & TextoSQL(NLiquidacion) & "'" & _
                            " Group By Facturas.NFactura,Facturas.Fecha,Clientes.Nombre, Facturas.BaseImponible" & _
                            " order By Facturas.NFactura", ds)

                Tabla.Rows.Clear()

                For Each rw As DataRow In ds.Tables(0).Rows

                    Tabla.Rows.Add()
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cSeleccionar.Name).Value = True
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cNFactura.Name).Value = ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cCliente.Name).Value = ExtraeCampo(rw.Item("Cliente"), "", "dd/MM/yy")
                    ' Invoices have no separate collection date, so both date columns show the
                    ' invoice date.
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cFechaCobro.Name).Value = ExtraeCampo(rw.Item("Fecha"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cFechaFactura.Name).Value = ExtraeCampo(rw.Item("Fecha"), "", "dd/MM/yy")

                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cTotal.Name).Value = Format(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), "#,##0.00")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cTotalCom.Name).Value = Format(ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy"), "#,##0.00")

                    Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen

                    ImporteFacturadoTotal += Math.Round(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
                    TotalFacturasLiq += Math.Round(ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)

                Next

                ' Same reason as in the installment branch: the flag must be cleared first, and
                ' the pending invoices are appended unchecked.
                cargando = False
                CargarVencimientosPeriodo(False)


        End Select


    End Sub
  
    ''' <summary>
    ''' Queries items not yet settled for the selected representative in the dtDesdeLiq–dtHastaLiq
    ''' period and adds them to the grid. With Borrar True the grid is cleared and the new rows are
    ''' checked, as for a new settlement. With False the existing rows stay and the new ones are
    ''' added unchecked, as after Cargaliquidacion. Totals are recalculated at the end.
    ''' </summary>
    Private Sub CargarVencimientosPeriodo(ByVal Borrar As Boolean)
        Dim FactOcultas As String
        Dim ds As DataSet

        ' This is why callers clear cargando before calling; otherwise nothing is loaded.
        If cargando Then Exit Sub

        ' The series is the first character of NFactura, so invoice B123 belongs to series B. The
        ' LEFT JOIN gives NULL for an unknown series, which isnull turns into 0, that is, visible.
        ' The toggle shows either visible series or hidden ones, never both together.
        If Aplicacion.MostrarSeriesOcultas = False Then
            FactOcultas = " AND isnull(SeriesFacturas.OcultarSerie,0)=0"
        Else
            FactOcultas = " AND isnull(SeriesFacturas.OcultarSerie,0)=1"
        End If

        Select Case Aplicacion.TipoLiquidacion
            Case clsAplicacion.TiposLiquidaciones.LiquidacionFacturas


                ' Only installments marked Cobrado and not yet linked to a settlement, with
                ' NLiquidacion NULL or empty, are included. The period is checked on FechaCobro
                ' for Remesa, Pagare and Letra and on Fecha for Efecto and Cheque. Base and
                ' commission use the same proration as Cargaliquidacion.
                ConsultaSQL("Select VencimientosFacturas.FechaCobro,Facturas.Fecha as FechaFactura,VencimientosFacturas.NFactura,VencimientosFacturas.Numero,((VencimientosFacturas.Total / Facturas.Total) * Facturas.BaseImponible) as BaseImponible,Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente ," & _
                            " CAST(Facturas.BaseImponible AS DECIMAL(12, 2))  As BaseImponibleFac " & _
                            " from VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura " & _
                            " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura" & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente" & _
                            " LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(Facturas.NFactura,1,1) " & _
                            " Where Facturas.Total <> 0 " & FactOcultas & _
                            " AND (VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Remesa & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Pagare & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Letra & "')" & _
                            " and VencimientosFacturas.Cobrado='True' and isNUll(VencimientosFacturas.NLiquidacion,'')=''" & _
                            " and VencimientosFacturas.FechaCobro between '" & dtDesdeLiq.Value.ToShortDateString & " 00:00:00' and '" & dtHastaLiq.Value.ToShortDateString & " 23:59:59' and Facturas.NRepresentante='" & TextoSQL(cbRepresentante.SelectedValue) & "'" & _
                            " Group By VencimientosFacturas.FechaCobro,Facturas.Fecha,VencimientosFacturas.Numero,VencimientosFacturas.Total,Clientes.Nombre,VencimientosFacturas.NFactura,VencimientosFacturas.Total,Facturas.Total,Facturas.BaseImponible " & _
                            " UNION ALL " & _
                            "Select VencimientosFacturas.Fecha As FechaCobro,Facturas.Fecha as FechaFactura,VencimientosFacturas.NFactura,VencimientosFacturas.Numero,((VencimientosFacturas.Total / Facturas.Total) * Facturas.BaseImponible) as BaseImponible,Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente ," & _
                            " CAST(Facturas.BaseImponible AS DECIMAL(12, 2))  As BaseImponibleFac " & _
                            " from VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura " & _
                           " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura" & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente " & _
                           " LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(Facturas.NFactura,1,1)  " & _
                            " Where Facturas.Total <> 0 " & FactOcultas & _
                            " AND (VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Efecto & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Cheque & "')" & _
                            " and VencimientosFacturas.Cobrado='True' and isNUll(VencimientosFacturas.NLiquidacion,'')=''" & _
                            " and VencimientosFacturas.Fecha between '" & dtDesdeLiq.Value.ToShortDateString & " 00:00:00' and '" & dtHastaLiq.Value.ToShortDateString & " 23:59:59' and Facturas.NRepresentante='" & TextoSQL(cbRepresentante.SelectedValue) & "'" & _
                            " Group By VencimientosFacturas.Fecha,Facturas.Fecha,VencimientosFacturas.Numero,VencimientosFacturas.Total,Clientes.Nombre,VencimientosFacturas.NFactura,VencimientosFacturas.Total,Facturas.Total,Facturas.BaseImponible" & _
                            " order By VencimientosFacturas.NFactura,Numero", ds)

                ' Without clearing, the rows are appended after the settlement's own rows loaded
                ' by Cargaliquidacion.
                If Borrar Then Tabla.Rows.Clear()

                Dim ImporteFacturadoTotal As Decimal
                Dim ImporteFacturado As Decimal
                Dim ImporteCartera As Decimal
                Dim TotalFacturasLiq As Decimal
                Dim TotalLiquidacionLiq As Decimal

                ' Suppresses Tabla_CellValueChanged while the check cells are set, so totals are
                ' computed once after the loop instead of once per row.
                cargando = True
                For Each rw As DataRow In ds.Tables(0).Rows
                    ImporteFacturado = 0

                    If ExtraeCampo(rw.Item("BaseImponibleFac"), 0, "dd/MM/yy") <> 0 Then
                        ImporteFacturado = (ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy") * ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy")) / ExtraeCampo(rw.Item("BaseImponibleFac"), 0, "dd/MM/yy")
                    End If
                    Tabla.Rows.Add()
                    ' Borrar doubles as the initial check state: True for a new settlement, False
                    ' for pending rows next to a loaded one.
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cSeleccionar.Name).Value = Borrar
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cNFactura.Name).Value = ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cNVto.Name).Value = ExtraeCampo(rw.Item("Numero"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cCliente.Name).Value = ExtraeCampo(rw.Item("Cliente"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cFechaCobro.Name).Value = ExtraeCampo(rw.Item("FechaCobro"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cFechaFactura.Name).Value = ExtraeCampo(rw.Item("FechaFactura"), "", "dd/MM/yy")

                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cTotal.Name).Value = Format(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), "#,##0.00")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cTotalCom.Name).Value = Format(ImporteFacturado, "#,##0.00")

                    ImporteFacturadoTotal += Math.Round(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
                    TotalFacturasLiq += Math.Round(ImporteFacturado, 2, MidpointRounding.AwayFromZero)
                Next
                cargando = False
                ' Refreshes lbTotal and lbTotalCom from the checked rows, including any rows kept
                ' from before.
                CalculaTotales()

            ' Whole invoices not yet linked to a settlement, filtered on the invoice date and the
            ' representative. This branch has no Cobrado condition and no Facturas.Total check,
            ' and the commission is the full sum.
            Case clsAplicacion.TiposLiquidaciones.LiquidacionVencimientos
                ConsultaSQL("Select Facturas.Fecha,Facturas.NFactura,Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente ," & _
                            " CAST(Facturas.BaseImponible AS DECIMAL(12, 2))  As BaseImponible" & _
                            " from   Facturas " & _
                            " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura " & _
                            " LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(Facturas.NFactura,1,1) " & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente" & _
                            " Where   isNUll(Facturas.NLiquidacion,'')='' " & FactOcultas & _
                            " and Facturas.Fecha between '" & dtDesdeLiq.Value.ToShortDateString & " 00:00:00' and '" & dtHastaLiq.Value.ToShortDateString & " 23:59:59' and Facturas.NRepresentante='" & TextoSQL(cbRepresentante.SelectedValue) & "'" & _
                            " Group By Facturas.Fecha,Clientes.Nombre,Facturas.NFactura, Facturas.BaseImponible" & _
                            " order By Facturas.NFactura", ds)

                If Borrar Then Tabla.Rows.Clear()

                Dim ImporteFacturadoTotal As Decimal
                Dim ImporteFacturado As Decimal
                Dim ImporteCartera As Decimal
                Dim TotalFacturasLiq As Decimal
                Dim TotalLiquidacionLiq As Decimal
                ' Same suppression of per-row total recalculation as in the installment branch.
                cargando = True
                For Each rw As DataRow In ds.Tables(0).Rows
 
                    Tabla.Rows.Add()
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cSeleccionar.Name).Value = Borrar
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cNFactura.Name).Value = ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cCliente.Name).Value = ExtraeCampo(rw.Item("Cliente"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cFechaCobro.Name).Value = ExtraeCampo(rw.Item("Fecha"), "", "dd/MM/yy")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cFechaFactura.Name).Value = ExtraeCampo(rw.Item("Fecha"), "", "dd/MM/yy")

                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cTotal.Name).Value = Format(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), "#,##0.00")
                    Tabla.Rows(Tabla.Rows.Count - 1).Cells(cTotalCom.Name).Value = Format(ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy"), "#,##0.00")

                    ImporteFacturadoTotal += Math.Round(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
                    TotalFacturasLiq += Math.Round(ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
                Next
                cargando = False
                ' Totals are calculated once after all rows are in place.
                CalculaTotales()
        End Select


    End Sub

    ''' <summary>
    ''' Puts the selected settlement into edit mode.
    ''' </summary>
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    ''' <summary>
    ''' Editing mode for a saved settlement. The period pickers and representative are locked
    ''' because they define which pending items Cargaliquidacion appends. Modificado makes timer
    ''' reloads go through Cargaliquidacion so the already linked rows are kept.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        cbRepresentante.Focus()

        dtDesdeLiq.Enabled = False
        dtHastaLiq.Enabled = False
        cbRepresentante.Enabled = False
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    ''' <summary>
    ''' Saves the new or modified settlement in one path. It validates the commission total and asks
    ''' for confirmation. It then deletes the header and unlinks every invoice and installment
    ''' carrying this number, reinserts the header, and links only the checked rows. Last it returns
    ''' to browse mode and refreshes the list.
    ''' </summary>
    Private Sub Guardar()
        'Guarda el estado actual

        Dim dwRow As DataGridViewRow


        ' lbTotalCom comes from CalculaTotales. A non-numeric text or a value of 0, such as "0,00"
        ' with nothing checked, stops the save.
        If IsNumeric(lbTotalCom.Text) Then
            If CDbl(lbTotalCom.Text) = 0 Then
                MsgBox("El total a liquidar debe ser distinto de 0 para poder continuar.", MsgBoxStyle.Information)
                Exit Sub
            End If
        Else
            MsgBox("El total a liquidar debe ser distinto de 0 para poder continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If MsgBox("Se va a guardar la liquidación actual, se marcaran como liquidados los vencimientos seleccionados,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Commits a pending edit of a check cell, so a click the user just made is counted by the
        ' loop below.
        Tabla.EndEdit()

        ' Deleting and unlinking first makes saving an existing number replace it rather than
        ' duplicate it. It also frees the items the user unchecked, since only checked rows are
        ' relinked below.
        EjecutaSQL("Delete from Liquidaciones Where NLiquidacion='" & TextoSQL(lbNLiquidacion.Text) & "'", True, Nothing, Nothing)
        EjecutaSQL("Update VencimientosFacturas Set NLiquidacion=null Where NLiquidacion='" & TextoSQL(lbNLiquidacion.Text) & "'", True, Nothing, Nothing)
        ' The header is reinserted next. Its amounts come from lbTotal and lbTotalCom through
        ' TextoNumerico, with dots then removed and the comma turned into the decimal point, so a
        ' label showing 1.234,56 is sent as 1234.56.
        EjecutaSQL("Update Facturas  Set NLiquidacion=null Where NLiquidacion='" & TextoSQL(lbNLiquidacion.Text) & "'", True, Nothing, Nothing)

        '==========================================================================================================================================
        '=                                       GUARDA EL ACTUALIZA EL ESTADO ACTUAL                                                             =
        '==========================================================================================================================================


        EjecutaSQL("Insert into Liquidaciones (NLiquidacion,NRepresentante,FechaIni,FechaFin,FechaLiq,ImporteFacturado,ImporteLiquidacion) values ('" & TextoSQL(lbNLiquidacion.Text) & "','" & _
                   TextoSQL(cbRepresentante.SelectedValue) & "','" & dtDesdeLiq.Value.ToShortDateString & "','" & _
                   dtHastaLiq.Value.ToShortDateString & "','" & dtFechaLiq.Value.ToShortDateString & "','" & Replace(Replace(TextoNumerico(lbTotal.Text, "0", -1, False), ".", ""), ",", ".") & "','" & Replace(Replace(TextoNumerico(lbTotalCom.Text, "0", -1, False), ".", ""), ",", ".") & "')", True, Nothing, Nothing)


        '==========================================================================================================================================
        '=                                       SE MARCAN EN LA TABLA SEGUN SU CLASE DE FACTURA Y EL CONTROL DE LA TABLA                          =
        '==========================================================================================================================================

        For Each dwRow In Tabla.Rows
            ' Only checked rows are linked. In LiquidacionFacturas mode the key is NFactura plus
            ' installment Numero; in LiquidacionVencimientos mode it is the whole invoice.
            If dwRow.Cells(cSeleccionar.Name).Value = True Then
                Select Case Aplicacion.TipoLiquidacion
                    Case clsAplicacion.TiposLiquidaciones.LiquidacionFacturas


                        EjecutaSQL("Update VencimientosFacturas Set NLiquidacion='" & TextoSQL(lbNLiquidacion.Text) & "' Where NFactura='" & TextoSQL(dwRow.Cells(cNFactura.Name).Value) & "' and NUmero='" & TextoSQL(dwRow.Cells(cNVto.Name).Value) & "'", True, Nothing, Nothing)


                    Case clsAplicacion.TiposLiquidaciones.LiquidacionVencimientos

                        EjecutaSQL("Update Facturas Set NLiquidacion='" & TextoSQL(lbNLiquidacion.Text) & "' Where NFactura='" & TextoSQL(dwRow.Cells(cNFactura.Name).Value) & "'", True, Nothing, Nothing)

                End Select
            End If
        Next

        ' The controls locked by Modificar are re-enabled before returning to browse mode. The
        ' grid is emptied and the list reloaded so the saved settlement appears in it.
        Modificado = False
        dtDesdeLiq.Enabled = True
        dtHastaLiq.Enabled = True
        cbRepresentante.Enabled = True
        Bloquear()
        Limpiar()

        CargaLiquidaciones()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    ''' <summary>
    ''' Leaves edit mode without writing anything and unlocks the controls Modificar disabled. The
    ''' grid keeps its current rows until the next selection or reload.
    ''' </summary>
    Private Sub Cancelar()
        Bloquear()
        Modificado = False
        dtDesdeLiq.Enabled = True
        dtHastaLiq.Enabled = True
        cbRepresentante.Enabled = True

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    ''' <summary>
    ''' Deletes the settlement shown in lbNLiquidacion, which Cargaliquidacion filled from the list
    ''' selection, after confirmation. It then sets NLiquidacion to NULL on every invoice and
    ''' installment that carried it, so they count as pending again.
    ''' </summary>
    Private Sub Eliminar()
        Dim ds As DataSet
        Dim Rst As Object

        ds = New DataSet

        Rst = MsgBox("¿Desea eliminar la liquidación " & lbNLiquidacion.Text & ", se marcaran como no liquidadas las facturas correspondientes a esta liquidación?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)

        ' Nothing happens unless the user answers Yes.
        If Rst = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE Liquidaciones WHERE NLiquidacion='" & TextoSQL(lbNLiquidacion.Text) & "'", True, Nothing, Nothing)
            EjecutaSQL("Update Facturas Set NLiquidacion=null WHERE NLiquidacion='" & TextoSQL(lbNLiquidacion.Text) & "'", True, Nothing, Nothing)
            EjecutaSQL("Update VencimientosFacturas Set NLiquidacion=null WHERE NLiquidacion='" & TextoSQL(lbNLiquidacion.Text) & "'", True, Nothing, Nothing)

            Bloquear()
            Limpiar()
            CargaLiquidaciones()
        End If

    End Sub

    ''' <summary>
    ''' The window's control box is hidden again on every resize.
    ''' </summary>
    Private Sub frmLiquidaciones_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Period changes go through the timer so several quick changes cause one reload.
    ''' </summary>
    Private Sub dtDesdeLiq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesdeLiq.ValueChanged
        InicializaTimer()
    End Sub

    ''' <summary>
    ''' Same debounce as the start date.
    ''' </summary>
    Private Sub dtHastaLiq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHastaLiq.ValueChanged
        InicializaTimer()
    End Sub

    ''' <summary>
    ''' A different representative changes the pending-items query, so it also restarts the timer.
    ''' </summary>
    Private Sub cbRepresentante_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRepresentante.SelectedIndexChanged
        InicializaTimer()
    End Sub

    ''' <summary>
    ''' Stopping, toggling Enabled and starting again restarts the full interval, so rapid edits
    ''' produce a single tick after the last one. It does nothing while cargando is True.
    ''' </summary>
    Private Sub InicializaTimer()
        If cargando Then Exit Sub
        tmrBuscar.Stop()
        tmrBuscar.Enabled = False
        tmrBuscar.Enabled = True
        tmrBuscar.Start()
    End Sub

    ''' <summary>
    ''' Works as a one-shot timer: it stops itself before reloading. In edit mode of a saved
    ''' settlement it reloads that settlement through the list selection, which cannot change
    ''' because the list is disabled. Otherwise it reloads only the pending items, cleared and
    ''' checked.
    ''' </summary>
    Private Sub tmrBuscar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBuscar.Tick
        tmrBuscar.Stop()
        tmrBuscar.Enabled = False
        If Modificado Then
            Cargaliquidacion(lstLiquidaciones.SelectedItems(0).Text)
        Else
            CargarVencimientosPeriodo(True)
        End If
    End Sub

    ''' <summary>
    ''' Checks every row. cargando suppresses the per-cell total recalculation, and totals are
    ''' computed once at the end.
    ''' </summary>
    Private Sub btnSeleccionarTodo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo1.Click
        Dim dwRow As DataGridViewRow

        cargando = True

        For Each dwRow In Tabla.Rows
            dwRow.Cells(cSeleccionar.Name).Value = True
        Next

        cargando = False
        CalculaTotales()


    End Sub

    ''' <summary>
    ''' Unchecks every row, with the same suppression as select-all.
    ''' </summary>
    Private Sub btnDeseleccionarTodo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeseleccionarTodo1.Click
        Dim dwRow As DataGridViewRow

        cargando = True

        For Each dwRow In Tabla.Rows
            dwRow.Cells(cSeleccionar.Name).Value = False
        Next

        cargando = False
        CalculaTotales()

    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the commission editor for the invoice of the selected row. After an OK result the data
    ''' has changed, so the timer is restarted to requery the grid.
    ''' </summary>
    Private Sub Tabla_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Tabla.CellMouseDoubleClick
        Dim dlg As dlgCambiarComisiones

        ' The handler needs a selected row to know which invoice to edit.
        If Tabla.SelectedRows.Count <= 0 Then Exit Sub

        dlg = New dlgCambiarComisiones

        dlg.Owner = Me

        dlg.NFacturaCargar = Tabla.SelectedRows(0).Cells(cNFactura.Name).Value

        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' An information MsgBox returns OK, a nonzero value, so the timer restart always
            ' follows once the message is closed.
            If MsgBox("Se han modificado las comisiones de la factura, se volverá a cargar la tabla de comisiones.", MsgBoxStyle.Information) Then InicializaTimer()
        End If

    End Sub

    ''' <summary>
    ''' Only changes to the check column affect the totals. Changes made by code while cargando is
    ''' True are skipped, and those callers recalculate themselves.
    ''' </summary>
    Private Sub Tabla_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged
        If cargando Then Exit Sub
        If e.ColumnIndex = cSeleccionar.Index Then
            CalculaTotales()
        End If
    End Sub

    ''' <summary>
    ''' Sums the amount and commission cells of the checked rows into lbTotal and lbTotalCom. The
    ''' cells hold formatted text, which CDbl parses in the current culture. For example, rows of
    ''' 500,00 and 250,00 with commissions of 25,00 and 12,50 give totals of 750,00 and 37,50.
    ''' Guardar validates and stores these label values.
    ''' </summary>
    Private Sub CalculaTotales()
        Dim dwRow As DataGridViewRow
        Dim Total As Object
        Dim TotalCom As Double

        Total = 0
        TotalCom = 0

        For Each dwRow In Tabla.Rows
            If dwRow.Cells(cSeleccionar.Name).Value = True Then
                Total = Total + CDbl(dwRow.Cells(cTotal.Name).Value)
                TotalCom = TotalCom + CDbl(dwRow.Cells(cTotalCom.Name).Value)
            End If
        Next

        lbTotalCom.Text = Format(TotalCom, "#,##0.00")
        lbTotal.Text = Format(Total, "#,##0.00")
    End Sub


    ''' <summary>
    ''' A change of the list's start date reloads the list immediately. During Load the call is
    ''' ignored because cargando is True.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        CargaLiquidaciones()
    End Sub

    ''' <summary>
    ''' Same immediate reload for the list's end date.
    ''' </summary>
    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        CargaLiquidaciones()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click


    End Sub

    ''' <summary>
    ''' Builds a DataSetImp for a report from the database, not from the grid, so only the saved
    ''' state of the settlement is printed. It adds one header row, one FacturasLiquidacion row per
    ''' installment or invoice, and DetalleComisionesLiquidacion rows for each invoice line. It then
    ''' stores recomputed totals in the header. Desglose selects the detailed report or the list
    ''' report, shown in dlgImprimir.
    ''' </summary>
    Private Sub Imprimir(ByVal NLiquidacion As Integer, ByVal Desglose As Boolean)
        Dim dlg As dlgImprimir
        Dim ds As DataSet
        Dim dsDetalle As DataSet
        Dim rw As DataRow
        Dim RwDet As DataRow
        Dim ImporteFacturadoTotal As Decimal
        Dim ImporteFacturado As Decimal
        Dim ImporteCartera As Decimal
        Dim TotalFacturasLiq As Decimal
        Dim TotalLiquidacionLiq As Decimal


        Dim DataSet1 As New DataSetImp

        ds = New DataSet

        ' Reads the header together with the representative's name for the report.
        ConsultaSQL("Select Liquidaciones.*,Representantes.Nombre As Representante from Liquidaciones LEFT OUTER JOIN Representantes ON Representantes.NRepresentante=Liquidaciones.NRepresentante Where NLiquidacion='" & NLiquidacion & "'", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            ' The header row is added only if the settlement exists; the totals at the end are
            ' written only in that case.
            DataSet1.Liquidaciones.AddLiquidacionesRow(ExtraeCampo(ds.Tables(0).Rows(0).Item("NLiquidacion"), "", "dd/MM/yy"), _
                                                    ExtraeCampo(ds.Tables(0).Rows(0).Item("Representante"), "", "dd/MM/yy"), _
                                                    ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaIni"), "", "dd/MM/yy"), _
                                                    ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaFin"), "", "dd/MM/yy"), _
                                                    ExtraeCampo(ds.Tables(0).Rows(0).Item("FechaLiq"), "", "dd/MM/yy"), _
                                                    ExtraeCampo(ds.Tables(0).Rows(0).Item("ImporteFacturado"), "", "dd/MM/yy"), _
                                                    ExtraeCampo(ds.Tables(0).Rows(0).Item("ImporteLiquidacion"), "", "dd/MM/yy"))
        End If

        Select Case Aplicacion.TipoLiquidacion
            Case clsAplicacion.TiposLiquidaciones.LiquidacionFacturas


                ' Same installment query and proration as Cargaliquidacion, here filling report
                ' rows instead of the grid.
                ConsultaSQL("Select VencimientosFacturas.FechaCobro,Facturas.Fecha as FechaFactura,VencimientosFacturas.NFactura, VencimientosFacturas.Numero,((VencimientosFacturas.Total / Facturas.Total) * Facturas.BaseImponible) as BaseImponible," & _
                            "Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente, " & _
                            " CAST(Facturas.BaseImponible AS DECIMAL(12, 2))  As BaseImponibleFac " & _
                            " from VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura  " & _
                            " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura" & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente " & _
                            " Where Facturas.Total <> 0 AND (VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Remesa & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Pagare & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Letra & "') and VencimientosFacturas.NLiquidacion='" & NLiquidacion & "' Group By VencimientosFacturas.NFactura,VencimientosFacturas.FechaCobro,Facturas.Fecha,VencimientosFacturas.Numero,Clientes.Nombre,VencimientosFacturas.Total,Facturas.Total,Facturas.BaseImponible " & _
                            " UNION ALL " & _
                            "Select  VencimientosFacturas.Fecha AS FechaCobro,Facturas.Fecha as FechaFactura,VencimientosFacturas.NFactura, VencimientosFacturas.Numero,((VencimientosFacturas.Total / Facturas.Total) * Facturas.BaseImponible) as BaseImponible,Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente, " & _
                            " CAST(Facturas.BaseImponible AS DECIMAL(12, 2))  As BaseImponibleFac " & _
                            " from VencimientosFacturas INNER JOIN Facturas ON Facturas.NFactura=VencimientosFacturas.NFactura  " & _
                            " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura" & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente " & _
                            " Where Facturas.Total <> 0" & _
                            " AND (VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Efecto & "' or VencimientosFacturas.Clase='" & clsFacturaSalida.ClasesVencimientos.Cheque & "')" & _
                            " and VencimientosFacturas.NLiquidacion='" & NLiquidacion & "'" & _
                            " Group By VencimientosFacturas.NFactura,VencimientosFacturas.Fecha,Facturas.Fecha,VencimientosFacturas.Numero,Clientes.Nombre,VencimientosFacturas.Total,Facturas.Total,Facturas.BaseImponible" & _
                            " order By VencimientosFacturas.NFactura,Numero", ds)


                For Each rw In ds.Tables(0).Rows
                    ImporteFacturado = 0
                    If ExtraeCampo(rw.Item("BaseImponibleFac"), 0, "dd/MM/yy") <> 0 Then ImporteFacturado = (ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy") * ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy")) / ExtraeCampo(rw.Item("BaseImponibleFac"), 0, "dd/MM/yy")
                    ' Base and commission are rounded to two decimals away from zero before they
                    ' go into the report, so 0.125 becomes 0.13.
                    DataSet1.FacturasLiquidacion.AddFacturasLiquidacionRow(ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy"), ExtraeCampo(rw.Item("Numero"), "", "dd/MM/yy"), ExtraeCampo(rw.Item("Cliente"), "", "dd/MM/yy"), ExtraeCampo(rw.Item("FechaCobro"), "", "dd/MM/yy"), ExtraeCampo(rw.Item("FechaFactura"), "", "dd/MM/yy"), Math.Round(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero), Math.Round(ImporteFacturado, 2, MidpointRounding.AwayFromZero), 0)

                    ' The invoice's lines with a nonzero amount are read in NConcepto order, each
                    ' reduced by the prompt-payment discount. An Importe of 200 with a DtoPPago of
                    ' 2 becomes 200 × 0.98 = 196.
                    ConsultaSQL("SELECT DetalleFactura.PorcComision,DetalleFactura.ValorComision,DetalleFactura.Cantidad,DetalleFactura.Dto2,DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color,DetalleFactura.Concepto,DetalleFactura.Dto,DetalleFactura.Precio,DetalleFactura.Importe * (1 - (Facturas.DtoPPago/100)) as Importe,DetalleFactura.Referencia, DetalleFactura.Tipo FROM DetalleFactura INNER JOIN Facturas ON DetalleFactura.NFactura=Facturas.NFactura WHERE DetalleFactura.NFactura='" & _
                                TextoSQL(ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy")) & "' and isNUll(DetalleFactura.Importe,0)<>0 ORDER BY DetalleFactura.NConcepto", dsDetalle)

                    For Each RwDet In dsDetalle.Tables(0).Rows
                        DataSet1.DetalleComisionesLiquidacion.AddDetalleComisionesLiquidacionRow(ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Concepto"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Precio"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("Dto"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("Dto2"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("Importe"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("PorcComision"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("ValorComision"), 0, "dd/MM/yy"))
                    Next

                    ' The header totals are the sums of the same rounded values written to the
                    ' item rows, so the report's totals match its lines.
                    ImporteFacturadoTotal += Math.Round(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
                    TotalFacturasLiq += Math.Round(ImporteFacturado, 2, MidpointRounding.AwayFromZero)

                Next

                If DataSet1.Liquidaciones.Rows.Count > 0 Then
                    DataSet1.Liquidaciones(0).TotalFacturas = ImporteFacturadoTotal
                    DataSet1.Liquidaciones(0).TotalLiquidacion = TotalFacturasLiq
                End If


            Case clsAplicacion.TiposLiquidaciones.LiquidacionVencimientos
                ' Whole invoices linked to the settlement. Unlike the grid query, the base is
                ' taken without the cast to two decimals; it is rounded when added.
                ConsultaSQL("Select  Facturas.Fecha,Facturas.NFactura,  Facturas.BaseImponible,Sum(DetalleFactura.ValorComision) As TotalCom,Clientes.Nombre AS Cliente" & _
                            " from  Facturas " & _
                            " LEFT OUTER JOIN DetalleFactura ON DetalleFactura.NFactura=Facturas.NFactura" & _
                            " LEFT OUTER JOIN Clientes On Facturas.NCliente=Clientes.NCliente" & _
                            " Where  Facturas.NLiquidacion='" & NLiquidacion & "'" & _
                            " Group By Facturas.NFactura,Facturas.Fecha,Clientes.Nombre, Facturas.BaseImponible" & _
                            " order By Facturas.NFactura", ds)


                For Each rw In ds.Tables(0).Rows

                    ' Whole invoices have no installment number, so 1 is written in that column.
                    DataSet1.FacturasLiquidacion.AddFacturasLiquidacionRow(ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy"), 1, ExtraeCampo(rw.Item("Cliente"), "", "dd/MM/yy"), ExtraeCampo(rw.Item("Fecha"), "", "dd/MM/yy"), ExtraeCampo(rw.Item("Fecha"), "", "dd/MM/yy"), Math.Round(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero), Math.Round(ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero), 0)

                    ConsultaSQL("SELECT DetalleFactura.PorcComision,DetalleFactura.ValorComision,DetalleFactura.Cantidad,DetalleFactura.Dto2,DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color,DetalleFactura.Concepto,DetalleFactura.Dto,DetalleFactura.Precio,DetalleFactura.Importe * (1 - (Facturas.DtoPPago/100)) as Importe,DetalleFactura.Referencia, DetalleFactura.Tipo FROM DetalleFactura INNER JOIN Facturas ON DetalleFactura.NFactura=Facturas.NFactura WHERE DetalleFactura.NFactura='" & _
                                TextoSQL(ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy")) & "'  and isNUll(DetalleFactura.Importe,0)<>0 ORDER BY DetalleFactura.NConcepto", dsDetalle)

                    For Each RwDet In dsDetalle.Tables(0).Rows
                        DataSet1.DetalleComisionesLiquidacion.AddDetalleComisionesLiquidacionRow(ExtraeCampo(rw.Item("NFactura"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Concepto"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(RwDet.Item("Precio"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("Dto"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("Dto2"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("Importe"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("PorcComision"), 0, "dd/MM/yy"), ExtraeCampo(RwDet.Item("ValorComision"), 0, "dd/MM/yy"))
                    Next

                    ImporteFacturadoTotal += Math.Round(ExtraeCampo(rw.Item("BaseImponible"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
                    TotalFacturasLiq += Math.Round(ExtraeCampo(rw.Item("TotalCom"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)

                Next

                If DataSet1.Liquidaciones.Rows.Count > 0 Then
                    DataSet1.Liquidaciones(0).TotalFacturas = ImporteFacturadoTotal
                    DataSet1.Liquidaciones(0).TotalLiquidacion = TotalFacturasLiq
                End If

        End Select

        dlg = New dlgImprimir

        ' True gives the detailed report with invoice lines; False gives the summary list. Both
        ' bind the same DataSetImp.
        If Desglose Then
            Dim Lst As New lstLiquidacion
            dlg.Owner = Me
            Lst.SetDataSource(DataSet1)
            dlg.Impresora.ReportSource = Lst
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        Else
            Dim Lst As New lstLiquidacionesLista
            dlg.Owner = Me
            Lst.SetDataSource(DataSet1)
            dlg.Impresora.ReportSource = Lst
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Prints the summary report of the single selected settlement. The item's text number is
    ''' converted to the Integer parameter.
    ''' </summary>
    Private Sub ListaLiquidaciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaLiquidaciónToolStripMenuItem.Click
        If lstLiquidaciones.SelectedItems.Count <> 1 Then Exit Sub
        Imprimir(lstLiquidaciones.SelectedItems(0).Text, False)
    End Sub

    ''' <summary>
    ''' Prints the detailed report, with invoice lines, for the single selected settlement.
    ''' </summary>
    Private Sub DesgloseLiquidaciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesgloseLiquidaciónToolStripMenuItem.Click
        If lstLiquidaciones.SelectedItems.Count <> 1 Then Exit Sub
        Imprimir(lstLiquidaciones.SelectedItems(0).Text, True)
    End Sub
End Class
