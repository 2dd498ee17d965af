' Sets up and loads the quote editing dialog. On load it applies module and version settings to
' the grid columns, reads column visibility flags from the general configuration, and fills the
' combos. It then either shows an existing quote in read-only mode or starts a new one.
' BloqueoCalculos is held True while combos are filled and while the controls are copied from the
' Presupuesto object. The serial-port reader timer runs from the end of Load until FormClosing.
' Keyboard shortcuts F2–F5 and Escape act only through toolbar buttons that are both enabled and
' visible.
Imports System.Drawing.Printing
Imports GestionComercial.clsPresupuesto
Imports Controld
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Web.Mail
Imports System.Security.Permissions
Imports CrystalDecisions.Shared

Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation, so the serial reader is reopened if another form closed the shared
    ''' port in the meantime.
    ''' </summary>
    Private Sub dlgPresupuesto_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not Principal.PuertoSerie.IsOpen Then
            Principal.IniciarLectorPuertoSerie()
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped before the port is closed.
    ''' </summary>
    Private Sub dlgPresupuesto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerLectorPuertoSerie.Stop()
        TimerLectorPuertoSerie.Enabled = False
        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is both enabled and visible, so the keyboard
    ''' can never do more than the toolbar allows in the current state.
    ''' </summary>
    Private Sub dlgPresupuesto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Dim boton As ToolStripButton = btnNuevo
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then
                        Nuevo()
                    End If
                End If
            Case Keys.F3
                Dim boton As ToolStripButton = btnModificar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then
                        Modificar()
                    End If
                End If
            ' Escape has two meanings: while an edit can be cancelled it cancels it; otherwise it
            ' closes the dialog through the Close button's rules.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    Dim boton As ToolStripButton = btnCancelar
                    If Not boton Is Nothing Then
                        If boton.Enabled And boton.Visible Then
                            Cancelar()
                        End If
                    End If
                Else
                    Dim boton As ToolStripButton = btnCerrar
                    If Not boton Is Nothing Then
                        If boton.Enabled And boton.Visible Then
                            Me.Close()
                        End If
                    End If
                End If
            Case Keys.F4
                Dim boton As ToolStripButton = btnGuardar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then
                        Guardar()
                    End If
                End If
            Case Keys.F5
                Dim boton As ToolStripButton = btnImprimir
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then
                        btnImprimir.PerformClick()
                    End If
                End If
            ' F6 is caught here but does nothing.
            Case Keys.F6
            ' Enter is passed to SendEnter except in the two observation boxes, where the key is
            ' left to the text box itself.
            Case Keys.Enter
                If ActiveControl.Name = "txtObservaciones" Or ActiveControl.Name = "txtObservacionesEnvio" Then
                    Exit Sub
                End If
                SendEnter(Me)
            Case Keys.N And e.Alt And e.Control 'Ctrl+Alt+N para mostrar series ocultas
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' The series combo is only reloaded when no existing quote was loaded into this
                ' dialog, so the series of a loaded quote stays selected.
                If NPresupuestoCargar = "" Then
                    CargarComboSeries() 'Carga de nuevo el combo de series con las series que estén activas
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Works with the Enter branch of KeyDown: marking the Return character as handled stops it
    ''' reaching the active control, except in the two observation boxes.
    ''' </summary>
    Private Sub dlgPresupuesto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If ActiveControl.Name = "txtObservaciones" Or ActiveControl.Name = "txtObservacionesEnvio" Then
                Exit Sub
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the series combo from clsPresupuesto.CargarTablaSeries and selects the first
    ''' series. If the table has no rows, the combo is left empty with no selection.
    ''' </summary>
    Private Sub CargarComboSeries()
        Dim ds As New DataTable
        ds = clsPresupuesto.CargarTablaSeries() 'Utiliza la tabla de Series
        cbSerie.Items.Clear() 'Se limpia el combo antes de cargar ningún elemento.
        For Each row As DataRow In ds.Rows
            cbSerie.Items.Add(row("Serie"))
        Next row
        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills two places from the IVA table: the header combo cbTipoIVA, which is bound to the
    ''' table, and the item list of the grid column cTipoIva. It also builds the retention combo
    ''' with a leading blank entry.
    ''' </summary>
    Private Sub CargarCombos()
        'Rellena el combo de tipos de Iva con los datos de la BD
        Dim dsTiposRetencion As New DataTable
        Dim TIVA As New dsAplicacion.IvaDataTable
        ConsultaSQL("SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA", TIVA, -1) 'Utiliza la tabla de Tipos de IVA (ordena los valores predefinidos primero)
        cbTipoIVA.DataSource = TIVA
        cbTipoIVA.DisplayMember = "NombreTipoIva"
        cbTipoIVA.ValueMember = "NTipoIva"
        ' The grid column gets the same names in the same order, predefined types first.
        For Each Iva As dsAplicacion.IvaRow In TIVA
            cTipoIva.Items.Add(Iva.NombreTipoIva)
        Next Iva
        If cTipoIva.Items.Count > 0 Then
            ' The first IVA name becomes the value shown in grid cells that hold no value.
            cTipoIva.DefaultCellStyle.NullValue = ExtraeCampo(cTipoIva.Items(0), "", "dd/MM/yy")
            cbTipoIVA.SelectedIndex = 0
        End If

        'Rellena el combo de tipos de Retencion con los datos de la BD
        Dim valoresNulos As DataRow
        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", dsTiposRetencion, -1) 'Utiliza la tabla de Tipos de retencion
        valoresNulos = dsTiposRetencion.NewRow
        valoresNulos("NRetencion") = "" 'Añade al principio del combo un valor en blanco
        valoresNulos("Nombre") = "<NINGUNO>" 'Añade al principio del combo un valor en blanco
        ' The blank row is inserted before binding, so "<NINGUNO>" is at index 0 and the count
        ' check below is true even when the table has no retention types.
        dsTiposRetencion.Rows.InsertAt(valoresNulos, 0)

        cbTipoRetencion.DataSource = dsTiposRetencion
        cbTipoRetencion.DisplayMember = "Nombre"
        cbTipoRetencion.ValueMember = "NRetencion"
        If cbTipoRetencion.Items.Count > 0 Then
            Dim Retencion As New DataTable
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", Retencion, -1)
            ' The first predefined retention is selected by its key. With no predefined retention,
            ' index 0, the blank "<NINGUNO>" row, is selected instead.
            If Retencion.Rows.Count > 0 Then
                cbTipoRetencion.SelectedValue = ExtraeCampo(Retencion.Rows(0).Item("NRetencion"), "", "dd/MM/yy")
            Else
                cbTipoRetencion.SelectedIndex = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Copies the default per-line IVA setting into both the checkbox and the ivaxlineaVentas
    ''' field, so the two agree for a new quote.
    ''' </summary>
    Private Sub CargaConfiguracion()
        'Carga la forma de cálculo del Iva en ventas según la configuración por defecto
        chIvaXLinea.Checked = IvaXLineaVentasDef
        ivaxlineaVentas = IvaXLineaVentasDef

    End Sub

    ''' <summary>
    ''' Reads only the first row of ConfiguracionGeneral and uses seven of its flags to show or hide
    ''' the reference and barcode columns of the item grid. When the table has no rows, the columns
    ''' keep whatever visibility they already had.
    ''' </summary>
    Private Sub CargaValoresPredeterminados()
        Dim ds As New DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            ' ExtraeCampo is given False as its second argument; each column is then shown only
            ' when its flag reads True.
            Dim valor As Boolean = ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarReferenciaVentas"), False, "dd/MM/yy")
            If valor Then
                cReferencia.Visible = True
            Else
                cReferencia.Visible = False
            End If

            valor = ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarCodBarrasVentas"), False, "dd/MM/yy")
            If valor Then
                cCodBarras.Visible = True
            Else
                cCodBarras.Visible = False
            End If

            valor = ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarCodBarras2Ventas"), False, "dd/MM/yy")
            If valor Then
                cCodBarras2.Visible = True
            Else
                cCodBarras2.Visible = False
            End If

            valor = ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarReferenciaClienteVentas"), False, "dd/MM/yy")
            If valor Then
                cReferenciaCliente.Visible = True
            Else
                cReferenciaCliente.Visible = False
            End If

            valor = ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarCodBarrasClienteVentas"), False, "dd/MM/yy")
            If valor Then
                cCodBarrasCliente.Visible = True
            Else
                cCodBarrasCliente.Visible = False
            End If

            valor = ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarReferenciaProveedorVentas"), False, "dd/MM/yy")
            If valor Then
                cReferenciaProveedor.Visible = True
            Else
                cReferenciaProveedor.Visible = False
            End If

            valor = ExtraeCampo(ds.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorVentas"), False, "dd/MM/yy")
            If valor Then
                cCodBarrasProveedor.Visible = True
            Else
                cCodBarrasProveedor.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds one context menu that is shared by every column header. It lists only the columns the
    ''' user may show or hide, each with a tick that copies the column's visibility at the time the
    ''' menu is built.
    ''' </summary>
    Private Sub CargarConfiguracionTabla()
        Dim dgmenu As New ContextMenuStrip
        Dim arlConColumnas As New ArrayList

        ' Talla and color, and the commission columns, are only offered when their module is
        ' active, matching the columns hidden in ConfiguracionVersionModulos.
        If Not moduloSinTallaColor Then
            arlConColumnas.Add(cColor)
            arlConColumnas.Add(cTalla)
        End If

        If moduloRepresentantes Then
            arlConColumnas.Add(cPorcCom)
            arlConColumnas.Add(cValCom)
        End If

        arlConColumnas.Add(cCodBarras)
        arlConColumnas.Add(cArticulo)
        arlConColumnas.Add(cCantidad)
        If Not VersionAutonomos Then
            arlConColumnas.Add(CMedida)
        End If

        For Each dcColumnas As DataGridViewColumn In dgConceptos.Columns
            dcColumnas.HeaderCell.ContextMenuStrip = dgmenu

            ' A column gets a menu entry only if it has header text, its index is greater than 1
            ' (the first two columns are never listed), and it is in arlConColumnas.
            If dcColumnas.HeaderText <> "" And dcColumnas.Index > 1 And arlConColumnas.Contains(dcColumnas) Then
                Dim dgitem As New ToolStripMenuItem
                dgitem.Text = dcColumnas.HeaderText
                dgitem.Checked = dcColumnas.Visible
                dgmenu.Items.Add(dgitem)
            End If
        Next
        ' Clicks on any entry are routed to MostrarOcultarColumna.
        AddHandler dgmenu.ItemClicked, AddressOf MostrarOcultarColumna
    End Sub

    ''' <summary>
    ''' The order matters: module settings and configuration flags hide columns before
    ''' CargarConfiguracionTabla reads their visibility for the menu ticks, and the combos are
    ''' filled before ActualizarDatosControles selects values in them.
    ''' </summary>
    Private Sub dlgPresupuesto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Presupuesto = New clsPresupuesto
        ConfiguracionVersionModulos()
        CargaValoresPredeterminados()
        Habilitar(False)
        ' The flag stays True for the whole combo fill and is cleared before the table menu and
        ' valuation controls are set up.
        BloqueoCalculos = True
        CargarCombos()
        CargarComboSeries()
        CargarComboRepresentantes()
        CargarComboTransportistas()
        CargarComboTarifas()
        CargarComboDivisas()
        BloqueoCalculos = False
        CargarConfiguracionTabla()
        chValorado.Checked = False
        EstadoControlesValoraciones()
        CambioVisualizacionDivisa()
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
        ' The risk label's Tag starts as False for this dialog.
        lbRiesgoExcedido.Tag = False
        ' With a quote number, the quote is loaded into a new clsPresupuesto, shown, and all
        ' controls are disabled. Otherwise Nuevo starts a blank quote.
        If NPresupuestoCargar <> "" Then
            Me.Presupuesto = New clsPresupuesto(NPresupuestoCargar)
            ActualizarDatosControles()
            Habilitar(False)
        Else
            Nuevo()
        End If
        ' The serial-port timer starts last, after the form holds a quote.
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub

    Private Sub ConfiguracionVersionModulos()
        'Si estamos en la versión de autónomos eliminamos la opción de medidas
        If VersionAutonomos Then
            CMedida.Visible = False
        End If

        'Si no usamos el módulo de articulos con talla y color, eliminamos estas columnas
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If

        'Si no estamos dentro del módulo de representantes, quitamos las opciones relacionadas con las comisiones
        If Not moduloRepresentantes Then
            gbRepresentante.Visible = False
            cPorcCom.Visible = False
            cValCom.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The UNION adds an empty name with key '0' as a "no representative" choice. Sorting by Nombre
    ''' puts that empty name first. ValueMember and DisplayMember are set before DataSource is
    ''' bound.
    ''' </summary>
    Private Sub CargarComboRepresentantes()
        Dim ds As New DataTable
        ConsultaSQL("SELECT '' AS Nombre, '0' as NRepresentante UNION SELECT Nombre,NRepresentante FROM Representantes ORDER BY Nombre", ds, -1)
        cbRepresentante.ValueMember = "NRepresentante"
        cbRepresentante.DisplayMember = "Nombre"
        cbRepresentante.DataSource = ds
    End Sub

    ''' <summary>
    ''' The combo lists tariff groups or single tariffs depending on FuncionamientoGruposTarifas,
    ''' and the label text changes to match. Single tariffs are filtered to those with Desactivada
    ''' '0'. In both modes a row with key 0 and empty reference is added as the "none" choice.
    ''' </summary>
    Private Sub CargarComboTarifas()
        Dim dsTarifas As New DataTable

        If [Aplicacion].FuncionamientoGruposTarifas Then
            ConsultaSQL("SELECT 0 AS NGrupo, '' AS Referencia UNION SELECT NGrupo,Referencia FROM GruposTarifas ORDER BY Referencia", dsTarifas, -1)
            cbTarifas.ValueMember = "NGrupo"
            cbTarifas.DisplayMember = "Referencia"
            cbTarifas.DataSource = dsTarifas
            Label33.Text = "Grupo Tarifa:"
        Else
            ConsultaSQL("SELECT 0 AS NTarifa, '' AS Referencia UNION SELECT NTarifa,Referencia FROM Tarifas WHERE Desactivada ='0' ORDER BY Referencia", dsTarifas, -1)
            cbTarifas.ValueMember = "NTarifa"
            cbTarifas.DisplayMember = "Referencia"
            cbTarifas.DataSource = dsTarifas
            Label33.Text = "Tarifa:"
        End If
        If cbTarifas.Items.Count > 0 Then cbTarifas.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The divisa instance is created, but the list comes from the shared CargarTablaDivisas.
    ''' </summary>
    Private Sub CargarComboDivisas()
        Dim divisa As New clsDivisa()
        cbDivisa.ValueMember = "NDivisa"
        cbDivisa.DisplayMember = "Nombre"
        cbDivisa.DataSource = clsDivisa.CargarTablaDivisas()
    End Sub

    ''' <summary>
    ''' Same pattern as the representatives combo: a blank name with key '0' is added and sorted to
    ''' the top.
    ''' </summary>
    Private Sub CargarComboTransportistas()
        Dim ds As New DataTable
        ConsultaSQL("SELECT '' AS Nombre, '0' as NTransportista UNION SELECT Nombre,NTransportista FROM Transportistas ORDER BY Nombre", ds, -1)
        cbTransportista.ValueMember = "NTransportista"
        cbTransportista.DisplayMember = "Nombre"
        cbTransportista.DataSource = ds
    End Sub

    ''' <summary>
    ''' Copies every field of the loaded Presupuesto into the controls and rebuilds the item grid.
    ''' It then runs the currency and totals updates. BloqueoCalculos stays True from start to end.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        BloqueoCalculos = True

        ' The series is matched by exact text. If it is not in the list, for example because the
        ' series is hidden, the first series is selected instead.
        cbSerie.SelectedIndex = cbSerie.FindStringExact(Presupuesto.SeriePresupuesto)
        If cbSerie.SelectedIndex < 0 And cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
        dtFechaPresupuesto.Value = Presupuesto.FechaPresupuesto
        ' A response date is only shown once the quote is neither PENDIENTE nor without a state.
        If Presupuesto.Estado <> "PENDIENTE" And Presupuesto.Estado <> "" Then
            dtFechaRespuesta.Value = Presupuesto.FechaRespuesta
        End If

        ' Mid from position 2 drops the first character of the stored number, so "A123" is shown
        ' as "123".
        lbCodigo.Text = Mid(Me.Presupuesto.NPresupuesto, 2)
        txtCliente.Text = Me.Presupuesto.NombreCliente
        chIvaXLinea.Checked = Me.Presupuesto.IvaXLinea

        txtNCliente.Text = Me.Presupuesto.NCliente
        ' The address combo is filled for this client, its selection is reset, and then its text
        ' is set to the stored delivery address, so the saved text is shown even if it matches no
        ' listed address.
        CargaComboDirecciones(Me.Presupuesto.NCliente)
        cbDirecciones.SelectedValue = 0
        cbDirecciones.Text = Me.Presupuesto.DireccionEnvio
        txtDireccion.Text = Me.Presupuesto.DireccionEntrega
        txtCodPostal.Text = Me.Presupuesto.CPostal
        txtPoblacion.Text = Me.Presupuesto.Poblacion
        txtProvincia.Text = Me.Presupuesto.Provincia
        txtPais.Text = Me.Presupuesto.Pais
        txtObservacionesEnvio.Text = Me.Presupuesto.ObservacionesEnvio
        txtObservaciones.Text = Me.Presupuesto.Observaciones
        chValorado.Checked = Me.Presupuesto.Valorado
        cbTransportista.SelectedValue = Me.Presupuesto.NTransportista
        chDescuento.Checked = Me.Presupuesto.Descuento
        chDescuento2.Checked = Me.Presupuesto.Descuento2
        ' The discount calculation type and the payment type (below) are stored as list indexes,
        ' not as values.
        cbTipoCalculoDescuentos.SelectedIndex = Me.Presupuesto.TipoCalculoDescuentoComercial
        cbTipoIVA.SelectedValue = Me.Presupuesto.NTipoIva
        cbTipoRetencion.SelectedValue = Me.Presupuesto.NTipoRetencion
        txtDtoPPago.Text = Me.Presupuesto.DescuentoProntoPago.ToString()
        lbNFPago.Text = Me.Presupuesto.NFormaPago
        lbFPago.Text = Me.Presupuesto.NombreFormaPago
        cbFormaPago.SelectedIndex = Me.Presupuesto.TipoFormaPago
        cbRepresentante.SelectedValue = Me.Presupuesto.NRepresentante

        ' The tariff key is taken from the group or the single tariff, matching the mode used to
        ' fill cbTarifas.
        If [Aplicacion].FuncionamientoGruposTarifas Then
            cbTarifas.SelectedValue = Me.Presupuesto.NGrupoTarifa
        Else
            cbTarifas.SelectedValue = Me.Presupuesto.NTarifa
        End If
        cbDivisa.SelectedValue = Me.Presupuesto.NDivisa
        txtFactorConversion.Text = Me.Presupuesto.FactorConversionDivisa
        chImprimirObservaciones.Checked = Me.Presupuesto.ImprimirObservaciones
        chCopiarObservacionesAlPedido.Checked = Me.Presupuesto.CopiarObservacionesAlPedido

        ' An archived quote shows ARCHIVADO in blue, whatever its state. Otherwise the state text
        ' is shown, and only RECHAZADO, PENDIENTE and ACEPTADO change the label colour.
        If Presupuesto.Archivado Then
            Me.lbEstado.Text = "ARCHIVADO"
            Me.lbEstado.BackColor = Color.FromArgb(148, 184, 250)
        Else
            Me.lbEstado.Text = Me.Presupuesto.Estado

            Select Case Presupuesto.Estado
                Case "RECHAZADO"
                    Me.lbEstado.BackColor = Color.FromArgb(247, 137, 134)
                Case "PENDIENTE"
                    Me.lbEstado.BackColor = Color.FromArgb(252, 250, 148)
                Case "ACEPTADO"
                    Me.lbEstado.BackColor = Color.FromArgb(176, 255, 184)
            End Select
        End If

        Dim intIndiceDetalle As Integer
        ' The grid is cleared and gets one row per detail row, in the order of
        ' dtDetallePresupuesto. AsignarDatosFilaTabla fills each new row.
        dgConceptos.Rows.Clear()

        For Each drDetalle As dsAplicacion.DetallePresupuestoRow In Me.Presupuesto.dtDetallePresupuesto
            intIndiceDetalle = dgConceptos.Rows.Add()
            AsignarDatosFilaTabla(drDetalle, dgConceptos.Rows(intIndiceDetalle))
        Next drDetalle

        ' CambioDivisa and ActualizarDatosControlesCalculados run after the detail rows are in the
        ' grid, before BloqueoCalculos is cleared.
        Me.CambioDivisa()

        ActualizarDatosControlesCalculados()

        BloqueoCalculos = False
    End Sub

End Class
