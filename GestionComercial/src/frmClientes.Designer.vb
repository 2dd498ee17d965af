Partial Class frmClientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents cNombreDirEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDireccionDirEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCPostalDirEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPoblacionDirEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cProvinciaDirEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cPaisDirEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cObservacionesDirEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnImportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImportarDir As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtRiesgoMaximo As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDto2 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnRepresentantes2 As System.Windows.Forms.Button
    Friend WithEvents cbRepresentante2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtPorcB As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnRepresentantes As System.Windows.Forms.Button
    Friend WithEvents cbRepresentante As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnTarifas As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCodPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarProvincia As System.Windows.Forms.Button
    Friend WithEvents btnProvincias As System.Windows.Forms.Button
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPais As System.Windows.Forms.Button
    Friend WithEvents btnPaises As System.Windows.Forms.Button
    Friend WithEvents cbPoblacion As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPoblacion As System.Windows.Forms.Button
    Friend WithEvents btnPoblaciones As System.Windows.Forms.Button
    Friend WithEvents txtDtoProntoPago As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cbRetencion As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodNorma As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cbTipoIVA As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtFechaAlta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Creates and places the controls of the window.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.btnExportar = New System.Windows.Forms.ToolStripButton()
        Me.btnImportar = New System.Windows.Forms.ToolStripButton()
        Me.btnImportarDir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbNCliente = New System.Windows.Forms.Label()
        Me.lbCliente = New System.Windows.Forms.Label()
        Me.btnAnterior = New System.Windows.Forms.Button()
        Me.btnSiguiente = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.tpDatosComerciales = New System.Windows.Forms.TabPage()
        Me.tpContactos = New System.Windows.Forms.TabPage()
        Me.tpObservacionesDocumentos = New System.Windows.Forms.TabPage()
        Me.tpPreciosEspeciales = New System.Windows.Forms.TabPage()
        Me.tpPresupuestos = New System.Windows.Forms.TabPage()
        Me.tpPedidos = New System.Windows.Forms.TabPage()
        Me.tpAlbaranes = New System.Windows.Forms.TabPage()
        Me.tpFacturas = New System.Windows.Forms.TabPage()
        Me.tpArticulosVendidos = New System.Windows.Forms.TabPage()
        Me.tpArticulosPedidos = New System.Windows.Forms.TabPage()
        Me.tpEntregas = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtNombreComercial = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtNIF = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtCodPostal = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.cbPoblacion = New System.Windows.Forms.ComboBox()
        Me.btnBuscarPoblacion = New System.Windows.Forms.Button()
        Me.btnPoblaciones = New System.Windows.Forms.Button()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cbProvincia = New System.Windows.Forms.ComboBox()
        Me.btnBuscarProvincia = New System.Windows.Forms.Button()
        Me.btnProvincias = New System.Windows.Forms.Button()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cbPais = New System.Windows.Forms.ComboBox()
        Me.btnBuscarPais = New System.Windows.Forms.Button()
        Me.btnPaises = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtTelefono2 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtEMail = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtWeb = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cbTipoCliente = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dtFechaAlta = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dtFechaBaja = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbRetencion = New System.Windows.Forms.ComboBox()
        Me.ckBloqueado = New System.Windows.Forms.CheckBox()
        Me.chAvisoObservacionesPedido = New System.Windows.Forms.CheckBox()
        Me.pEDI = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGLN = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbFormaPago = New System.Windows.Forms.ComboBox()
        Me.lbNFPago = New System.Windows.Forms.Label()
        Me.lbFPago = New System.Windows.Forms.Label()
        Me.btnBuscarFPago = New System.Windows.Forms.Button()
        Me.btnFPago = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cbMesNoPago = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtDiaPago1 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtDiaPago2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDiaPago3 = New System.Windows.Forms.TextBox()
        Me.rbVencimientoFechaFactura = New System.Windows.Forms.RadioButton()
        Me.rbVencimientosFechaAlbaran = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtDto = New System.Windows.Forms.TextBox()
        Me.txtDto2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDtoProntoPago = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.pTarifa = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbRefTarifa = New System.Windows.Forms.Label()
        Me.lbTarifa = New System.Windows.Forms.Label()
        Me.lbDivisaTarifa = New System.Windows.Forms.Label()
        Me.btnBuscarTarifa = New System.Windows.Forms.Button()
        Me.btnQuitarTarifa = New System.Windows.Forms.Button()
        Me.pGrupoTarifa = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lbRefGrupoTarifa = New System.Windows.Forms.Label()
        Me.lbGrupoTarifa = New System.Windows.Forms.Label()
        Me.lbDivisaGrupoTarifa = New System.Windows.Forms.Label()
        Me.btnBuscarGrupoTarifa = New System.Windows.Forms.Button()
        Me.btnQuitarGrupoTarifa = New System.Windows.Forms.Button()
        Me.btnTarifas = New System.Windows.Forms.Button()
        Me.btnGruposTarifas = New System.Windows.Forms.Button()
        Me.pAgentes = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbRepresentante = New System.Windows.Forms.ComboBox()
        Me.btnRepresentantes = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbRepresentante2 = New System.Windows.Forms.ComboBox()
        Me.btnRepresentantes2 = New System.Windows.Forms.Button()
        Me.pPorcB = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtPorcB = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.pDatosNoRepresentante = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtCodContable = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtCuentaDev = New System.Windows.Forms.TextBox()
        Me.pDatosFNoRepresentantes = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txtCodNorma = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtCodAdelanto = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.cbDiseño = New System.Windows.Forms.ComboBox()
        Me.btnBuscaDiseño = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.chAlbValorado = New System.Windows.Forms.CheckBox()
        Me.chPedidosValorados = New System.Windows.Forms.CheckBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.ckMensual = New System.Windows.Forms.RadioButton()
        Me.ckQuincenal = New System.Windows.Forms.RadioButton()
        Me.ckSemanal = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtRiesgoMaximo = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.lbRiesgoPedidos = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.lbRiesgoAlbaranes = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.lbRiesgoFacturas = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lbTotalRiesgo = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.lbRiesgoMaximo = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lbTotalDisponible = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.lbTotalExcedido = New System.Windows.Forms.Label()
        Me.lbRiesgoSuperado = New System.Windows.Forms.Label()
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.ListaContactos = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnAñadirContacto = New System.Windows.Forms.Button()
        Me.btnModificarContacto = New System.Windows.Forms.Button()
        Me.btnEliminarContacto = New System.Windows.Forms.Button()
        Me.GroupBoxDirecciones = New System.Windows.Forms.GroupBox()
        Me.ListaDirecciones = New System.Windows.Forms.ListView()
        Me.cNDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNombreDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cDireccionDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cCPostalDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cPoblacionDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cProvinciaDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cPaisDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cObservacionesDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNPoblacionDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNProvinciaDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNPaisDirEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnAñadirDireccion = New System.Windows.Forms.Button()
        Me.btnModificarDireccion = New System.Windows.Forms.Button()
        Me.btnEliminarDireccion = New System.Windows.Forms.Button()
        Me.GroupBoxCuentas = New System.Windows.Forms.GroupBox()
        Me.TablaCuentas = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnAñadirCuenta = New System.Windows.Forms.Button()
        Me.btnModificarCuenta = New System.Windows.Forms.Button()
        Me.btnEliminarCuenta = New System.Windows.Forms.Button()
        Me.btnRefrescarCuentas = New System.Windows.Forms.Button()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtObservacionesPresupuesto = New System.Windows.Forms.TextBox()
        Me.chImprimirObservacionesPresupuesto = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtObservacionesPedido = New System.Windows.Forms.TextBox()
        Me.chImprimirObservacionesPedido = New System.Windows.Forms.CheckBox()
        Me.chCopiarObservacionesAlPedido = New System.Windows.Forms.CheckBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtObservacionesAlbaran = New System.Windows.Forms.TextBox()
        Me.chImprimirObservacionesAlbaran = New System.Windows.Forms.CheckBox()
        Me.chCopiarObservacionesAlAlbaran = New System.Windows.Forms.CheckBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.txtObservacionesFactura = New System.Windows.Forms.TextBox()
        Me.chImprimirObservacionesFactura = New System.Windows.Forms.CheckBox()
        Me.chCopiarObservacionesALaFactura = New System.Windows.Forms.CheckBox()
        Me.Barra = New System.Windows.Forms.ToolStrip()
        Me.btnAgregar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminarTarifa = New System.Windows.Forms.ToolStripButton()
        Me.TablaTarifas = New System.Windows.Forms.DataGridView()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioUnico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelFiltroPresupuestos = New System.Windows.Forms.Panel()
        Me.chFechaPres = New System.Windows.Forms.CheckBox()
        Me.pFechaPres = New System.Windows.Forms.Panel()
        Me.dtIniPres = New System.Windows.Forms.DateTimePicker()
        Me.dtFinPres = New System.Windows.Forms.DateTimePicker()
        Me.chPresArchivado = New System.Windows.Forms.CheckBox()
        Me.chEstadoPres = New System.Windows.Forms.CheckBox()
        Me.cbEstadoPres = New System.Windows.Forms.ComboBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.PanelTotalesPresupuestos = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.lbPresBaseImp = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.lbPresTotal = New System.Windows.Forms.Label()
        Me.GroupBoxPresupuestos = New System.Windows.Forms.GroupBox()
        Me.TablaPresupuestos = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ckPedidosFechas = New System.Windows.Forms.CheckBox()
        Me.PanelPedidosFechas = New System.Windows.Forms.Panel()
        Me.dtInicioPedidos = New System.Windows.Forms.DateTimePicker()
        Me.dtFinPedidos = New System.Windows.Forms.DateTimePicker()
        Me.ckPedidosArchivados = New System.Windows.Forms.CheckBox()
        Me.ckPedidosServidos = New System.Windows.Forms.CheckBox()
        Me.btnVerPedido = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.lbPedidosBaseImp = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.lbPedidosTotal = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TablaPedidos = New System.Windows.Forms.ListView()
        Me.ColumnHeader52 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader53 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader54 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader55 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ckAlbaranesFechas = New System.Windows.Forms.CheckBox()
        Me.PanelAlbaranesFechas = New System.Windows.Forms.Panel()
        Me.dtInicioAlbaranes = New System.Windows.Forms.DateTimePicker()
        Me.dtFinAlbaranes = New System.Windows.Forms.DateTimePicker()
        Me.ckAlbaranesArchivados = New System.Windows.Forms.CheckBox()
        Me.ckAlbaranesFacturados = New System.Windows.Forms.CheckBox()
        Me.btnVerAlbaran = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.lbAlbaranesBaseImp = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.lbAlbaranesTotal = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TablaAlbaranes = New System.Windows.Forms.ListView()
        Me.ColumnHeader68 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cAlbNFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cAlbNFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader69 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cAlbImporteTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.ckFacturasFechas = New System.Windows.Forms.CheckBox()
        Me.PanelFacturasFechas = New System.Windows.Forms.Panel()
        Me.dtInicioFacturas = New System.Windows.Forms.DateTimePicker()
        Me.dtFinFacturas = New System.Windows.Forms.DateTimePicker()
        Me.ckFacturasArchivadas = New System.Windows.Forms.CheckBox()
        Me.btnVerFactura = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.lbTotalBaseFacturas = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.lbTotalIvaFacturas = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.lbTotalFacturas = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.lbTotalCobFacturas = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.lbTotalPteFacturas = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TablaFacturas = New System.Windows.Forms.ListView()
        Me.ColumnHeader70 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader71 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader101 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader102 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader103 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader104 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader105 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader106 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelFiltroArticulos = New System.Windows.Forms.Panel()
        Me.dtArticulosInicio = New System.Windows.Forms.DateTimePicker()
        Me.dtArticulosFin = New System.Windows.Forms.DateTimePicker()
        Me.ckArticulo = New System.Windows.Forms.CheckBox()
        Me.PanelArticulo = New System.Windows.Forms.Panel()
        Me.txtRefArticulo = New System.Windows.Forms.TextBox()
        Me.btnBuscarArticulos = New System.Windows.Forms.Button()
        Me.lbNomArticulo = New System.Windows.Forms.Label()
        Me.PanelTotalArticulos = New System.Windows.Forms.Panel()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.lbArticulosTotal = New System.Windows.Forms.Label()
        Me.TablaArticulos = New System.Windows.Forms.ListView()
        Me.ColumnHeader107 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader108 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader109 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader110 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.dtDesdePedido = New System.Windows.Forms.DateTimePicker()
        Me.dtHastaPedido = New System.Windows.Forms.DateTimePicker()
        Me.ckArticulo2 = New System.Windows.Forms.CheckBox()
        Me.PanelArticuloP = New System.Windows.Forms.Panel()
        Me.txtRefArticuloP = New System.Windows.Forms.TextBox()
        Me.btnBuscarArticulosP = New System.Windows.Forms.Button()
        Me.lbNomArticuloP = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.lbTotalPedidos = New System.Windows.Forms.Label()
        Me.tablaArticulosPedidos = New System.Windows.Forms.ListView()
        Me.ColumnHeader111 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader112 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader113 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader114 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBoxEntregas = New System.Windows.Forms.GroupBox()
        Me.listaEntregas = New System.Windows.Forms.ListView()
        Me.ColumnHeader115 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cCantidadEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cFechaEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cFacturaEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cVencimientoEntrega = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.tmrAlbaranes = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPedidos = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFacturas = New System.Windows.Forms.Timer(Me.components)
        Me.tmrArticulos = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPresupuestos = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pEDI.SuspendLayout()
        Me.tpDatosComerciales.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.pTarifa.SuspendLayout()
        Me.pGrupoTarifa.SuspendLayout()
        Me.pAgentes.SuspendLayout()
        Me.pPorcB.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pDatosNoRepresentante.SuspendLayout()
        Me.pDatosFNoRepresentantes.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.tpContactos.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.GroupBoxDirecciones.SuspendLayout()
        Me.GroupBoxCuentas.SuspendLayout()
        Me.tpObservacionesDocumentos.SuspendLayout()
        Me.tpPreciosEspeciales.SuspendLayout()
        Me.tpPresupuestos.SuspendLayout()
        Me.PanelFiltroPresupuestos.SuspendLayout()
        Me.pFechaPres.SuspendLayout()
        Me.PanelTotalesPresupuestos.SuspendLayout()
        Me.GroupBoxPresupuestos.SuspendLayout()
        Me.tpPedidos.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.PanelPedidosFechas.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.tpAlbaranes.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelAlbaranesFechas.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpFacturas.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.PanelFacturasFechas.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.tpArticulosVendidos.SuspendLayout()
        Me.PanelFiltroArticulos.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        Me.PanelTotalArticulos.SuspendLayout()
        Me.tpArticulosPedidos.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.PanelArticuloP.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.tpEntregas.SuspendLayout()
        Me.GroupBoxEntregas.SuspendLayout()
        CType(Me.TablaTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Panel4.Controls.Add(Me.lbNCliente)
        Me.Panel4.Controls.Add(Me.lbCliente)
        Me.Panel4.Controls.Add(Me.btnAnterior)
        Me.Panel4.Controls.Add(Me.btnSiguiente)
        Me.TabControl1.Controls.Add(Me.tpGeneral)
        Me.TabControl1.Controls.Add(Me.tpDatosComerciales)
        Me.TabControl1.Controls.Add(Me.tpContactos)
        Me.TabControl1.Controls.Add(Me.tpObservacionesDocumentos)
        Me.TabControl1.Controls.Add(Me.tpPreciosEspeciales)
        Me.TabControl1.Controls.Add(Me.tpPresupuestos)
        Me.TabControl1.Controls.Add(Me.tpPedidos)
        Me.TabControl1.Controls.Add(Me.tpAlbaranes)
        Me.TabControl1.Controls.Add(Me.tpFacturas)
        Me.TabControl1.Controls.Add(Me.tpArticulosVendidos)
        Me.TabControl1.Controls.Add(Me.tpArticulosPedidos)
        Me.TabControl1.Controls.Add(Me.tpEntregas)
        Me.tpGeneral.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.txtNombreComercial)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.txtNIF)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.txtDireccion)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.txtCodPostal)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.cbPoblacion)
        Me.GroupBox1.Controls.Add(Me.btnBuscarPoblacion)
        Me.GroupBox1.Controls.Add(Me.btnPoblaciones)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.cbProvincia)
        Me.GroupBox1.Controls.Add(Me.btnBuscarProvincia)
        Me.GroupBox1.Controls.Add(Me.btnProvincias)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.cbPais)
        Me.GroupBox1.Controls.Add(Me.btnBuscarPais)
        Me.GroupBox1.Controls.Add(Me.btnPaises)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.txtTelefono)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.txtTelefono2)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.txtEMail)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtWeb)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.cbTipoCliente)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.dtFechaAlta)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.dtFechaBaja)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cbTipoIVA)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cbRetencion)
        Me.GroupBox1.Controls.Add(Me.ckBloqueado)
        Me.GroupBox1.Controls.Add(Me.chAvisoObservacionesPedido)
        Me.GroupBox1.Controls.Add(Me.pEDI)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtObservaciones)
        Me.pEDI.Controls.Add(Me.Label4)
        Me.pEDI.Controls.Add(Me.txtGLN)
        Me.tpDatosComerciales.Controls.Add(Me.GroupBox5)
        Me.tpDatosComerciales.Controls.Add(Me.GroupBox6)
        Me.tpDatosComerciales.Controls.Add(Me.GroupBox2)
        Me.tpDatosComerciales.Controls.Add(Me.GroupBox15)
        Me.tpDatosComerciales.Controls.Add(Me.GroupBox9)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.cbFormaPago)
        Me.GroupBox5.Controls.Add(Me.lbNFPago)
        Me.GroupBox5.Controls.Add(Me.lbFPago)
        Me.GroupBox5.Controls.Add(Me.btnBuscarFPago)
        Me.GroupBox5.Controls.Add(Me.btnFPago)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.cbMesNoPago)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago1)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago2)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.txtDiaPago3)
        Me.GroupBox5.Controls.Add(Me.rbVencimientoFechaFactura)
        Me.GroupBox5.Controls.Add(Me.rbVencimientosFechaAlbaran)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtDto)
        Me.GroupBox5.Controls.Add(Me.txtDto2)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.txtDtoProntoPago)
        Me.GroupBox6.Controls.Add(Me.pTarifa)
        Me.GroupBox6.Controls.Add(Me.pGrupoTarifa)
        Me.GroupBox6.Controls.Add(Me.btnTarifas)
        Me.GroupBox6.Controls.Add(Me.btnGruposTarifas)
        Me.GroupBox6.Controls.Add(Me.pAgentes)
        Me.GroupBox6.Controls.Add(Me.pPorcB)
        Me.pTarifa.Controls.Add(Me.Label15)
        Me.pTarifa.Controls.Add(Me.lbRefTarifa)
        Me.pTarifa.Controls.Add(Me.lbTarifa)
        Me.pTarifa.Controls.Add(Me.lbDivisaTarifa)
        Me.pTarifa.Controls.Add(Me.btnBuscarTarifa)
        Me.pTarifa.Controls.Add(Me.btnQuitarTarifa)
        Me.pGrupoTarifa.Controls.Add(Me.Label34)
        Me.pGrupoTarifa.Controls.Add(Me.lbRefGrupoTarifa)
        Me.pGrupoTarifa.Controls.Add(Me.lbGrupoTarifa)
        Me.pGrupoTarifa.Controls.Add(Me.lbDivisaGrupoTarifa)
        Me.pGrupoTarifa.Controls.Add(Me.btnBuscarGrupoTarifa)
        Me.pGrupoTarifa.Controls.Add(Me.btnQuitarGrupoTarifa)
        Me.pAgentes.Controls.Add(Me.Label6)
        Me.pAgentes.Controls.Add(Me.cbRepresentante)
        Me.pAgentes.Controls.Add(Me.btnRepresentantes)
        Me.pAgentes.Controls.Add(Me.Label21)
        Me.pAgentes.Controls.Add(Me.cbRepresentante2)
        Me.pAgentes.Controls.Add(Me.btnRepresentantes2)
        Me.pPorcB.Controls.Add(Me.Label78)
        Me.pPorcB.Controls.Add(Me.txtPorcB)
        Me.GroupBox2.Controls.Add(Me.pDatosNoRepresentante)
        Me.GroupBox2.Controls.Add(Me.pDatosFNoRepresentantes)
        Me.GroupBox2.Controls.Add(Me.Label83)
        Me.GroupBox2.Controls.Add(Me.cbDiseño)
        Me.GroupBox2.Controls.Add(Me.btnBuscaDiseño)
        Me.pDatosNoRepresentante.Controls.Add(Me.Label79)
        Me.pDatosNoRepresentante.Controls.Add(Me.txtCodContable)
        Me.pDatosNoRepresentante.Controls.Add(Me.Label80)
        Me.pDatosNoRepresentante.Controls.Add(Me.txtCuentaDev)
        Me.pDatosFNoRepresentantes.Controls.Add(Me.Label81)
        Me.pDatosFNoRepresentantes.Controls.Add(Me.txtCodNorma)
        Me.pDatosFNoRepresentantes.Controls.Add(Me.Label82)
        Me.pDatosFNoRepresentantes.Controls.Add(Me.txtCodAdelanto)
        Me.GroupBox15.Controls.Add(Me.chAlbValorado)
        Me.GroupBox15.Controls.Add(Me.chPedidosValorados)
        Me.GroupBox15.Controls.Add(Me.GroupBox16)
        Me.GroupBox16.Controls.Add(Me.ckMensual)
        Me.GroupBox16.Controls.Add(Me.ckQuincenal)
        Me.GroupBox16.Controls.Add(Me.ckSemanal)
        Me.GroupBox9.Controls.Add(Me.Label84)
        Me.GroupBox9.Controls.Add(Me.txtRiesgoMaximo)
        Me.GroupBox9.Controls.Add(Me.Label85)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoPedidos)
        Me.GroupBox9.Controls.Add(Me.Label86)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoAlbaranes)
        Me.GroupBox9.Controls.Add(Me.Label87)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoFacturas)
        Me.GroupBox9.Controls.Add(Me.Label88)
        Me.GroupBox9.Controls.Add(Me.lbTotalRiesgo)
        Me.GroupBox9.Controls.Add(Me.Label89)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoMaximo)
        Me.GroupBox9.Controls.Add(Me.Label90)
        Me.GroupBox9.Controls.Add(Me.lbTotalDisponible)
        Me.GroupBox9.Controls.Add(Me.Label91)
        Me.GroupBox9.Controls.Add(Me.lbTotalExcedido)
        Me.GroupBox9.Controls.Add(Me.lbRiesgoSuperado)
        Me.tpContactos.Controls.Add(Me.Tabla1)
        Me.tpContactos.Controls.Add(Me.GroupBoxDirecciones)
        Me.tpContactos.Controls.Add(Me.GroupBoxCuentas)
        Me.Tabla1.Controls.Add(Me.ListaContactos)
        Me.Tabla1.Controls.Add(Me.btnAñadirContacto)
        Me.Tabla1.Controls.Add(Me.btnModificarContacto)
        Me.Tabla1.Controls.Add(Me.btnEliminarContacto)
        Me.GroupBoxDirecciones.Controls.Add(Me.ListaDirecciones)
        Me.GroupBoxDirecciones.Controls.Add(Me.btnAñadirDireccion)
        Me.GroupBoxDirecciones.Controls.Add(Me.btnModificarDireccion)
        Me.GroupBoxDirecciones.Controls.Add(Me.btnEliminarDireccion)
        Me.GroupBoxCuentas.Controls.Add(Me.TablaCuentas)
        Me.GroupBoxCuentas.Controls.Add(Me.btnAñadirCuenta)
        Me.GroupBoxCuentas.Controls.Add(Me.btnModificarCuenta)
        Me.GroupBoxCuentas.Controls.Add(Me.btnEliminarCuenta)
        Me.GroupBoxCuentas.Controls.Add(Me.btnRefrescarCuentas)
        Me.tpObservacionesDocumentos.Controls.Add(Me.Label92)
        Me.tpObservacionesDocumentos.Controls.Add(Me.txtObservacionesPresupuesto)
        Me.tpObservacionesDocumentos.Controls.Add(Me.chImprimirObservacionesPresupuesto)
        Me.tpObservacionesDocumentos.Controls.Add(Me.Label93)
        Me.tpObservacionesDocumentos.Controls.Add(Me.txtObservacionesPedido)
        Me.tpObservacionesDocumentos.Controls.Add(Me.chImprimirObservacionesPedido)
        Me.tpObservacionesDocumentos.Controls.Add(Me.chCopiarObservacionesAlPedido)
        Me.tpObservacionesDocumentos.Controls.Add(Me.Label94)
        Me.tpObservacionesDocumentos.Controls.Add(Me.txtObservacionesAlbaran)
        Me.tpObservacionesDocumentos.Controls.Add(Me.chImprimirObservacionesAlbaran)
        Me.tpObservacionesDocumentos.Controls.Add(Me.chCopiarObservacionesAlAlbaran)
        Me.tpObservacionesDocumentos.Controls.Add(Me.Label95)
        Me.tpObservacionesDocumentos.Controls.Add(Me.txtObservacionesFactura)
        Me.tpObservacionesDocumentos.Controls.Add(Me.chImprimirObservacionesFactura)
        Me.tpObservacionesDocumentos.Controls.Add(Me.chCopiarObservacionesALaFactura)
        Me.tpPreciosEspeciales.Controls.Add(Me.Barra)
        Me.tpPreciosEspeciales.Controls.Add(Me.TablaTarifas)
        Me.tpPresupuestos.Controls.Add(Me.GroupBoxPresupuestos)
        Me.tpPresupuestos.Controls.Add(Me.PanelFiltroPresupuestos)
        Me.tpPresupuestos.Controls.Add(Me.PanelTotalesPresupuestos)
        Me.PanelFiltroPresupuestos.Controls.Add(Me.chFechaPres)
        Me.PanelFiltroPresupuestos.Controls.Add(Me.pFechaPres)
        Me.PanelFiltroPresupuestos.Controls.Add(Me.chPresArchivado)
        Me.PanelFiltroPresupuestos.Controls.Add(Me.chEstadoPres)
        Me.PanelFiltroPresupuestos.Controls.Add(Me.cbEstadoPres)
        Me.PanelFiltroPresupuestos.Controls.Add(Me.Button13)
        Me.pFechaPres.Controls.Add(Me.dtIniPres)
        Me.pFechaPres.Controls.Add(Me.dtFinPres)
        Me.PanelTotalesPresupuestos.Controls.Add(Me.Label96)
        Me.PanelTotalesPresupuestos.Controls.Add(Me.lbPresBaseImp)
        Me.PanelTotalesPresupuestos.Controls.Add(Me.Label97)
        Me.PanelTotalesPresupuestos.Controls.Add(Me.lbPresTotal)
        Me.GroupBoxPresupuestos.Controls.Add(Me.TablaPresupuestos)
        Me.tpPedidos.Controls.Add(Me.GroupBox7)
        Me.tpPedidos.Controls.Add(Me.Panel8)
        Me.tpPedidos.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.ckPedidosFechas)
        Me.Panel8.Controls.Add(Me.PanelPedidosFechas)
        Me.Panel8.Controls.Add(Me.ckPedidosArchivados)
        Me.Panel8.Controls.Add(Me.ckPedidosServidos)
        Me.Panel8.Controls.Add(Me.btnVerPedido)
        Me.PanelPedidosFechas.Controls.Add(Me.dtInicioPedidos)
        Me.PanelPedidosFechas.Controls.Add(Me.dtFinPedidos)
        Me.Panel7.Controls.Add(Me.Label98)
        Me.Panel7.Controls.Add(Me.lbPedidosBaseImp)
        Me.Panel7.Controls.Add(Me.Label100)
        Me.Panel7.Controls.Add(Me.lbPedidosTotal)
        Me.GroupBox7.Controls.Add(Me.TablaPedidos)
        Me.tpAlbaranes.Controls.Add(Me.GroupBox4)
        Me.tpAlbaranes.Controls.Add(Me.Panel5)
        Me.tpAlbaranes.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.ckAlbaranesFechas)
        Me.Panel5.Controls.Add(Me.PanelAlbaranesFechas)
        Me.Panel5.Controls.Add(Me.ckAlbaranesArchivados)
        Me.Panel5.Controls.Add(Me.ckAlbaranesFacturados)
        Me.Panel5.Controls.Add(Me.btnVerAlbaran)
        Me.PanelAlbaranesFechas.Controls.Add(Me.dtInicioAlbaranes)
        Me.PanelAlbaranesFechas.Controls.Add(Me.dtFinAlbaranes)
        Me.Panel6.Controls.Add(Me.Label101)
        Me.Panel6.Controls.Add(Me.lbAlbaranesBaseImp)
        Me.Panel6.Controls.Add(Me.Label105)
        Me.Panel6.Controls.Add(Me.lbAlbaranesTotal)
        Me.GroupBox4.Controls.Add(Me.TablaAlbaranes)
        Me.tpFacturas.Controls.Add(Me.GroupBox8)
        Me.tpFacturas.Controls.Add(Me.Panel10)
        Me.tpFacturas.Controls.Add(Me.Panel9)
        Me.Panel10.Controls.Add(Me.ckFacturasFechas)
        Me.Panel10.Controls.Add(Me.PanelFacturasFechas)
        Me.Panel10.Controls.Add(Me.ckFacturasArchivadas)
        Me.Panel10.Controls.Add(Me.btnVerFactura)
        Me.PanelFacturasFechas.Controls.Add(Me.dtInicioFacturas)
        Me.PanelFacturasFechas.Controls.Add(Me.dtFinFacturas)
        Me.Panel9.Controls.Add(Me.Label200)
        Me.Panel9.Controls.Add(Me.lbTotalBaseFacturas)
        Me.Panel9.Controls.Add(Me.Label201)
        Me.Panel9.Controls.Add(Me.lbTotalIvaFacturas)
        Me.Panel9.Controls.Add(Me.Label202)
        Me.Panel9.Controls.Add(Me.lbTotalFacturas)
        Me.Panel9.Controls.Add(Me.Label203)
        Me.Panel9.Controls.Add(Me.lbTotalCobFacturas)
        Me.Panel9.Controls.Add(Me.Label204)
        Me.Panel9.Controls.Add(Me.lbTotalPteFacturas)
        Me.GroupBox8.Controls.Add(Me.TablaFacturas)
        Me.tpArticulosVendidos.Controls.Add(Me.TablaArticulos)
        Me.tpArticulosVendidos.Controls.Add(Me.PanelFiltroArticulos)
        Me.tpArticulosVendidos.Controls.Add(Me.PanelTotalArticulos)
        Me.PanelFiltroArticulos.Controls.Add(Me.dtArticulosInicio)
        Me.PanelFiltroArticulos.Controls.Add(Me.dtArticulosFin)
        Me.PanelFiltroArticulos.Controls.Add(Me.ckArticulo)
        Me.PanelFiltroArticulos.Controls.Add(Me.PanelArticulo)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulos)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelTotalArticulos.Controls.Add(Me.Label205)
        Me.PanelTotalArticulos.Controls.Add(Me.lbArticulosTotal)
        Me.tpArticulosPedidos.Controls.Add(Me.tablaArticulosPedidos)
        Me.tpArticulosPedidos.Controls.Add(Me.Panel13)
        Me.tpArticulosPedidos.Controls.Add(Me.Panel14)
        Me.Panel13.Controls.Add(Me.dtDesdePedido)
        Me.Panel13.Controls.Add(Me.dtHastaPedido)
        Me.Panel13.Controls.Add(Me.ckArticulo2)
        Me.Panel13.Controls.Add(Me.PanelArticuloP)
        Me.PanelArticuloP.Controls.Add(Me.txtRefArticuloP)
        Me.PanelArticuloP.Controls.Add(Me.btnBuscarArticulosP)
        Me.PanelArticuloP.Controls.Add(Me.lbNomArticuloP)
        Me.Panel14.Controls.Add(Me.Label206)
        Me.Panel14.Controls.Add(Me.lbTotalPedidos)
        Me.tpEntregas.Controls.Add(Me.GroupBoxEntregas)
        Me.GroupBoxEntregas.Controls.Add(Me.listaEntregas)
        Me.GroupBoxEntregas.Controls.Add(Me.Button19)
        Me.GroupBoxEntregas.Controls.Add(Me.Button17)
        Me.GroupBoxEntregas.Controls.Add(Me.Button18)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.btnImprimir, Me.btnExportar, Me.btnImportar, Me.btnImportarDir})
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 22)
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F5)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancelar (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar (F4)"
        '
        'btnBuscar
        '
        Me.btnBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(23, 22)
        Me.btnBuscar.ToolTipText = "Buscar (F7)"
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F8)"
        '
        'btnExportar
        '
        Me.btnExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExportar.Image = CType(resources.GetObject("btnExportar.Image"), System.Drawing.Image)
        Me.btnExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(23, 22)
        Me.btnExportar.ToolTipText = "Exportar Clientes al TPV"
        '
        'btnImportar
        '
        Me.btnImportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImportar.Image = CType(resources.GetObject("btnImportar.Image"), System.Drawing.Image)
        Me.btnImportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(23, 22)
        Me.btnImportar.ToolTipText = "Importar Clientes"
        '
        'btnImportarDir
        '
        Me.btnImportarDir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImportarDir.Image = CType(resources.GetObject("btnImportarDir.Image"), System.Drawing.Image)
        Me.btnImportarDir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImportarDir.Name = "btnImportarDir"
        Me.btnImportarDir.Size = New System.Drawing.Size(23, 22)
        Me.btnImportarDir.ToolTipText = "Importar Direcciones de Entrega"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Panel4
        '
        Me.Panel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1000, 42)
        Me.Panel4.TabIndex = 1
        '
        'lbNCliente
        '
        Me.lbNCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbNCliente.Location = New System.Drawing.Point(109, 10)
        Me.lbNCliente.Name = "lbNCliente"
        Me.lbNCliente.Size = New System.Drawing.Size(60, 21)
        Me.lbNCliente.TabIndex = 0
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCliente.Location = New System.Drawing.Point(175, 10)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(514, 21)
        Me.lbCliente.TabIndex = 1
        '
        'btnAnterior
        '
        Me.btnAnterior.Enabled = False
        Me.btnAnterior.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
        Me.btnAnterior.Location = New System.Drawing.Point(695, 11)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(30, 20)
        Me.btnAnterior.TabIndex = 2
        Me.btnAnterior.Text = "<"
        '
        'btnSiguiente
        '
        Me.btnSiguiente.Enabled = False
        Me.btnSiguiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSiguiente.Image = CType(resources.GetObject("btnSiguiente.Image"), System.Drawing.Image)
        Me.btnSiguiente.Location = New System.Drawing.Point(728, 11)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(30, 20)
        Me.btnSiguiente.TabIndex = 3
        Me.btnSiguiente.Text = ">"
        '
        'TabControl1
        '
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 67)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1000, 543)
        Me.TabControl1.TabIndex = 2
        '
        'tpGeneral
        '
        Me.tpGeneral.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(992, 517)
        Me.tpGeneral.TabIndex = 0
        Me.tpGeneral.Text = "Datos Generales"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.UseVisualStyleBackColor = True
        '
        'tpDatosComerciales
        '
        Me.tpDatosComerciales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpDatosComerciales.Location = New System.Drawing.Point(4, 22)
        Me.tpDatosComerciales.Name = "tpDatosComerciales"
        Me.tpDatosComerciales.Size = New System.Drawing.Size(992, 517)
        Me.tpDatosComerciales.TabIndex = 1
        Me.tpDatosComerciales.Text = "Datos Comerciales"
        Me.tpDatosComerciales.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDatosComerciales.UseVisualStyleBackColor = True
        '
        'tpContactos
        '
        Me.tpContactos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpContactos.Location = New System.Drawing.Point(4, 22)
        Me.tpContactos.Name = "tpContactos"
        Me.tpContactos.Size = New System.Drawing.Size(992, 517)
        Me.tpContactos.TabIndex = 2
        Me.tpContactos.Text = "Contactos y Direcciones"
        Me.tpContactos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpContactos.UseVisualStyleBackColor = True
        '
        'tpObservacionesDocumentos
        '
        Me.tpObservacionesDocumentos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpObservacionesDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.tpObservacionesDocumentos.Name = "tpObservacionesDocumentos"
        Me.tpObservacionesDocumentos.Size = New System.Drawing.Size(992, 517)
        Me.tpObservacionesDocumentos.TabIndex = 3
        Me.tpObservacionesDocumentos.Text = "Observaciones Documentos"
        Me.tpObservacionesDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpObservacionesDocumentos.UseVisualStyleBackColor = True
        '
        'tpPreciosEspeciales
        '
        Me.tpPreciosEspeciales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpPreciosEspeciales.Location = New System.Drawing.Point(4, 22)
        Me.tpPreciosEspeciales.Name = "tpPreciosEspeciales"
        Me.tpPreciosEspeciales.Size = New System.Drawing.Size(992, 517)
        Me.tpPreciosEspeciales.TabIndex = 4
        Me.tpPreciosEspeciales.Text = "Precios Especiales"
        Me.tpPreciosEspeciales.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPreciosEspeciales.UseVisualStyleBackColor = True
        '
        'tpPresupuestos
        '
        Me.tpPresupuestos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpPresupuestos.Location = New System.Drawing.Point(4, 22)
        Me.tpPresupuestos.Name = "tpPresupuestos"
        Me.tpPresupuestos.Size = New System.Drawing.Size(992, 517)
        Me.tpPresupuestos.TabIndex = 5
        Me.tpPresupuestos.Text = "Presupuestos"
        Me.tpPresupuestos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPresupuestos.UseVisualStyleBackColor = True
        '
        'tpPedidos
        '
        Me.tpPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpPedidos.Location = New System.Drawing.Point(4, 22)
        Me.tpPedidos.Name = "tpPedidos"
        Me.tpPedidos.Size = New System.Drawing.Size(992, 517)
        Me.tpPedidos.TabIndex = 6
        Me.tpPedidos.Text = "Pedidos"
        Me.tpPedidos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPedidos.UseVisualStyleBackColor = True
        '
        'tpAlbaranes
        '
        Me.tpAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpAlbaranes.Location = New System.Drawing.Point(4, 22)
        Me.tpAlbaranes.Name = "tpAlbaranes"
        Me.tpAlbaranes.Size = New System.Drawing.Size(992, 517)
        Me.tpAlbaranes.TabIndex = 7
        Me.tpAlbaranes.Text = "Albaranes"
        Me.tpAlbaranes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAlbaranes.UseVisualStyleBackColor = True
        '
        'tpFacturas
        '
        Me.tpFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpFacturas.Location = New System.Drawing.Point(4, 22)
        Me.tpFacturas.Name = "tpFacturas"
        Me.tpFacturas.Size = New System.Drawing.Size(992, 517)
        Me.tpFacturas.TabIndex = 8
        Me.tpFacturas.Text = "Facturas"
        Me.tpFacturas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFacturas.UseVisualStyleBackColor = True
        '
        'tpArticulosVendidos
        '
        Me.tpArticulosVendidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpArticulosVendidos.Location = New System.Drawing.Point(4, 22)
        Me.tpArticulosVendidos.Name = "tpArticulosVendidos"
        Me.tpArticulosVendidos.Size = New System.Drawing.Size(992, 517)
        Me.tpArticulosVendidos.TabIndex = 9
        Me.tpArticulosVendidos.Text = "Artículos Vendidos"
        Me.tpArticulosVendidos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpArticulosVendidos.UseVisualStyleBackColor = True
        '
        'tpArticulosPedidos
        '
        Me.tpArticulosPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpArticulosPedidos.Location = New System.Drawing.Point(4, 22)
        Me.tpArticulosPedidos.Name = "tpArticulosPedidos"
        Me.tpArticulosPedidos.Size = New System.Drawing.Size(992, 517)
        Me.tpArticulosPedidos.TabIndex = 10
        Me.tpArticulosPedidos.Text = "Artículos Pedidos"
        Me.tpArticulosPedidos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpArticulosPedidos.UseVisualStyleBackColor = True
        '
        'tpEntregas
        '
        Me.tpEntregas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpEntregas.Location = New System.Drawing.Point(4, 22)
        Me.tpEntregas.Name = "tpEntregas"
        Me.tpEntregas.Size = New System.Drawing.Size(992, 517)
        Me.tpEntregas.TabIndex = 11
        Me.tpEntregas.Text = "Entregas a Cuenta"
        Me.tpEntregas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEntregas.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 500)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Datos Generales"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label58.Location = New System.Drawing.Point(6, 22)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(125, 21)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "Código :"
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(136, 22)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(80, 21)
        Me.txtCodigo.TabIndex = 1
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label57.Location = New System.Drawing.Point(6, 49)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(125, 21)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "Nombre :"
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(136, 49)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(330, 21)
        Me.txtNombre.TabIndex = 3
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label60.Location = New System.Drawing.Point(6, 76)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(125, 21)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "Nombre Comercial :"
        '
        'txtNombreComercial
        '
        Me.txtNombreComercial.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreComercial.Location = New System.Drawing.Point(136, 76)
        Me.txtNombreComercial.Name = "txtNombreComercial"
        Me.txtNombreComercial.Size = New System.Drawing.Size(330, 21)
        Me.txtNombreComercial.TabIndex = 5
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label59.Location = New System.Drawing.Point(6, 103)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(125, 21)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "N.I.F. :"
        '
        'txtNIF
        '
        Me.txtNIF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNIF.Location = New System.Drawing.Point(136, 103)
        Me.txtNIF.Name = "txtNIF"
        Me.txtNIF.Size = New System.Drawing.Size(130, 21)
        Me.txtNIF.TabIndex = 7
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label62.Location = New System.Drawing.Point(6, 130)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(125, 21)
        Me.Label62.TabIndex = 8
        Me.Label62.Text = "Dirección :"
        '
        'txtDireccion
        '
        Me.txtDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccion.Location = New System.Drawing.Point(136, 130)
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(330, 21)
        Me.txtDireccion.TabIndex = 9
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label63.Location = New System.Drawing.Point(6, 157)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(125, 21)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "Código Postal :"
        '
        'txtCodPostal
        '
        Me.txtCodPostal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPostal.Location = New System.Drawing.Point(136, 157)
        Me.txtCodPostal.Name = "txtCodPostal"
        Me.txtCodPostal.Size = New System.Drawing.Size(80, 21)
        Me.txtCodPostal.TabIndex = 11
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label65.Location = New System.Drawing.Point(6, 184)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(125, 21)
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "Población :"
        '
        'cbPoblacion
        '
        Me.cbPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPoblacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPoblacion.FormattingEnabled = True
        Me.cbPoblacion.Location = New System.Drawing.Point(136, 184)
        Me.cbPoblacion.Name = "cbPoblacion"
        Me.cbPoblacion.Size = New System.Drawing.Size(200, 21)
        Me.cbPoblacion.TabIndex = 13
        '
        'btnBuscarPoblacion
        '
        Me.btnBuscarPoblacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPoblacion.BackColor = System.Drawing.Color.White
        Me.btnBuscarPoblacion.UseVisualStyleBackColor = False
        Me.btnBuscarPoblacion.Location = New System.Drawing.Point(340, 184)
        Me.btnBuscarPoblacion.Name = "btnBuscarPoblacion"
        Me.btnBuscarPoblacion.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarPoblacion.TabIndex = 14
        Me.btnBuscarPoblacion.Text = "..."
        '
        'btnPoblaciones
        '
        Me.btnPoblaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPoblaciones.BackColor = System.Drawing.Color.White
        Me.btnPoblaciones.UseVisualStyleBackColor = False
        Me.btnPoblaciones.Location = New System.Drawing.Point(371, 184)
        Me.btnPoblaciones.Name = "btnPoblaciones"
        Me.btnPoblaciones.Size = New System.Drawing.Size(27, 23)
        Me.btnPoblaciones.TabIndex = 15
        Me.btnPoblaciones.Text = "+"
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label66.Location = New System.Drawing.Point(6, 211)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(125, 21)
        Me.Label66.TabIndex = 16
        Me.Label66.Text = "Provincia :"
        '
        'cbProvincia
        '
        Me.cbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProvincia.FormattingEnabled = True
        Me.cbProvincia.Location = New System.Drawing.Point(136, 211)
        Me.cbProvincia.Name = "cbProvincia"
        Me.cbProvincia.Size = New System.Drawing.Size(200, 21)
        Me.cbProvincia.TabIndex = 17
        '
        'btnBuscarProvincia
        '
        Me.btnBuscarProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProvincia.BackColor = System.Drawing.Color.White
        Me.btnBuscarProvincia.UseVisualStyleBackColor = False
        Me.btnBuscarProvincia.Location = New System.Drawing.Point(340, 211)
        Me.btnBuscarProvincia.Name = "btnBuscarProvincia"
        Me.btnBuscarProvincia.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarProvincia.TabIndex = 18
        Me.btnBuscarProvincia.Text = "..."
        '
        'btnProvincias
        '
        Me.btnProvincias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProvincias.BackColor = System.Drawing.Color.White
        Me.btnProvincias.UseVisualStyleBackColor = False
        Me.btnProvincias.Location = New System.Drawing.Point(371, 211)
        Me.btnProvincias.Name = "btnProvincias"
        Me.btnProvincias.Size = New System.Drawing.Size(27, 23)
        Me.btnProvincias.TabIndex = 19
        Me.btnProvincias.Text = "+"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label69.Location = New System.Drawing.Point(6, 238)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(125, 21)
        Me.Label69.TabIndex = 20
        Me.Label69.Text = "País :"
        '
        'cbPais
        '
        Me.cbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPais.FormattingEnabled = True
        Me.cbPais.Location = New System.Drawing.Point(136, 238)
        Me.cbPais.Name = "cbPais"
        Me.cbPais.Size = New System.Drawing.Size(200, 21)
        Me.cbPais.TabIndex = 21
        '
        'btnBuscarPais
        '
        Me.btnBuscarPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPais.BackColor = System.Drawing.Color.White
        Me.btnBuscarPais.UseVisualStyleBackColor = False
        Me.btnBuscarPais.Location = New System.Drawing.Point(340, 238)
        Me.btnBuscarPais.Name = "btnBuscarPais"
        Me.btnBuscarPais.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarPais.TabIndex = 22
        Me.btnBuscarPais.Text = "..."
        '
        'btnPaises
        '
        Me.btnPaises.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaises.BackColor = System.Drawing.Color.White
        Me.btnPaises.UseVisualStyleBackColor = False
        Me.btnPaises.Location = New System.Drawing.Point(371, 238)
        Me.btnPaises.Name = "btnPaises"
        Me.btnPaises.Size = New System.Drawing.Size(27, 23)
        Me.btnPaises.TabIndex = 23
        Me.btnPaises.Text = "+"
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label70.Location = New System.Drawing.Point(6, 265)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(125, 21)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "Teléfono :"
        '
        'txtTelefono
        '
        Me.txtTelefono.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(136, 265)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(150, 21)
        Me.txtTelefono.TabIndex = 25
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label61.Location = New System.Drawing.Point(6, 292)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(125, 21)
        Me.Label61.TabIndex = 26
        Me.Label61.Text = "Teléfono 2 :"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono2.Location = New System.Drawing.Point(136, 292)
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(150, 21)
        Me.txtTelefono2.TabIndex = 27
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Location = New System.Drawing.Point(6, 319)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(125, 21)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "Fax :"
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(136, 319)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(150, 21)
        Me.txtFax.TabIndex = 29
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.Location = New System.Drawing.Point(6, 346)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(125, 21)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "E-Mail :"
        '
        'txtEMail
        '
        Me.txtEMail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMail.Location = New System.Drawing.Point(136, 346)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(330, 21)
        Me.txtEMail.TabIndex = 31
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(6, 373)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(125, 21)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "Web :"
        '
        'txtWeb
        '
        Me.txtWeb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(136, 373)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(330, 21)
        Me.txtWeb.TabIndex = 33
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Location = New System.Drawing.Point(490, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(125, 21)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Tipo de Cliente :"
        '
        'cbTipoCliente
        '
        Me.cbTipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCliente.FormattingEnabled = True
        Me.cbTipoCliente.Location = New System.Drawing.Point(620, 22)
        Me.cbTipoCliente.Name = "cbTipoCliente"
        Me.cbTipoCliente.Size = New System.Drawing.Size(200, 21)
        Me.cbTipoCliente.TabIndex = 35
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(490, 49)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(125, 21)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "Fecha Alta :"
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFechaAlta.Location = New System.Drawing.Point(620, 49)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Size = New System.Drawing.Size(110, 21)
        Me.dtFechaAlta.TabIndex = 37
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Location = New System.Drawing.Point(490, 76)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(125, 21)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Fecha Baja :"
        '
        'dtFechaBaja
        '
        Me.dtFechaBaja.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaBaja.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFechaBaja.Location = New System.Drawing.Point(620, 76)
        Me.dtFechaBaja.Name = "dtFechaBaja"
        Me.dtFechaBaja.Size = New System.Drawing.Size(110, 21)
        Me.dtFechaBaja.TabIndex = 39
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(490, 103)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(125, 21)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Tipo de IVA :"
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.FormattingEnabled = True
        Me.cbTipoIVA.Location = New System.Drawing.Point(620, 103)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(200, 21)
        Me.cbTipoIVA.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(490, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 21)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Retención :"
        '
        'cbRetencion
        '
        Me.cbRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRetencion.FormattingEnabled = True
        Me.cbRetencion.Location = New System.Drawing.Point(620, 130)
        Me.cbRetencion.Name = "cbRetencion"
        Me.cbRetencion.Size = New System.Drawing.Size(200, 21)
        Me.cbRetencion.TabIndex = 43
        '
        'ckBloqueado
        '
        Me.ckBloqueado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckBloqueado.UseVisualStyleBackColor = True
        Me.ckBloqueado.Location = New System.Drawing.Point(620, 157)
        Me.ckBloqueado.Name = "ckBloqueado"
        Me.ckBloqueado.Size = New System.Drawing.Size(200, 21)
        Me.ckBloqueado.TabIndex = 44
        Me.ckBloqueado.Text = "Cliente Bloqueado"
        '
        'chAvisoObservacionesPedido
        '
        Me.chAvisoObservacionesPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAvisoObservacionesPedido.UseVisualStyleBackColor = True
        Me.chAvisoObservacionesPedido.Location = New System.Drawing.Point(620, 184)
        Me.chAvisoObservacionesPedido.Name = "chAvisoObservacionesPedido"
        Me.chAvisoObservacionesPedido.Size = New System.Drawing.Size(300, 21)
        Me.chAvisoObservacionesPedido.TabIndex = 45
        Me.chAvisoObservacionesPedido.Text = "Avisar de las Observaciones en los Pedidos"
        '
        'pEDI
        '
        Me.pEDI.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pEDI.Location = New System.Drawing.Point(490, 211)
        Me.pEDI.Name = "pEDI"
        Me.pEDI.Size = New System.Drawing.Size(470, 27)
        Me.pEDI.TabIndex = 46
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(0, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 21)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "GLN (EDI) :"
        '
        'txtGLN
        '
        Me.txtGLN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGLN.Location = New System.Drawing.Point(130, 3)
        Me.txtGLN.Name = "txtGLN"
        Me.txtGLN.Size = New System.Drawing.Size(150, 21)
        Me.txtGLN.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(490, 241)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 21)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Observaciones :"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Location = New System.Drawing.Point(620, 241)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(330, 21)
        Me.txtObservaciones.TabIndex = 48
        Me.txtObservaciones.Size = New System.Drawing.Size(330, 110)
        '
        'GroupBox5
        '
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(480, 300)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "Forma de Pago y Descuentos"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(6, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 21)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Forma de Pago :"
        '
        'cbFormaPago
        '
        Me.cbFormaPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPago.FormattingEnabled = True
        Me.cbFormaPago.Location = New System.Drawing.Point(136, 22)
        Me.cbFormaPago.Name = "cbFormaPago"
        Me.cbFormaPago.Size = New System.Drawing.Size(130, 21)
        Me.cbFormaPago.TabIndex = 1
        '
        'lbNFPago
        '
        Me.lbNFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbNFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbNFPago.Location = New System.Drawing.Point(136, 49)
        Me.lbNFPago.Name = "lbNFPago"
        Me.lbNFPago.Size = New System.Drawing.Size(50, 21)
        Me.lbNFPago.TabIndex = 2
        '
        'lbFPago
        '
        Me.lbFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFPago.BackColor = System.Drawing.SystemColors.Info
        Me.lbFPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbFPago.Location = New System.Drawing.Point(190, 49)
        Me.lbFPago.Name = "lbFPago"
        Me.lbFPago.Size = New System.Drawing.Size(200, 21)
        Me.lbFPago.TabIndex = 3
        '
        'btnBuscarFPago
        '
        Me.btnBuscarFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFPago.BackColor = System.Drawing.Color.White
        Me.btnBuscarFPago.UseVisualStyleBackColor = False
        Me.btnBuscarFPago.Location = New System.Drawing.Point(394, 49)
        Me.btnBuscarFPago.Name = "btnBuscarFPago"
        Me.btnBuscarFPago.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarFPago.TabIndex = 4
        Me.btnBuscarFPago.Text = "..."
        '
        'btnFPago
        '
        Me.btnFPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPago.BackColor = System.Drawing.Color.White
        Me.btnFPago.UseVisualStyleBackColor = False
        Me.btnFPago.Location = New System.Drawing.Point(425, 49)
        Me.btnFPago.Name = "btnFPago"
        Me.btnFPago.Size = New System.Drawing.Size(27, 23)
        Me.btnFPago.TabIndex = 5
        Me.btnFPago.Text = "+"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Location = New System.Drawing.Point(6, 76)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(125, 21)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Mes sin Pagos :"
        '
        'cbMesNoPago
        '
        Me.cbMesNoPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMesNoPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMesNoPago.FormattingEnabled = True
        Me.cbMesNoPago.Location = New System.Drawing.Point(136, 76)
        Me.cbMesNoPago.Name = "cbMesNoPago"
        Me.cbMesNoPago.Size = New System.Drawing.Size(130, 21)
        Me.cbMesNoPago.TabIndex = 7
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Location = New System.Drawing.Point(6, 103)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(125, 21)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Día de Pago 1 :"
        '
        'txtDiaPago1
        '
        Me.txtDiaPago1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago1.Location = New System.Drawing.Point(136, 103)
        Me.txtDiaPago1.Name = "txtDiaPago1"
        Me.txtDiaPago1.Size = New System.Drawing.Size(40, 21)
        Me.txtDiaPago1.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Location = New System.Drawing.Point(6, 130)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(125, 21)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Día de Pago 2 :"
        '
        'txtDiaPago2
        '
        Me.txtDiaPago2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago2.Location = New System.Drawing.Point(136, 130)
        Me.txtDiaPago2.Name = "txtDiaPago2"
        Me.txtDiaPago2.Size = New System.Drawing.Size(40, 21)
        Me.txtDiaPago2.TabIndex = 11
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Location = New System.Drawing.Point(6, 157)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(125, 21)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "Día de Pago 3 :"
        '
        'txtDiaPago3
        '
        Me.txtDiaPago3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaPago3.Location = New System.Drawing.Point(136, 157)
        Me.txtDiaPago3.Name = "txtDiaPago3"
        Me.txtDiaPago3.Size = New System.Drawing.Size(40, 21)
        Me.txtDiaPago3.TabIndex = 13
        '
        'rbVencimientoFechaFactura
        '
        Me.rbVencimientoFechaFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbVencimientoFechaFactura.UseVisualStyleBackColor = True
        Me.rbVencimientoFechaFactura.Checked = True
        Me.rbVencimientoFechaFactura.TabStop = True
        Me.rbVencimientoFechaFactura.Location = New System.Drawing.Point(136, 184)
        Me.rbVencimientoFechaFactura.Name = "rbVencimientoFechaFactura"
        Me.rbVencimientoFechaFactura.Size = New System.Drawing.Size(320, 21)
        Me.rbVencimientoFechaFactura.TabIndex = 14
        Me.rbVencimientoFechaFactura.Text = "Vencimientos desde la fecha de la factura"
        '
        'rbVencimientosFechaAlbaran
        '
        Me.rbVencimientosFechaAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbVencimientosFechaAlbaran.UseVisualStyleBackColor = True
        Me.rbVencimientosFechaAlbaran.Location = New System.Drawing.Point(136, 208)
        Me.rbVencimientosFechaAlbaran.Name = "rbVencimientosFechaAlbaran"
        Me.rbVencimientosFechaAlbaran.Size = New System.Drawing.Size(320, 21)
        Me.rbVencimientosFechaAlbaran.TabIndex = 15
        Me.rbVencimientosFechaAlbaran.Text = "Vencimientos desde la fecha del albarán"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(6, 235)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(125, 21)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Descuento :"
        '
        'txtDto
        '
        Me.txtDto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDto.Location = New System.Drawing.Point(136, 235)
        Me.txtDto.Name = "txtDto"
        Me.txtDto.Size = New System.Drawing.Size(60, 21)
        Me.txtDto.TabIndex = 17
        '
        'txtDto2
        '
        Me.txtDto2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDto2.Location = New System.Drawing.Point(200, 235)
        Me.txtDto2.Name = "txtDto2"
        Me.txtDto2.Size = New System.Drawing.Size(60, 21)
        Me.txtDto2.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(6, 262)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(125, 21)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Dto. Pronto Pago :"
        '
        'txtDtoProntoPago
        '
        Me.txtDtoProntoPago.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoProntoPago.Location = New System.Drawing.Point(136, 262)
        Me.txtDtoProntoPago.Name = "txtDtoProntoPago"
        Me.txtDtoProntoPago.Size = New System.Drawing.Size(60, 21)
        Me.txtDtoProntoPago.TabIndex = 20
        Me.cbFormaPago.Items.AddRange(New Object() {"Contado", "Forma de Pago"})
        Me.cbMesNoPago.Items.AddRange(New Object() {"<NINGUNO>", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        '
        'GroupBox6
        '
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(6, 310)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(480, 200)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.Text = "Tarifa y Representantes"
        '
        'pTarifa
        '
        Me.pTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pTarifa.Location = New System.Drawing.Point(6, 18)
        Me.pTarifa.Name = "pTarifa"
        Me.pTarifa.Size = New System.Drawing.Size(468, 27)
        Me.pTarifa.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(0, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 21)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Tarifa :"
        '
        'lbRefTarifa
        '
        Me.lbRefTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTarifa.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbRefTarifa.Location = New System.Drawing.Point(130, 3)
        Me.lbRefTarifa.Name = "lbRefTarifa"
        Me.lbRefTarifa.Size = New System.Drawing.Size(70, 21)
        Me.lbRefTarifa.TabIndex = 1
        '
        'lbTarifa
        '
        Me.lbTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTarifa.BackColor = System.Drawing.SystemColors.Info
        Me.lbTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTarifa.Location = New System.Drawing.Point(204, 3)
        Me.lbTarifa.Name = "lbTarifa"
        Me.lbTarifa.Size = New System.Drawing.Size(150, 21)
        Me.lbTarifa.TabIndex = 2
        Me.lbTarifa.Text = "<NINGUNA>"
        '
        'lbDivisaTarifa
        '
        Me.lbDivisaTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDivisaTarifa.BackColor = System.Drawing.SystemColors.Info
        Me.lbDivisaTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDivisaTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDivisaTarifa.Location = New System.Drawing.Point(358, 3)
        Me.lbDivisaTarifa.Name = "lbDivisaTarifa"
        Me.lbDivisaTarifa.Size = New System.Drawing.Size(45, 21)
        Me.lbDivisaTarifa.TabIndex = 3
        '
        'btnBuscarTarifa
        '
        Me.btnBuscarTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTarifa.BackColor = System.Drawing.Color.White
        Me.btnBuscarTarifa.UseVisualStyleBackColor = False
        Me.btnBuscarTarifa.Location = New System.Drawing.Point(406, 2)
        Me.btnBuscarTarifa.Name = "btnBuscarTarifa"
        Me.btnBuscarTarifa.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarTarifa.TabIndex = 4
        Me.btnBuscarTarifa.Text = "..."
        '
        'btnQuitarTarifa
        '
        Me.btnQuitarTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarTarifa.BackColor = System.Drawing.Color.White
        Me.btnQuitarTarifa.UseVisualStyleBackColor = False
        Me.btnQuitarTarifa.Location = New System.Drawing.Point(436, 2)
        Me.btnQuitarTarifa.Name = "btnQuitarTarifa"
        Me.btnQuitarTarifa.Size = New System.Drawing.Size(27, 23)
        Me.btnQuitarTarifa.TabIndex = 5
        Me.btnQuitarTarifa.Text = "X"
        '
        'pGrupoTarifa
        '
        Me.pGrupoTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pGrupoTarifa.Location = New System.Drawing.Point(6, 46)
        Me.pGrupoTarifa.Name = "pGrupoTarifa"
        Me.pGrupoTarifa.Size = New System.Drawing.Size(468, 27)
        Me.pGrupoTarifa.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label34.Location = New System.Drawing.Point(0, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(125, 21)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Grupo de Tarifas :"
        '
        'lbRefGrupoTarifa
        '
        Me.lbRefGrupoTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefGrupoTarifa.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefGrupoTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefGrupoTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbRefGrupoTarifa.Location = New System.Drawing.Point(130, 3)
        Me.lbRefGrupoTarifa.Name = "lbRefGrupoTarifa"
        Me.lbRefGrupoTarifa.Size = New System.Drawing.Size(70, 21)
        Me.lbRefGrupoTarifa.TabIndex = 1
        '
        'lbGrupoTarifa
        '
        Me.lbGrupoTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGrupoTarifa.BackColor = System.Drawing.SystemColors.Info
        Me.lbGrupoTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGrupoTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbGrupoTarifa.Location = New System.Drawing.Point(204, 3)
        Me.lbGrupoTarifa.Name = "lbGrupoTarifa"
        Me.lbGrupoTarifa.Size = New System.Drawing.Size(150, 21)
        Me.lbGrupoTarifa.TabIndex = 2
        Me.lbGrupoTarifa.Text = "<NINGUNO>"
        '
        'lbDivisaGrupoTarifa
        '
        Me.lbDivisaGrupoTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDivisaGrupoTarifa.BackColor = System.Drawing.SystemColors.Info
        Me.lbDivisaGrupoTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDivisaGrupoTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDivisaGrupoTarifa.Location = New System.Drawing.Point(358, 3)
        Me.lbDivisaGrupoTarifa.Name = "lbDivisaGrupoTarifa"
        Me.lbDivisaGrupoTarifa.Size = New System.Drawing.Size(45, 21)
        Me.lbDivisaGrupoTarifa.TabIndex = 3
        '
        'btnBuscarGrupoTarifa
        '
        Me.btnBuscarGrupoTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarGrupoTarifa.BackColor = System.Drawing.Color.White
        Me.btnBuscarGrupoTarifa.UseVisualStyleBackColor = False
        Me.btnBuscarGrupoTarifa.Location = New System.Drawing.Point(406, 2)
        Me.btnBuscarGrupoTarifa.Name = "btnBuscarGrupoTarifa"
        Me.btnBuscarGrupoTarifa.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarGrupoTarifa.TabIndex = 4
        Me.btnBuscarGrupoTarifa.Text = "..."
        '
        'btnQuitarGrupoTarifa
        '
        Me.btnQuitarGrupoTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarGrupoTarifa.BackColor = System.Drawing.Color.White
        Me.btnQuitarGrupoTarifa.UseVisualStyleBackColor = False
        Me.btnQuitarGrupoTarifa.Location = New System.Drawing.Point(436, 2)
        Me.btnQuitarGrupoTarifa.Name = "btnQuitarGrupoTarifa"
        Me.btnQuitarGrupoTarifa.Size = New System.Drawing.Size(27, 23)
        Me.btnQuitarGrupoTarifa.TabIndex = 5
        Me.btnQuitarGrupoTarifa.Text = "X"
        '
        'btnTarifas
        '
        Me.btnTarifas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTarifas.BackColor = System.Drawing.Color.White
        Me.btnTarifas.UseVisualStyleBackColor = False
        Me.btnTarifas.Location = New System.Drawing.Point(136, 76)
        Me.btnTarifas.Name = "btnTarifas"
        Me.btnTarifas.Size = New System.Drawing.Size(150, 23)
        Me.btnTarifas.TabIndex = 2
        Me.btnTarifas.Text = "Tarifas"
        '
        'btnGruposTarifas
        '
        Me.btnGruposTarifas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGruposTarifas.BackColor = System.Drawing.Color.White
        Me.btnGruposTarifas.UseVisualStyleBackColor = False
        Me.btnGruposTarifas.Location = New System.Drawing.Point(290, 76)
        Me.btnGruposTarifas.Name = "btnGruposTarifas"
        Me.btnGruposTarifas.Size = New System.Drawing.Size(170, 23)
        Me.btnGruposTarifas.TabIndex = 3
        Me.btnGruposTarifas.Text = "Grupos de Tarifas"
        '
        'pAgentes
        '
        Me.pAgentes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pAgentes.Location = New System.Drawing.Point(6, 104)
        Me.pAgentes.Name = "pAgentes"
        Me.pAgentes.Size = New System.Drawing.Size(468, 56)
        Me.pAgentes.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(0, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 21)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Representante :"
        '
        'cbRepresentante
        '
        Me.cbRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepresentante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepresentante.FormattingEnabled = True
        Me.cbRepresentante.Location = New System.Drawing.Point(130, 3)
        Me.cbRepresentante.Name = "cbRepresentante"
        Me.cbRepresentante.Size = New System.Drawing.Size(200, 21)
        Me.cbRepresentante.TabIndex = 1
        '
        'btnRepresentantes
        '
        Me.btnRepresentantes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepresentantes.BackColor = System.Drawing.Color.White
        Me.btnRepresentantes.UseVisualStyleBackColor = False
        Me.btnRepresentantes.Location = New System.Drawing.Point(334, 3)
        Me.btnRepresentantes.Name = "btnRepresentantes"
        Me.btnRepresentantes.Size = New System.Drawing.Size(27, 23)
        Me.btnRepresentantes.TabIndex = 2
        Me.btnRepresentantes.Text = "+"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Location = New System.Drawing.Point(0, 30)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(125, 21)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Representante 2 :"
        '
        'cbRepresentante2
        '
        Me.cbRepresentante2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepresentante2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepresentante2.FormattingEnabled = True
        Me.cbRepresentante2.Location = New System.Drawing.Point(130, 30)
        Me.cbRepresentante2.Name = "cbRepresentante2"
        Me.cbRepresentante2.Size = New System.Drawing.Size(200, 21)
        Me.cbRepresentante2.TabIndex = 4
        '
        'btnRepresentantes2
        '
        Me.btnRepresentantes2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepresentantes2.BackColor = System.Drawing.Color.White
        Me.btnRepresentantes2.UseVisualStyleBackColor = False
        Me.btnRepresentantes2.Location = New System.Drawing.Point(334, 30)
        Me.btnRepresentantes2.Name = "btnRepresentantes2"
        Me.btnRepresentantes2.Size = New System.Drawing.Size(27, 23)
        Me.btnRepresentantes2.TabIndex = 5
        Me.btnRepresentantes2.Text = "+"
        '
        'pPorcB
        '
        Me.pPorcB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pPorcB.Location = New System.Drawing.Point(6, 162)
        Me.pPorcB.Name = "pPorcB"
        Me.pPorcB.Size = New System.Drawing.Size(468, 27)
        Me.pPorcB.TabIndex = 5
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label78.Location = New System.Drawing.Point(0, 3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(125, 21)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Porcentaje B :"
        '
        'txtPorcB
        '
        Me.txtPorcB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcB.Location = New System.Drawing.Point(130, 3)
        Me.txtPorcB.Name = "txtPorcB"
        Me.txtPorcB.Size = New System.Drawing.Size(60, 21)
        Me.txtPorcB.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(492, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(492, 180)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.Text = "Datos Contables"
        '
        'pDatosNoRepresentante
        '
        Me.pDatosNoRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pDatosNoRepresentante.Location = New System.Drawing.Point(6, 18)
        Me.pDatosNoRepresentante.Name = "pDatosNoRepresentante"
        Me.pDatosNoRepresentante.Size = New System.Drawing.Size(480, 56)
        Me.pDatosNoRepresentante.TabIndex = 0
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label79.Location = New System.Drawing.Point(0, 3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(125, 21)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Cuenta Contable :"
        '
        'txtCodContable
        '
        Me.txtCodContable.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodContable.Location = New System.Drawing.Point(130, 3)
        Me.txtCodContable.Name = "txtCodContable"
        Me.txtCodContable.Size = New System.Drawing.Size(130, 21)
        Me.txtCodContable.TabIndex = 1
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label80.Location = New System.Drawing.Point(0, 30)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(125, 21)
        Me.Label80.TabIndex = 2
        Me.Label80.Text = "Cuenta Devolución :"
        '
        'txtCuentaDev
        '
        Me.txtCuentaDev.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuentaDev.Location = New System.Drawing.Point(130, 30)
        Me.txtCuentaDev.Name = "txtCuentaDev"
        Me.txtCuentaDev.Size = New System.Drawing.Size(130, 21)
        Me.txtCuentaDev.TabIndex = 3
        '
        'pDatosFNoRepresentantes
        '
        Me.pDatosFNoRepresentantes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pDatosFNoRepresentantes.Location = New System.Drawing.Point(6, 76)
        Me.pDatosFNoRepresentantes.Name = "pDatosFNoRepresentantes"
        Me.pDatosFNoRepresentantes.Size = New System.Drawing.Size(480, 56)
        Me.pDatosFNoRepresentantes.TabIndex = 1
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label81.Location = New System.Drawing.Point(0, 3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(125, 21)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "Cuenta N. Bancaria :"
        '
        'txtCodNorma
        '
        Me.txtCodNorma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodNorma.Location = New System.Drawing.Point(130, 3)
        Me.txtCodNorma.Name = "txtCodNorma"
        Me.txtCodNorma.Size = New System.Drawing.Size(130, 21)
        Me.txtCodNorma.TabIndex = 1
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label82.Location = New System.Drawing.Point(0, 30)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(125, 21)
        Me.Label82.TabIndex = 2
        Me.Label82.Text = "Cuenta Adelantos :"
        '
        'txtCodAdelanto
        '
        Me.txtCodAdelanto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodAdelanto.Location = New System.Drawing.Point(130, 30)
        Me.txtCodAdelanto.Name = "txtCodAdelanto"
        Me.txtCodAdelanto.Size = New System.Drawing.Size(130, 21)
        Me.txtCodAdelanto.TabIndex = 3
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label83.Location = New System.Drawing.Point(6, 136)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(125, 21)
        Me.Label83.TabIndex = 2
        Me.Label83.Text = "Diseño Etiquetas :"
        '
        'cbDiseño
        '
        Me.cbDiseño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDiseño.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDiseño.FormattingEnabled = True
        Me.cbDiseño.Location = New System.Drawing.Point(136, 136)
        Me.cbDiseño.Name = "cbDiseño"
        Me.cbDiseño.Size = New System.Drawing.Size(200, 21)
        Me.cbDiseño.TabIndex = 3
        '
        'btnBuscaDiseño
        '
        Me.btnBuscaDiseño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscaDiseño.BackColor = System.Drawing.Color.White
        Me.btnBuscaDiseño.UseVisualStyleBackColor = False
        Me.btnBuscaDiseño.Location = New System.Drawing.Point(340, 136)
        Me.btnBuscaDiseño.Name = "btnBuscaDiseño"
        Me.btnBuscaDiseño.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscaDiseño.TabIndex = 4
        Me.btnBuscaDiseño.Text = "..."
        '
        'GroupBox15
        '
        Me.GroupBox15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(492, 190)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(492, 120)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.Text = "Documentos"
        '
        'chAlbValorado
        '
        Me.chAlbValorado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chAlbValorado.UseVisualStyleBackColor = True
        Me.chAlbValorado.Location = New System.Drawing.Point(136, 20)
        Me.chAlbValorado.Name = "chAlbValorado"
        Me.chAlbValorado.Size = New System.Drawing.Size(300, 21)
        Me.chAlbValorado.TabIndex = 0
        Me.chAlbValorado.Text = "Albarán Valorado"
        '
        'chPedidosValorados
        '
        Me.chPedidosValorados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPedidosValorados.UseVisualStyleBackColor = True
        Me.chPedidosValorados.Location = New System.Drawing.Point(136, 44)
        Me.chPedidosValorados.Name = "chPedidosValorados"
        Me.chPedidosValorados.Size = New System.Drawing.Size(300, 21)
        Me.chPedidosValorados.TabIndex = 1
        Me.chPedidosValorados.Text = "Pedidos Valorados"
        '
        'GroupBox16
        '
        Me.GroupBox16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(6, 68)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(480, 46)
        Me.GroupBox16.TabIndex = 2
        Me.GroupBox16.Text = "Facturación"
        '
        'ckMensual
        '
        Me.ckMensual.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMensual.UseVisualStyleBackColor = True
        Me.ckMensual.Location = New System.Drawing.Point(20, 18)
        Me.ckMensual.Name = "ckMensual"
        Me.ckMensual.Size = New System.Drawing.Size(100, 21)
        Me.ckMensual.TabIndex = 0
        Me.ckMensual.Text = "Mensual"
        '
        'ckQuincenal
        '
        Me.ckQuincenal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckQuincenal.UseVisualStyleBackColor = True
        Me.ckQuincenal.Location = New System.Drawing.Point(130, 18)
        Me.ckQuincenal.Name = "ckQuincenal"
        Me.ckQuincenal.Size = New System.Drawing.Size(100, 21)
        Me.ckQuincenal.TabIndex = 1
        Me.ckQuincenal.Text = "Quincenal"
        '
        'ckSemanal
        '
        Me.ckSemanal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSemanal.UseVisualStyleBackColor = True
        Me.ckSemanal.Location = New System.Drawing.Point(240, 18)
        Me.ckSemanal.Name = "ckSemanal"
        Me.ckSemanal.Size = New System.Drawing.Size(100, 21)
        Me.ckSemanal.TabIndex = 2
        Me.ckSemanal.Text = "Semanal"
        '
        'GroupBox9
        '
        Me.GroupBox9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(492, 314)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(492, 196)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.Text = "Riesgo"
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label84.Location = New System.Drawing.Point(6, 20)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(125, 21)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "Riesgo Máximo :"
        '
        'txtRiesgoMaximo
        '
        Me.txtRiesgoMaximo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRiesgoMaximo.Location = New System.Drawing.Point(136, 20)
        Me.txtRiesgoMaximo.Name = "txtRiesgoMaximo"
        Me.txtRiesgoMaximo.Size = New System.Drawing.Size(100, 21)
        Me.txtRiesgoMaximo.TabIndex = 1
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label85.Location = New System.Drawing.Point(6, 45)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(125, 21)
        Me.Label85.TabIndex = 2
        Me.Label85.Text = "Pedidos :"
        '
        'lbRiesgoPedidos
        '
        Me.lbRiesgoPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoPedidos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRiesgoPedidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbRiesgoPedidos.Location = New System.Drawing.Point(136, 45)
        Me.lbRiesgoPedidos.Name = "lbRiesgoPedidos"
        Me.lbRiesgoPedidos.Size = New System.Drawing.Size(100, 21)
        Me.lbRiesgoPedidos.TabIndex = 3
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label86.Location = New System.Drawing.Point(6, 70)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(125, 21)
        Me.Label86.TabIndex = 4
        Me.Label86.Text = "Albaranes :"
        '
        'lbRiesgoAlbaranes
        '
        Me.lbRiesgoAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoAlbaranes.BackColor = System.Drawing.SystemColors.Info
        Me.lbRiesgoAlbaranes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoAlbaranes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbRiesgoAlbaranes.Location = New System.Drawing.Point(136, 70)
        Me.lbRiesgoAlbaranes.Name = "lbRiesgoAlbaranes"
        Me.lbRiesgoAlbaranes.Size = New System.Drawing.Size(100, 21)
        Me.lbRiesgoAlbaranes.TabIndex = 5
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label87.Location = New System.Drawing.Point(6, 95)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(125, 21)
        Me.Label87.TabIndex = 6
        Me.Label87.Text = "Facturas :"
        '
        'lbRiesgoFacturas
        '
        Me.lbRiesgoFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoFacturas.BackColor = System.Drawing.SystemColors.Info
        Me.lbRiesgoFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbRiesgoFacturas.Location = New System.Drawing.Point(136, 95)
        Me.lbRiesgoFacturas.Name = "lbRiesgoFacturas"
        Me.lbRiesgoFacturas.Size = New System.Drawing.Size(100, 21)
        Me.lbRiesgoFacturas.TabIndex = 7
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label88.Location = New System.Drawing.Point(6, 120)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(125, 21)
        Me.Label88.TabIndex = 8
        Me.Label88.Text = "Total Riesgo :"
        '
        'lbTotalRiesgo
        '
        Me.lbTotalRiesgo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalRiesgo.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalRiesgo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalRiesgo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalRiesgo.Location = New System.Drawing.Point(136, 120)
        Me.lbTotalRiesgo.Name = "lbTotalRiesgo"
        Me.lbTotalRiesgo.Size = New System.Drawing.Size(100, 21)
        Me.lbTotalRiesgo.TabIndex = 9
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label89.Location = New System.Drawing.Point(240, 20)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(56, 21)
        Me.Label89.TabIndex = 10
        Me.Label89.Text = "Máximo :"
        '
        'lbRiesgoMaximo
        '
        Me.lbRiesgoMaximo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoMaximo.BackColor = System.Drawing.SystemColors.Info
        Me.lbRiesgoMaximo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoMaximo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbRiesgoMaximo.Location = New System.Drawing.Point(300, 20)
        Me.lbRiesgoMaximo.Name = "lbRiesgoMaximo"
        Me.lbRiesgoMaximo.Size = New System.Drawing.Size(180, 21)
        Me.lbRiesgoMaximo.TabIndex = 11
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label90.Location = New System.Drawing.Point(240, 45)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(56, 21)
        Me.Label90.TabIndex = 12
        Me.Label90.Text = "Disponible :"
        '
        'lbTotalDisponible
        '
        Me.lbTotalDisponible.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalDisponible.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalDisponible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalDisponible.Location = New System.Drawing.Point(300, 45)
        Me.lbTotalDisponible.Name = "lbTotalDisponible"
        Me.lbTotalDisponible.Size = New System.Drawing.Size(180, 21)
        Me.lbTotalDisponible.TabIndex = 13
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label91.Location = New System.Drawing.Point(240, 70)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(56, 21)
        Me.Label91.TabIndex = 14
        Me.Label91.Text = "Excedido :"
        '
        'lbTotalExcedido
        '
        Me.lbTotalExcedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalExcedido.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalExcedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalExcedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalExcedido.Location = New System.Drawing.Point(300, 70)
        Me.lbTotalExcedido.Name = "lbTotalExcedido"
        Me.lbTotalExcedido.Size = New System.Drawing.Size(180, 21)
        Me.lbTotalExcedido.TabIndex = 15
        '
        'lbRiesgoSuperado
        '
        Me.lbRiesgoSuperado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRiesgoSuperado.BackColor = System.Drawing.SystemColors.Info
        Me.lbRiesgoSuperado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRiesgoSuperado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbRiesgoSuperado.ForeColor = System.Drawing.Color.Red
        Me.lbRiesgoSuperado.Visible = False
        Me.lbRiesgoSuperado.Location = New System.Drawing.Point(300, 95)
        Me.lbRiesgoSuperado.Name = "lbRiesgoSuperado"
        Me.lbRiesgoSuperado.Size = New System.Drawing.Size(180, 21)
        Me.lbRiesgoSuperado.TabIndex = 16
        Me.lbRiesgoSuperado.Text = "RIESGO SUPERADO"
        '
        'Tabla1
        '
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(6, 6)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(978, 165)
        Me.Tabla1.TabIndex = 0
        Me.Tabla1.Text = "Contactos"
        '
        'ListaContactos
        '
        Me.ListaContactos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaContactos.FullRowSelect = True
        Me.ListaContactos.GridLines = True
        Me.ListaContactos.HideSelection = False
        Me.ListaContactos.UseCompatibleStateImageBehavior = False
        Me.ListaContactos.View = System.Windows.Forms.View.Details
        Me.ListaContactos.Location = New System.Drawing.Point(6, 18)
        Me.ListaContactos.Name = "ListaContactos"
        Me.ListaContactos.Size = New System.Drawing.Size(930, 139)
        Me.ListaContactos.TabIndex = 0
        Me.ListaContactos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader25, Me.ColumnHeader27, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ColumnHeader22.Text = "Nº"
        Me.ColumnHeader22.Width = 40
        Me.ColumnHeader25.Text = "Nombre"
        Me.ColumnHeader25.Width = 220
        Me.ColumnHeader27.Text = "Departamento"
        Me.ColumnHeader27.Width = 150
        Me.ColumnHeader7.Text = "Teléfonos"
        Me.ColumnHeader7.Width = 160
        Me.ColumnHeader8.Text = "Fax"
        Me.ColumnHeader8.Width = 120
        Me.ColumnHeader9.Text = "E-Mail"
        Me.ColumnHeader9.Width = 220
        '
        'btnAñadirContacto
        '
        Me.btnAñadirContacto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirContacto.BackColor = System.Drawing.Color.White
        Me.btnAñadirContacto.UseVisualStyleBackColor = False
        Me.btnAñadirContacto.Location = New System.Drawing.Point(940, 18)
        Me.btnAñadirContacto.Name = "btnAñadirContacto"
        Me.btnAñadirContacto.Size = New System.Drawing.Size(32, 23)
        Me.btnAñadirContacto.TabIndex = 1
        Me.btnAñadirContacto.Text = "+"
        '
        'btnModificarContacto
        '
        Me.btnModificarContacto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarContacto.BackColor = System.Drawing.Color.White
        Me.btnModificarContacto.UseVisualStyleBackColor = False
        Me.btnModificarContacto.Location = New System.Drawing.Point(940, 45)
        Me.btnModificarContacto.Name = "btnModificarContacto"
        Me.btnModificarContacto.Size = New System.Drawing.Size(32, 23)
        Me.btnModificarContacto.TabIndex = 2
        Me.btnModificarContacto.Text = "M"
        '
        'btnEliminarContacto
        '
        Me.btnEliminarContacto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarContacto.BackColor = System.Drawing.Color.White
        Me.btnEliminarContacto.UseVisualStyleBackColor = False
        Me.btnEliminarContacto.Location = New System.Drawing.Point(940, 72)
        Me.btnEliminarContacto.Name = "btnEliminarContacto"
        Me.btnEliminarContacto.Size = New System.Drawing.Size(32, 23)
        Me.btnEliminarContacto.TabIndex = 3
        Me.btnEliminarContacto.Text = "-"
        '
        'GroupBoxDirecciones
        '
        Me.GroupBoxDirecciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDirecciones.Location = New System.Drawing.Point(6, 175)
        Me.GroupBoxDirecciones.Name = "GroupBoxDirecciones"
        Me.GroupBoxDirecciones.Size = New System.Drawing.Size(978, 175)
        Me.GroupBoxDirecciones.TabIndex = 1
        Me.GroupBoxDirecciones.Text = "Direcciones de Entrega"
        '
        'ListaDirecciones
        '
        Me.ListaDirecciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaDirecciones.FullRowSelect = True
        Me.ListaDirecciones.GridLines = True
        Me.ListaDirecciones.HideSelection = False
        Me.ListaDirecciones.UseCompatibleStateImageBehavior = False
        Me.ListaDirecciones.View = System.Windows.Forms.View.Details
        Me.ListaDirecciones.Location = New System.Drawing.Point(6, 18)
        Me.ListaDirecciones.Name = "ListaDirecciones"
        Me.ListaDirecciones.Size = New System.Drawing.Size(930, 149)
        Me.ListaDirecciones.TabIndex = 0
        Me.ListaDirecciones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNDirEntrega, Me.cNombreDirEntrega, Me.cDireccionDirEntrega, Me.cCPostalDirEntrega, Me.cPoblacionDirEntrega, Me.cProvinciaDirEntrega, Me.cPaisDirEntrega, Me.cObservacionesDirEntrega, Me.cNPoblacionDirEntrega, Me.cNProvinciaDirEntrega, Me.cNPaisDirEntrega})
        Me.cNDirEntrega.Text = "Nº"
        Me.cNDirEntrega.Width = 40
        Me.cNombreDirEntrega.Text = "Nombre"
        Me.cNombreDirEntrega.Width = 160
        Me.cDireccionDirEntrega.Text = "Dirección"
        Me.cDireccionDirEntrega.Width = 200
        Me.cCPostalDirEntrega.Text = "C.P."
        Me.cCPostalDirEntrega.Width = 60
        Me.cPoblacionDirEntrega.Text = "Población"
        Me.cPoblacionDirEntrega.Width = 150
        Me.cProvinciaDirEntrega.Text = "Provincia"
        Me.cProvinciaDirEntrega.Width = 110
        Me.cPaisDirEntrega.Text = "País"
        Me.cPaisDirEntrega.Width = 90
        Me.cObservacionesDirEntrega.Text = "Observaciones"
        Me.cObservacionesDirEntrega.Width = 150
        Me.cNPoblacionDirEntrega.Text = "NPoblacion"
        Me.cNPoblacionDirEntrega.Width = 0
        Me.cNProvinciaDirEntrega.Text = "NProvincia"
        Me.cNProvinciaDirEntrega.Width = 0
        Me.cNPaisDirEntrega.Text = "NPais"
        Me.cNPaisDirEntrega.Width = 0
        '
        'btnAñadirDireccion
        '
        Me.btnAñadirDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirDireccion.BackColor = System.Drawing.Color.White
        Me.btnAñadirDireccion.UseVisualStyleBackColor = False
        Me.btnAñadirDireccion.Location = New System.Drawing.Point(940, 18)
        Me.btnAñadirDireccion.Name = "btnAñadirDireccion"
        Me.btnAñadirDireccion.Size = New System.Drawing.Size(32, 23)
        Me.btnAñadirDireccion.TabIndex = 1
        Me.btnAñadirDireccion.Text = "+"
        '
        'btnModificarDireccion
        '
        Me.btnModificarDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarDireccion.BackColor = System.Drawing.Color.White
        Me.btnModificarDireccion.UseVisualStyleBackColor = False
        Me.btnModificarDireccion.Location = New System.Drawing.Point(940, 45)
        Me.btnModificarDireccion.Name = "btnModificarDireccion"
        Me.btnModificarDireccion.Size = New System.Drawing.Size(32, 23)
        Me.btnModificarDireccion.TabIndex = 2
        Me.btnModificarDireccion.Text = "M"
        '
        'btnEliminarDireccion
        '
        Me.btnEliminarDireccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarDireccion.BackColor = System.Drawing.Color.White
        Me.btnEliminarDireccion.UseVisualStyleBackColor = False
        Me.btnEliminarDireccion.Location = New System.Drawing.Point(940, 72)
        Me.btnEliminarDireccion.Name = "btnEliminarDireccion"
        Me.btnEliminarDireccion.Size = New System.Drawing.Size(32, 23)
        Me.btnEliminarDireccion.TabIndex = 3
        Me.btnEliminarDireccion.Text = "-"
        '
        'GroupBoxCuentas
        '
        Me.GroupBoxCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCuentas.Location = New System.Drawing.Point(6, 354)
        Me.GroupBoxCuentas.Name = "GroupBoxCuentas"
        Me.GroupBoxCuentas.Size = New System.Drawing.Size(978, 157)
        Me.GroupBoxCuentas.TabIndex = 2
        Me.GroupBoxCuentas.Text = "Cuentas Bancarias"
        '
        'TablaCuentas
        '
        Me.TablaCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaCuentas.FullRowSelect = True
        Me.TablaCuentas.GridLines = True
        Me.TablaCuentas.HideSelection = False
        Me.TablaCuentas.UseCompatibleStateImageBehavior = False
        Me.TablaCuentas.View = System.Windows.Forms.View.Details
        Me.TablaCuentas.Location = New System.Drawing.Point(6, 18)
        Me.TablaCuentas.Name = "TablaCuentas"
        Me.TablaCuentas.Size = New System.Drawing.Size(930, 131)
        Me.TablaCuentas.TabIndex = 0
        Me.TablaCuentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader14})
        Me.ColumnHeader10.Text = "Nº"
        Me.ColumnHeader10.Width = 40
        Me.ColumnHeader11.Text = "Nombre"
        Me.ColumnHeader11.Width = 200
        Me.ColumnHeader12.Text = "IBAN"
        Me.ColumnHeader12.Width = 260
        Me.ColumnHeader14.Text = "Cuenta"
        Me.ColumnHeader14.Width = 260
        '
        'btnAñadirCuenta
        '
        Me.btnAñadirCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirCuenta.BackColor = System.Drawing.Color.White
        Me.btnAñadirCuenta.UseVisualStyleBackColor = False
        Me.btnAñadirCuenta.Location = New System.Drawing.Point(940, 18)
        Me.btnAñadirCuenta.Name = "btnAñadirCuenta"
        Me.btnAñadirCuenta.Size = New System.Drawing.Size(32, 23)
        Me.btnAñadirCuenta.TabIndex = 1
        Me.btnAñadirCuenta.Text = "+"
        '
        'btnModificarCuenta
        '
        Me.btnModificarCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarCuenta.BackColor = System.Drawing.Color.White
        Me.btnModificarCuenta.UseVisualStyleBackColor = False
        Me.btnModificarCuenta.Location = New System.Drawing.Point(940, 45)
        Me.btnModificarCuenta.Name = "btnModificarCuenta"
        Me.btnModificarCuenta.Size = New System.Drawing.Size(32, 23)
        Me.btnModificarCuenta.TabIndex = 2
        Me.btnModificarCuenta.Text = "M"
        '
        'btnEliminarCuenta
        '
        Me.btnEliminarCuenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarCuenta.BackColor = System.Drawing.Color.White
        Me.btnEliminarCuenta.UseVisualStyleBackColor = False
        Me.btnEliminarCuenta.Location = New System.Drawing.Point(940, 72)
        Me.btnEliminarCuenta.Name = "btnEliminarCuenta"
        Me.btnEliminarCuenta.Size = New System.Drawing.Size(32, 23)
        Me.btnEliminarCuenta.TabIndex = 3
        Me.btnEliminarCuenta.Text = "-"
        '
        'btnRefrescarCuentas
        '
        Me.btnRefrescarCuentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefrescarCuentas.BackColor = System.Drawing.Color.White
        Me.btnRefrescarCuentas.UseVisualStyleBackColor = False
        Me.btnRefrescarCuentas.Location = New System.Drawing.Point(940, 99)
        Me.btnRefrescarCuentas.Name = "btnRefrescarCuentas"
        Me.btnRefrescarCuentas.Size = New System.Drawing.Size(32, 23)
        Me.btnRefrescarCuentas.TabIndex = 4
        Me.btnRefrescarCuentas.Text = "R"
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label92.Location = New System.Drawing.Point(6, 6)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(125, 21)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "Obs. Presupuestos :"
        '
        'txtObservacionesPresupuesto
        '
        Me.txtObservacionesPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesPresupuesto.Multiline = True
        Me.txtObservacionesPresupuesto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesPresupuesto.Location = New System.Drawing.Point(136, 6)
        Me.txtObservacionesPresupuesto.Name = "txtObservacionesPresupuesto"
        Me.txtObservacionesPresupuesto.Size = New System.Drawing.Size(560, 21)
        Me.txtObservacionesPresupuesto.TabIndex = 1
        Me.txtObservacionesPresupuesto.Size = New System.Drawing.Size(560, 100)
        '
        'chImprimirObservacionesPresupuesto
        '
        Me.chImprimirObservacionesPresupuesto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirObservacionesPresupuesto.UseVisualStyleBackColor = True
        Me.chImprimirObservacionesPresupuesto.Location = New System.Drawing.Point(702, 6)
        Me.chImprimirObservacionesPresupuesto.Name = "chImprimirObservacionesPresupuesto"
        Me.chImprimirObservacionesPresupuesto.Size = New System.Drawing.Size(280, 21)
        Me.chImprimirObservacionesPresupuesto.TabIndex = 2
        Me.chImprimirObservacionesPresupuesto.Text = "Imprimir en presupuestos"
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label93.Location = New System.Drawing.Point(6, 116)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(125, 21)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "Obs. Pedidos :"
        '
        'txtObservacionesPedido
        '
        Me.txtObservacionesPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesPedido.Multiline = True
        Me.txtObservacionesPedido.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesPedido.Location = New System.Drawing.Point(136, 116)
        Me.txtObservacionesPedido.Name = "txtObservacionesPedido"
        Me.txtObservacionesPedido.Size = New System.Drawing.Size(560, 21)
        Me.txtObservacionesPedido.TabIndex = 4
        Me.txtObservacionesPedido.Size = New System.Drawing.Size(560, 100)
        '
        'chImprimirObservacionesPedido
        '
        Me.chImprimirObservacionesPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirObservacionesPedido.UseVisualStyleBackColor = True
        Me.chImprimirObservacionesPedido.Location = New System.Drawing.Point(702, 116)
        Me.chImprimirObservacionesPedido.Name = "chImprimirObservacionesPedido"
        Me.chImprimirObservacionesPedido.Size = New System.Drawing.Size(280, 21)
        Me.chImprimirObservacionesPedido.TabIndex = 5
        Me.chImprimirObservacionesPedido.Text = "Imprimir en pedidos"
        '
        'chCopiarObservacionesAlPedido
        '
        Me.chCopiarObservacionesAlPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCopiarObservacionesAlPedido.UseVisualStyleBackColor = True
        Me.chCopiarObservacionesAlPedido.Location = New System.Drawing.Point(702, 142)
        Me.chCopiarObservacionesAlPedido.Name = "chCopiarObservacionesAlPedido"
        Me.chCopiarObservacionesAlPedido.Size = New System.Drawing.Size(280, 21)
        Me.chCopiarObservacionesAlPedido.TabIndex = 6
        Me.chCopiarObservacionesAlPedido.Text = "Copiar a pedidos"
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label94.Location = New System.Drawing.Point(6, 226)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(125, 21)
        Me.Label94.TabIndex = 7
        Me.Label94.Text = "Obs. Albaranes :"
        '
        'txtObservacionesAlbaran
        '
        Me.txtObservacionesAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesAlbaran.Multiline = True
        Me.txtObservacionesAlbaran.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesAlbaran.Location = New System.Drawing.Point(136, 226)
        Me.txtObservacionesAlbaran.Name = "txtObservacionesAlbaran"
        Me.txtObservacionesAlbaran.Size = New System.Drawing.Size(560, 21)
        Me.txtObservacionesAlbaran.TabIndex = 8
        Me.txtObservacionesAlbaran.Size = New System.Drawing.Size(560, 100)
        '
        'chImprimirObservacionesAlbaran
        '
        Me.chImprimirObservacionesAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirObservacionesAlbaran.UseVisualStyleBackColor = True
        Me.chImprimirObservacionesAlbaran.Location = New System.Drawing.Point(702, 226)
        Me.chImprimirObservacionesAlbaran.Name = "chImprimirObservacionesAlbaran"
        Me.chImprimirObservacionesAlbaran.Size = New System.Drawing.Size(280, 21)
        Me.chImprimirObservacionesAlbaran.TabIndex = 9
        Me.chImprimirObservacionesAlbaran.Text = "Imprimir en albaranes"
        '
        'chCopiarObservacionesAlAlbaran
        '
        Me.chCopiarObservacionesAlAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCopiarObservacionesAlAlbaran.UseVisualStyleBackColor = True
        Me.chCopiarObservacionesAlAlbaran.Location = New System.Drawing.Point(702, 252)
        Me.chCopiarObservacionesAlAlbaran.Name = "chCopiarObservacionesAlAlbaran"
        Me.chCopiarObservacionesAlAlbaran.Size = New System.Drawing.Size(280, 21)
        Me.chCopiarObservacionesAlAlbaran.TabIndex = 10
        Me.chCopiarObservacionesAlAlbaran.Text = "Copiar a albaranes"
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label95.Location = New System.Drawing.Point(6, 336)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(125, 21)
        Me.Label95.TabIndex = 11
        Me.Label95.Text = "Obs. Facturas :"
        '
        'txtObservacionesFactura
        '
        Me.txtObservacionesFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesFactura.Multiline = True
        Me.txtObservacionesFactura.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservacionesFactura.Location = New System.Drawing.Point(136, 336)
        Me.txtObservacionesFactura.Name = "txtObservacionesFactura"
        Me.txtObservacionesFactura.Size = New System.Drawing.Size(560, 21)
        Me.txtObservacionesFactura.TabIndex = 12
        Me.txtObservacionesFactura.Size = New System.Drawing.Size(560, 100)
        '
        'chImprimirObservacionesFactura
        '
        Me.chImprimirObservacionesFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImprimirObservacionesFactura.UseVisualStyleBackColor = True
        Me.chImprimirObservacionesFactura.Location = New System.Drawing.Point(702, 336)
        Me.chImprimirObservacionesFactura.Name = "chImprimirObservacionesFactura"
        Me.chImprimirObservacionesFactura.Size = New System.Drawing.Size(280, 21)
        Me.chImprimirObservacionesFactura.TabIndex = 13
        Me.chImprimirObservacionesFactura.Text = "Imprimir en facturas"
        '
        'chCopiarObservacionesALaFactura
        '
        Me.chCopiarObservacionesALaFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCopiarObservacionesALaFactura.UseVisualStyleBackColor = True
        Me.chCopiarObservacionesALaFactura.Location = New System.Drawing.Point(702, 362)
        Me.chCopiarObservacionesALaFactura.Name = "chCopiarObservacionesALaFactura"
        Me.chCopiarObservacionesALaFactura.Size = New System.Drawing.Size(280, 21)
        Me.chCopiarObservacionesALaFactura.TabIndex = 14
        Me.chCopiarObservacionesALaFactura.Text = "Copiar a facturas"
        '
        'Barra
        '
        Me.Barra.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barra.Location = New System.Drawing.Point(3, 3)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(986, 25)
        Me.Barra.TabIndex = 0
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAgregar, Me.btnEliminarTarifa})
        '
        'btnAgregar
        '
        Me.btnAgregar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(60, 22)
        Me.btnAgregar.Text = "Añadir"
        Me.btnAgregar.ToolTipText = "Añadir un artículo a los precios especiales"
        '
        'btnEliminarTarifa
        '
        Me.btnEliminarTarifa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnEliminarTarifa.Name = "btnEliminarTarifa"
        Me.btnEliminarTarifa.Size = New System.Drawing.Size(60, 22)
        Me.btnEliminarTarifa.Text = "Eliminar"
        Me.btnEliminarTarifa.ToolTipText = "Eliminar los precios seleccionados"
        '
        'TablaTarifas
        '
        Me.TablaTarifas.AllowUserToAddRows = False
        Me.TablaTarifas.AllowUserToDeleteRows = False
        Me.TablaTarifas.BackgroundColor = System.Drawing.Color.White
        Me.TablaTarifas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaTarifas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaTarifas.Location = New System.Drawing.Point(3, 37)
        Me.TablaTarifas.Name = "TablaTarifas"
        Me.TablaTarifas.Size = New System.Drawing.Size(986, 477)
        Me.TablaTarifas.TabIndex = 1
        Me.TablaTarifas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cReferencia, Me.cArticulo, Me.cTalla, Me.cColor, Me.cPrecioUnico, Me.cPrecio})
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Width = 5
        Me.cNArticulo.Visible = False
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Width = 150
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 350
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.Width = 80
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.Width = 100
        Me.cPrecioUnico.HeaderText = "Precio Único"
        Me.cPrecioUnico.Name = "cPrecioUnico"
        Me.cPrecioUnico.ReadOnly = True
        Me.cPrecioUnico.Width = 100
        Me.cPrecio.HeaderText = "Precio"
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.ReadOnly = False
        Me.cPrecio.Width = 100
        '
        'PanelFiltroPresupuestos
        '
        Me.PanelFiltroPresupuestos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFiltroPresupuestos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFiltroPresupuestos.Location = New System.Drawing.Point(3, 3)
        Me.PanelFiltroPresupuestos.Name = "PanelFiltroPresupuestos"
        Me.PanelFiltroPresupuestos.Size = New System.Drawing.Size(986, 34)
        Me.PanelFiltroPresupuestos.TabIndex = 0
        '
        'chFechaPres
        '
        Me.chFechaPres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaPres.UseVisualStyleBackColor = True
        Me.chFechaPres.Location = New System.Drawing.Point(6, 6)
        Me.chFechaPres.Name = "chFechaPres"
        Me.chFechaPres.Size = New System.Drawing.Size(90, 21)
        Me.chFechaPres.TabIndex = 0
        Me.chFechaPres.Text = "Fechas"
        '
        'pFechaPres
        '
        Me.pFechaPres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pFechaPres.Location = New System.Drawing.Point(100, 3)
        Me.pFechaPres.Name = "pFechaPres"
        Me.pFechaPres.Size = New System.Drawing.Size(240, 27)
        Me.pFechaPres.TabIndex = 1
        '
        'dtIniPres
        '
        Me.dtIniPres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtIniPres.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtIniPres.Location = New System.Drawing.Point(0, 3)
        Me.dtIniPres.Name = "dtIniPres"
        Me.dtIniPres.Size = New System.Drawing.Size(110, 21)
        Me.dtIniPres.TabIndex = 0
        '
        'dtFinPres
        '
        Me.dtFinPres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinPres.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFinPres.Location = New System.Drawing.Point(120, 3)
        Me.dtFinPres.Name = "dtFinPres"
        Me.dtFinPres.Size = New System.Drawing.Size(110, 21)
        Me.dtFinPres.TabIndex = 1
        '
        'chPresArchivado
        '
        Me.chPresArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPresArchivado.UseVisualStyleBackColor = True
        Me.chPresArchivado.Location = New System.Drawing.Point(344, 6)
        Me.chPresArchivado.Name = "chPresArchivado"
        Me.chPresArchivado.Size = New System.Drawing.Size(150, 21)
        Me.chPresArchivado.TabIndex = 2
        Me.chPresArchivado.Text = "Archivados"
        '
        'chEstadoPres
        '
        Me.chEstadoPres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEstadoPres.UseVisualStyleBackColor = True
        Me.chEstadoPres.Location = New System.Drawing.Point(498, 6)
        Me.chEstadoPres.Name = "chEstadoPres"
        Me.chEstadoPres.Size = New System.Drawing.Size(150, 21)
        Me.chEstadoPres.TabIndex = 3
        Me.chEstadoPres.Text = "Estado"
        '
        'cbEstadoPres
        '
        Me.cbEstadoPres.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEstadoPres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEstadoPres.FormattingEnabled = True
        Me.cbEstadoPres.Location = New System.Drawing.Point(652, 6)
        Me.cbEstadoPres.Name = "cbEstadoPres"
        Me.cbEstadoPres.Size = New System.Drawing.Size(130, 21)
        Me.cbEstadoPres.TabIndex = 4
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.BackColor = System.Drawing.Color.White
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.Location = New System.Drawing.Point(860, 5)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(120, 23)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "Ver"
        '
        'PanelTotalesPresupuestos
        '
        Me.PanelTotalesPresupuestos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTotalesPresupuestos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTotalesPresupuestos.Location = New System.Drawing.Point(3, 480)
        Me.PanelTotalesPresupuestos.Name = "PanelTotalesPresupuestos"
        Me.PanelTotalesPresupuestos.Size = New System.Drawing.Size(986, 34)
        Me.PanelTotalesPresupuestos.TabIndex = 1
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label96.Location = New System.Drawing.Point(6, 6)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(90, 21)
        Me.Label96.TabIndex = 0
        Me.Label96.Text = "Base Imp. :"
        '
        'lbPresBaseImp
        '
        Me.lbPresBaseImp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPresBaseImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbPresBaseImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPresBaseImp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPresBaseImp.Location = New System.Drawing.Point(100, 6)
        Me.lbPresBaseImp.Name = "lbPresBaseImp"
        Me.lbPresBaseImp.Size = New System.Drawing.Size(100, 21)
        Me.lbPresBaseImp.TabIndex = 1
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label97.Location = New System.Drawing.Point(206, 6)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(90, 21)
        Me.Label97.TabIndex = 2
        Me.Label97.Text = "Total :"
        '
        'lbPresTotal
        '
        Me.lbPresTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPresTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbPresTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPresTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPresTotal.Location = New System.Drawing.Point(300, 6)
        Me.lbPresTotal.Name = "lbPresTotal"
        Me.lbPresTotal.Size = New System.Drawing.Size(100, 21)
        Me.lbPresTotal.TabIndex = 3
        '
        'GroupBoxPresupuestos
        '
        Me.GroupBoxPresupuestos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxPresupuestos.Location = New System.Drawing.Point(3, 37)
        Me.GroupBoxPresupuestos.Name = "GroupBoxPresupuestos"
        Me.GroupBoxPresupuestos.Size = New System.Drawing.Size(986, 443)
        Me.GroupBoxPresupuestos.TabIndex = 2
        Me.GroupBoxPresupuestos.Text = "Presupuestos"
        '
        'TablaPresupuestos
        '
        Me.TablaPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaPresupuestos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaPresupuestos.FullRowSelect = True
        Me.TablaPresupuestos.GridLines = True
        Me.TablaPresupuestos.HideSelection = False
        Me.TablaPresupuestos.UseCompatibleStateImageBehavior = False
        Me.TablaPresupuestos.View = System.Windows.Forms.View.Details
        Me.TablaPresupuestos.Location = New System.Drawing.Point(3, 17)
        Me.TablaPresupuestos.Name = "TablaPresupuestos"
        Me.TablaPresupuestos.Size = New System.Drawing.Size(980, 423)
        Me.TablaPresupuestos.TabIndex = 0
        Me.TablaPresupuestos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.ColumnHeader15.Text = "Nº Presupuesto"
        Me.ColumnHeader15.Width = 120
        Me.ColumnHeader16.Text = "Fecha"
        Me.ColumnHeader16.Width = 100
        Me.ColumnHeader18.Text = "Base Imponible"
        Me.ColumnHeader18.Width = 120
        Me.ColumnHeader19.Text = "Total"
        Me.ColumnHeader19.Width = 120
        Me.ColumnHeader20.Text = "Estado"
        Me.ColumnHeader20.Width = 120
        '
        'Panel8
        '
        Me.Panel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(986, 34)
        Me.Panel8.TabIndex = 0
        '
        'ckPedidosFechas
        '
        Me.ckPedidosFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPedidosFechas.UseVisualStyleBackColor = True
        Me.ckPedidosFechas.Location = New System.Drawing.Point(6, 6)
        Me.ckPedidosFechas.Name = "ckPedidosFechas"
        Me.ckPedidosFechas.Size = New System.Drawing.Size(90, 21)
        Me.ckPedidosFechas.TabIndex = 0
        Me.ckPedidosFechas.Text = "Fechas"
        '
        'PanelPedidosFechas
        '
        Me.PanelPedidosFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelPedidosFechas.Location = New System.Drawing.Point(100, 3)
        Me.PanelPedidosFechas.Name = "PanelPedidosFechas"
        Me.PanelPedidosFechas.Size = New System.Drawing.Size(240, 27)
        Me.PanelPedidosFechas.TabIndex = 1
        '
        'dtInicioPedidos
        '
        Me.dtInicioPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioPedidos.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtInicioPedidos.Location = New System.Drawing.Point(0, 3)
        Me.dtInicioPedidos.Name = "dtInicioPedidos"
        Me.dtInicioPedidos.Size = New System.Drawing.Size(110, 21)
        Me.dtInicioPedidos.TabIndex = 0
        '
        'dtFinPedidos
        '
        Me.dtFinPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinPedidos.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFinPedidos.Location = New System.Drawing.Point(120, 3)
        Me.dtFinPedidos.Name = "dtFinPedidos"
        Me.dtFinPedidos.Size = New System.Drawing.Size(110, 21)
        Me.dtFinPedidos.TabIndex = 1
        '
        'ckPedidosArchivados
        '
        Me.ckPedidosArchivados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPedidosArchivados.UseVisualStyleBackColor = True
        Me.ckPedidosArchivados.Location = New System.Drawing.Point(344, 6)
        Me.ckPedidosArchivados.Name = "ckPedidosArchivados"
        Me.ckPedidosArchivados.Size = New System.Drawing.Size(150, 21)
        Me.ckPedidosArchivados.TabIndex = 2
        Me.ckPedidosArchivados.Text = "Archivados"
        '
        'ckPedidosServidos
        '
        Me.ckPedidosServidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPedidosServidos.UseVisualStyleBackColor = True
        Me.ckPedidosServidos.Location = New System.Drawing.Point(498, 6)
        Me.ckPedidosServidos.Name = "ckPedidosServidos"
        Me.ckPedidosServidos.Size = New System.Drawing.Size(150, 21)
        Me.ckPedidosServidos.TabIndex = 3
        Me.ckPedidosServidos.Text = "Servidos"
        '
        'btnVerPedido
        '
        Me.btnVerPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerPedido.BackColor = System.Drawing.Color.White
        Me.btnVerPedido.UseVisualStyleBackColor = False
        Me.btnVerPedido.Location = New System.Drawing.Point(860, 5)
        Me.btnVerPedido.Name = "btnVerPedido"
        Me.btnVerPedido.Size = New System.Drawing.Size(120, 23)
        Me.btnVerPedido.TabIndex = 4
        Me.btnVerPedido.Text = "Ver"
        '
        'Panel7
        '
        Me.Panel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(3, 480)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(986, 34)
        Me.Panel7.TabIndex = 1
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label98.Location = New System.Drawing.Point(6, 6)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(90, 21)
        Me.Label98.TabIndex = 0
        Me.Label98.Text = "Base Imp. :"
        '
        'lbPedidosBaseImp
        '
        Me.lbPedidosBaseImp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPedidosBaseImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbPedidosBaseImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPedidosBaseImp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPedidosBaseImp.Location = New System.Drawing.Point(100, 6)
        Me.lbPedidosBaseImp.Name = "lbPedidosBaseImp"
        Me.lbPedidosBaseImp.Size = New System.Drawing.Size(100, 21)
        Me.lbPedidosBaseImp.TabIndex = 1
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label100.Location = New System.Drawing.Point(206, 6)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(90, 21)
        Me.Label100.TabIndex = 2
        Me.Label100.Text = "Total :"
        '
        'lbPedidosTotal
        '
        Me.lbPedidosTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPedidosTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbPedidosTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPedidosTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbPedidosTotal.Location = New System.Drawing.Point(300, 6)
        Me.lbPedidosTotal.Name = "lbPedidosTotal"
        Me.lbPedidosTotal.Size = New System.Drawing.Size(100, 21)
        Me.lbPedidosTotal.TabIndex = 3
        '
        'GroupBox7
        '
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(3, 37)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(986, 443)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.Text = "Pedidos"
        '
        'TablaPedidos
        '
        Me.TablaPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaPedidos.FullRowSelect = True
        Me.TablaPedidos.GridLines = True
        Me.TablaPedidos.HideSelection = False
        Me.TablaPedidos.UseCompatibleStateImageBehavior = False
        Me.TablaPedidos.View = System.Windows.Forms.View.Details
        Me.TablaPedidos.Location = New System.Drawing.Point(3, 17)
        Me.TablaPedidos.Name = "TablaPedidos"
        Me.TablaPedidos.Size = New System.Drawing.Size(980, 423)
        Me.TablaPedidos.TabIndex = 0
        Me.TablaPedidos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55})
        Me.ColumnHeader52.Text = "Nº Pedido"
        Me.ColumnHeader52.Width = 120
        Me.ColumnHeader53.Text = "Fecha"
        Me.ColumnHeader53.Width = 100
        Me.ColumnHeader54.Text = "Base Imponible"
        Me.ColumnHeader54.Width = 120
        Me.ColumnHeader55.Text = "Total"
        Me.ColumnHeader55.Width = 120
        '
        'Panel5
        '
        Me.Panel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(986, 34)
        Me.Panel5.TabIndex = 0
        '
        'ckAlbaranesFechas
        '
        Me.ckAlbaranesFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAlbaranesFechas.UseVisualStyleBackColor = True
        Me.ckAlbaranesFechas.Location = New System.Drawing.Point(6, 6)
        Me.ckAlbaranesFechas.Name = "ckAlbaranesFechas"
        Me.ckAlbaranesFechas.Size = New System.Drawing.Size(90, 21)
        Me.ckAlbaranesFechas.TabIndex = 0
        Me.ckAlbaranesFechas.Text = "Fechas"
        '
        'PanelAlbaranesFechas
        '
        Me.PanelAlbaranesFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelAlbaranesFechas.Location = New System.Drawing.Point(100, 3)
        Me.PanelAlbaranesFechas.Name = "PanelAlbaranesFechas"
        Me.PanelAlbaranesFechas.Size = New System.Drawing.Size(240, 27)
        Me.PanelAlbaranesFechas.TabIndex = 1
        '
        'dtInicioAlbaranes
        '
        Me.dtInicioAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioAlbaranes.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtInicioAlbaranes.Location = New System.Drawing.Point(0, 3)
        Me.dtInicioAlbaranes.Name = "dtInicioAlbaranes"
        Me.dtInicioAlbaranes.Size = New System.Drawing.Size(110, 21)
        Me.dtInicioAlbaranes.TabIndex = 0
        '
        'dtFinAlbaranes
        '
        Me.dtFinAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinAlbaranes.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFinAlbaranes.Location = New System.Drawing.Point(120, 3)
        Me.dtFinAlbaranes.Name = "dtFinAlbaranes"
        Me.dtFinAlbaranes.Size = New System.Drawing.Size(110, 21)
        Me.dtFinAlbaranes.TabIndex = 1
        '
        'ckAlbaranesArchivados
        '
        Me.ckAlbaranesArchivados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAlbaranesArchivados.UseVisualStyleBackColor = True
        Me.ckAlbaranesArchivados.Location = New System.Drawing.Point(344, 6)
        Me.ckAlbaranesArchivados.Name = "ckAlbaranesArchivados"
        Me.ckAlbaranesArchivados.Size = New System.Drawing.Size(150, 21)
        Me.ckAlbaranesArchivados.TabIndex = 2
        Me.ckAlbaranesArchivados.Text = "Archivados"
        '
        'ckAlbaranesFacturados
        '
        Me.ckAlbaranesFacturados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAlbaranesFacturados.UseVisualStyleBackColor = True
        Me.ckAlbaranesFacturados.Location = New System.Drawing.Point(498, 6)
        Me.ckAlbaranesFacturados.Name = "ckAlbaranesFacturados"
        Me.ckAlbaranesFacturados.Size = New System.Drawing.Size(150, 21)
        Me.ckAlbaranesFacturados.TabIndex = 3
        Me.ckAlbaranesFacturados.Text = "Facturados"
        '
        'btnVerAlbaran
        '
        Me.btnVerAlbaran.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerAlbaran.BackColor = System.Drawing.Color.White
        Me.btnVerAlbaran.UseVisualStyleBackColor = False
        Me.btnVerAlbaran.Location = New System.Drawing.Point(860, 5)
        Me.btnVerAlbaran.Name = "btnVerAlbaran"
        Me.btnVerAlbaran.Size = New System.Drawing.Size(120, 23)
        Me.btnVerAlbaran.TabIndex = 4
        Me.btnVerAlbaran.Text = "Ver"
        '
        'Panel6
        '
        Me.Panel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(3, 480)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(986, 34)
        Me.Panel6.TabIndex = 1
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label101.Location = New System.Drawing.Point(6, 6)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(90, 21)
        Me.Label101.TabIndex = 0
        Me.Label101.Text = "Base Imp. :"
        '
        'lbAlbaranesBaseImp
        '
        Me.lbAlbaranesBaseImp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlbaranesBaseImp.BackColor = System.Drawing.SystemColors.Info
        Me.lbAlbaranesBaseImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAlbaranesBaseImp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbAlbaranesBaseImp.Location = New System.Drawing.Point(100, 6)
        Me.lbAlbaranesBaseImp.Name = "lbAlbaranesBaseImp"
        Me.lbAlbaranesBaseImp.Size = New System.Drawing.Size(100, 21)
        Me.lbAlbaranesBaseImp.TabIndex = 1
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label105.Location = New System.Drawing.Point(206, 6)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(90, 21)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "Total :"
        '
        'lbAlbaranesTotal
        '
        Me.lbAlbaranesTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlbaranesTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbAlbaranesTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbAlbaranesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbAlbaranesTotal.Location = New System.Drawing.Point(300, 6)
        Me.lbAlbaranesTotal.Name = "lbAlbaranesTotal"
        Me.lbAlbaranesTotal.Size = New System.Drawing.Size(100, 21)
        Me.lbAlbaranesTotal.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 37)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(986, 443)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.Text = "Albaranes"
        '
        'TablaAlbaranes
        '
        Me.TablaAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaAlbaranes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaAlbaranes.FullRowSelect = True
        Me.TablaAlbaranes.GridLines = True
        Me.TablaAlbaranes.HideSelection = False
        Me.TablaAlbaranes.UseCompatibleStateImageBehavior = False
        Me.TablaAlbaranes.View = System.Windows.Forms.View.Details
        Me.TablaAlbaranes.Location = New System.Drawing.Point(3, 17)
        Me.TablaAlbaranes.Name = "TablaAlbaranes"
        Me.TablaAlbaranes.Size = New System.Drawing.Size(980, 423)
        Me.TablaAlbaranes.TabIndex = 0
        Me.TablaAlbaranes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader68, Me.cAlbNFecha, Me.ColumnHeader69, Me.cAlbImporteTotal, Me.cAlbNFactura})
        Me.ColumnHeader68.Text = "Nº Albarán"
        Me.ColumnHeader68.Width = 120
        Me.cAlbNFecha.Text = "Fecha"
        Me.cAlbNFecha.Width = 100
        Me.cAlbNFactura.Text = "Nº Factura"
        Me.cAlbNFactura.Width = 120
        Me.ColumnHeader69.Text = "Base Imponible"
        Me.ColumnHeader69.Width = 120
        Me.cAlbImporteTotal.Text = "Total"
        Me.cAlbImporteTotal.Width = 120
        '
        'Panel10
        '
        Me.Panel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(986, 34)
        Me.Panel10.TabIndex = 0
        '
        'ckFacturasFechas
        '
        Me.ckFacturasFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFacturasFechas.UseVisualStyleBackColor = True
        Me.ckFacturasFechas.Location = New System.Drawing.Point(6, 6)
        Me.ckFacturasFechas.Name = "ckFacturasFechas"
        Me.ckFacturasFechas.Size = New System.Drawing.Size(90, 21)
        Me.ckFacturasFechas.TabIndex = 0
        Me.ckFacturasFechas.Text = "Fechas"
        '
        'PanelFacturasFechas
        '
        Me.PanelFacturasFechas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFacturasFechas.Location = New System.Drawing.Point(100, 3)
        Me.PanelFacturasFechas.Name = "PanelFacturasFechas"
        Me.PanelFacturasFechas.Size = New System.Drawing.Size(240, 27)
        Me.PanelFacturasFechas.TabIndex = 1
        '
        'dtInicioFacturas
        '
        Me.dtInicioFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioFacturas.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtInicioFacturas.Location = New System.Drawing.Point(0, 3)
        Me.dtInicioFacturas.Name = "dtInicioFacturas"
        Me.dtInicioFacturas.Size = New System.Drawing.Size(110, 21)
        Me.dtInicioFacturas.TabIndex = 0
        '
        'dtFinFacturas
        '
        Me.dtFinFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinFacturas.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFinFacturas.Location = New System.Drawing.Point(120, 3)
        Me.dtFinFacturas.Name = "dtFinFacturas"
        Me.dtFinFacturas.Size = New System.Drawing.Size(110, 21)
        Me.dtFinFacturas.TabIndex = 1
        '
        'ckFacturasArchivadas
        '
        Me.ckFacturasArchivadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFacturasArchivadas.UseVisualStyleBackColor = True
        Me.ckFacturasArchivadas.Location = New System.Drawing.Point(344, 6)
        Me.ckFacturasArchivadas.Name = "ckFacturasArchivadas"
        Me.ckFacturasArchivadas.Size = New System.Drawing.Size(150, 21)
        Me.ckFacturasArchivadas.TabIndex = 2
        Me.ckFacturasArchivadas.Text = "Archivadas"
        '
        'btnVerFactura
        '
        Me.btnVerFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerFactura.BackColor = System.Drawing.Color.White
        Me.btnVerFactura.UseVisualStyleBackColor = False
        Me.btnVerFactura.Location = New System.Drawing.Point(860, 5)
        Me.btnVerFactura.Name = "btnVerFactura"
        Me.btnVerFactura.Size = New System.Drawing.Size(120, 23)
        Me.btnVerFactura.TabIndex = 3
        Me.btnVerFactura.Text = "Ver"
        '
        'Panel9
        '
        Me.Panel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(3, 480)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(986, 34)
        Me.Panel9.TabIndex = 1
        '
        'Label200
        '
        Me.Label200.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label200.Location = New System.Drawing.Point(6, 6)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(90, 21)
        Me.Label200.TabIndex = 0
        Me.Label200.Text = "Base :"
        '
        'lbTotalBaseFacturas
        '
        Me.lbTotalBaseFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBaseFacturas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBaseFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBaseFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalBaseFacturas.Location = New System.Drawing.Point(100, 6)
        Me.lbTotalBaseFacturas.Name = "lbTotalBaseFacturas"
        Me.lbTotalBaseFacturas.Size = New System.Drawing.Size(100, 21)
        Me.lbTotalBaseFacturas.TabIndex = 1
        '
        'Label201
        '
        Me.Label201.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label201.Location = New System.Drawing.Point(206, 6)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(90, 21)
        Me.Label201.TabIndex = 2
        Me.Label201.Text = "IVA :"
        '
        'lbTotalIvaFacturas
        '
        Me.lbTotalIvaFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIvaFacturas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIvaFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIvaFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalIvaFacturas.Location = New System.Drawing.Point(300, 6)
        Me.lbTotalIvaFacturas.Name = "lbTotalIvaFacturas"
        Me.lbTotalIvaFacturas.Size = New System.Drawing.Size(100, 21)
        Me.lbTotalIvaFacturas.TabIndex = 3
        '
        'Label202
        '
        Me.Label202.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label202.Location = New System.Drawing.Point(406, 6)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(90, 21)
        Me.Label202.TabIndex = 4
        Me.Label202.Text = "Total :"
        '
        'lbTotalFacturas
        '
        Me.lbTotalFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFacturas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalFacturas.Location = New System.Drawing.Point(500, 6)
        Me.lbTotalFacturas.Name = "lbTotalFacturas"
        Me.lbTotalFacturas.Size = New System.Drawing.Size(100, 21)
        Me.lbTotalFacturas.TabIndex = 5
        '
        'Label203
        '
        Me.Label203.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label203.Location = New System.Drawing.Point(606, 6)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(90, 21)
        Me.Label203.TabIndex = 6
        Me.Label203.Text = "Cobrado :"
        '
        'lbTotalCobFacturas
        '
        Me.lbTotalCobFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCobFacturas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCobFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCobFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalCobFacturas.Location = New System.Drawing.Point(700, 6)
        Me.lbTotalCobFacturas.Name = "lbTotalCobFacturas"
        Me.lbTotalCobFacturas.Size = New System.Drawing.Size(100, 21)
        Me.lbTotalCobFacturas.TabIndex = 7
        '
        'Label204
        '
        Me.Label204.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label204.Location = New System.Drawing.Point(806, 6)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(90, 21)
        Me.Label204.TabIndex = 8
        Me.Label204.Text = "Pendiente :"
        '
        'lbTotalPteFacturas
        '
        Me.lbTotalPteFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPteFacturas.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPteFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPteFacturas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalPteFacturas.Location = New System.Drawing.Point(900, 6)
        Me.lbTotalPteFacturas.Name = "lbTotalPteFacturas"
        Me.lbTotalPteFacturas.Size = New System.Drawing.Size(100, 21)
        Me.lbTotalPteFacturas.TabIndex = 9
        '
        'GroupBox8
        '
        Me.GroupBox8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Location = New System.Drawing.Point(3, 37)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(986, 443)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.Text = "Facturas"
        '
        'TablaFacturas
        '
        Me.TablaFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaFacturas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaFacturas.FullRowSelect = True
        Me.TablaFacturas.GridLines = True
        Me.TablaFacturas.HideSelection = False
        Me.TablaFacturas.UseCompatibleStateImageBehavior = False
        Me.TablaFacturas.View = System.Windows.Forms.View.Details
        Me.TablaFacturas.Location = New System.Drawing.Point(3, 17)
        Me.TablaFacturas.Name = "TablaFacturas"
        Me.TablaFacturas.Size = New System.Drawing.Size(980, 423)
        Me.TablaFacturas.TabIndex = 0
        Me.TablaFacturas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader101, Me.ColumnHeader102, Me.ColumnHeader103, Me.ColumnHeader104, Me.ColumnHeader105, Me.ColumnHeader106})
        Me.ColumnHeader70.Text = "Contab."
        Me.ColumnHeader70.Width = 60
        Me.ColumnHeader71.Text = "Nº Factura"
        Me.ColumnHeader71.Width = 120
        Me.ColumnHeader101.Text = "Fecha"
        Me.ColumnHeader101.Width = 100
        Me.ColumnHeader102.Text = "Representante"
        Me.ColumnHeader102.Width = 110
        Me.ColumnHeader103.Text = "Base Imponible"
        Me.ColumnHeader103.Width = 90
        Me.ColumnHeader104.Text = "IVA"
        Me.ColumnHeader104.Width = 110
        Me.ColumnHeader105.Text = "Total"
        Me.ColumnHeader105.Width = 110
        Me.ColumnHeader106.Text = "Cobrado"
        Me.ColumnHeader106.Width = 110
        Me.TablaFacturas.Columns.Add("Pendiente", 110)
        Me.TablaFacturas.Columns.Add("Importe IVA", 100)
        '
        'PanelFiltroArticulos
        '
        Me.PanelFiltroArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFiltroArticulos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFiltroArticulos.Location = New System.Drawing.Point(3, 3)
        Me.PanelFiltroArticulos.Name = "PanelFiltroArticulos"
        Me.PanelFiltroArticulos.Size = New System.Drawing.Size(986, 34)
        Me.PanelFiltroArticulos.TabIndex = 0
        '
        'dtArticulosInicio
        '
        Me.dtArticulosInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtArticulosInicio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtArticulosInicio.Location = New System.Drawing.Point(6, 6)
        Me.dtArticulosInicio.Name = "dtArticulosInicio"
        Me.dtArticulosInicio.Size = New System.Drawing.Size(110, 21)
        Me.dtArticulosInicio.TabIndex = 0
        '
        'dtArticulosFin
        '
        Me.dtArticulosFin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtArticulosFin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtArticulosFin.Location = New System.Drawing.Point(120, 6)
        Me.dtArticulosFin.Name = "dtArticulosFin"
        Me.dtArticulosFin.Size = New System.Drawing.Size(110, 21)
        Me.dtArticulosFin.TabIndex = 1
        '
        'ckArticulo
        '
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.UseVisualStyleBackColor = True
        Me.ckArticulo.Location = New System.Drawing.Point(240, 6)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(90, 21)
        Me.ckArticulo.TabIndex = 2
        Me.ckArticulo.Text = "Artículo"
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelArticulo.Location = New System.Drawing.Point(334, 3)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(500, 27)
        Me.PanelArticulo.TabIndex = 3
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(0, 3)
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(130, 21)
        Me.txtRefArticulo.TabIndex = 0
        '
        'btnBuscarArticulos
        '
        Me.btnBuscarArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulos.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulos.UseVisualStyleBackColor = False
        Me.btnBuscarArticulos.Location = New System.Drawing.Point(134, 2)
        Me.btnBuscarArticulos.Name = "btnBuscarArticulos"
        Me.btnBuscarArticulos.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarArticulos.TabIndex = 1
        Me.btnBuscarArticulos.Text = "..."
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbNomArticulo.Location = New System.Drawing.Point(165, 3)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(320, 21)
        Me.lbNomArticulo.TabIndex = 2
        '
        'PanelTotalArticulos
        '
        Me.PanelTotalArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTotalArticulos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTotalArticulos.Location = New System.Drawing.Point(3, 480)
        Me.PanelTotalArticulos.Name = "PanelTotalArticulos"
        Me.PanelTotalArticulos.Size = New System.Drawing.Size(986, 34)
        Me.PanelTotalArticulos.TabIndex = 1
        '
        'Label205
        '
        Me.Label205.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label205.Location = New System.Drawing.Point(6, 6)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(90, 21)
        Me.Label205.TabIndex = 0
        Me.Label205.Text = "Total :"
        '
        'lbArticulosTotal
        '
        Me.lbArticulosTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulosTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulosTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulosTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbArticulosTotal.Location = New System.Drawing.Point(100, 6)
        Me.lbArticulosTotal.Name = "lbArticulosTotal"
        Me.lbArticulosTotal.Size = New System.Drawing.Size(120, 21)
        Me.lbArticulosTotal.TabIndex = 1
        '
        'TablaArticulos
        '
        Me.TablaArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaArticulos.FullRowSelect = True
        Me.TablaArticulos.GridLines = True
        Me.TablaArticulos.HideSelection = False
        Me.TablaArticulos.UseCompatibleStateImageBehavior = False
        Me.TablaArticulos.View = System.Windows.Forms.View.Details
        Me.TablaArticulos.Location = New System.Drawing.Point(3, 37)
        Me.TablaArticulos.Name = "TablaArticulos"
        Me.TablaArticulos.Size = New System.Drawing.Size(986, 443)
        Me.TablaArticulos.TabIndex = 2
        Me.TablaArticulos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader107, Me.ColumnHeader108, Me.ColumnHeader109, Me.ColumnHeader110})
        Me.ColumnHeader107.Text = "Referencia"
        Me.ColumnHeader107.Width = 130
        Me.ColumnHeader108.Text = "Artículo"
        Me.ColumnHeader108.Width = 330
        Me.ColumnHeader109.Text = "Talla"
        Me.ColumnHeader109.Width = 70
        Me.ColumnHeader110.Text = "Color"
        Me.ColumnHeader110.Width = 70
        Me.TablaArticulos.Columns.Add("Cantidad", 70)
        Me.TablaArticulos.Columns.Add("Precio", 70)
        Me.TablaArticulos.Columns.Add("Dto", 50)
        Me.TablaArticulos.Columns.Add("Dto 2", 50)
        Me.TablaArticulos.Columns.Add("Importe", 80)
        Me.TablaArticulos.Columns.Add("Fecha", 90)
        Me.TablaArticulos.Columns.Add("Nº Factura", 90)
        Me.TablaArticulos.Columns.Add("Referencia 2", 110)
        '
        'Panel13
        '
        Me.Panel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(3, 3)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(986, 34)
        Me.Panel13.TabIndex = 0
        '
        'dtDesdePedido
        '
        Me.dtDesdePedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdePedido.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtDesdePedido.Location = New System.Drawing.Point(6, 6)
        Me.dtDesdePedido.Name = "dtDesdePedido"
        Me.dtDesdePedido.Size = New System.Drawing.Size(110, 21)
        Me.dtDesdePedido.TabIndex = 0
        '
        'dtHastaPedido
        '
        Me.dtHastaPedido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaPedido.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtHastaPedido.Location = New System.Drawing.Point(120, 6)
        Me.dtHastaPedido.Name = "dtHastaPedido"
        Me.dtHastaPedido.Size = New System.Drawing.Size(110, 21)
        Me.dtHastaPedido.TabIndex = 1
        '
        'ckArticulo2
        '
        Me.ckArticulo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo2.UseVisualStyleBackColor = True
        Me.ckArticulo2.Location = New System.Drawing.Point(240, 6)
        Me.ckArticulo2.Name = "ckArticulo2"
        Me.ckArticulo2.Size = New System.Drawing.Size(90, 21)
        Me.ckArticulo2.TabIndex = 2
        Me.ckArticulo2.Text = "Artículo"
        '
        'PanelArticuloP
        '
        Me.PanelArticuloP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelArticuloP.Location = New System.Drawing.Point(334, 3)
        Me.PanelArticuloP.Name = "PanelArticuloP"
        Me.PanelArticuloP.Size = New System.Drawing.Size(500, 27)
        Me.PanelArticuloP.TabIndex = 3
        '
        'txtRefArticuloP
        '
        Me.txtRefArticuloP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticuloP.Location = New System.Drawing.Point(0, 3)
        Me.txtRefArticuloP.Name = "txtRefArticuloP"
        Me.txtRefArticuloP.Size = New System.Drawing.Size(130, 21)
        Me.txtRefArticuloP.TabIndex = 0
        '
        'btnBuscarArticulosP
        '
        Me.btnBuscarArticulosP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulosP.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulosP.UseVisualStyleBackColor = False
        Me.btnBuscarArticulosP.Location = New System.Drawing.Point(134, 2)
        Me.btnBuscarArticulosP.Name = "btnBuscarArticulosP"
        Me.btnBuscarArticulosP.Size = New System.Drawing.Size(27, 23)
        Me.btnBuscarArticulosP.TabIndex = 1
        Me.btnBuscarArticulosP.Text = "..."
        '
        'lbNomArticuloP
        '
        Me.lbNomArticuloP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticuloP.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticuloP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticuloP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbNomArticuloP.Location = New System.Drawing.Point(165, 3)
        Me.lbNomArticuloP.Name = "lbNomArticuloP"
        Me.lbNomArticuloP.Size = New System.Drawing.Size(320, 21)
        Me.lbNomArticuloP.TabIndex = 2
        '
        'Panel14
        '
        Me.Panel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel14.Location = New System.Drawing.Point(3, 480)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(986, 34)
        Me.Panel14.TabIndex = 1
        '
        'Label206
        '
        Me.Label206.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label206.Location = New System.Drawing.Point(6, 6)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(90, 21)
        Me.Label206.TabIndex = 0
        Me.Label206.Text = "Total :"
        '
        'lbTotalPedidos
        '
        Me.lbTotalPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPedidos.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPedidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbTotalPedidos.Location = New System.Drawing.Point(100, 6)
        Me.lbTotalPedidos.Name = "lbTotalPedidos"
        Me.lbTotalPedidos.Size = New System.Drawing.Size(120, 21)
        Me.lbTotalPedidos.TabIndex = 1
        '
        'tablaArticulosPedidos
        '
        Me.tablaArticulosPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tablaArticulosPedidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tablaArticulosPedidos.FullRowSelect = True
        Me.tablaArticulosPedidos.GridLines = True
        Me.tablaArticulosPedidos.HideSelection = False
        Me.tablaArticulosPedidos.UseCompatibleStateImageBehavior = False
        Me.tablaArticulosPedidos.View = System.Windows.Forms.View.Details
        Me.tablaArticulosPedidos.Location = New System.Drawing.Point(3, 37)
        Me.tablaArticulosPedidos.Name = "tablaArticulosPedidos"
        Me.tablaArticulosPedidos.Size = New System.Drawing.Size(986, 443)
        Me.tablaArticulosPedidos.TabIndex = 2
        Me.tablaArticulosPedidos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader111, Me.ColumnHeader112, Me.ColumnHeader113, Me.ColumnHeader114})
        Me.ColumnHeader111.Text = "Referencia"
        Me.ColumnHeader111.Width = 130
        Me.ColumnHeader112.Text = "Artículo"
        Me.ColumnHeader112.Width = 330
        Me.ColumnHeader113.Text = "Talla"
        Me.ColumnHeader113.Width = 70
        Me.ColumnHeader114.Text = "Color"
        Me.ColumnHeader114.Width = 70
        Me.tablaArticulosPedidos.Columns.Add("Cantidad", 70)
        Me.tablaArticulosPedidos.Columns.Add("Precio", 70)
        Me.tablaArticulosPedidos.Columns.Add("Dto", 50)
        Me.tablaArticulosPedidos.Columns.Add("Dto 2", 50)
        Me.tablaArticulosPedidos.Columns.Add("Importe", 80)
        Me.tablaArticulosPedidos.Columns.Add("Fecha Pedido", 90)
        Me.tablaArticulosPedidos.Columns.Add("Nº Pedido", 90)
        Me.tablaArticulosPedidos.Columns.Add("Referencia 2", 110)
        '
        'GroupBoxEntregas
        '
        Me.GroupBoxEntregas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxEntregas.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxEntregas.Name = "GroupBoxEntregas"
        Me.GroupBoxEntregas.Size = New System.Drawing.Size(978, 505)
        Me.GroupBoxEntregas.TabIndex = 0
        Me.GroupBoxEntregas.Text = "Entregas a Cuenta"
        '
        'listaEntregas
        '
        Me.listaEntregas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listaEntregas.FullRowSelect = True
        Me.listaEntregas.GridLines = True
        Me.listaEntregas.HideSelection = False
        Me.listaEntregas.UseCompatibleStateImageBehavior = False
        Me.listaEntregas.View = System.Windows.Forms.View.Details
        Me.listaEntregas.Location = New System.Drawing.Point(6, 18)
        Me.listaEntregas.Name = "listaEntregas"
        Me.listaEntregas.Size = New System.Drawing.Size(930, 479)
        Me.listaEntregas.TabIndex = 0
        Me.listaEntregas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader115, Me.cCantidadEntrega, Me.cFechaEntrega, Me.cFacturaEntrega, Me.cVencimientoEntrega})
        Me.ColumnHeader115.Text = "Nº"
        Me.ColumnHeader115.Width = 50
        Me.cCantidadEntrega.Text = "Cantidad"
        Me.cCantidadEntrega.Width = 120
        Me.cFechaEntrega.Text = "Fecha"
        Me.cFechaEntrega.Width = 110
        Me.cFacturaEntrega.Text = "Nº Factura"
        Me.cFacturaEntrega.Width = 130
        Me.cVencimientoEntrega.Text = "Vencimiento"
        Me.cVencimientoEntrega.Width = 110
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.BackColor = System.Drawing.Color.White
        Me.Button19.UseVisualStyleBackColor = False
        Me.Button19.Location = New System.Drawing.Point(940, 18)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(32, 23)
        Me.Button19.TabIndex = 1
        Me.Button19.Text = "+"
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.BackColor = System.Drawing.Color.White
        Me.Button17.UseVisualStyleBackColor = False
        Me.Button17.Location = New System.Drawing.Point(940, 45)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(32, 23)
        Me.Button17.TabIndex = 2
        Me.Button17.Text = "M"
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.BackColor = System.Drawing.Color.White
        Me.Button18.UseVisualStyleBackColor = False
        Me.Button18.Location = New System.Drawing.Point(940, 72)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(32, 23)
        Me.Button18.TabIndex = 3
        Me.Button18.Text = "-"
        Me.tmrAlbaranes.Interval = 500
        Me.tmrPedidos.Interval = 500
        Me.tmrFacturas.Interval = 500
        Me.tmrArticulos.Interval = 500
        Me.tmrPresupuestos.Interval = 500
        '
        'frmClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmClientes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Clientes"
        CType(Me.TablaTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.pEDI.ResumeLayout(False)
        Me.tpDatosComerciales.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.pTarifa.ResumeLayout(False)
        Me.pGrupoTarifa.ResumeLayout(False)
        Me.pAgentes.ResumeLayout(False)
        Me.pPorcB.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pDatosNoRepresentante.ResumeLayout(False)
        Me.pDatosFNoRepresentantes.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.tpContactos.ResumeLayout(False)
        Me.Tabla1.ResumeLayout(False)
        Me.GroupBoxDirecciones.ResumeLayout(False)
        Me.GroupBoxCuentas.ResumeLayout(False)
        Me.tpObservacionesDocumentos.ResumeLayout(False)
        Me.tpPreciosEspeciales.ResumeLayout(False)
        Me.tpPresupuestos.ResumeLayout(False)
        Me.PanelFiltroPresupuestos.ResumeLayout(False)
        Me.pFechaPres.ResumeLayout(False)
        Me.PanelTotalesPresupuestos.ResumeLayout(False)
        Me.GroupBoxPresupuestos.ResumeLayout(False)
        Me.tpPedidos.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.PanelPedidosFechas.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.tpAlbaranes.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.PanelAlbaranesFechas.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.tpFacturas.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.PanelFacturasFechas.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.tpArticulosVendidos.ResumeLayout(False)
        Me.PanelFiltroArticulos.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelTotalArticulos.ResumeLayout(False)
        Me.tpArticulosPedidos.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.PanelArticuloP.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.tpEntregas.ResumeLayout(False)
        Me.GroupBoxEntregas.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtNombreComercial As System.Windows.Forms.TextBox
    Friend WithEvents txtNIF As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents txtGLN As System.Windows.Forms.TextBox
    Friend WithEvents txtDto As System.Windows.Forms.TextBox
    Friend WithEvents txtDiaPago1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiaPago2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiaPago3 As System.Windows.Forms.TextBox
    Friend WithEvents lbNCliente As System.Windows.Forms.Label
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents lbNFPago As System.Windows.Forms.Label
    Friend WithEvents lbFPago As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chAlbValorado As System.Windows.Forms.CheckBox
    Friend WithEvents chCopiarObservacionesALaFactura As System.Windows.Forms.CheckBox
    Friend WithEvents chCopiarObservacionesAlAlbaran As System.Windows.Forms.CheckBox
    Friend WithEvents chCopiarObservacionesAlPedido As System.Windows.Forms.CheckBox
    Friend WithEvents chImprimirObservacionesAlbaran As System.Windows.Forms.CheckBox
    Friend WithEvents chImprimirObservacionesFactura As System.Windows.Forms.CheckBox
    Friend WithEvents chImprimirObservacionesPedido As System.Windows.Forms.CheckBox
    Friend WithEvents chImprimirObservacionesPresupuesto As System.Windows.Forms.CheckBox
    Friend WithEvents ckBloqueado As System.Windows.Forms.CheckBox
    Friend WithEvents rbVencimientoFechaFactura As System.Windows.Forms.RadioButton
    Friend WithEvents rbVencimientosFechaAlbaran As System.Windows.Forms.RadioButton
    Friend WithEvents btnFPago As System.Windows.Forms.Button
    Friend WithEvents btnBuscarFPago As System.Windows.Forms.Button
    Friend WithEvents btnAñadirContacto As System.Windows.Forms.Button
    Friend WithEvents btnModificarContacto As System.Windows.Forms.Button
    Friend WithEvents btnEliminarContacto As System.Windows.Forms.Button
    Friend WithEvents btnAñadirDireccion As System.Windows.Forms.Button
    Friend WithEvents btnModificarDireccion As System.Windows.Forms.Button
    Friend WithEvents btnEliminarDireccion As System.Windows.Forms.Button
    Friend WithEvents btnAñadirCuenta As System.Windows.Forms.Button
    Friend WithEvents btnModificarCuenta As System.Windows.Forms.Button
    Friend WithEvents btnEliminarCuenta As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents btnBuscarTarifa As System.Windows.Forms.Button
    Friend WithEvents btnQuitarTarifa As System.Windows.Forms.Button
    Friend WithEvents btnAgregar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarTarifa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cNDirEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpDatosComerciales As System.Windows.Forms.TabPage
    Friend WithEvents tpContactos As System.Windows.Forms.TabPage
    Friend WithEvents tpPresupuestos As System.Windows.Forms.TabPage
    Friend WithEvents tpPedidos As System.Windows.Forms.TabPage
    Friend WithEvents tpEntregas As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBoxDirecciones As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxCuentas As System.Windows.Forms.GroupBox
    Friend WithEvents PanelFiltroPresupuestos As System.Windows.Forms.Panel
    Friend WithEvents PanelTotalesPresupuestos As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxPresupuestos As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader101 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader102 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader103 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader104 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader105 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader106 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader107 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader108 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader109 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader110 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelFiltroArticulos As System.Windows.Forms.Panel
    Friend WithEvents PanelTotalArticulos As System.Windows.Forms.Panel
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader111 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader112 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader113 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader114 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader115 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxEntregas As System.Windows.Forms.GroupBox
End Class
