Partial Class frmProveedores
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnImportar = New System.Windows.Forms.ToolStripButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbProveedor = New System.Windows.Forms.Label
        Me.lbNProveedor = New System.Windows.Forms.Label
        Me.btnSiguiente = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pEDI = New System.Windows.Forms.Panel
        Me.txtGLN = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.btnTiposOperaciones = New System.Windows.Forms.Button
        Me.cbTipoOperacion = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cbTipoRetencion = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnTiposGastos = New System.Windows.Forms.Button
        Me.cbTipoGasto = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtTelefono2 = New System.Windows.Forms.TextBox
        Me.txtWeb = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.dtFechaAlta = New System.Windows.Forms.DateTimePicker
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCodContable = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtNIF = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTelefono = New System.Windows.Forms.TextBox
        Me.txtPais = New System.Windows.Forms.TextBox
        Me.txtProvincia = New System.Windows.Forms.TextBox
        Me.txtPoblacion = New System.Windows.Forms.TextBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.txtDireccion = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtCPostal = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chMostrarObservacionesFacturas = New System.Windows.Forms.CheckBox
        Me.txtObservacionesFacturas = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chMostrarObservacionesAlbaranes = New System.Windows.Forms.CheckBox
        Me.txtObservacionesAlbaranes = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnCuentas = New System.Windows.Forms.Button
        Me.cbCuentas = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbFormaPago = New System.Windows.Forms.ComboBox
        Me.cbMesNoPago = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtDiaPago3 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtDiaPago2 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtDiaPago1 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.btnFPago = New System.Windows.Forms.Button
        Me.lbNFPago = New System.Windows.Forms.Label
        Me.btnBuscarFPago = New System.Windows.Forms.Button
        Me.lbFPago = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Tabla1 = New System.Windows.Forms.GroupBox
        Me.ListaContactos = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnModificarContacto = New System.Windows.Forms.Button
        Me.btnEliminarContacto = New System.Windows.Forms.Button
        Me.btnAñadirContacto = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TablaPedidos = New System.Windows.Forms.ListView
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lbPedidosBaseImp = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.lbPedidosTotal = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.PanelPedidosFechas = New System.Windows.Forms.Panel
        Me.dtFinPedidos = New System.Windows.Forms.DateTimePicker
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.dtInicioPedidos = New System.Windows.Forms.DateTimePicker
        Me.ckPedidosArchivados = New System.Windows.Forms.CheckBox
        Me.ckPedidosServidos = New System.Windows.Forms.CheckBox
        Me.btnVerPedido = New System.Windows.Forms.Button
        Me.ckPedidosFechas = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TablaAlbaranes = New System.Windows.Forms.ListView
        Me.cAlbNFecha = New System.Windows.Forms.ColumnHeader
        Me.cAlbImporteTotal = New System.Windows.Forms.ColumnHeader
        Me.cAlbNFactura = New System.Windows.Forms.ColumnHeader
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbAlbaranesBaseImp = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.lbAlbaranesTotal = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PanelAlbaranesFechas = New System.Windows.Forms.Panel
        Me.dtFinAlbaranes = New System.Windows.Forms.DateTimePicker
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.dtInicioAlbaranes = New System.Windows.Forms.DateTimePicker
        Me.ckAlbaranesArchivados = New System.Windows.Forms.CheckBox
        Me.ckAlbaranesFacturados = New System.Windows.Forms.CheckBox
        Me.btnVerAlbaran = New System.Windows.Forms.Button
        Me.ckAlbaranesFechas = New System.Windows.Forms.CheckBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TablaFacturas = New System.Windows.Forms.ListView
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label61 = New System.Windows.Forms.Label
        Me.lbTotalIvaFacturas = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.lbTotalBaseFacturas = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.lbTotalFacturas = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.lbTotalCobFacturas = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.lbTotalPteFacturas = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.PanelFacturasFechas = New System.Windows.Forms.Panel
        Me.dtFinFacturas = New System.Windows.Forms.DateTimePicker
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.dtInicioFacturas = New System.Windows.Forms.DateTimePicker
        Me.ckFacturasArchivadas = New System.Windows.Forms.CheckBox
        Me.btnVerFactura = New System.Windows.Forms.Button
        Me.ckFacturasFechas = New System.Windows.Forms.CheckBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.dgCompras = New System.Windows.Forms.DataGridView
        Me.cNArticuloCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConceptoCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTallaCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescuentoCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporteCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNFacturaCompras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label74 = New System.Windows.Forms.Label
        Me.lbComprasTotal = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.PanelOrigenCompras = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbOrigenCompras = New System.Windows.Forms.ComboBox
        Me.PanelFamiliaCompras = New System.Windows.Forms.Panel
        Me.ckSubfamiliaCompras = New System.Windows.Forms.CheckBox
        Me.lbRefFamiliaCompras = New System.Windows.Forms.Label
        Me.lbFamiliaCompras = New System.Windows.Forms.Label
        Me.btnBuscarFamiliaCompras = New System.Windows.Forms.Button
        Me.PanelSubfamiliaCompras = New System.Windows.Forms.Panel
        Me.lbRefSubfamiliaCompras = New System.Windows.Forms.Label
        Me.lbSubfamiliaCompras = New System.Windows.Forms.Label
        Me.btnBuscarSubfamiliaCompras = New System.Windows.Forms.Button
        Me.ckCalidadCompras = New System.Windows.Forms.CheckBox
        Me.ckMarcaCompras = New System.Windows.Forms.CheckBox
        Me.ckFamiliaCompras = New System.Windows.Forms.CheckBox
        Me.PanelMarcaCompras = New System.Windows.Forms.Panel
        Me.lbRefMarcaCompras = New System.Windows.Forms.Label
        Me.btnBuscarMarcaCompras = New System.Windows.Forms.Button
        Me.lbMarcaCompras = New System.Windows.Forms.Label
        Me.PanelCalidadCompras = New System.Windows.Forms.Panel
        Me.lbRefCalidadCompras = New System.Windows.Forms.Label
        Me.btnBuscarCalidadCompras = New System.Windows.Forms.Button
        Me.lbCalidadCompras = New System.Windows.Forms.Label
        Me.dtComprasFin = New System.Windows.Forms.DateTimePicker
        Me.Label76 = New System.Windows.Forms.Label
        Me.dtComprasInicio = New System.Windows.Forms.DateTimePicker
        Me.Label77 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.dgArticulos = New System.Windows.Forms.DataGridView
        Me.cNArticuloArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaProveedorArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreProveedorArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTallaArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioCosteArticulos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.PanelOrigenArticulos = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.cbOrigenArticulos = New System.Windows.Forms.ComboBox
        Me.PanelFamiliaArticulos = New System.Windows.Forms.Panel
        Me.ckSubfamiliaArticulos = New System.Windows.Forms.CheckBox
        Me.lbRefFamiliaArticulos = New System.Windows.Forms.Label
        Me.lbFamiliaArticulos = New System.Windows.Forms.Label
        Me.btnBuscarFamiliaArticulos = New System.Windows.Forms.Button
        Me.PanelSubfamiliaArticulos = New System.Windows.Forms.Panel
        Me.lbRefSubfamiliaArticulos = New System.Windows.Forms.Label
        Me.lbSubfamiliaArticulos = New System.Windows.Forms.Label
        Me.btnBuscarSubfamiliaArticulos = New System.Windows.Forms.Button
        Me.ckCalidadArticulos = New System.Windows.Forms.CheckBox
        Me.ckMarcaArticulos = New System.Windows.Forms.CheckBox
        Me.ckFamiliaArticulos = New System.Windows.Forms.CheckBox
        Me.PanelMarcaArticulos = New System.Windows.Forms.Panel
        Me.lbRefMarcaArticulos = New System.Windows.Forms.Label
        Me.btnBuscarMarcaArticulos = New System.Windows.Forms.Button
        Me.lbMarcaArticulos = New System.Windows.Forms.Label
        Me.PanelCalidadArticulos = New System.Windows.Forms.Panel
        Me.lbRefcalidadArticulos = New System.Windows.Forms.Label
        Me.btnBuscarCalidadArticulos = New System.Windows.Forms.Button
        Me.lbCalidadArticulos = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label37 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Label38 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tmrAlbaranes = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPedidos = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFacturas = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCompras = New System.Windows.Forms.Timer(Me.components)
        Me.tmrArticulos = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pEDI.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.PanelPedidosFechas.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelAlbaranesFechas.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.PanelFacturasFechas.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.dgCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.PanelOrigenCompras.SuspendLayout()
        Me.PanelFamiliaCompras.SuspendLayout()
        Me.PanelSubfamiliaCompras.SuspendLayout()
        Me.PanelMarcaCompras.SuspendLayout()
        Me.PanelCalidadCompras.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.PanelOrigenArticulos.SuspendLayout()
        Me.PanelFamiliaArticulos.SuspendLayout()
        Me.PanelSubfamiliaArticulos.SuspendLayout()
        Me.PanelMarcaArticulos.SuspendLayout()
        Me.PanelCalidadArticulos.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
