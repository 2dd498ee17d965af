Partial Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleProcesoOrden))
        Me.dgResumenEnvases = New System.Windows.Forms.DataGridView
        Me.cResumenEnvase1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cResumenEnvase2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cResumenEnvase3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUnidadesEnvase = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUnidadesValdadas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUnidadesPedientesEnvase = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDetalleEnvase = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.pFinalizacion = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnFinalizarUnidades = New System.Windows.Forms.Button
        Me.btnImprimirUnidadesFinalizacion = New System.Windows.Forms.Button
        Me.lbFinalizacion = New System.Windows.Forms.Label
        Me.pEnvasado1 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnValidarEnvase1 = New System.Windows.Forms.Button
        Me.btnCambioEstado1 = New System.Windows.Forms.Button
        Me.btnCambioEnvase1 = New System.Windows.Forms.Button
        Me.btnImprimirEnvase1 = New System.Windows.Forms.Button
        Me.btnImprimirUnidadesEnvasado1 = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnEliminarEnvase1 = New System.Windows.Forms.Button
        Me.btnCambiarUnidadesEnvase1 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.lbCantidadAutomaticaEnvase1 = New System.Windows.Forms.Label
        Me.lbTipoEnvase1 = New System.Windows.Forms.Label
        Me.lbCada1 = New System.Windows.Forms.Label
        Me.lbTipoEnvasado1 = New System.Windows.Forms.Label
        Me.lbTipoEnvaseAutomatico1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbEnvaseActual1 = New System.Windows.Forms.Label
        Me.btnCerrarEnvase1 = New System.Windows.Forms.Button
        Me.btnCambiarEnvase1 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.pEnvasado2 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnValidarEnvase2 = New System.Windows.Forms.Button
        Me.btnCambioEstado2 = New System.Windows.Forms.Button
        Me.btnCambioEnvase2 = New System.Windows.Forms.Button
        Me.btnImprimirEnvase2 = New System.Windows.Forms.Button
        Me.btnImprimirUnidadesEnvasado2 = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnEliminarEnvase2 = New System.Windows.Forms.Button
        Me.btnCambiarUnidadesEnvase2 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.lbTipoEnvase2 = New System.Windows.Forms.Label
        Me.lbTipoEnvasado2 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbCantidadAutomaticaEnvase2 = New System.Windows.Forms.Label
        Me.lbEnvaseActual2 = New System.Windows.Forms.Label
        Me.lbCada2 = New System.Windows.Forms.Label
        Me.lbTipoEnvaseAutomatico2 = New System.Windows.Forms.Label
        Me.btnCambiarEnvase2 = New System.Windows.Forms.Button
        Me.btnCerrarEnvase2 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.pEnvasado3 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnValidarEnvase3 = New System.Windows.Forms.Button
        Me.btnCambioEstado3 = New System.Windows.Forms.Button
        Me.btnCambioEnvase3 = New System.Windows.Forms.Button
        Me.btnImprimirUnidadesEnvasado3 = New System.Windows.Forms.Button
        Me.btnImprimirEnvase3 = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnEliminarEnvase3 = New System.Windows.Forms.Button
        Me.btnCambiarUnidadesEnvase3 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnCerrarEnvase3 = New System.Windows.Forms.Button
        Me.btnCambiarEnvase3 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.lbTipoEnvase3 = New System.Windows.Forms.Label
        Me.lbTipoEnvasado3 = New System.Windows.Forms.Label
        Me.lbCantidadAutomaticaEnvase3 = New System.Windows.Forms.Label
        Me.lbEnvaseActual3 = New System.Windows.Forms.Label
        Me.lbCada3 = New System.Windows.Forms.Label
        Me.lbTipoEnvaseAutomatico3 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.pValidacion = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnValidarUnidades = New System.Windows.Forms.Button
        Me.btnCambioEstadoValidacion = New System.Windows.Forms.Button
        Me.btnImprimirUnidadesValidacion = New System.Windows.Forms.Button
        Me.lbValidacion = New System.Windows.Forms.Label
        Me.pCreacion = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnAñadirUnidad = New System.Windows.Forms.Button
        Me.btnCambioEstado = New System.Windows.Forms.Button
        Me.btnImprimirUnidadesCreacion = New System.Windows.Forms.Button
        Me.lbCreacion = New System.Windows.Forms.Label
        Me.dgOperarios = New System.Windows.Forms.DataGridView
        Me.cNOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaValidacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label9 = New System.Windows.Forms.Label
        Me.dgParametros = New System.Windows.Forms.DataGridView
        Me.cParametro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cValorMinimo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cValorMaximo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnOcultar = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbOrden = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbCantidadFabricar = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbUnidadMedida = New System.Windows.Forms.Label
        Me.lbCantidad = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbProceso = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.lbReferencia = New System.Windows.Forms.Label
        Me.lbTalla = New System.Windows.Forms.Label
        Me.lbColor = New System.Windows.Forms.Label
        Me.lbCliente = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCambioEstadoProceso = New System.Windows.Forms.Button
        Me.lbFecha = New System.Windows.Forms.Label
        Me.btnBloquear = New System.Windows.Forms.Button
        Me.btnDesbloquear = New System.Windows.Forms.Button
        Me.tmrActualizacion = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpProcesoInterno = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgUnidades = New System.Windows.Forms.DataGridView
        Me.cNivel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNNivel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUdsPtesValidar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpProcesoExterno = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.tpArticulosSemielaborados = New System.Windows.Forms.TabPage
        Me.dgUnidadesProcesoExterno = New System.Windows.Forms.DataGridView
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPtesEntregar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEntegadas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRecibidas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnEntregaUnidadesOK = New System.Windows.Forms.Button
        Me.btnEntregaUnidadesSaldo = New System.Windows.Forms.Button
        Me.btnRecepcionUnidadesOK = New System.Windows.Forms.Button
        Me.btnRecepcionUnidadesSaldo = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.tpMateriasPrimas = New System.Windows.Forms.TabPage
        Me.dgMateriasPrimas = New System.Windows.Forms.DataGridView
        Me.cReferenciaMP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNombreMP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorMP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMedidaMP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadEnviadaMP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantRecibidaMP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel9 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnNuevaEntregaMP = New System.Windows.Forms.Button
        Me.btnNuevaRecepcionMP = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.tpRevision = New System.Windows.Forms.TabPage
        Me.dgUnidadesRevisadas = New System.Windows.Forms.DataGridView
        Me.cEstadoRevisadas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadRevisadas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label12 = New System.Windows.Forms.Label
        Me.pRevision = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnRevisar = New System.Windows.Forms.Button
        Me.btnCancelarRevision = New System.Windows.Forms.Button
        Me.btnImprimirUnidadesRevision = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpParametros = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.tpConsumoMateriasPrimas = New System.Windows.Forms.TabPage
        Me.dgResumenMP = New System.Windows.Forms.DataGridView
        Me.cNMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUdMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNLoteMP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadNecesaria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadConsumida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btnNuevaDevolucionMP = New System.Windows.Forms.Button
        Me.btnAñadirMP = New System.Windows.Forms.Button
        Me.btnNuevoConsumoMP = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.tpMaquinas = New System.Windows.Forms.TabPage
        Me.dgMaquinas = New System.Windows.Forms.DataGridView
        Me.cNMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEstadoMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cParosPendientes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEstablecerParosPendientes = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cControlarParos = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cMinutosParo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.btnCambioMaquina = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.tpOperarios = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnEntrada = New System.Windows.Forms.Button
        Me.btnSalida = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.pOperario = New System.Windows.Forms.Panel
        Me.lbOperario = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lbEstado = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.tmrLectorCodigosBarras = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lbProveedor = New System.Windows.Forms.Label
        Me.lbProveedor1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.tmrMaquinas = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBloqueoProceso = New System.Windows.Forms.Timer(Me.components)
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
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgResumenEnvases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFinalizacion.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.pEnvasado1.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pEnvasado2.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pEnvasado3.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pValidacion.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.pCreacion.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpProcesoInterno.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgUnidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpProcesoExterno.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tpArticulosSemielaborados.SuspendLayout()
        CType(Me.dgUnidadesProcesoExterno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.FlowLayoutPanel8.SuspendLayout()
        Me.tpMateriasPrimas.SuspendLayout()
        CType(Me.dgMateriasPrimas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.FlowLayoutPanel9.SuspendLayout()
        Me.tpRevision.SuspendLayout()
        CType(Me.dgUnidadesRevisadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRevision.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.tpParametros.SuspendLayout()
        Me.tpConsumoMateriasPrimas.SuspendLayout()
        CType(Me.dgResumenMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.tpMaquinas.SuspendLayout()
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.tpOperarios.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pOperario.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgResumenEnvases
        '
        Me.dgResumenEnvases.AllowUserToAddRows = False
        Me.dgResumenEnvases.AllowUserToDeleteRows = False
        Me.dgResumenEnvases.AllowUserToResizeRows = False
        Me.dgResumenEnvases.BackgroundColor = System.Drawing.Color.White
        Me.dgResumenEnvases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgResumenEnvases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cResumenEnvase1, Me.cResumenEnvase2, Me.cResumenEnvase3, Me.cUnidadesEnvase, Me.cUnidadesValdadas, Me.cUnidadesPedientesEnvase, Me.cDetalleEnvase})
        Me.dgResumenEnvases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgResumenEnvases.Location = New System.Drawing.Point(0, 30)
        Me.dgResumenEnvases.Name = "dgResumenEnvases"
        Me.dgResumenEnvases.ReadOnly = True
        Me.dgResumenEnvases.RowHeadersVisible = False
        Me.dgResumenEnvases.RowHeadersWidth = 43
        Me.dgResumenEnvases.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgResumenEnvases.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgResumenEnvases.RowTemplate.Height = 32
        Me.dgResumenEnvases.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgResumenEnvases.Size = New System.Drawing.Size(705, 185)
        Me.dgResumenEnvases.TabIndex = 320
        '
        'cResumenEnvase1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cResumenEnvase1.DefaultCellStyle = DataGridViewCellStyle1
        Me.cResumenEnvase1.HeaderText = "Envase 1"
        Me.cResumenEnvase1.Name = "cResumenEnvase1"
        Me.cResumenEnvase1.ReadOnly = True
        Me.cResumenEnvase1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cResumenEnvase1.Visible = False
        Me.cResumenEnvase1.Width = 150
        '
        'cResumenEnvase2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cResumenEnvase2.DefaultCellStyle = DataGridViewCellStyle2
        Me.cResumenEnvase2.HeaderText = "Envase 2"
        Me.cResumenEnvase2.Name = "cResumenEnvase2"
        Me.cResumenEnvase2.ReadOnly = True
        Me.cResumenEnvase2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cResumenEnvase2.Visible = False
        Me.cResumenEnvase2.Width = 150
        '
        'cResumenEnvase3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cResumenEnvase3.DefaultCellStyle = DataGridViewCellStyle3
        Me.cResumenEnvase3.HeaderText = "Envase 3"
        Me.cResumenEnvase3.Name = "cResumenEnvase3"
        Me.cResumenEnvase3.ReadOnly = True
        Me.cResumenEnvase3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cResumenEnvase3.Visible = False
        Me.cResumenEnvase3.Width = 150
        '
        'cUnidadesEnvase
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUnidadesEnvase.DefaultCellStyle = DataGridViewCellStyle4
        Me.cUnidadesEnvase.HeaderText = "Unidades"
        Me.cUnidadesEnvase.Name = "cUnidadesEnvase"
        Me.cUnidadesEnvase.ReadOnly = True
        Me.cUnidadesEnvase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cUnidadesEnvase.Width = 120
        '
        'cUnidadesValdadas
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUnidadesValdadas.DefaultCellStyle = DataGridViewCellStyle5
        Me.cUnidadesValdadas.HeaderText = "Unidades Validadas"
        Me.cUnidadesValdadas.Name = "cUnidadesValdadas"
        Me.cUnidadesValdadas.ReadOnly = True
        Me.cUnidadesValdadas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cUnidadesValdadas.Width = 120
        '
        'cUnidadesPedientesEnvase
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cUnidadesPedientesEnvase.DefaultCellStyle = DataGridViewCellStyle6
        Me.cUnidadesPedientesEnvase.HeaderText = "Unidades Ptes. Validar"
        Me.cUnidadesPedientesEnvase.Name = "cUnidadesPedientesEnvase"
        Me.cUnidadesPedientesEnvase.ReadOnly = True
        Me.cUnidadesPedientesEnvase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cUnidadesPedientesEnvase.Width = 120
        '
        'cDetalleEnvase
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.NullValue = "Ver Detalle"
        Me.cDetalleEnvase.DefaultCellStyle = DataGridViewCellStyle11
        Me.cDetalleEnvase.HeaderText = ""
        Me.cDetalleEnvase.Name = "cDetalleEnvase"
        Me.cDetalleEnvase.ReadOnly = True
        Me.cDetalleEnvase.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cDetalleEnvase.Width = 120
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.LightBlue
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(705, 30)
        Me.Label25.TabIndex = 336
        Me.Label25.Text = "RESUMEN ENVASADO"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightBlue
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(705, 30)
        Me.Label10.TabIndex = 336
        Me.Label10.Text = "RESUMEN UNIDADES"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pFinalizacion
        '
        Me.pFinalizacion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pFinalizacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFinalizacion.Controls.Add(Me.FlowLayoutPanel2)
        Me.pFinalizacion.Controls.Add(Me.lbFinalizacion)
        Me.pFinalizacion.Dock = System.Windows.Forms.DockStyle.Left
        Me.pFinalizacion.Location = New System.Drawing.Point(1003, 10)
        Me.pFinalizacion.Name = "pFinalizacion"
        Me.pFinalizacion.Size = New System.Drawing.Size(165, 479)
        Me.pFinalizacion.TabIndex = 330
        Me.pFinalizacion.Visible = False
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.btnFinalizarUnidades)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnImprimirUnidadesFinalizacion)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 30)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(163, 190)
        Me.FlowLayoutPanel2.TabIndex = 331
        '
        'btnFinalizarUnidades
        '
        Me.btnFinalizarUnidades.Enabled = False
        Me.btnFinalizarUnidades.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalizarUnidades.Image = CType(resources.GetObject("btnFinalizarUnidades.Image"), System.Drawing.Image)
        Me.btnFinalizarUnidades.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFinalizarUnidades.Location = New System.Drawing.Point(1, 1)
        Me.btnFinalizarUnidades.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFinalizarUnidades.Name = "btnFinalizarUnidades"
        Me.btnFinalizarUnidades.Size = New System.Drawing.Size(162, 40)
        Me.btnFinalizarUnidades.TabIndex = 149
        Me.btnFinalizarUnidades.Text = "Validar"
        Me.btnFinalizarUnidades.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFinalizarUnidades.UseVisualStyleBackColor = True
        '
        'btnImprimirUnidadesFinalizacion
        '
        Me.btnImprimirUnidadesFinalizacion.Enabled = False
        Me.btnImprimirUnidadesFinalizacion.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirUnidadesFinalizacion.Image = CType(resources.GetObject("btnImprimirUnidadesFinalizacion.Image"), System.Drawing.Image)
        Me.btnImprimirUnidadesFinalizacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirUnidadesFinalizacion.Location = New System.Drawing.Point(1, 43)
        Me.btnImprimirUnidadesFinalizacion.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirUnidadesFinalizacion.Name = "btnImprimirUnidadesFinalizacion"
        Me.btnImprimirUnidadesFinalizacion.Size = New System.Drawing.Size(162, 40)
        Me.btnImprimirUnidadesFinalizacion.TabIndex = 371
        Me.btnImprimirUnidadesFinalizacion.Text = "Impr. Unidades"
        Me.btnImprimirUnidadesFinalizacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirUnidadesFinalizacion.UseVisualStyleBackColor = True
        Me.btnImprimirUnidadesFinalizacion.Visible = False
        '
        'lbFinalizacion
        '
        Me.lbFinalizacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbFinalizacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFinalizacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbFinalizacion.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFinalizacion.Location = New System.Drawing.Point(0, 0)
        Me.lbFinalizacion.Margin = New System.Windows.Forms.Padding(0)
        Me.lbFinalizacion.Name = "lbFinalizacion"
        Me.lbFinalizacion.Size = New System.Drawing.Size(163, 30)
        Me.lbFinalizacion.TabIndex = 331
        Me.lbFinalizacion.Text = "FINALIZACIÓN"
        Me.lbFinalizacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pEnvasado1
        '
        Me.pEnvasado1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pEnvasado1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEnvasado1.Controls.Add(Me.FlowLayoutPanel7)
        Me.pEnvasado1.Controls.Add(Me.Panel6)
        Me.pEnvasado1.Controls.Add(Me.Label18)
        Me.pEnvasado1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pEnvasado1.Location = New System.Drawing.Point(358, 10)
        Me.pEnvasado1.Name = "pEnvasado1"
        Me.pEnvasado1.Size = New System.Drawing.Size(215, 479)
        Me.pEnvasado1.TabIndex = 326
        Me.pEnvasado1.Visible = False
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.Controls.Add(Me.btnValidarEnvase1)
        Me.FlowLayoutPanel7.Controls.Add(Me.btnCambioEstado1)
        Me.FlowLayoutPanel7.Controls.Add(Me.btnCambioEnvase1)
        Me.FlowLayoutPanel7.Controls.Add(Me.btnImprimirEnvase1)
        Me.FlowLayoutPanel7.Controls.Add(Me.btnImprimirUnidadesEnvasado1)
        Me.FlowLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(0, 225)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(213, 219)
        Me.FlowLayoutPanel7.TabIndex = 345
        '
        'btnValidarEnvase1
        '
        Me.btnValidarEnvase1.Enabled = False
        Me.btnValidarEnvase1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidarEnvase1.Image = CType(resources.GetObject("btnValidarEnvase1.Image"), System.Drawing.Image)
        Me.btnValidarEnvase1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnValidarEnvase1.Location = New System.Drawing.Point(1, 1)
        Me.btnValidarEnvase1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnValidarEnvase1.Name = "btnValidarEnvase1"
        Me.btnValidarEnvase1.Size = New System.Drawing.Size(211, 40)
        Me.btnValidarEnvase1.TabIndex = 369
        Me.btnValidarEnvase1.Text = "Validar"
        Me.btnValidarEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnValidarEnvase1.UseVisualStyleBackColor = True
        '
        'btnCambioEstado1
        '
        Me.btnCambioEstado1.Enabled = False
        Me.btnCambioEstado1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstado1.Image = CType(resources.GetObject("btnCambioEstado1.Image"), System.Drawing.Image)
        Me.btnCambioEstado1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstado1.Location = New System.Drawing.Point(1, 43)
        Me.btnCambioEstado1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCambioEstado1.Name = "btnCambioEstado1"
        Me.btnCambioEstado1.Size = New System.Drawing.Size(211, 40)
        Me.btnCambioEstado1.TabIndex = 375
        Me.btnCambioEstado1.Text = "Cambio Estado"
        Me.btnCambioEstado1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstado1.UseVisualStyleBackColor = True
        '
        'btnCambioEnvase1
        '
        Me.btnCambioEnvase1.Enabled = False
        Me.btnCambioEnvase1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEnvase1.Image = CType(resources.GetObject("btnCambioEnvase1.Image"), System.Drawing.Image)
        Me.btnCambioEnvase1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEnvase1.Location = New System.Drawing.Point(1, 85)
        Me.btnCambioEnvase1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCambioEnvase1.Name = "btnCambioEnvase1"
        Me.btnCambioEnvase1.Size = New System.Drawing.Size(211, 40)
        Me.btnCambioEnvase1.TabIndex = 339
        Me.btnCambioEnvase1.Text = "Mover Unidades"
        Me.btnCambioEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEnvase1.UseVisualStyleBackColor = True
        '
        'btnImprimirEnvase1
        '
        Me.btnImprimirEnvase1.Enabled = False
        Me.btnImprimirEnvase1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirEnvase1.Image = CType(resources.GetObject("btnImprimirEnvase1.Image"), System.Drawing.Image)
        Me.btnImprimirEnvase1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirEnvase1.Location = New System.Drawing.Point(1, 127)
        Me.btnImprimirEnvase1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirEnvase1.Name = "btnImprimirEnvase1"
        Me.btnImprimirEnvase1.Size = New System.Drawing.Size(211, 40)
        Me.btnImprimirEnvase1.TabIndex = 370
        Me.btnImprimirEnvase1.Text = "Imprimir Envase"
        Me.btnImprimirEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirEnvase1.UseVisualStyleBackColor = True
        Me.btnImprimirEnvase1.Visible = False
        '
        'btnImprimirUnidadesEnvasado1
        '
        Me.btnImprimirUnidadesEnvasado1.Enabled = False
        Me.btnImprimirUnidadesEnvasado1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirUnidadesEnvasado1.Image = CType(resources.GetObject("btnImprimirUnidadesEnvasado1.Image"), System.Drawing.Image)
        Me.btnImprimirUnidadesEnvasado1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirUnidadesEnvasado1.Location = New System.Drawing.Point(1, 169)
        Me.btnImprimirUnidadesEnvasado1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnImprimirUnidadesEnvasado1.Name = "btnImprimirUnidadesEnvasado1"
        Me.btnImprimirUnidadesEnvasado1.Size = New System.Drawing.Size(211, 40)
        Me.btnImprimirUnidadesEnvasado1.TabIndex = 372
        Me.btnImprimirUnidadesEnvasado1.Text = "Impr. Unidades"
        Me.btnImprimirUnidadesEnvasado1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirUnidadesEnvasado1.UseVisualStyleBackColor = True
        Me.btnImprimirUnidadesEnvasado1.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnEliminarEnvase1)
        Me.Panel6.Controls.Add(Me.btnCambiarUnidadesEnvase1)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.lbCantidadAutomaticaEnvase1)
        Me.Panel6.Controls.Add(Me.lbTipoEnvase1)
        Me.Panel6.Controls.Add(Me.lbCada1)
        Me.Panel6.Controls.Add(Me.lbTipoEnvasado1)
        Me.Panel6.Controls.Add(Me.lbTipoEnvaseAutomatico1)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.lbEnvaseActual1)
        Me.Panel6.Controls.Add(Me.btnCerrarEnvase1)
        Me.Panel6.Controls.Add(Me.btnCambiarEnvase1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 30)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(213, 195)
        Me.Panel6.TabIndex = 344
        '
        'btnEliminarEnvase1
        '
        Me.btnEliminarEnvase1.Enabled = False
        Me.btnEliminarEnvase1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarEnvase1.Image = CType(resources.GetObject("btnEliminarEnvase1.Image"), System.Drawing.Image)
        Me.btnEliminarEnvase1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEliminarEnvase1.Location = New System.Drawing.Point(141, 153)
        Me.btnEliminarEnvase1.Name = "btnEliminarEnvase1"
        Me.btnEliminarEnvase1.Size = New System.Drawing.Size(70, 40)
        Me.btnEliminarEnvase1.TabIndex = 372
        Me.btnEliminarEnvase1.Text = "Elimin. Env."
        Me.btnEliminarEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminarEnvase1.UseVisualStyleBackColor = True
        '
        'btnCambiarUnidadesEnvase1
        '
        Me.btnCambiarUnidadesEnvase1.Enabled = False
        Me.btnCambiarUnidadesEnvase1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarUnidadesEnvase1.Image = CType(resources.GetObject("btnCambiarUnidadesEnvase1.Image"), System.Drawing.Image)
        Me.btnCambiarUnidadesEnvase1.Location = New System.Drawing.Point(170, 77)
        Me.btnCambiarUnidadesEnvase1.Name = "btnCambiarUnidadesEnvase1"
        Me.btnCambiarUnidadesEnvase1.Size = New System.Drawing.Size(42, 28)
        Me.btnCambiarUnidadesEnvase1.TabIndex = 370
        Me.btnCambiarUnidadesEnvase1.UseVisualStyleBackColor = True
        Me.btnCambiarUnidadesEnvase1.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(-1, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 16)
        Me.Label14.TabIndex = 330
        Me.Label14.Text = "Tipo Envase"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCantidadAutomaticaEnvase1
        '
        Me.lbCantidadAutomaticaEnvase1.BackColor = System.Drawing.Color.LightYellow
        Me.lbCantidadAutomaticaEnvase1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadAutomaticaEnvase1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadAutomaticaEnvase1.Location = New System.Drawing.Point(36, 78)
        Me.lbCantidadAutomaticaEnvase1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCantidadAutomaticaEnvase1.Name = "lbCantidadAutomaticaEnvase1"
        Me.lbCantidadAutomaticaEnvase1.Size = New System.Drawing.Size(34, 28)
        Me.lbCantidadAutomaticaEnvase1.TabIndex = 343
        Me.lbCantidadAutomaticaEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbCantidadAutomaticaEnvase1.Visible = False
        '
        'lbTipoEnvase1
        '
        Me.lbTipoEnvase1.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvase1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvase1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvase1.Location = New System.Drawing.Point(3, 19)
        Me.lbTipoEnvase1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvase1.Name = "lbTipoEnvase1"
        Me.lbTipoEnvase1.Size = New System.Drawing.Size(209, 28)
        Me.lbTipoEnvase1.TabIndex = 331
        Me.lbTipoEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCada1
        '
        Me.lbCada1.AutoSize = True
        Me.lbCada1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCada1.Location = New System.Drawing.Point(0, 84)
        Me.lbCada1.Name = "lbCada1"
        Me.lbCada1.Size = New System.Drawing.Size(40, 16)
        Me.lbCada1.TabIndex = 342
        Me.lbCada1.Text = "Cada"
        Me.lbCada1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCada1.Visible = False
        '
        'lbTipoEnvasado1
        '
        Me.lbTipoEnvasado1.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvasado1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvasado1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvasado1.Location = New System.Drawing.Point(3, 48)
        Me.lbTipoEnvasado1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvasado1.Name = "lbTipoEnvasado1"
        Me.lbTipoEnvasado1.Size = New System.Drawing.Size(209, 28)
        Me.lbTipoEnvasado1.TabIndex = 333
        Me.lbTipoEnvasado1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTipoEnvaseAutomatico1
        '
        Me.lbTipoEnvaseAutomatico1.BackColor = System.Drawing.Color.LightYellow
        Me.lbTipoEnvaseAutomatico1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoEnvaseAutomatico1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoEnvaseAutomatico1.Location = New System.Drawing.Point(71, 78)
        Me.lbTipoEnvaseAutomatico1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTipoEnvaseAutomatico1.Name = "lbTipoEnvaseAutomatico1"
        Me.lbTipoEnvaseAutomatico1.Size = New System.Drawing.Size(96, 28)
        Me.lbTipoEnvaseAutomatico1.TabIndex = 341
        Me.lbTipoEnvaseAutomatico1.Text = "Unidades"
        Me.lbTipoEnvaseAutomatico1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbTipoEnvaseAutomatico1.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-3, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 43)
        Me.Label2.TabIndex = 334
        Me.Label2.Text = "Envase Actual"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEnvaseActual1
        '
        Me.lbEnvaseActual1.BackColor = System.Drawing.Color.LightYellow
        Me.lbEnvaseActual1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEnvaseActual1.Font = New System.Drawing.Font("Tahoma", 24.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEnvaseActual1.Location = New System.Drawing.Point(71, 108)
        Me.lbEnvaseActual1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbEnvaseActual1.Name = "lbEnvaseActual1"
        Me.lbEnvaseActual1.Size = New System.Drawing.Size(140, 43)
        Me.lbEnvaseActual1.TabIndex = 335
        Me.lbEnvaseActual1.Text = "1"
        Me.lbEnvaseActual1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCerrarEnvase1
        '
        Me.btnCerrarEnvase1.Enabled = False
        Me.btnCerrarEnvase1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarEnvase1.Image = CType(resources.GetObject("btnCerrarEnvase1.Image"), System.Drawing.Image)
        Me.btnCerrarEnvase1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCerrarEnvase1.Location = New System.Drawing.Point(71, 153)
        Me.btnCerrarEnvase1.Name = "btnCerrarEnvase1"
        Me.btnCerrarEnvase1.Size = New System.Drawing.Size(70, 40)
        Me.btnCerrarEnvase1.TabIndex = 336
        Me.btnCerrarEnvase1.Text = "Cerrar Env."
        Me.btnCerrarEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCerrarEnvase1.UseVisualStyleBackColor = True
        '
        'btnCambiarEnvase1
        '
        Me.btnCambiarEnvase1.Enabled = False
        Me.btnCambiarEnvase1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarEnvase1.Image = CType(resources.GetObject("btnCambiarEnvase1.Image"), System.Drawing.Image)
        Me.btnCambiarEnvase1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambiarEnvase1.Location = New System.Drawing.Point(1, 153)
        Me.btnCambiarEnvase1.Name = "btnCambiarEnvase1"
        Me.btnCambiarEnvase1.Size = New System.Drawing.Size(70, 40)
        Me.btnCambiarEnvase1.TabIndex = 337
        Me.btnCambiarEnvase1.Text = "Camb. Env."
        Me.btnCambiarEnvase1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambiarEnvase1.UseVisualStyleBackColor = True
        Me.btnCambiarEnvase1.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(213, 30)
        Me.Label18.TabIndex = 338
        Me.Label18.Text = "ENVASADO 1"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pEnvasado2
        '
        Me.pEnvasado2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pEnvasado2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEnvasado2.Controls.Add(Me.FlowLayoutPanel6)
        Me.pEnvasado2.Controls.Add(Me.Panel5)
        Me.pEnvasado2.Controls.Add(Me.Label19)
        Me.pEnvasado2.Dock = System.Windows.Forms.DockStyle.Left
        Me.pEnvasado2.Location = New System.Drawing.Point(573, 10)
        Me.pEnvasado2.Name = "pEnvasado2"
        Me.pEnvasado2.Size = New System.Drawing.Size(215, 479)
        Me.pEnvasado2.TabIndex = 327
        Me.pEnvasado2.Visible = False
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.Controls.Add(Me.btnValidarEnvase2)
        Me.FlowLayoutPanel6.Controls.Add(Me.btnCambioEstado2)
        Me.FlowLayoutPanel6.Controls.Add(Me.btnCambioEnvase2)
        Me.FlowLayoutPanel6.Controls.Add(Me.btnImprimirEnvase2)
        Me.FlowLayoutPanel6.Controls.Add(Me.btnImprimirUnidadesEnvasado2)
        Me.FlowLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(0, 225)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(213, 219)
        Me.FlowLayoutPanel6.TabIndex = 373
        '
        'btnValidarEnvase2
        '
        Me.btnValidarEnvase2.Enabled = False
        Me.btnValidarEnvase2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidarEnvase2.Image = CType(resources.GetObject("btnValidarEnvase2.Image"), System.Drawing.Image)
        Me.btnValidarEnvase2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnValidarEnvase2.Location = New System.Drawing.Point(1, 1)
        Me.btnValidarEnvase2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnValidarEnvase2.Name = "btnValidarEnvase2"
        Me.btnValidarEnvase2.Size = New System.Drawing.Size(210, 40)
        Me.btnValidarEnvase2.TabIndex = 369
        Me.btnValidarEnvase2.Text = "Validar"
        Me.btnValidarEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnValidarEnvase2.UseVisualStyleBackColor = True
        '
        'btnCambioEstado2
        '
        Me.btnCambioEstado2.Enabled = False
        Me.btnCambioEstado2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstado2.Image = CType(resources.GetObject("btnCambioEstado2.Image"), System.Drawing.Image)
        Me.btnCambioEstado2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstado2.Location = New System.Drawing.Point(1, 43)
        Me.btnCambioEstado2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCambioEstado2.Name = "btnCambioEstado2"
        Me.btnCambioEstado2.Size = New System.Drawing.Size(209, 40)
        Me.btnCambioEstado2.TabIndex = 374
        Me.btnCambioEstado2.Text = "Cambio Estado"
        Me.btnCambioEstado2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstado2.UseVisualStyleBackColor = True
        '
        'btnCambioEnvase2
        '
        Me.btnCambioEnvase2.Enabled = False
        Me.btnCambioEnvase2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEnvase2.Image = CType(resources.GetObject("btnCambioEnvase2.Image"), System.Drawing.Image)
        Me.btnCambioEnvase2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEnvase2.Location = New System.Drawing.Point(1, 85)
        Me.btnCambioEnvase2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCambioEnvase2.Name = "btnCambioEnvase2"
        Me.btnCambioEnvase2.Size = New System.Drawing.Size(210, 40)
        Me.btnCambioEnvase2.TabIndex = 351
        Me.btnCambioEnvase2.Text = "Mover Unidades"
        Me.btnCambioEnvase2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEnvase2.UseVisualStyleBackColor = True
        '
        'btnImprimirEnvase2
        '
        Me.btnImprimirEnvase2.Enabled = False
        Me.btnImprimirEnvase2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()

    End Sub
End Class
