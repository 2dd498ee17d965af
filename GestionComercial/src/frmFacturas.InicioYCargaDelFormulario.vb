' Lists invoices in a grid and opens each one in a detail form. Load hides module-dependent
' buttons, tags grid columns with field names and fills the customer-type list. Each activation
' starts Timer1, whose tick stops it, redraws the table and reselects the invoices held in
' dtFacturas. dtFacturas is cleared after that pass, so later activations only redraw. Function
' keys trigger the same buttons as a click.
Partial Public Class frmFacturas
  Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

#Region "Inicio y Carga del Formulario"

  Private Sub frmFacturas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    ' Pending events are processed first; the redraw and reselection wait for the timer tick,
    ' which runs after this handler returns.
    Application.DoEvents()
    Timer1.Enabled = True
    Timer1.Start()
  End Sub

  Private Sub SeleccionaFacturas()

    If Not dtFacturas Is Nothing Then

      dgFacturas.Focus()
      dgFacturas.ClearSelection()

      ' Every grid row whose invoice number matches a row of dtFacturas is selected, so several
      ' rows can end up selected.
      For Each filaFactura As DataRow In dtFacturas.Rows
        For Each fila As DataGridViewRow In dgFacturas.Rows
          If fila.Cells(cNFactura.Index).Value = ExtraeCampo(filaFactura("NFactura"), "", "dd/MM/yy") Then
            fila.Selected = True
          End If
        Next
      Next

      If dgFacturas.SelectedRows.Count > 0 Then
        ' Scrolls the grid so the first selected row is visible.
        dgFacturas.FirstDisplayedCell = dgFacturas.SelectedRows(0).Cells(0)
      End If

      ' Dropping the table makes the reselection a one-time step for the invoices it held.
      dtFacturas = Nothing
    End If
  End Sub

  Private Sub frmFacturas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Select Case e.KeyCode
      Case Keys.F2 'Nueva Factura
        btnNuevo.PerformClick()
        Exit Select
      Case Keys.F3  'Ver Factura
        btnVer.PerformClick()
        Exit Select
      Case Keys.Escape 'Salir
        btnCerrar.PerformClick()
        Exit Select
      Case Keys.F5 'Eliminar Factura
        btnEliminar.PerformClick()
        Exit Select
      Case Keys.Enter
        SendEnter(Me)
      Case Keys.N And e.Control And e.Alt
        If Aplicacion.MostrarSeriesOcultas Then
          Aplicacion.MostrarSeriesOcultas = False
        Else
          Aplicacion.MostrarSeriesOcultas = True
        End If
        RedibujaTabla()
    End Select
  End Sub

  Private Sub frmFacturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ConfiguracionVersionModulos()
    AsociarDatasetTabla()
    CargarTiposClientes()
    txtCliente.Focus()
    ' Archivado starts as False each time the form loads.
    Archivado = False
    MdiParent.Focus()
  End Sub

  Private Sub CargarTiposClientes()
    Dim Datos As DataSet
    ConsultaSQL("SELECT Nombre FROM TiposClientes ORDER BY Nombre", Datos)
    cbTipoCliente.Items.Clear()
    ' After ConsultaSQL, the loop reads the first table of Datos and adds one entry per name, in
    ' the query's alphabetical order.
    For Each fila As DataRow In Datos.Tables(0).Rows
      cbTipoCliente.Items.Add(ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"))
    Next
    ' The guard is needed because setting SelectedIndex to 0 on an empty list throws.
    If cbTipoCliente.Items.Count > 0 Then
      cbTipoCliente.SelectedIndex = 0
    End If
  End Sub

  Private Sub ConfiguracionVersionModulos()

    If Not moduloRepresentantes Then
      btnBuscarRepresentante.Visible = False
      btnCambioComisiones.Visible = False
      btnFacturarComisiones.Visible = False
      btnLiquidadas.Visible = False
      chRepresentante.Visible = False
      chSubagente.Visible = False
      ' The columns stay in the grid, so lookups by column index elsewhere keep working. Their narrowest width
      ' (a width under MinimumWidth is refused under Mono, where .NET takes the minimum).
      dgFacturas.Columns(cRepresentante.Index).Width = dgFacturas.Columns(cRepresentante.Index).MinimumWidth
      dgFacturas.Columns(cComisionesLiquidadas.Index).Width = dgFacturas.Columns(cComisionesLiquidadas.Index).MinimumWidth
    End If

    ' Both branches set Visible, so the button always follows moduloEDI.
    If Not moduloEDI Then
      btnPedidosEDI.Visible = False
    Else
      btnPedidosEDI.Visible = True
    End If
  End Sub

  Private Sub AsociarDatasetTabla()

    'Tabla Contabilidad
    cContabilidad.Tag = "Contabilizada"
    ' Each Tag pairs a grid column with the name of a data field; these names are what the column
    ' carries beyond its header.
    cNFactura.Tag = "NFactura"
    cFecha.Tag = "Fecha"
    cCliente.Tag = "Cliente"
    cRepresentante.Tag = "Representante"
    cBaseImponible.Tag = "BaseImp"
    cTipoIva.Tag = "TipoIVA"
    cImporteIva.Tag = "ImporteIVA"
    cTotal.Tag = "Total"
    cCobrado.Tag = "TotalCobrado"
    cPendiente.Tag = "TotalPendiente"
    cComisionesLiquidadas.Tag = "Liq"
    cNoVencidos.Tag = "NoVencidos"


  End Sub

  Private Sub frmFacturas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    ' ControlBox is turned off on every resize, not only once.
    Me.ControlBox = False
  End Sub

  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    ' The timer is stopped before the work, so each activation produces a single tick.
    Timer1.Stop()
    Timer1.Enabled = False
    RedibujaTabla()
    SeleccionaFacturas()
  End Sub

#End Region

#Region "Botones Botones"

  Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
    Me.Close()
  End Sub


  Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
    Dim Factura As New frmDetalleFactura
    Principal.AbrirForm(Factura, "Nueva Factura")

  End Sub

  Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click

    ' With no row selected, nothing opens.
    If dgFacturas.SelectedRows.Count > 0 Then
      Dim Factura As New frmDetalleFactura
      ' The same invoice number goes to the form-level NFactura, to the detail form's
      ' NFacturaCargar and to the window title.
      NFactura = dgFacturas.SelectedRows(0).Cells(cNFactura.Index).Value
      Factura.NFacturaCargar = dgFacturas.SelectedRows(0).Cells(cNFactura.Index).Value
      Principal.AbrirForm(Factura, "Factura " + dgFacturas.SelectedRows(0).Cells(cNFactura.Index).Value)
    End If
  End Sub


#End Region


End Class
