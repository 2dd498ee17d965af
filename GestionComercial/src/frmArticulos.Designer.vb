Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public NArticuloInicial As Integer = 0
    Dim TipoProducto As String = "1"
    Dim dtMedidasArticulo As New dsAplicacion.MedidasArticuloDataTable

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


    'Creates the controls of the window; their properties are set in InitializeComponentPart2 to Part7.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.btnExportar = New System.Windows.Forms.ToolStripButton()
        Me.btnImpCBarras = New System.Windows.Forms.ToolStripButton()
        Me.btnActualizaPrecioCoste = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimirEtiq = New System.Windows.Forms.ToolStripButton()
        Me.lbEtiq = New System.Windows.Forms.ToolStripLabel()
        Me.txtNumEtiq = New System.Windows.Forms.ToolStripTextBox()
        Me.btnImportarArticulos = New System.Windows.Forms.ToolStripButton()
        Me.btnExportarWeb = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminarArticulo = New System.Windows.Forms.Button()
        Me.btnMarcas = New System.Windows.Forms.Button()
        Me.btnCalidades = New System.Windows.Forms.Button()
        Me.btnUbicacionesStock = New System.Windows.Forms.Button()
        Me.btnCategorias = New System.Windows.Forms.Button()
        Me.btnAñadirTallas = New System.Windows.Forms.Button()
        Me.btnEliminarTallas = New System.Windows.Forms.Button()
        Me.btnAñadirColores = New System.Windows.Forms.Button()
        Me.btnEliminarColores = New System.Windows.Forms.Button()
        Me.btnBuscarArticuloComposicion = New System.Windows.Forms.Button()
        Me.btnBuscarMatPrima = New System.Windows.Forms.Button()
        Me.btnAnyadir = New System.Windows.Forms.Button()
        Me.btnEliminarImagen = New System.Windows.Forms.Button()
        Me.btnModificarImagen = New System.Windows.Forms.Button()
        Me.btnImportarVarias = New System.Windows.Forms.Button()
        Me.btnBuscarDocumento = New System.Windows.Forms.Button()
        Me.btnAñadirDocumento = New System.Windows.Forms.Button()
        Me.btnEliminarDocumento = New System.Windows.Forms.Button()
        Me.btnVerDocumento = New System.Windows.Forms.Button()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.btnBuscarProveedor = New System.Windows.Forms.Button()
        Me.btnRelacionarArticulosWebEntreSi = New System.Windows.Forms.Button()
        Me.lbNombre = New System.Windows.Forms.Label()
        Me.lbNArticulo = New System.Windows.Forms.Label()
        Me.btnSiguiente = New System.Windows.Forms.Button()
        Me.btnAnterior = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.pTCode = New System.Windows.Forms.Panel()
        Me.pTemporada = New System.Windows.Forms.Panel()
        Me.btnBuscarTemporada = New System.Windows.Forms.Button()
        Me.lbTemporada = New System.Windows.Forms.Label()
        Me.lbRefTemporada = New System.Windows.Forms.Label()
        Me.pCalidad = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnBuscarCalidad = New System.Windows.Forms.Button()
        Me.lbCalidad = New System.Windows.Forms.Label()
        Me.lbRefCalidad = New System.Windows.Forms.Label()
        Me.pCategoria = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.btnBuscarCategoria = New System.Windows.Forms.Button()
        Me.lbCategoria = New System.Windows.Forms.Label()
        Me.lbRefCategoria = New System.Windows.Forms.Label()
        Me.ckControlLotes = New System.Windows.Forms.CheckBox()
        Me.btnSubFamilias = New System.Windows.Forms.Button()
        Me.lbRefSubFamilia = New System.Windows.Forms.Label()
        Me.btnBuscarSubFamila = New System.Windows.Forms.Button()
        Me.lbSubFamilia = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.tpTallasColores = New System.Windows.Forms.TabPage()
        Me.tpPrecios = New System.Windows.Forms.TabPage()
        Me.tpComposicion = New System.Windows.Forms.TabPage()
        Me.tpMateriasPrimas = New System.Windows.Forms.TabPage()
        Me.tpMedidas = New System.Windows.Forms.TabPage()
        Me.tpEtiquetado = New System.Windows.Forms.TabPage()
        Me.tpImagenes = New System.Windows.Forms.TabPage()
        Me.tpDocumentos = New System.Windows.Forms.TabPage()
        Me.tpFT = New System.Windows.Forms.TabPage()
        Me.tpProduccion = New System.Windows.Forms.TabPage()
        Me.tpCalidad = New System.Windows.Forms.TabPage()
        Me.tpEntradas = New System.Windows.Forms.TabPage()
        Me.tpSalidas = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ckAsignarCodigosEANAuto = New System.Windows.Forms.CheckBox()
        Me.PanelFechaBaja = New System.Windows.Forms.Panel()
        Me.ckAExtinguir = New System.Windows.Forms.CheckBox()
        Me.ckDescatalogado = New System.Windows.Forms.CheckBox()
        Me.lbRefMarca = New System.Windows.Forms.Label()
        Me.lbMarca = New System.Windows.Forms.Label()
        Me.btnBuscarMarca = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnFamilias = New System.Windows.Forms.Button()
        Me.lbRefFamilia = New System.Windows.Forms.Label()
        Me.btnBuscarFamila = New System.Windows.Forms.Button()
        Me.lbFamilia = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtReferencia2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNombreIng = New System.Windows.Forms.TextBox()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.lbFechaBaja = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chImportacion = New System.Windows.Forms.CheckBox()
        Me.lbFechaCreacion = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbColores = New System.Windows.Forms.GroupBox()
        Me.dgColores = New System.Windows.Forms.DataGridView()
        Me.cColorColores = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorInglesColores = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.gbTallas = New System.Windows.Forms.GroupBox()
        Me.dgTallas = New System.Windows.Forms.DataGridView()
        Me.cTallaTallas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTallaInglesTallas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PanelModuloTallasColores = New System.Windows.Forms.Panel()
        Me.PanelTallasColores = New System.Windows.Forms.Panel()
        Me.chTallas = New System.Windows.Forms.CheckBox()
        Me.lbGrupoTallas = New System.Windows.Forms.Label()
        Me.lbGrupoColores = New System.Windows.Forms.Label()
        Me.chColores = New System.Windows.Forms.CheckBox()
        Me.ckTallaColor = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbStockUnico = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbReferencias = New System.Windows.Forms.GroupBox()
        Me.dgReferenciasClientes = New DataGridViewIntro()
        Me.cNClienteRefCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cClienteRefCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaRefCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasRefCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.dgReferenciasProveedores = New GestionComercial.DataGridViewIntro()
        Me.cNProveedorRefPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProveedorRefPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaRefPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasRefPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgStockAlmacenes = New System.Windows.Forms.DataGridView()
        Me.cNAlmacenStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNomAlmacenStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockMinimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.gbCodBarrasArticuloStock = New System.Windows.Forms.GroupBox()
        Me.txtCodBarras = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCodBarras2 = New System.Windows.Forms.TextBox()
        Me.BarraControlStockSinUbicaciones = New System.Windows.Forms.ToolStrip()
        Me.btnAñadirStock = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminarStock = New System.Windows.Forms.ToolStripButton()
        Me.btnModificarStock = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardarStock = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelarStock = New System.Windows.Forms.ToolStripButton()
        Me.gbStockTallasColores = New System.Windows.Forms.GroupBox()
        Me.dgCombinacionesStock = New System.Windows.Forms.DataGridView()
        Me.MenuCombinacionStock = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuModificarDatosCombinacionStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEliminarCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cbAlmacen = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.scPrecios = New System.Windows.Forms.SplitContainer()
        Me.gbEscandallo = New System.Windows.Forms.GroupBox()
        Me.txtCantidadVariosEscandallo = New System.Windows.Forms.TextBox()
        Me.ckEscandalloVarios = New System.Windows.Forms.CheckBox()
        Me.PanelEscandalloUnico = New System.Windows.Forms.Panel()
        Me.pEscandalloVarios = New System.Windows.Forms.Panel()
        Me.dgEscandalloVarios = New System.Windows.Forms.DataGridView()
        Me.cCodEscandalloVarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoEscandalloVarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcionEscandalloVarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPorcentajeEscandalloVarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValorEscandalloVarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadEscandalloVarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubtotalEscandalloVarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.btnCalcularUnico = New System.Windows.Forms.Button()
        Me.btnCalcularVarios = New System.Windows.Forms.Button()
        Me.dgEscandallo = New System.Windows.Forms.DataGridView()
        Me.cCodEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcionEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPorcentajeEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValorEscandallo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadEsc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubtotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbCombinacionEscandallo = New System.Windows.Forms.GroupBox()
        Me.PanelEscandalloCombinacion = New System.Windows.Forms.Panel()
        Me.dgCombinacionesEscandallo = New System.Windows.Forms.DataGridView()
        Me.MenuCombinacionEscandallo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPegarEscandallo = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbPrecioUnico = New System.Windows.Forms.GroupBox()
        Me.dgTarifas = New System.Windows.Forms.DataGridView()
        Me.cNTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNomTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFijarPrecio = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cBeneficioDivisaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBeneficioPorcTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioConIvaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioOfertaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOfertaActivaTarifa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.gbPrecioCosteUnicoPrecios = New System.Windows.Forms.GroupBox()
        Me.txtPrecioCoste = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.gbPreciosCombinaciones = New System.Windows.Forms.GroupBox()
        Me.dgCombinacionesPrecios = New System.Windows.Forms.DataGridView()
        Me.MenuCombinacionPrecios = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuModificarPreciosCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopiarPreciosCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPegarPreciosCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.cbTarifasPrecios = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.gbPlantillaEscandallo = New System.Windows.Forms.GroupBox()
        Me.lbTipoEscandallo = New System.Windows.Forms.Label()
        Me.cbEscandallo = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.gbCosteEscandallo = New System.Windows.Forms.GroupBox()
        Me.txtPrecioCosteMP = New System.Windows.Forms.TextBox()
        Me.btnPrecioUltimasCompras = New System.Windows.Forms.Button()
        Me.txtPrecioCosteEscandallo = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtPrecioUltimasCompras = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.gbDatosGeneralesPrecios = New System.Windows.Forms.GroupBox()
        Me.txtSubventas = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.rbBeneficioPrecio = New System.Windows.Forms.RadioButton()
        Me.rbBeneficioCoste = New System.Windows.Forms.RadioButton()
        Me.rbPrecioTallaColor = New System.Windows.Forms.RadioButton()
        Me.rbPrecioUnico = New System.Windows.Forms.RadioButton()
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.dgConceptos = New System.Windows.Forms.DataGridView()
        Me.cTasa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioTasa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgComposicion = New System.Windows.Forms.DataGridView()
        Me.cNArticuloCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticuloCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTallaCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMedidaCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadMedidaCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCosteCompuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.lbCosteComposicion = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.gbMateriasPrimasUnicas = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.dgMateriasPrimas = New System.Windows.Forms.DataGridView()
        Me.cPorcentajeMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUdMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaMP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNomMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorMateriaPrima = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cCosteMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCosteTMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubTotalMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtCosteTotalMateriasPrimas = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.gbMateriasPrimasCombinaciones = New System.Windows.Forms.GroupBox()
        Me.dgCombinacionesMatPrimas = New System.Windows.Forms.DataGridView()
        Me.MenuCombinacionMateriasPrimas = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuModificarMateriasPrimasCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopiarMateriasPrimasCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPegarMateriasPrimasCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbDatosGeneralesMateriasPrimas = New System.Windows.Forms.GroupBox()
        Me.pMedidaMP = New System.Windows.Forms.Panel()
        Me.ckFijarCantidad = New System.Windows.Forms.CheckBox()
        Me.txtBaseMedida = New System.Windows.Forms.TextBox()
        Me.cbMedida = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.rbMateriasPrimasTallaColor = New System.Windows.Forms.RadioButton()
        Me.rbMateriasPrimasUnicas = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.gbMedidasUnicas = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.dgMedidas = New System.Windows.Forms.DataGridView()
        Me.cNMedida = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cCantidadUnidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUnidadesLector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAltoCubicaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAnchoCubicaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProfundoCUbicaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPeso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbMedidasDefectoMedidas = New System.Windows.Forms.GroupBox()
        Me.cbMedidaProduccion = New System.Windows.Forms.ComboBox()
        Me.lbMedidaProduccion = New System.Windows.Forms.Label()
        Me.cbMedidaArticulo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbMedidaVentas = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbMedidaCompras = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gbMedidasCombinaciones = New System.Windows.Forms.GroupBox()
        Me.dgCombinacionesMedidas = New System.Windows.Forms.DataGridView()
        Me.MenuCombinacionMedidas = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuModificarMedidasCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopiarMedidasCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPegarMedidasCombinacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbDatosGeneralesMedidas = New System.Windows.Forms.GroupBox()
        Me.rbMedidasTallaColor = New System.Windows.Forms.RadioButton()
        Me.rbMedidasUnicas = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.dgUnidades = New System.Windows.Forms.DataGridView()
        Me.cClienteEtiqueta = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cDiseñoEtiquetaUnidad = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNCopiasUnidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.listaImagenes = New System.Windows.Forms.ListView()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader41 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgSecciones = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.TablaDocumentacion = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtDescripcionDocumento = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtPathDocumento = New System.Windows.Forms.TextBox()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.PanelFTCombinacion = New System.Windows.Forms.Panel()
        Me.dgCombinacionesFT = New System.Windows.Forms.DataGridView()
        Me.MenuCombinacionFT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPegarFT = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelFTUnica = New System.Windows.Forms.Panel()
        Me.dgListaColumnas = New System.Windows.Forms.DataGridView()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.pModificarPlantilla = New System.Windows.Forms.Panel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cbPlantillas = New System.Windows.Forms.ComboBox()
        Me.btnDescripciones = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.rbFTCombinacion = New System.Windows.Forms.RadioButton()
        Me.rbFTUnica = New System.Windows.Forms.RadioButton()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.ckModificarPlantilla = New System.Windows.Forms.CheckBox()
        Me.gbEtiquetado = New System.Windows.Forms.GroupBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tpEnvasado1 = New System.Windows.Forms.TabPage()
        Me.dgEnvasado1 = New System.Windows.Forms.DataGridView()
        Me.cDiseñoEtiquetaEnvasado1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNCopiasEnvasado1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpEnvasado2 = New System.Windows.Forms.TabPage()
        Me.dgEnvasado2 = New System.Windows.Forms.DataGridView()
        Me.cDiseñoEtiquetaEnvasado2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNCopiasEnvasado2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpEnvasado3 = New System.Windows.Forms.TabPage()
        Me.dgEnvasado3 = New System.Windows.Forms.DataGridView()
        Me.cDiseñoEtiquetaEnvasado3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cNCopiasEnvasado3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.PanelNivelesSaldoCombinacion = New System.Windows.Forms.Panel()
        Me.dgCombinacionesNivelesSaldo = New System.Windows.Forms.DataGridView()
        Me.PanelNivelesSaldoUnica = New System.Windows.Forms.Panel()
        Me.dgNivelesSaldo = New System.Windows.Forms.DataGridView()
        Me.cNivelSaldo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cReferenciaNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticuloNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTallaNivelesSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rbNivelesSaldoUnica = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.cbPlantillaProduccion = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.PanelCalidadCombinacion = New System.Windows.Forms.Panel()
        Me.dgCombinacionesCalidad = New System.Windows.Forms.DataGridView()
        Me.PanelCalidadUnica = New System.Windows.Forms.Panel()
        Me.dgListaColumnasCalidad = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.pModificarPlantillaCalidad = New System.Windows.Forms.Panel()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.cbPlantillasCalidad = New System.Windows.Forms.ComboBox()
        Me.btnDescripcionesCalidad = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.rbInfoCalidadTallaColor = New System.Windows.Forms.RadioButton()
        Me.rbInfoCalidadUnica = New System.Windows.Forms.RadioButton()
        Me.ckModificarPlantillaCalidad = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TablaArt = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cTalla = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cColor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbTotalImp = New System.Windows.Forms.Label()
        Me.lbTotalCant = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.chProveedor = New System.Windows.Forms.CheckBox()
        Me.btnVerAlbaran = New System.Windows.Forms.Button()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.cbColores = New System.Windows.Forms.ComboBox()
        Me.lbTalla = New System.Windows.Forms.Label()
        Me.cbTallas = New System.Windows.Forms.ComboBox()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.chTallasColores = New System.Windows.Forms.CheckBox()
        Me.chFecha = New System.Windows.Forms.CheckBox()
        Me.btnVerPedido = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TablaArt2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lbTotalImp2 = New System.Windows.Forms.Label()
        Me.lbTotalCant2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.chCliente = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lbColor2 = New System.Windows.Forms.Label()
        Me.cbColores2 = New System.Windows.Forms.ComboBox()
        Me.lbTalla2 = New System.Windows.Forms.Label()
        Me.cbTallas2 = New System.Windows.Forms.ComboBox()
        Me.dtDesde2 = New System.Windows.Forms.DateTimePicker()
        Me.dtHasta2 = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chTallasColores2 = New System.Windows.Forms.CheckBox()
        Me.chFecha2 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.ArbolFamilias = New System.Windows.Forms.TreeView()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.chEnRebajas = New System.Windows.Forms.CheckBox()
        Me.txtMetaDescripcion = New System.Windows.Forms.TextBox()
        Me.btnGenerarMetatags = New System.Windows.Forms.Button()
        Me.txtUrlAmigable = New System.Windows.Forms.TextBox()
        Me.txtMetaKeywords = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtMetaTitulo = New System.Windows.Forms.TextBox()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.txtDescripcionLargaWEB = New RichTextBox()
        Me.dgRelacionados = New System.Windows.Forms.DataGridView()
        Me.cNarticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelArticuloActual = New System.Windows.Forms.Panel()
        Me.Abrir = New System.Windows.Forms.OpenFileDialog()
        Me.AbrirVarias = New System.Windows.Forms.FolderBrowserDialog()
        Me.AbrirDocumento = New System.Windows.Forms.OpenFileDialog()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.btnDuplicar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImportar = New System.Windows.Forms.ToolStripButton()
        Me.btnTemporadas = New System.Windows.Forms.Button()
        Me.btnAñadirMatPrima = New System.Windows.Forms.Button()
        Me.btnEliminarMatPrima = New System.Windows.Forms.Button()
        Me.btnCrearTCodes = New System.Windows.Forms.Button()
        Me.btnAñadirArticulo = New System.Windows.Forms.Button()
        Me.btnEliminarEtiqueta = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnAñadirAdjunto = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.tpStock = New System.Windows.Forms.TabPage()
        Me.tpTasas = New System.Windows.Forms.TabPage()
        Me.tpRelacionados = New System.Windows.Forms.TabPage()
        Me.gbDatosGenerales = New System.Windows.Forms.GroupBox()
        Me.gbTarifas = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.gbComposicionArticulo = New System.Windows.Forms.GroupBox()
        Me.cbTCodes = New System.Windows.Forms.ComboBox()
        Me.PanelIntrastat = New System.Windows.Forms.Panel()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.pDescomponer = New System.Windows.Forms.Panel()
        Me.pMedidaDefectoProduccion = New System.Windows.Forms.Panel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.ckIncluirEnIntrasat = New System.Windows.Forms.CheckBox()
        Me.ckDescomponer = New System.Windows.Forms.CheckBox()
        Me.ckExportarAWEB = New System.Windows.Forms.CheckBox()
        Me.chCompuesto = New System.Windows.Forms.CheckBox()
        Me.chCompraVenta = New System.Windows.Forms.CheckBox()
        Me.txtCodigoIntrastat = New System.Windows.Forms.TextBox()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.rbNivelesSaldoCombinacion = New System.Windows.Forms.RadioButton()
        Me.cCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValorCombo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCampoImpresion = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cPedir = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnEliminar, Me.btnDuplicar, Me.btnGuardar, Me.btnCancelar, Me.ToolStripSeparator2, Me.btnBuscar, Me.btnImprimir, Me.btnImportar, Me.btnExportar, Me.btnImpCBarras, Me.btnActualizaPrecioCoste, Me.btnImprimirEtiq, Me.lbEtiq, Me.txtNumEtiq, Me.btnImportarArticulos, Me.btnExportarWeb})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStrip1.TabIndex = 0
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
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar (F4)"
        '
        'btnDuplicar
        '
        Me.btnDuplicar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDuplicar.Image = CType(resources.GetObject("btnDuplicar.Image"), System.Drawing.Image)
        Me.btnDuplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDuplicar.Name = "btnDuplicar"
        Me.btnDuplicar.Size = New System.Drawing.Size(23, 22)
        Me.btnDuplicar.ToolTipText = "Duplicar"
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
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        '
        'frmArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelArticuloActual)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmArticulos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Articulos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents btnImportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTemporadas As System.Windows.Forms.Button
    Friend WithEvents btnAñadirMatPrima As System.Windows.Forms.Button
    Friend WithEvents btnEliminarMatPrima As System.Windows.Forms.Button
    Friend WithEvents btnCrearTCodes As System.Windows.Forms.Button
    Friend WithEvents btnAñadirArticulo As System.Windows.Forms.Button
    Friend WithEvents btnEliminarEtiqueta As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents btnAñadirAdjunto As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents tpStock As System.Windows.Forms.TabPage
    Friend WithEvents tpTasas As System.Windows.Forms.TabPage
    Friend WithEvents tpRelacionados As System.Windows.Forms.TabPage
    Friend WithEvents gbDatosGenerales As System.Windows.Forms.GroupBox
    Friend WithEvents gbTarifas As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents gbComposicionArticulo As System.Windows.Forms.GroupBox
    Friend WithEvents cbTCodes As System.Windows.Forms.ComboBox
    Friend WithEvents PanelIntrastat As System.Windows.Forms.Panel
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents pDescomponer As System.Windows.Forms.Panel
    Friend WithEvents pMedidaDefectoProduccion As System.Windows.Forms.Panel
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents ckIncluirEnIntrasat As System.Windows.Forms.CheckBox
    Friend WithEvents ckDescomponer As System.Windows.Forms.CheckBox
    Friend WithEvents ckExportarAWEB As System.Windows.Forms.CheckBox
    Friend WithEvents chCompuesto As System.Windows.Forms.CheckBox
    Friend WithEvents chCompraVenta As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigoIntrastat As System.Windows.Forms.TextBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents rbNivelesSaldoCombinacion As System.Windows.Forms.RadioButton
    Friend WithEvents cCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValorCombo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCampoImpresion As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cPedir As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator

    Private GrupoColoresAnt As String
    Private GrupoTallasAnt As String
    Private tarifasCargadas As Boolean
    Private textoDgEscandallo As DataGridViewTextBoxEditingControl

End Class
