Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsAplicacion"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Private tableMedidasArticulo As MedidasArticuloDataTable
    
    Private tableCombinacionesArticulo As CombinacionesArticuloDataTable
    
    Private tableDetalleEmbarque As DetalleEmbarqueDataTable
    
    Private tableArticulosDetalleAlbaran As ArticulosDetalleAlbaranDataTable
    
    Private tableDetallePedidoEntrada As DetallePedidoEntradaDataTable
    
    Private tableIva As IvaDataTable
    
    Private tableDetalleAlbaranEntrada As DetalleAlbaranEntradaDataTable
    
    Private tableDetalleUbicaciones As DetalleUbicacionesDataTable
    
    Private tablePedidos As PedidosDataTable
    
    Private tableVencimientos As VencimientosDataTable
    
    Private tableDetalleBultosPreparacion As DetalleBultosPreparacionDataTable
    
    Private tableLectorPuertoSerie As LectorPuertoSerieDataTable
    
    Private tableVistaDetallePreparacionPedidosUbic As VistaDetallePreparacionPedidosUbicDataTable
    
    Private tablePreparacionPedidos As PreparacionPedidosDataTable
    
    Private tableDetalleBultosAlbaran As DetalleBultosAlbaranDataTable
    
    Private tableDetalleEnvio As DetalleEnvioDataTable
    
    Private tableVistaAlbaranesEnvio As VistaAlbaranesEnvioDataTable
    
    Private tableEnvio As EnvioDataTable
    
    Private tableCabecera As CabeceraDataTable
    
    Private tableAlbaranes As AlbaranesDataTable
    
    Private tablePedidos2 As Pedidos2DataTable
    
    Private tableArticulosAvisoPrioridadPedidosEliminar As ArticulosAvisoPrioridadPedidosEliminarDataTable
    
    Private tableAlbaranes2 As Albaranes2DataTable
    
    Private tableFacturas As FacturasDataTable
    
    Private tableTiposEtiquetadoTransportistas As TiposEtiquetadoTransportistasDataTable
    
    Private tableElementos As ElementosDataTable
    
    Private tablePresupuestos As PresupuestosDataTable
    
    Private tablePreparacionArticulosCompuestos As PreparacionArticulosCompuestosDataTable
    
    Private tableDetallePreparacionArticulosCompuestos As DetallePreparacionArticulosCompuestosDataTable
    
    Private tableVistaDetallePreparacionArticulosCompuestosUbic As VistaDetallePreparacionArticulosCompuestosUbicDataTable
    
    Private tableImagenesArticulosEtiquetas As ImagenesArticulosEtiquetasDataTable
    
    Private tableSeries As SeriesDataTable
    
    Private tableResumenMPOrden As ResumenMPOrdenDataTable
    
    Private tableDetalleDocumentacionOrden As DetalleDocumentacionOrdenDataTable
    
    Private tableVistaDetallePreparacionArticulosBaseUbic As VistaDetallePreparacionArticulosBaseUbicDataTable
    
    Private tableCombinacionesArticuloVarios As CombinacionesArticuloVariosDataTable
    
    Private tablePedidosPDA As PedidosPDADataTable
    
    Private tableObservacionesPredefinidasPDARepresentante As ObservacionesPredefinidasPDARepresentanteDataTable
    
    Private tablePedidosPDAS As PedidosPDASDataTable
    
    Private tableHistorialEnvio As HistorialEnvioDataTable
    
    Private tableHistoricoActualizacionPDARepresentantes As HistoricoActualizacionPDARepresentantesDataTable
    
    Private tableSeleccionDatosPDARepresentantes As SeleccionDatosPDARepresentantesDataTable
    
    Private tableDetallePresupuesto As DetallePresupuestoDataTable
    
    Private tableDetallePedidoSalida As DetallePedidoSalidaDataTable
    
    Private tableDetallePreparacionPedidos As DetallePreparacionPedidosDataTable
    
    Private tableDetalleAlbaranSalida As DetalleAlbaranSalidaDataTable
    
    Private tableDetalleFacturaSalida As DetalleFacturaSalidaDataTable
    
    Private tableValoresFiltrosListadoDiseñado As ValoresFiltrosListadoDiseñadoDataTable
    
    Private tablePermisosListadoDiseñado As PermisosListadoDiseñadoDataTable
    
    Private tableFiltrosListadoDiseñado As FiltrosListadoDiseñadoDataTable
    
    Private tableDetalleNivelesSaldoOrden As DetalleNivelesSaldoOrdenDataTable
    
    Private tableDetalleNoticiero As DetalleNoticieroDataTable
    
    Private tableDetalleEtiquetadoOrden As DetalleEtiquetadoOrdenDataTable
    
    Private tableDetalleParametrosArticuloOrden As DetalleParametrosArticuloOrdenDataTable
    
    Private tableFTArticulosEtiquetas As FTArticulosEtiquetasDataTable
    
    Private tableColaImpresionEtiquetasArticulos As ColaImpresionEtiquetasArticulosDataTable
    
    Private tableColaImpresionEtiquetasMateriasPrimasArticulo As ColaImpresionEtiquetasMateriasPrimasArticuloDataTable
    
    Private tableFTMateriasPrimasEtiquetas As FTMateriasPrimasEtiquetasDataTable
    
    Private tableDetalleInventario As DetalleInventarioDataTable
    
    Private tableOrdenes As OrdenesDataTable
    
    Private tableDetalleMaquinasArticuloOrden As DetalleMaquinasArticuloOrdenDataTable
    
    Private tableDetalleInventarioMateriasPrimas As DetalleInventarioMateriasPrimasDataTable
    
    Private tableDetalleEstadosArticulosAlbaranExterno As DetalleEstadosArticulosAlbaranExternoDataTable
    
    Private tableDetalleObjetivosVentasRepresentantes As DetalleObjetivosVentasRepresentantesDataTable
    
    Private tableNivelesSaldo As NivelesSaldoDataTable
    
    Private tableColaImpresionEtiquetasEnvaseProduccion As ColaImpresionEtiquetasEnvaseProduccionDataTable
    
    Private tablePedidosEDI As PedidosEDIDataTable
    
    Private tableDetallePedidoEDI As DetallePedidoEDIDataTable
    
    Private tableDetalleProcesosOrden As DetalleProcesosOrdenDataTable
    
    Private tableDetalleArticulosOrden As DetalleArticulosOrdenDataTable
    
    Private tableColaImpresionEtiquetasUnidadProduccion As ColaImpresionEtiquetasUnidadProduccionDataTable
    
    Private tableArticulosNecesidades As ArticulosNecesidadesDataTable
    
    Private tableDetalleMPArticuloOrden As DetalleMPArticuloOrdenDataTable
    
    Private tableDetalleFacturaEDI As DetalleFacturaEDIDataTable
    
    Private tableFacturasEDI As FacturasEDIDataTable
    
    Private tableIvaFacturaEDI As IvaFacturaEDIDataTable
    
    Private tableVencimientosFacturaEDI As VencimientosFacturaEDIDataTable
    
    Private tableDetalleFacturaEntrada As DetalleFacturaEntradaDataTable
    
    Private tableDetallePreparacionLotesUbicacion As DetallePreparacionLotesUbicacionDataTable
    
    Private tableDetalleUbicacionesPreparado As DetalleUbicacionesPreparadoDataTable
    
    Private tableDetalleArticulosBultosAlbaran As DetalleArticulosBultosAlbaranDataTable
    
    Private tableDetallePedidoWeb As DetallePedidoWebDataTable
    
    Private tablePedidosWeb As PedidosWebDataTable
    
    Private tableTasas As TasasDataTable
    
    Private tableTasasDocumentos As TasasDocumentosDataTable
    
    Private tableDatosProveedoresMateriaPrima As DatosProveedoresMateriaPrimaDataTable
    
    Private tableColoresMateriaPrima As ColoresMateriaPrimaDataTable
    
    Private tableStockMateriaPrima As StockMateriaPrimaDataTable
    
    Private tableFichaTecnicaMateriaPrima As FichaTecnicaMateriaPrimaDataTable
    
    Private tableColaImpresionEtiquetasMateriasPrimas As ColaImpresionEtiquetasMateriasPrimasDataTable
    
    Private tableMateriasPrimas As MateriasPrimasDataTable
    
    Private tableAlbaranes3 As Albaranes3DataTable
    
    Private tableArticulos As ArticulosDataTable
    
    Private tableSoportesMateriaPrima As SoportesMateriaPrimaDataTable
    
    Private tablePesadasBasculaProduccion As PesadasBasculaProduccionDataTable
    
    Private tableLotesValidados As LotesValidadosDataTable
    
    Private tableSeleccionTarifasPDARepresentantes As SeleccionTarifasPDARepresentantesDataTable
    
    Private tablePalabrasClave As PalabrasClaveDataTable
    
    Private tableRecepcionNegociacionContabilizados As RecepcionNegociacionContabilizadosDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
End Class
