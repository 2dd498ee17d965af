Partial Class frmDetalleOrdenProduccion
    Inherits System.Windows.Forms.Form

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetalleOrdenProduccion))
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.IMPRIMIRPARÁMETROSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IMPRIMIRMATPRIMASToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbCliente = New System.Windows.Forms.Label
        Me.btnQuitarCliente = New System.Windows.Forms.Button
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.txtNCliente = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.dtFechaFinalizacion = New System.Windows.Forms.DateTimePicker
        Me.dtFecha = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbEstado = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbCodigo = New System.Windows.Forms.Label
        Me.cbSerie = New System.Windows.Forms.ComboBox
        Me.txtDescripcion = New System.Windows.Forms.TextBox
        Me.dgArticulos = New System.Windows.Forms.DataGridView
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadProducir = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPlantilla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMateriasPrimas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cControlarLotes = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cNLote = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnModificarArticulo = New System.Windows.Forms.Button
        Me.btnAñadirArticulo = New System.Windows.Forms.Button
        Me.imgSecciones = New System.Windows.Forms.ImageList(Me.components)
        Me.AbrirDocumento = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBuscarDocumento = New System.Windows.Forms.Button
        Me.btnAñadirDocumento = New System.Windows.Forms.Button
        Me.btnEliminarDocumento = New System.Windows.Forms.Button
        Me.btnVerDocumento = New System.Windows.Forms.Button
        Me.btnEliminarMateriaPrima = New System.Windows.Forms.Button
        Me.btnBuscarMateriaPrima = New System.Windows.Forms.Button
        Me.btnBuscarProveedor = New System.Windows.Forms.Button
        Me.btnQuitarProveedor = New System.Windows.Forms.Button
        Me.btnEliminarNivelSaldo = New System.Windows.Forms.Button
        Me.btnAñadirNivelSaldo = New System.Windows.Forms.Button
        Me.btnBuscarMaquina = New System.Windows.Forms.Button
        Me.btnEliminarMaquina = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.tpDocumentacion = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.dgDocumentacion = New System.Windows.Forms.DataGridView
        Me.cNombreDocumentacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcionDocumentacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtDescripcionDocumento = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPathDocumento = New System.Windows.Forms.TextBox
        Me.tpMateriasPrimas = New System.Windows.Forms.TabPage
        Me.dgMateriasPrimasArticulos = New System.Windows.Forms.DataGridView
        Me.cNMateriaPrimaMPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaMPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMateriaPrimaMPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorMPA = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cUnidadMPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadNecesarioaMPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadRealMPA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConsumoAutomatico = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cControlarLotesMP = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.tpProcesos = New System.Windows.Forms.TabPage
        Me.gbDetalleProceso = New System.Windows.Forms.GroupBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.tpParametros = New System.Windows.Forms.TabPage
        Me.dgParametros = New System.Windows.Forms.DataGridView
        Me.cParametro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRequerido = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUnidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cValorMinimo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cValorMaximo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpMaquinas = New System.Windows.Forms.TabPage
        Me.dgMaquinas = New System.Windows.Forms.DataGridView
        Me.cNMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMaquina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadMolde = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbProveedor = New System.Windows.Forms.Label
        Me.txtNProveedor = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.dgFasesProceso = New System.Windows.Forms.DataGridView
        Me.cNFilaArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEstadoProceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTipoProceso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCreacion = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cValidacion = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cEnvase1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cModEnvase1 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cEnvase2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cModEnvase2 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cEnvase3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cModEnvase3 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cFinalizacion = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cEtiquetado = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cObservacionesProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConexionMaquinas = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cEspecificarUnidadesMolde = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cOcultarNivelesSaldo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cEspecificarMotivoSaldo = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.tpNivelesSaldo = New System.Windows.Forms.TabPage
        Me.dgNivelesSaldo = New System.Windows.Forms.DataGridView
        Me.cNivelSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cArticuloNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTallaNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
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
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPtesEntregar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cEntegadas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRecibidas = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rbConsumoAgrupado = New System.Windows.Forms.RadioButton
        Me.rbConsumoPorLinea = New System.Windows.Forms.RadioButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.tpDocumentacion.SuspendLayout()
        Me.Panel29.SuspendLayout()
        CType(Me.dgDocumentacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.tpMateriasPrimas.SuspendLayout()
        CType(Me.dgMateriasPrimasArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tpProcesos.SuspendLayout()
        Me.gbDetalleProceso.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tpParametros.SuspendLayout()
        CType(Me.dgParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMaquinas.SuspendLayout()
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgFasesProceso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpNivelesSaldo.SuspendLayout()
        CType(Me.dgNivelesSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1372, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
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
        Me.btnModificar.Tag = ""
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.IMPRIMIRPARÁMETROSToolStripMenuItem, Me.IMPRIMIRMATPRIMASToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(32, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F5)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(342, 22)
        Me.ToolStripMenuItem1.Text = "Imprimir Resumen"
        '
        'IMPRIMIRPARÁMETROSToolStripMenuItem
        '
        Me.IMPRIMIRPARÁMETROSToolStripMenuItem.Image = CType(resources.GetObject("IMPRIMIRPARÁMETROSToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IMPRIMIRPARÁMETROSToolStripMenuItem.Name = "IMPRIMIRPARÁMETROSToolStripMenuItem"
        Me.IMPRIMIRPARÁMETROSToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.IMPRIMIRPARÁMETROSToolStripMenuItem.Text = "Imprimir Procesos + Parámetros"
        '
        'IMPRIMIRMATPRIMASToolStripMenuItem
        '
        Me.IMPRIMIRMATPRIMASToolStripMenuItem.Image = CType(resources.GetObject("IMPRIMIRMATPRIMASToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IMPRIMIRMATPRIMASToolStripMenuItem.Name = "IMPRIMIRMATPRIMASToolStripMenuItem"
        Me.IMPRIMIRMATPRIMASToolStripMenuItem.Size = New System.Drawing.Size(342, 22)
        Me.IMPRIMIRMATPRIMASToolStripMenuItem.Text = "Imprimir Materias Primas"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(342, 22)
        Me.ToolStripMenuItem2.Text = "Imprimir Materias Primas + Procesos + Parámetros"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1372, 154)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos de la Orden"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescripcion, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1366, 134)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lbCliente)
        Me.Panel6.Controls.Add(Me.btnQuitarCliente)
        Me.Panel6.Controls.Add(Me.btnBuscarCliente)
        Me.Panel6.Controls.Add(Me.txtNCliente)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(143, 51)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1223, 22)
        Me.Panel6.TabIndex = 2
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(69, 0)
        Me.lbCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(1100, 22)
        Me.lbCliente.TabIndex = 266
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnQuitarCliente
        '
        Me.btnQuitarCliente.BackColor = System.Drawing.Color.White
        Me.btnQuitarCliente.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnQuitarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarCliente.Image = CType(resources.GetObject("btnQuitarCliente.Image"), System.Drawing.Image)
        Me.btnQuitarCliente.Location = New System.Drawing.Point(1169, 0)
        Me.btnQuitarCliente.Name = "btnQuitarCliente"
        Me.btnQuitarCliente.Size = New System.Drawing.Size(27, 22)
        Me.btnQuitarCliente.TabIndex = 265
        Me.ToolTip1.SetToolTip(Me.btnQuitarCliente, "Eliminar Asignación")
        Me.btnQuitarCliente.UseVisualStyleBackColor = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(1196, 0)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 22)
        Me.btnBuscarCliente.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.btnBuscarCliente, "Buscar Cliente")
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(0, 0)
        Me.txtNCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNCliente.MaxLength = 6
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(69, 21)
        Me.txtNCliente.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(88, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 25)
        Me.Label9.TabIndex = 185
        Me.Label9.Text = "Cliente:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.dtFechaFinalizacion)
        Me.Panel5.Controls.Add(Me.dtFecha)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(143, 26)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(372, 24)
        Me.Panel5.TabIndex = 1
        '
        'dtFechaFinalizacion
        '
        Me.dtFechaFinalizacion.CustomFormat = "dd/MM/yy"
        Me.dtFechaFinalizacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFinalizacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFinalizacion.Location = New System.Drawing.Point(243, 1)
        Me.dtFechaFinalizacion.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.dtFechaFinalizacion.Name = "dtFechaFinalizacion"
        Me.dtFechaFinalizacion.Size = New System.Drawing.Size(96, 21)
        Me.dtFechaFinalizacion.TabIndex = 1
        Me.dtFechaFinalizacion.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'dtFecha
        '
        Me.dtFecha.CustomFormat = "dd/MM/yy"
        Me.dtFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(0, 1)
        Me.dtFecha.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(96, 21)
        Me.dtFecha.TabIndex = 0
        Me.dtFecha.Value = New Date(2004, 7, 27, 15, 55, 42, 379)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(111, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "Fecha Prevista Final.:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(62, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 25)
        Me.Label3.TabIndex = 181
        Me.Label3.Text = "Descripción:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 25)
        Me.Label1.TabIndex = 179
        Me.Label1.Text = "Fecha Creación:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(75, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 25)
        Me.Label25.TabIndex = 178
        Me.Label25.Text = "Nº Orden:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbEstado)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lbCodigo)
        Me.Panel1.Controls.Add(Me.cbSerie)
        Me.Panel1.Location = New System.Drawing.Point(143, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(372, 24)
        Me.Panel1.TabIndex = 0
        '
        'lbEstado
        '
        Me.lbEstado.BackColor = System.Drawing.SystemColors.Info
        Me.lbEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(197, 0)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(142, 21)
        Me.lbEstado.TabIndex = 125
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(141, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "Estado:"
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCodigo.Location = New System.Drawing.Point(45, 0)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(73, 21)
        Me.lbCodigo.TabIndex = 123
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbSerie
        '
        Me.cbSerie.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSerie.Location = New System.Drawing.Point(0, 0)
        Me.cbSerie.Name = "cbSerie"
        Me.cbSerie.Size = New System.Drawing.Size(45, 21)
        Me.cbSerie.TabIndex = 0
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescripcion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(143, 76)
        Me.txtDescripcion.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.txtDescripcion.MaxLength = 150
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(1223, 21)
        Me.txtDescripcion.TabIndex = 0
        '
        'dgArticulos
        '
        Me.dgArticulos.AllowUserToAddRows = False
        Me.dgArticulos.AllowUserToResizeRows = False
        Me.dgArticulos.BackgroundColor = System.Drawing.Color.White
        Me.dgArticulos.ColumnHeadersHeight = 40
        Me.dgArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cReferencia, Me.cArticulo, Me.cColor, Me.cTalla, Me.cCantidad, Me.CMedida, Me.cCantidadMedida, Me.cCantidadProducir, Me.cPlantilla, Me.cMateriasPrimas, Me.cNivelesSaldo, Me.cControlarLotes, Me.cNLote})
        Me.dgArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArticulos.Location = New System.Drawing.Point(0, 29)
        Me.dgArticulos.MultiSelect = False
        Me.dgArticulos.Name = "dgArticulos"
        Me.dgArticulos.ReadOnly = True
        Me.dgArticulos.RowHeadersWidth = 43
        Me.dgArticulos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticulos.Size = New System.Drawing.Size(611, 528)
        Me.dgArticulos.TabIndex = 6
        '
        'cReferencia
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.cReferencia.DefaultCellStyle = DataGridViewCellStyle1
        Me.cReferencia.HeaderText = "Ref."
        Me.cReferencia.MaxInputLength = 50
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Width = 60
        '
        'cArticulo
        '
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightYellow
        Me.cArticulo.DefaultCellStyle = DataGridViewCellStyle2
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.MaxInputLength = 100
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        '
        'cColor
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightYellow
        Me.cColor.DefaultCellStyle = DataGridViewCellStyle3
        Me.cColor.HeaderText = "Color"
        Me.cColor.MaxInputLength = 20
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.Width = 75
        '
        'cTalla
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightYellow
        Me.cTalla.DefaultCellStyle = DataGridViewCellStyle4
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.MaxInputLength = 10
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.Width = 75
        '
        'cCantidad
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightYellow
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle5
        Me.cCantidad.HeaderText = "Cantidad Solicitada"
        Me.cCantidad.MaxInputLength = 12
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.Width = 65
        '
        'CMedida
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightYellow
        Me.CMedida.DefaultCellStyle = DataGridViewCellStyle6
        Me.CMedida.HeaderText = "Medida"
        Me.CMedida.Name = "CMedida"
        Me.CMedida.ReadOnly = True
        Me.CMedida.Width = 50
        '
        'cCantidadMedida
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightYellow
        Me.cCantidadMedida.DefaultCellStyle = DataGridViewCellStyle7
        Me.cCantidadMedida.HeaderText = "CantidadMedida"
        Me.cCantidadMedida.Name = "cCantidadMedida"
        Me.cCantidadMedida.ReadOnly = True
        Me.cCantidadMedida.Visible = False
        Me.cCantidadMedida.Width = 65
        '
        'cCantidadProducir
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LightYellow
        Me.cCantidadProducir.DefaultCellStyle = DataGridViewCellStyle8
        Me.cCantidadProducir.HeaderText = "Cantidad Producir"
        Me.cCantidadProducir.MaxInputLength = 12
        Me.cCantidadProducir.Name = "cCantidadProducir"
        Me.cCantidadProducir.ReadOnly = True
        Me.cCantidadProducir.Width = 65
        '
        'cPlantilla
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LightYellow
        Me.cPlantilla.DefaultCellStyle = DataGridViewCellStyle9
        Me.cPlantilla.HeaderText = "Plantilla Producción"
        Me.cPlantilla.Name = "cPlantilla"
        Me.cPlantilla.ReadOnly = True
        Me.cPlantilla.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cPlantilla.Visible = False
        Me.cPlantilla.Width = 120
        '
        'cMateriasPrimas
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightYellow
        Me.cMateriasPrimas.DefaultCellStyle = DataGridViewCellStyle10
        Me.cMateriasPrimas.HeaderText = "MateriasPrimas"
        Me.cMateriasPrimas.Name = "cMateriasPrimas"
        Me.cMateriasPrimas.ReadOnly = True
        Me.cMateriasPrimas.Visible = False
        '
        'cNivelesSaldo
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightYellow
        Me.cNivelesSaldo.DefaultCellStyle = DataGridViewCellStyle11
        Me.cNivelesSaldo.HeaderText = "NivelesSaldo"
        Me.cNivelesSaldo.Name = "cNivelesSaldo"
        Me.cNivelesSaldo.ReadOnly = True
        Me.cNivelesSaldo.Visible = False
        '
        'cControlarLotes
        '
        Me.cControlarLotes.HeaderText = "Controlar Lotes"
        Me.cControlarLotes.Name = "cControlarLotes"
        Me.cControlarLotes.ReadOnly = True
        Me.cControlarLotes.Visible = False
        '
        'cNLote
        '
        Me.cNLote.HeaderText = "Lote"
        Me.cNLote.MaxInputLength = 20
        Me.cNLote.Name = "cNLote"
        Me.cNLote.ReadOnly = True
        Me.cNLote.Width = 60
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.btnModificarArticulo)
        Me.Panel4.Controls.Add(Me.btnAñadirArticulo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(611, 29)
        Me.Panel4.TabIndex = 169
        '
        'btnModificarArticulo
        '
        Me.btnModificarArticulo.BackColor = System.Drawing.Color.White
        Me.btnModificarArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificarArticulo.Image = CType(resources.GetObject("btnModificarArticulo.Image"), System.Drawing.Image)
        Me.btnModificarArticulo.Location = New System.Drawing.Point(30, 0)
        Me.btnModificarArticulo.Name = "btnModificarArticulo"
        Me.btnModificarArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnModificarArticulo.TabIndex = 168
        Me.ToolTip1.SetToolTip(Me.btnModificarArticulo, "Modificar Artículo")
        Me.btnModificarArticulo.UseVisualStyleBackColor = False
        '
        'btnAñadirArticulo
        '
        Me.btnAñadirArticulo.BackColor = System.Drawing.Color.White
        Me.btnAñadirArticulo.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirArticulo.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirArticulo.Image = CType(resources.GetObject("btnAñadirArticulo.Image"), System.Drawing.Image)
        Me.btnAñadirArticulo.Location = New System.Drawing.Point(0, 0)
        Me.btnAñadirArticulo.Name = "btnAñadirArticulo"
        Me.btnAñadirArticulo.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirArticulo.TabIndex = 164
        Me.btnAñadirArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnAñadirArticulo, "Añadir Artículo")
        Me.btnAñadirArticulo.UseVisualStyleBackColor = False
        '
        'imgSecciones
        '
        Me.imgSecciones.ImageStream = CType(resources.GetObject("imgSecciones.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSecciones.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSecciones.Images.SetKeyName(0, "")
        Me.imgSecciones.Images.SetKeyName(1, "")
        '
        'AbrirDocumento
        '
        Me.AbrirDocumento.FileName = "Documento"
        '
        'btnBuscarDocumento
        '
        Me.btnBuscarDocumento.Image = CType(resources.GetObject("btnBuscarDocumento.Image"), System.Drawing.Image)
        Me.btnBuscarDocumento.Location = New System.Drawing.Point(733, 46)
        Me.btnBuscarDocumento.Name = "btnBuscarDocumento"
        Me.btnBuscarDocumento.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarDocumento.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.btnBuscarDocumento, "Buscar Documento")
        Me.btnBuscarDocumento.UseVisualStyleBackColor = True
        '
        'btnAñadirDocumento
        '
        Me.btnAñadirDocumento.BackColor = System.Drawing.Color.White
        Me.btnAñadirDocumento.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirDocumento.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirDocumento.Image = CType(resources.GetObject("btnAñadirDocumento.Image"), System.Drawing.Image)
        Me.btnAñadirDocumento.Location = New System.Drawing.Point(763, 46)
        Me.btnAñadirDocumento.Name = "btnAñadirDocumento"
        Me.btnAñadirDocumento.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirDocumento.TabIndex = 209
        Me.btnAñadirDocumento.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAñadirDocumento, "Añadir Documento")
        Me.btnAñadirDocumento.UseVisualStyleBackColor = False
        '
        'btnEliminarDocumento
        '
        Me.btnEliminarDocumento.BackColor = System.Drawing.Color.White
        Me.btnEliminarDocumento.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarDocumento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarDocumento.Image = CType(resources.GetObject("btnEliminarDocumento.Image"), System.Drawing.Image)
        Me.btnEliminarDocumento.Location = New System.Drawing.Point(793, 46)
        Me.btnEliminarDocumento.Name = "btnEliminarDocumento"
        Me.btnEliminarDocumento.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarDocumento.TabIndex = 210
        Me.btnEliminarDocumento.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnEliminarDocumento, "Eliminar Documento")
        Me.btnEliminarDocumento.UseVisualStyleBackColor = False
        '
        'btnVerDocumento
        '
        Me.btnVerDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVerDocumento.BackColor = System.Drawing.Color.White
        Me.btnVerDocumento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerDocumento.Image = CType(resources.GetObject("btnVerDocumento.Image"), System.Drawing.Image)
        Me.btnVerDocumento.Location = New System.Drawing.Point(4, 0)
        Me.btnVerDocumento.Name = "btnVerDocumento"
        Me.btnVerDocumento.Size = New System.Drawing.Size(27, 27)
        Me.btnVerDocumento.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.btnVerDocumento, "Ver Documento")
        Me.btnVerDocumento.UseVisualStyleBackColor = False
        '
        'btnEliminarMateriaPrima
        '
        Me.btnEliminarMateriaPrima.BackColor = System.Drawing.Color.White
        Me.btnEliminarMateriaPrima.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarMateriaPrima.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarMateriaPrima.Image = CType(resources.GetObject("btnEliminarMateriaPrima.Image"), System.Drawing.Image)
        Me.btnEliminarMateriaPrima.Location = New System.Drawing.Point(30, 0)
        Me.btnEliminarMateriaPrima.Name = "btnEliminarMateriaPrima"
        Me.btnEliminarMateriaPrima.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarMateriaPrima.TabIndex = 313
        Me.ToolTip1.SetToolTip(Me.btnEliminarMateriaPrima, "Eliminar Línea")
        Me.btnEliminarMateriaPrima.UseVisualStyleBackColor = False
        '
        'btnBuscarMateriaPrima
        '
        Me.btnBuscarMateriaPrima.BackColor = System.Drawing.Color.White
        Me.btnBuscarMateriaPrima.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMateriaPrima.Image = CType(resources.GetObject("btnBuscarMateriaPrima.Image"), System.Drawing.Image)
        Me.btnBuscarMateriaPrima.Location = New System.Drawing.Point(0, 0)
        Me.btnBuscarMateriaPrima.Name = "btnBuscarMateriaPrima"
        Me.btnBuscarMateriaPrima.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarMateriaPrima.TabIndex = 314
        Me.ToolTip1.SetToolTip(Me.btnBuscarMateriaPrima, "Añadir Materia Prima")
        Me.btnBuscarMateriaPrima.UseVisualStyleBackColor = False
        '
        'btnBuscarProveedor
        '
        Me.btnBuscarProveedor.BackColor = System.Drawing.Color.White
        Me.btnBuscarProveedor.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBuscarProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProveedor.Image = CType(resources.GetObject("btnBuscarProveedor.Image"), System.Drawing.Image)
        Me.btnBuscarProveedor.Location = New System.Drawing.Point(588, 0)
        Me.btnBuscarProveedor.Name = "btnBuscarProveedor"
        Me.btnBuscarProveedor.Size = New System.Drawing.Size(27, 22)
        Me.btnBuscarProveedor.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.btnBuscarProveedor, "Buscar Proveedor")
        Me.btnBuscarProveedor.UseVisualStyleBackColor = False
        '
        'btnQuitarProveedor
        '
        Me.btnQuitarProveedor.BackColor = System.Drawing.Color.White
        Me.btnQuitarProveedor.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnQuitarProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarProveedor.Image = CType(resources.GetObject("btnQuitarProveedor.Image"), System.Drawing.Image)
        Me.btnQuitarProveedor.Location = New System.Drawing.Point(561, 0)
        Me.btnQuitarProveedor.Name = "btnQuitarProveedor"
        Me.btnQuitarProveedor.Size = New System.Drawing.Size(27, 22)
        Me.btnQuitarProveedor.TabIndex = 265
        Me.ToolTip1.SetToolTip(Me.btnQuitarProveedor, "Eliminar Asignación")
        Me.btnQuitarProveedor.UseVisualStyleBackColor = False
        '
        'btnEliminarNivelSaldo
        '
        Me.btnEliminarNivelSaldo.BackColor = System.Drawing.Color.White
        Me.btnEliminarNivelSaldo.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarNivelSaldo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarNivelSaldo.Image = CType(resources.GetObject("btnEliminarNivelSaldo.Image"), System.Drawing.Image)
        Me.btnEliminarNivelSaldo.Location = New System.Drawing.Point(30, 0)
        Me.btnEliminarNivelSaldo.Name = "btnEliminarNivelSaldo"
        Me.btnEliminarNivelSaldo.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarNivelSaldo.TabIndex = 315
        Me.ToolTip1.SetToolTip(Me.btnEliminarNivelSaldo, "Eliminar Nivel de Saldo")
        Me.btnEliminarNivelSaldo.UseVisualStyleBackColor = False
        '
        'btnAñadirNivelSaldo
        '
        Me.btnAñadirNivelSaldo.BackColor = System.Drawing.Color.White
        Me.btnAñadirNivelSaldo.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirNivelSaldo.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirNivelSaldo.Image = CType(resources.GetObject("btnAñadirNivelSaldo.Image"), System.Drawing.Image)
        Me.btnAñadirNivelSaldo.Location = New System.Drawing.Point(0, 0)
        Me.btnAñadirNivelSaldo.Name = "btnAñadirNivelSaldo"
        Me.btnAñadirNivelSaldo.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirNivelSaldo.TabIndex = 316
        Me.btnAñadirNivelSaldo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnAñadirNivelSaldo, "Añadir Nivel de Saldo")
        Me.btnAñadirNivelSaldo.UseVisualStyleBackColor = False
        '
        'btnBuscarMaquina
        '
        Me.btnBuscarMaquina.BackColor = System.Drawing.Color.White
        Me.btnBuscarMaquina.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMaquina.Image = CType(resources.GetObject("btnBuscarMaquina.Image"), System.Drawing.Image)
        Me.btnBuscarMaquina.Location = New System.Drawing.Point(0, 0)
        Me.btnBuscarMaquina.Name = "btnBuscarMaquina"
        Me.btnBuscarMaquina.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarMaquina.TabIndex = 314
        Me.ToolTip1.SetToolTip(Me.btnBuscarMaquina, "Añadir Máquina")
        Me.btnBuscarMaquina.UseVisualStyleBackColor = False
        '
        'btnEliminarMaquina
        '
        Me.btnEliminarMaquina.BackColor = System.Drawing.Color.White
        Me.btnEliminarMaquina.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarMaquina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarMaquina.Image = CType(resources.GetObject("btnEliminarMaquina.Image"), System.Drawing.Image)
        Me.btnEliminarMaquina.Location = New System.Drawing.Point(30, 0)
        Me.btnEliminarMaquina.Name = "btnEliminarMaquina"
        Me.btnEliminarMaquina.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarMaquina.TabIndex = 313
        Me.ToolTip1.SetToolTip(Me.btnEliminarMaquina, "Eliminar Máquina")
        Me.btnEliminarMaquina.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 179)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(617, 577)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Artículos"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.dgArticulos)
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(3, 17)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(611, 557)
        Me.Panel8.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(617, 179)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(10, 577)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'tpDocumentacion
        '
        Me.tpDocumentacion.Controls.Add(Me.Label4)
        Me.tpDocumentacion.Controls.Add(Me.Panel29)
        Me.tpDocumentacion.Controls.Add(Me.dgDocumentacion)
        Me.tpDocumentacion.Controls.Add(Me.txtObservaciones)
        Me.tpDocumentacion.Controls.Add(Me.GroupBox2)
        Me.tpDocumentacion.Location = New System.Drawing.Point(4, 23)
        Me.tpDocumentacion.Name = "tpDocumentacion"
        Me.tpDocumentacion.Size = New System.Drawing.Size(737, 575)
        Me.tpDocumentacion.TabIndex = 10
        Me.tpDocumentacion.Text = "Documentación"
        Me.tpDocumentacion.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(407, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 183
        Me.Label4.Text = "Observaciones:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.btnVerDocumento)
        Me.Panel29.Location = New System.Drawing.Point(672, 135)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(36, 448)
        Me.Panel29.TabIndex = 314
        Me.Panel29.Visible = False
        '
        'dgDocumentacion
        '
        Me.dgDocumentacion.AllowUserToAddRows = False
        Me.dgDocumentacion.AllowUserToOrderColumns = True
        Me.dgDocumentacion.BackgroundColor = System.Drawing.Color.White
        Me.dgDocumentacion.ColumnHeadersHeight = 21
        Me.dgDocumentacion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgDocumentacion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNombreDocumentacion, Me.cDescripcionDocumentacion})
        Me.dgDocumentacion.Location = New System.Drawing.Point(23, 107)
        Me.dgDocumentacion.Name = "dgDocumentacion"
        Me.dgDocumentacion.ReadOnly = True
        Me.dgDocumentacion.RowHeadersWidth = 43
        Me.dgDocumentacion.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgDocumentacion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDocumentacion.Size = New System.Drawing.Size(367, 175)
        Me.dgDocumentacion.TabIndex = 313
        Me.dgDocumentacion.Visible = False
        '
        'cNombreDocumentacion
        '
        Me.cNombreDocumentacion.HeaderText = "Nombre"
        Me.cNombreDocumentacion.Name = "cNombreDocumentacion"
        Me.cNombreDocumentacion.ReadOnly = True
        Me.cNombreDocumentacion.Width = 200
        '
        'cDescripcionDocumentacion
        '
        Me.cDescripcionDocumentacion.HeaderText = "Descripción"
        Me.cDescripcionDocumentacion.MaxInputLength = 50
        Me.cDescripcionDocumentacion.Name = "cDescripcionDocumentacion"
        Me.cDescripcionDocumentacion.ReadOnly = True
        Me.cDescripcionDocumentacion.Width = 600
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(410, 199)
        Me.txtObservaciones.Margin = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(217, 49)
        Me.txtObservaciones.TabIndex = 1
        Me.txtObservaciones.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnEliminarDocumento)
        Me.GroupBox2.Controls.Add(Me.btnAñadirDocumento)
        Me.GroupBox2.Controls.Add(Me.btnBuscarDocumento)
        Me.GroupBox2.Controls.Add(Me.txtDescripcionDocumento)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtPathDocumento)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(41, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1240, 83)
        Me.GroupBox2.TabIndex = 210
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Documentacion Asociada"
        Me.GroupBox2.Visible = False
        '
        'txtDescripcionDocumento
        '
        Me.txtDescripcionDocumento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionDocumento.Location = New System.Drawing.Point(106, 25)
        Me.txtDescripcionDocumento.MaxLength = 100
        Me.txtDescripcionDocumento.Name = "txtDescripcionDocumento"
        Me.txtDescripcionDocumento.Size = New System.Drawing.Size(621, 21)
        Me.txtDescripcionDocumento.TabIndex = 204
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 15)
        Me.Label7.TabIndex = 205
        Me.Label7.Text = "Descripción:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(45, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 199
        Me.Label8.Text = "Archivo:"
        '
        'txtPathDocumento
        '
        Me.txtPathDocumento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathDocumento.Location = New System.Drawing.Point(106, 50)
        Me.txtPathDocumento.Name = "txtPathDocumento"
        Me.txtPathDocumento.ReadOnly = True
        Me.txtPathDocumento.Size = New System.Drawing.Size(621, 21)
        Me.txtPathDocumento.TabIndex = 200
        '
        'tpMateriasPrimas
        '
        Me.tpMateriasPrimas.Controls.Add(Me.dgMateriasPrimasArticulos)
        Me.tpMateriasPrimas.Controls.Add(Me.Panel2)
        Me.tpMateriasPrimas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpMateriasPrimas.Location = New System.Drawing.Point(4, 23)
        Me.tpMateriasPrimas.Name = "tpMateriasPrimas"
        Me.tpMateriasPrimas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMateriasPrimas.Size = New System.Drawing.Size(737, 550)
        Me.tpMateriasPrimas.TabIndex = 1
        Me.tpMateriasPrimas.Text = "Materias Primas"
        Me.tpMateriasPrimas.UseVisualStyleBackColor = True
        '
        'dgMateriasPrimasArticulos
        '
        Me.dgMateriasPrimasArticulos.AllowUserToAddRows = False
        Me.dgMateriasPrimasArticulos.AllowUserToOrderColumns = True
        Me.dgMateriasPrimasArticulos.BackgroundColor = System.Drawing.Color.White
        Me.dgMateriasPrimasArticulos.ColumnHeadersHeight = 35
        Me.dgMateriasPrimasArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMateriasPrimasArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMateriaPrimaMPA, Me.cReferenciaMPA, Me.cMateriaPrimaMPA, Me.cColorMPA, Me.cUnidadMPA, Me.cCantidadNecesarioaMPA, Me.cCantidadRealMPA, Me.cConsumoAutomatico, Me.cControlarLotesMP})
        Me.dgMateriasPrimasArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMateriasPrimasArticulos.Location = New System.Drawing.Point(3, 35)
        Me.dgMateriasPrimasArticulos.MultiSelect = False
        Me.dgMateriasPrimasArticulos.Name = "dgMateriasPrimasArticulos"
        Me.dgMateriasPrimasArticulos.RowHeadersWidth = 43
        Me.dgMateriasPrimasArticulos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgMateriasPrimasArticulos.Size = New System.Drawing.Size(731, 512)
        Me.dgMateriasPrimasArticulos.TabIndex = 311
        '
        'cNMateriaPrimaMPA
        '
        Me.cNMateriaPrimaMPA.HeaderText = "NMateriaPrima"
        Me.cNMateriaPrimaMPA.Name = "cNMateriaPrimaMPA"
        Me.cNMateriaPrimaMPA.Visible = False
        '
        'cReferenciaMPA
        '
        Me.cReferenciaMPA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LightYellow
        Me.cReferenciaMPA.DefaultCellStyle = DataGridViewCellStyle12
        Me.cReferenciaMPA.HeaderText = "Referencia"
        Me.cReferenciaMPA.MaxInputLength = 50
        Me.cReferenciaMPA.Name = "cReferenciaMPA"
        Me.cReferenciaMPA.ReadOnly = True
        Me.cReferenciaMPA.Width = 93
        '
        'cMateriaPrimaMPA
        '
        Me.cMateriaPrimaMPA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightYellow
        Me.cMateriaPrimaMPA.DefaultCellStyle = DataGridViewCellStyle13
        Me.cMateriaPrimaMPA.HeaderText = "Materia Prima"
        Me.cMateriaPrimaMPA.MaxInputLength = 100
        Me.cMateriaPrimaMPA.Name = "cMateriaPrimaMPA"
        Me.cMateriaPrimaMPA.ReadOnly = True
        Me.cMateriaPrimaMPA.Width = 102
        '
        'cColorMPA
        '
        Me.cColorMPA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cColorMPA.HeaderText = "Color"
        Me.cColorMPA.Name = "cColorMPA"
        Me.cColorMPA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cColorMPA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cColorMPA.Width = 63
        '
        'cUnidadMPA
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightYellow
        Me.cUnidadMPA.DefaultCellStyle = DataGridViewCellStyle14
        Me.cUnidadMPA.HeaderText = "Medida"
        Me.cUnidadMPA.Name = "cUnidadMPA"
        Me.cUnidadMPA.ReadOnly = True
        Me.cUnidadMPA.Width = 60
        '
        'cCantidadNecesarioaMPA
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadNecesarioaMPA.DefaultCellStyle = DataGridViewCellStyle15
        Me.cCantidadNecesarioaMPA.HeaderText = "Cant. Necesaria"
        Me.cCantidadNecesarioaMPA.Name = "cCantidadNecesarioaMPA"
        Me.cCantidadNecesarioaMPA.Width = 70
        '
        'cCantidadRealMPA
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.LightYellow
        Me.cCantidadRealMPA.DefaultCellStyle = DataGridViewCellStyle16
        Me.cCantidadRealMPA.HeaderText = "Cant. Real"
        Me.cCantidadRealMPA.Name = "cCantidadRealMPA"
        Me.cCantidadRealMPA.ReadOnly = True
        Me.cCantidadRealMPA.Width = 70
        '
        'cConsumoAutomatico
        '
        Me.cConsumoAutomatico.HeaderText = "Consum. Automát."
        Me.cConsumoAutomatico.Name = "cConsumoAutomatico"
        Me.cConsumoAutomatico.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cConsumoAutomatico.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cConsumoAutomatico.Width = 60
        '
        'cControlarLotesMP
        '
        Me.cControlarLotesMP.HeaderText = "Control Lotes"
        Me.cControlarLotesMP.Name = "cControlarLotesMP"
        Me.cControlarLotesMP.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cControlarLotesMP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cControlarLotesMP.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.btnBuscarMateriaPrima)
        Me.Panel2.Controls.Add(Me.btnEliminarMateriaPrima)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(731, 32)
        Me.Panel2.TabIndex = 312
        '
        'tpProcesos
        '
        Me.tpProcesos.Controls.Add(Me.gbDetalleProceso)
        Me.tpProcesos.Controls.Add(Me.dgFasesProceso)
        Me.tpProcesos.Controls.Add(Me.Splitter2)
        Me.tpProcesos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpProcesos.Location = New System.Drawing.Point(4, 23)
        Me.tpProcesos.Name = "tpProcesos"
        Me.tpProcesos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProcesos.Size = New System.Drawing.Size(737, 575)
        Me.tpProcesos.TabIndex = 6
        Me.tpProcesos.Text = "Control Procesos"
        Me.tpProcesos.UseVisualStyleBackColor = True
        '
        'gbDetalleProceso
        '
        Me.gbDetalleProceso.Controls.Add(Me.TabControl2)
        Me.gbDetalleProceso.Controls.Add(Me.TableLayoutPanel2)
        Me.gbDetalleProceso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDetalleProceso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDetalleProceso.Location = New System.Drawing.Point(3, 185)
        Me.gbDetalleProceso.Name = "gbDetalleProceso"
        Me.gbDetalleProceso.Size = New System.Drawing.Size(731, 387)
        Me.gbDetalleProceso.TabIndex = 313
        Me.gbDetalleProceso.TabStop = False
        Me.gbDetalleProceso.Text = "Detalle de Proceso"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tpParametros)
        Me.TabControl2.Controls.Add(Me.tpMaquinas)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 49)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(725, 335)
        Me.TabControl2.TabIndex = 316
        '
        'tpParametros
        '
        Me.tpParametros.Controls.Add(Me.dgParametros)
        Me.tpParametros.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpParametros.Location = New System.Drawing.Point(4, 22)
        Me.tpParametros.Name = "tpParametros"
        Me.tpParametros.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParametros.Size = New System.Drawing.Size(717, 309)
        Me.tpParametros.TabIndex = 0
        Me.tpParametros.Text = "Parámetros"
        Me.tpParametros.UseVisualStyleBackColor = True
        '
        'dgParametros
        '
        Me.dgParametros.AllowUserToAddRows = False
        Me.dgParametros.AllowUserToDeleteRows = False
        Me.dgParametros.AllowUserToOrderColumns = True
        Me.dgParametros.BackgroundColor = System.Drawing.Color.White
        Me.dgParametros.ColumnHeadersHeight = 35
        Me.dgParametros.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgParametros.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cParametro, Me.cRequerido, Me.cValor, Me.cUnidadMedida, Me.cValorMinimo, Me.cValorMaximo})
        Me.dgParametros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgParametros.Location = New System.Drawing.Point(3, 3)
        Me.dgParametros.MultiSelect = False
        Me.dgParametros.Name = "dgParametros"
        Me.dgParametros.RowHeadersWidth = 43
        Me.dgParametros.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgParametros.Size = New System.Drawing.Size(711, 303)
        Me.dgParametros.TabIndex = 313
        '
        'cParametro
        '
        Me.cParametro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.LightYellow
        Me.cParametro.DefaultCellStyle = DataGridViewCellStyle17
        Me.cParametro.HeaderText = "Parámetro"
        Me.cParametro.Name = "cParametro"
        Me.cParametro.ReadOnly = True
        '
        'cRequerido
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.LightYellow
        DataGridViewCellStyle18.NullValue = False
        Me.cRequerido.DefaultCellStyle = DataGridViewCellStyle18
        Me.cRequerido.HeaderText = "Requerido"
        Me.cRequerido.Name = "cRequerido"
        Me.cRequerido.ReadOnly = True
        Me.cRequerido.Width = 70
        '
        'cValor
        '
        Me.cValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cValor.HeaderText = "Valor"
        Me.cValor.Name = "cValor"
        Me.cValor.Width = 62
        '
        'cUnidadMedida
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.LightYellow
        Me.cUnidadMedida.DefaultCellStyle = DataGridViewCellStyle19
        Me.cUnidadMedida.HeaderText = "Medida"
        Me.cUnidadMedida.Name = "cUnidadMedida"
        Me.cUnidadMedida.ReadOnly = True
        Me.cUnidadMedida.Width = 50
        '
        'cValorMinimo
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.LightYellow
        Me.cValorMinimo.DefaultCellStyle = DataGridViewCellStyle20
        Me.cValorMinimo.HeaderText = "Valor Mínimo"
        Me.cValorMinimo.Name = "cValorMinimo"
        Me.cValorMinimo.ReadOnly = True
        Me.cValorMinimo.Width = 75
        '
        'cValorMaximo
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.LightYellow
        Me.cValorMaximo.DefaultCellStyle = DataGridViewCellStyle21
        Me.cValorMaximo.HeaderText = "Valor Máximo"
        Me.cValorMaximo.Name = "cValorMaximo"
        Me.cValorMaximo.ReadOnly = True
        Me.cValorMaximo.Width = 75
        '
        'tpMaquinas
        '
        Me.tpMaquinas.Controls.Add(Me.dgMaquinas)
        Me.tpMaquinas.Controls.Add(Me.Panel10)
        Me.tpMaquinas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpMaquinas.Location = New System.Drawing.Point(4, 22)
        Me.tpMaquinas.Name = "tpMaquinas"
        Me.tpMaquinas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMaquinas.Size = New System.Drawing.Size(717, 309)
        Me.tpMaquinas.TabIndex = 1
        Me.tpMaquinas.Text = "Máquinas"
        Me.tpMaquinas.UseVisualStyleBackColor = True
        '
        'dgMaquinas
        '
        Me.dgMaquinas.AllowUserToAddRows = False
        Me.dgMaquinas.AllowUserToDeleteRows = False
        Me.dgMaquinas.AllowUserToOrderColumns = True
        Me.dgMaquinas.BackgroundColor = System.Drawing.Color.White
        Me.dgMaquinas.ColumnHeadersHeight = 35
        Me.dgMaquinas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMaquinas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMaquina, Me.cMaquina, Me.cCantidadMolde})
        Me.dgMaquinas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMaquinas.Location = New System.Drawing.Point(3, 35)
        Me.dgMaquinas.MultiSelect = False
        Me.dgMaquinas.Name = "dgMaquinas"
        Me.dgMaquinas.ReadOnly = True
        Me.dgMaquinas.RowHeadersWidth = 43
        Me.dgMaquinas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgMaquinas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMaquinas.Size = New System.Drawing.Size(711, 271)
        Me.dgMaquinas.TabIndex = 312
        '
        'cNMaquina
        '
        Me.cNMaquina.HeaderText = "NMaquina"
        Me.cNMaquina.Name = "cNMaquina"
        Me.cNMaquina.ReadOnly = True
        Me.cNMaquina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNMaquina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNMaquina.Visible = False
        Me.cNMaquina.Width = 30
        '
        'cMaquina
        '
        Me.cMaquina.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cMaquina.HeaderText = "Máquina"
        Me.cMaquina.Name = "cMaquina"
        Me.cMaquina.ReadOnly = True
        '
        'cCantidadMolde
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadMolde.DefaultCellStyle = DataGridViewCellStyle22
        Me.cCantidadMolde.HeaderText = "Uds./Molde"
        Me.cCantidadMolde.Name = "cCantidadMolde"
        Me.cCantidadMolde.ReadOnly = True
        Me.cCantidadMolde.Width = 75
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.btnBuscarMaquina)
        Me.Panel10.Controls.Add(Me.btnEliminarMaquina)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(711, 32)
        Me.Panel10.TabIndex = 313
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(725, 32)
        Me.TableLayoutPanel2.TabIndex = 1
        Me.TableLayoutPanel2.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lbProveedor)
        Me.Panel3.Controls.Add(Me.btnQuitarProveedor)
        Me.Panel3.Controls.Add(Me.btnBuscarProveedor)
        Me.Panel3.Controls.Add(Me.txtNProveedor)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(110, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(615, 22)
        Me.Panel3.TabIndex = 2
        '
        'lbProveedor
        '
        Me.lbProveedor.BackColor = System.Drawing.SystemColors.Info
        Me.lbProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProveedor.Location = New System.Drawing.Point(69, 0)
        Me.lbProveedor.Margin = New System.Windows.Forms.Padding(0)
        Me.lbProveedor.Name = "lbProveedor"
        Me.lbProveedor.Size = New System.Drawing.Size(492, 22)
        Me.lbProveedor.TabIndex = 266
        Me.lbProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNProveedor
        '
        Me.txtNProveedor.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtNProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNProveedor.Location = New System.Drawing.Point(0, 0)
        Me.txtNProveedor.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNProveedor.MaxLength = 6
        Me.txtNProveedor.Name = "txtNProveedor"
        Me.txtNProveedor.Size = New System.Drawing.Size(69, 21)
        Me.txtNProveedor.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(36, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 25)
        Me.Label12.TabIndex = 185
        Me.Label12.Text = "Proveedor:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgFasesProceso
        '
        Me.dgFasesProceso.AllowUserToAddRows = False
        Me.dgFasesProceso.AllowUserToDeleteRows = False
        Me.dgFasesProceso.BackgroundColor = System.Drawing.Color.White
        Me.dgFasesProceso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFasesProceso.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNFilaArticulo, Me.cEstadoProceso, Me.cTipoProceso, Me.cCreacion, Me.cValidacion, Me.cEnvase1, Me.cModEnvase1, Me.cEnvase2, Me.cModEnvase2, Me.cEnvase3, Me.cModEnvase3, Me.cFinalizacion, Me.cEtiquetado, Me.cProveedor, Me.cObservacionesProveedor, Me.cConexionMaquinas, Me.cEspecificarUnidadesMolde, Me.cOcultarNivelesSaldo, Me.cEspecificarMotivoSaldo})
        Me.dgFasesProceso.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgFasesProceso.Location = New System.Drawing.Point(3, 13)
        Me.dgFasesProceso.MultiSelect = False
        Me.dgFasesProceso.Name = "dgFasesProceso"
        Me.dgFasesProceso.RowHeadersWidth = 43
        Me.dgFasesProceso.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgFasesProceso.Size = New System.Drawing.Size(731, 172)
        Me.dgFasesProceso.TabIndex = 312
        '
        'cNFilaArticulo
        '
        Me.cNFilaArticulo.HeaderText = "NFilaArticulo"
        Me.cNFilaArticulo.Name = "cNFilaArticulo"
        Me.cNFilaArticulo.Visible = False
        '
        'cEstadoProceso
        '
        Me.cEstadoProceso.HeaderText = "Estado"
        Me.cEstadoProceso.Name = "cEstadoProceso"
        Me.cEstadoProceso.Visible = False
        '
        'cTipoProceso
        '
        Me.cTipoProceso.HeaderText = "Tipo Proceso"
        Me.cTipoProceso.Name = "cTipoProceso"
        Me.cTipoProceso.ReadOnly = True
        Me.cTipoProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTipoProceso.Width = 65
        '
        'cCreacion
        '
        Me.cCreacion.HeaderText = "Creación"
        Me.cCreacion.Name = "cCreacion"
        Me.cCreacion.Width = 65
        '
        'cValidacion
        '
        Me.cValidacion.HeaderText = "Validación"
        Me.cValidacion.Name = "cValidacion"
        Me.cValidacion.Width = 70
        '
        'cEnvase1
        '
        Me.cEnvase1.HeaderText = "Envase 1:"
        Me.cEnvase1.Name = "cEnvase1"
        Me.cEnvase1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEnvase1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cEnvase1.Width = 70
        '
        'cModEnvase1
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.NullValue = "..."
        Me.cModEnvase1.DefaultCellStyle = DataGridViewCellStyle23
        Me.cModEnvase1.HeaderText = ""
        Me.cModEnvase1.Name = "cModEnvase1"
        Me.cModEnvase1.Text = "..."
        Me.cModEnvase1.Width = 35
        '
        'cEnvase2
        '
        Me.cEnvase2.HeaderText = "Envase 2:"
        Me.cEnvase2.Name = "cEnvase2"
        Me.cEnvase2.Width = 70
        '
        'cModEnvase2
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.NullValue = "..."
        Me.cModEnvase2.DefaultCellStyle = DataGridViewCellStyle24
        Me.cModEnvase2.HeaderText = ""
        Me.cModEnvase2.Name = "cModEnvase2"
        Me.cModEnvase2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cModEnvase2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cModEnvase2.Text = "..."
        Me.cModEnvase2.Width = 35
        '
        'cEnvase3
        '
        Me.cEnvase3.HeaderText = "Envase 3:"
        Me.cEnvase3.Name = "cEnvase3"
        Me.cEnvase3.Width = 70
        '
        'cModEnvase3
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.NullValue = "..."
        Me.cModEnvase3.DefaultCellStyle = DataGridViewCellStyle25
        Me.cModEnvase3.HeaderText = ""
        Me.cModEnvase3.Name = "cModEnvase3"
        Me.cModEnvase3.Text = "..."
        Me.cModEnvase3.Width = 35
        '
        'cFinalizacion
        '
        Me.cFinalizacion.HeaderText = "Finalizac."
        Me.cFinalizacion.Name = "cFinalizacion"
        Me.cFinalizacion.Width = 70
        '
        'cEtiquetado
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.NullValue = "..."
        Me.cEtiquetado.DefaultCellStyle = DataGridViewCellStyle26
        Me.cEtiquetado.HeaderText = "Etiquetado"
        Me.cEtiquetado.Name = "cEtiquetado"
        Me.cEtiquetado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cEtiquetado.Text = "..."
        Me.cEtiquetado.Width = 70
        '
        'cProveedor
        '
        Me.cProveedor.HeaderText = "Proveedor"
        Me.cProveedor.Name = "cProveedor"
        Me.cProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cProveedor.Visible = False
        '
        'cObservacionesProveedor
        '
        Me.cObservacionesProveedor.HeaderText = "ObservacionesProveedor"
        Me.cObservacionesProveedor.Name = "cObservacionesProveedor"
        Me.cObservacionesProveedor.Visible = False
        '
        'cConexionMaquinas
        '
        Me.cConexionMaquinas.HeaderText = "Conexión Máquinas"
        Me.cConexionMaquinas.Name = "cConexionMaquinas"
        Me.cConexionMaquinas.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cConexionMaquinas.Visible = False
        Me.cConexionMaquinas.Width = 70
        '
        'cEspecificarUnidadesMolde
        '
        Me.cEspecificarUnidadesMolde.HeaderText = "Especificar Unidades Molde"
        Me.cEspecificarUnidadesMolde.Name = "cEspecificarUnidadesMolde"
        Me.cEspecificarUnidadesMolde.Visible = False
        '
        'cOcultarNivelesSaldo
        '
        Me.cOcultarNivelesSaldo.HeaderText = "Ocultar Niveles Saldo"
        Me.cOcultarNivelesSaldo.Name = "cOcultarNivelesSaldo"
        Me.cOcultarNivelesSaldo.ReadOnly = True
        Me.cOcultarNivelesSaldo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cOcultarNivelesSaldo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cOcultarNivelesSaldo.Visible = False
        '
        'cEspecificarMotivoSaldo
        '
        Me.cEspecificarMotivoSaldo.HeaderText = "Especificar Motivo Saldo"
        Me.cEspecificarMotivoSaldo.Name = "cEspecificarMotivoSaldo"
        Me.cEspecificarMotivoSaldo.Visible = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(3, 3)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(731, 10)
        Me.Splitter2.TabIndex = 314
        Me.Splitter2.TabStop = False
        '
        'tpNivelesSaldo
        '
        Me.tpNivelesSaldo.Controls.Add(Me.dgNivelesSaldo)
        Me.tpNivelesSaldo.Controls.Add(Me.Panel7)
        Me.tpNivelesSaldo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpNivelesSaldo.Location = New System.Drawing.Point(4, 23)
        Me.tpNivelesSaldo.Name = "tpNivelesSaldo"
        Me.tpNivelesSaldo.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNivelesSaldo.Size = New System.Drawing.Size(737, 575)
        Me.tpNivelesSaldo.TabIndex = 7
        Me.tpNivelesSaldo.Text = "Niveles de Saldo"
        Me.tpNivelesSaldo.UseVisualStyleBackColor = True
        '
        'dgNivelesSaldo
        '
        Me.dgNivelesSaldo.AllowUserToAddRows = False
        Me.dgNivelesSaldo.AllowUserToOrderColumns = True
        Me.dgNivelesSaldo.BackgroundColor = System.Drawing.Color.White
        Me.dgNivelesSaldo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNivelesSaldo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivelSaldo, Me.cReferenciaNivelesSaldo, Me.cArticuloNivelesSaldo, Me.cColorNivelesSaldo, Me.cTallaNivelesSaldo})
        Me.dgNivelesSaldo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNivelesSaldo.Location = New System.Drawing.Point(3, 35)
        Me.dgNivelesSaldo.MultiSelect = False
        Me.dgNivelesSaldo.Name = "dgNivelesSaldo"
        Me.dgNivelesSaldo.ReadOnly = True
        Me.dgNivelesSaldo.RowHeadersWidth = 43
        Me.dgNivelesSaldo.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgNivelesSaldo.Size = New System.Drawing.Size(731, 537)
        Me.dgNivelesSaldo.TabIndex = 7
        '
        'cNivelSaldo
        '
        Me.cNivelSaldo.HeaderText = "Estado"
        Me.cNivelSaldo.Name = "cNivelSaldo"
        Me.cNivelSaldo.ReadOnly = True
        Me.cNivelSaldo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNivelSaldo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNivelSaldo.Width = 150
        '
        'cReferenciaNivelesSaldo
        '
        Me.cReferenciaNivelesSaldo.HeaderText = "Referencia"
        Me.cReferenciaNivelesSaldo.MaxInputLength = 50
        Me.cReferenciaNivelesSaldo.Name = "cReferenciaNivelesSaldo"
        Me.cReferenciaNivelesSaldo.ReadOnly = True
        Me.cReferenciaNivelesSaldo.Width = 85
        '
        'cArticuloNivelesSaldo
        '
        Me.cArticuloNivelesSaldo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        Me.cArticuloNivelesSaldo.DefaultCellStyle = DataGridViewCellStyle27
        Me.cArticuloNivelesSaldo.HeaderText = "Artículo"
        Me.cArticuloNivelesSaldo.MaxInputLength = 100
        Me.cArticuloNivelesSaldo.Name = "cArticuloNivelesSaldo"
        Me.cArticuloNivelesSaldo.ReadOnly = True
        '
        'cColorNivelesSaldo
        '
        Me.cColorNivelesSaldo.HeaderText = "Color"
        Me.cColorNivelesSaldo.MaxInputLength = 10
        Me.cColorNivelesSaldo.Name = "cColorNivelesSaldo"
        Me.cColorNivelesSaldo.ReadOnly = True
        Me.cColorNivelesSaldo.Width = 80
        '
        'cTallaNivelesSaldo
        '
        Me.cTallaNivelesSaldo.HeaderText = "Talla"
        Me.cTallaNivelesSaldo.MaxInputLength = 10
        Me.cTallaNivelesSaldo.Name = "cTallaNivelesSaldo"
        Me.cTallaNivelesSaldo.ReadOnly = True
        Me.cTallaNivelesSaldo.Width = 82
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.btnAñadirNivelSaldo)
        Me.Panel7.Controls.Add(Me.btnEliminarNivelSaldo)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(731, 32)
        Me.Panel7.TabIndex = 313
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpNivelesSaldo)
        Me.TabControl1.Controls.Add(Me.tpProcesos)
        Me.TabControl1.Controls.Add(Me.tpMateriasPrimas)
        Me.TabControl1.Controls.Add(Me.tpDocumentacion)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(627, 179)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(745, 577)
        Me.TabControl1.TabIndex = 6
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn1.HeaderText = "Ref."
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn2.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn3.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 65
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn4.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 65
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cantidad Solicitada"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 65
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn6.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn7.HeaderText = "CantidadMedida"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 65
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cantidad Producir"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 12
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 65
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cantidad Producida"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 65
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn10.HeaderText = "Plantilla Producción"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn11.HeaderText = "MateriasPrimas"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn12.HeaderText = "NivelesSaldo"
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 150
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Nivel Saldo"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 150
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn14.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn14.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn15.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn15.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 65
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn17.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn17.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn18.HeaderText = "NNivel"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn19.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn20.HeaderText = "Ptes. Entregar"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn21.HeaderText = "Entegadas"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn22.HeaderText = "Recibidas"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 75
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn23.HeaderText = "NMateriaPrima"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn24.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn25.HeaderText = "Materia Prima"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn26.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 110
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 60
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn28.HeaderText = "Cant. Enviada"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 65
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn29.HeaderText = "Cant. Recibida"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Visible = False
        Me.DataGridViewTextBoxColumn29.Width = 65
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn30.HeaderText = "NFilaArticulo"
        Me.DataGridViewTextBoxColumn30.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn31.HeaderText = "Tipo Proceso"
        Me.DataGridViewTextBoxColumn31.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn32.HeaderText = "Proveedor"
        Me.DataGridViewTextBoxColumn32.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn33.HeaderText = "ObservacionesProveedor"
        Me.DataGridViewTextBoxColumn33.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn34.HeaderText = "NMateriaPrima"
        Me.DataGridViewTextBoxColumn34.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn35.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn35.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 70
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "ID"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn36.HeaderText = "Materia Prima"
        Me.DataGridViewTextBoxColumn36.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Estado"
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.LightYellow
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn37.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn37.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn38.HeaderText = "Cant. Necesaria"
        Me.DataGridViewTextBoxColumn38.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn38.Width = 70
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Fecha"
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn39.HeaderText = "Cant. Real"
        Me.DataGridViewTextBoxColumn39.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn39.Width = 70
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "ID"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle64
        Me.DataGridViewTextBoxColumn40.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn40.Width = 46
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Estado"
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle65
        Me.DataGridViewTextBoxColumn41.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn41.Width = 120
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle66.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle66
        Me.DataGridViewTextBoxColumn42.HeaderText = "Fecha Creación"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn42.Width = 120
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "Fecha"
        DataGridViewCellStyle67.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn43.HeaderText = "Fecha Validación"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn43.Width = 120
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "FechaFinalizacion"
        DataGridViewCellStyle68.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridViewTextBoxColumn44.HeaderText = "Fecha Finalización"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn44.Width = 120
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Envase1"
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn45.HeaderText = "Envase 1"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn45.Width = 78
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Envase2"
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle70
        Me.DataGridViewTextBoxColumn46.HeaderText = "Envase 2"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn46.Width = 78
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "Envase3"
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn47.HeaderText = "Envase 3"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn47.Width = 78
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "Envase2"
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn48.HeaderText = "Operario Validación"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn48.Width = 160
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "Ubicacion"
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn49.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn50
        '
        DataGridViewCellStyle74.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataGridViewTextBoxColumn50.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn50.Width = 120
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "Ubicacion"
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle75
        Me.DataGridViewTextBoxColumn51.HeaderText = "Ptes. Finalizar"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn51.Width = 120
        '
        'DataGridViewTextBoxColumn52
        '
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle76
        Me.DataGridViewTextBoxColumn52.HeaderText = "Finalizadas"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn52.Width = 90
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle77
        Me.DataGridViewTextBoxColumn53.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn53.Width = 350
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewCellStyle78.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle78
        Me.DataGridViewTextBoxColumn54.HeaderText = "Fecha Entrada"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn54.Width = 120
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewCellStyle79.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle79
        Me.DataGridViewTextBoxColumn55.HeaderText = "Fecha Salida"
        Me.DataGridViewTextBoxColumn55.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn55.Width = 120
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle80
        Me.DataGridViewTextBoxColumn56.HeaderText = "Tiempo"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn56.Width = 90
        '
        'DataGridViewTextBoxColumn57
        '
        DataGridViewCellStyle81.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle81
        Me.DataGridViewTextBoxColumn57.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn57.Width = 350
        '
        'DataGridViewTextBoxColumn58
        '
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn58.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn58.Width = 200
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn59.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn59.Width = 600
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.Width = 200
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn61.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Width = 600
        '
        'cPtesEntregar
        '
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPtesEntregar.DefaultCellStyle = DataGridViewCellStyle83
        Me.cPtesEntregar.HeaderText = "Ptes. Entregar"
        Me.cPtesEntregar.Name = "cPtesEntregar"
        Me.cPtesEntregar.ReadOnly = True
        Me.cPtesEntregar.Width = 75
        '
        'cEntegadas
        '
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cEntegadas.DefaultCellStyle = DataGridViewCellStyle84
        Me.cEntegadas.HeaderText = "Entegadas"
        Me.cEntegadas.Name = "cEntegadas"
        Me.cEntegadas.ReadOnly = True
        Me.cEntegadas.Width = 75
        '
        'cRecibidas
        '
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cRecibidas.DefaultCellStyle = DataGridViewCellStyle85
        Me.cRecibidas.HeaderText = "Recibidas"
        Me.cRecibidas.Name = "cRecibidas"
        Me.cRecibidas.ReadOnly = True
        Me.cRecibidas.Width = 75
        '
        'rbConsumoAgrupado
        '
        Me.rbConsumoAgrupado.AutoSize = True
        Me.rbConsumoAgrupado.Checked = True
        Me.rbConsumoAgrupado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConsumoAgrupado.Location = New System.Drawing.Point(19, 4)
        Me.rbConsumoAgrupado.Name = "rbConsumoAgrupado"
        Me.rbConsumoAgrupado.Size = New System.Drawing.Size(138, 17)
        Me.rbConsumoAgrupado.TabIndex = 315
        Me.rbConsumoAgrupado.TabStop = True
        Me.rbConsumoAgrupado.Text = "Consumo Agrupado"
        Me.rbConsumoAgrupado.UseVisualStyleBackColor = True
        '
        'rbConsumoPorLinea
        '
        Me.rbConsumoPorLinea.AutoSize = True
        Me.rbConsumoPorLinea.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConsumoPorLinea.Location = New System.Drawing.Point(178, 4)
        Me.rbConsumoPorLinea.Name = "rbConsumoPorLinea"
        Me.rbConsumoPorLinea.Size = New System.Drawing.Size(207, 17)
        Me.rbConsumoPorLinea.TabIndex = 316
        Me.rbConsumoPorLinea.Text = "Consumo Por Línea de la Orden"
        Me.rbConsumoPorLinea.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.rbConsumoPorLinea)
        Me.Panel9.Controls.Add(Me.rbConsumoAgrupado)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(143, 100)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1223, 26)
        Me.Panel9.TabIndex = 186
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 26)
        Me.Label5.TabIndex = 187
        Me.Label5.Text = "Consumo Mat. Prima:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDetalleOrdenProduccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1372, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmDetalleOrdenProduccion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Orden de Producción"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.tpDocumentacion.ResumeLayout(False)
        Me.tpDocumentacion.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        CType(Me.dgDocumentacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpMateriasPrimas.ResumeLayout(False)
        CType(Me.dgMateriasPrimasArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.tpProcesos.ResumeLayout(False)
        Me.gbDetalleProceso.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tpParametros.ResumeLayout(False)
        CType(Me.dgParametros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMaquinas.ResumeLayout(False)
        CType(Me.dgMaquinas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgFasesProceso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpNivelesSaldo.ResumeLayout(False)
        CType(Me.dgNivelesSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
