Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsAplicacion"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsAplicacion.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMedidasArticulo = New MedidasArticuloDataTable()
        MyBase.Tables.Add(Me.tableMedidasArticulo)
        Me.tableCombinacionesArticulo = New CombinacionesArticuloDataTable()
        MyBase.Tables.Add(Me.tableCombinacionesArticulo)
        Me.tableDetalleEmbarque = New DetalleEmbarqueDataTable()
        MyBase.Tables.Add(Me.tableDetalleEmbarque)
        Me.tableArticulosDetalleAlbaran = New ArticulosDetalleAlbaranDataTable()
        MyBase.Tables.Add(Me.tableArticulosDetalleAlbaran)
        Me.tableDetallePedidoEntrada = New DetallePedidoEntradaDataTable()
        MyBase.Tables.Add(Me.tableDetallePedidoEntrada)
        Me.tableIva = New IvaDataTable()
        MyBase.Tables.Add(Me.tableIva)
        Me.tableDetalleAlbaranEntrada = New DetalleAlbaranEntradaDataTable()
        MyBase.Tables.Add(Me.tableDetalleAlbaranEntrada)
        Me.tableDetalleUbicaciones = New DetalleUbicacionesDataTable()
        MyBase.Tables.Add(Me.tableDetalleUbicaciones)
        Me.tablePedidos = New PedidosDataTable()
        MyBase.Tables.Add(Me.tablePedidos)
        Me.tableVencimientos = New VencimientosDataTable()
        MyBase.Tables.Add(Me.tableVencimientos)
        Me.tableDetalleBultosPreparacion = New DetalleBultosPreparacionDataTable()
        MyBase.Tables.Add(Me.tableDetalleBultosPreparacion)
        Me.tableLectorPuertoSerie = New LectorPuertoSerieDataTable()
        MyBase.Tables.Add(Me.tableLectorPuertoSerie)
        Me.tableVistaDetallePreparacionPedidosUbic = New VistaDetallePreparacionPedidosUbicDataTable()
        MyBase.Tables.Add(Me.tableVistaDetallePreparacionPedidosUbic)
        Me.tablePreparacionPedidos = New PreparacionPedidosDataTable()
        MyBase.Tables.Add(Me.tablePreparacionPedidos)
        Me.tableDetalleBultosAlbaran = New DetalleBultosAlbaranDataTable()
        MyBase.Tables.Add(Me.tableDetalleBultosAlbaran)
        Me.tableDetalleEnvio = New DetalleEnvioDataTable()
        MyBase.Tables.Add(Me.tableDetalleEnvio)
        Me.tableVistaAlbaranesEnvio = New VistaAlbaranesEnvioDataTable()
        MyBase.Tables.Add(Me.tableVistaAlbaranesEnvio)
        Me.tableEnvio = New EnvioDataTable()
        MyBase.Tables.Add(Me.tableEnvio)
        Me.tableCabecera = New CabeceraDataTable()
        MyBase.Tables.Add(Me.tableCabecera)
        Me.tableAlbaranes = New AlbaranesDataTable()
        MyBase.Tables.Add(Me.tableAlbaranes)
        Me.tablePedidos2 = New Pedidos2DataTable()
        MyBase.Tables.Add(Me.tablePedidos2)
        Me.tableArticulosAvisoPrioridadPedidosEliminar = New ArticulosAvisoPrioridadPedidosEliminarDataTable()
        MyBase.Tables.Add(Me.tableArticulosAvisoPrioridadPedidosEliminar)
        Me.tableAlbaranes2 = New Albaranes2DataTable()
        MyBase.Tables.Add(Me.tableAlbaranes2)
        Me.tableFacturas = New FacturasDataTable()
        MyBase.Tables.Add(Me.tableFacturas)
        Me.tableTiposEtiquetadoTransportistas = New TiposEtiquetadoTransportistasDataTable()
        MyBase.Tables.Add(Me.tableTiposEtiquetadoTransportistas)
        Me.tableElementos = New ElementosDataTable()
        MyBase.Tables.Add(Me.tableElementos)
        Me.tablePresupuestos = New PresupuestosDataTable()
        MyBase.Tables.Add(Me.tablePresupuestos)
        Me.tablePreparacionArticulosCompuestos = New PreparacionArticulosCompuestosDataTable()
        MyBase.Tables.Add(Me.tablePreparacionArticulosCompuestos)
        Me.tableDetallePreparacionArticulosCompuestos = New DetallePreparacionArticulosCompuestosDataTable()
        MyBase.Tables.Add(Me.tableDetallePreparacionArticulosCompuestos)
        Me.tableVistaDetallePreparacionArticulosCompuestosUbic = New VistaDetallePreparacionArticulosCompuestosUbicDataTable()
        MyBase.Tables.Add(Me.tableVistaDetallePreparacionArticulosCompuestosUbic)
        Me.tableImagenesArticulosEtiquetas = New ImagenesArticulosEtiquetasDataTable()
        MyBase.Tables.Add(Me.tableImagenesArticulosEtiquetas)
        Me.tableSeries = New SeriesDataTable()
        MyBase.Tables.Add(Me.tableSeries)
        Me.tableResumenMPOrden = New ResumenMPOrdenDataTable()
        MyBase.Tables.Add(Me.tableResumenMPOrden)
        Me.tableDetalleDocumentacionOrden = New DetalleDocumentacionOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleDocumentacionOrden)
        Me.tableVistaDetallePreparacionArticulosBaseUbic = New VistaDetallePreparacionArticulosBaseUbicDataTable()
        MyBase.Tables.Add(Me.tableVistaDetallePreparacionArticulosBaseUbic)
        Me.tableCombinacionesArticuloVarios = New CombinacionesArticuloVariosDataTable()
        MyBase.Tables.Add(Me.tableCombinacionesArticuloVarios)
        Me.tablePedidosPDA = New PedidosPDADataTable()
        MyBase.Tables.Add(Me.tablePedidosPDA)
        Me.tableObservacionesPredefinidasPDARepresentante = New ObservacionesPredefinidasPDARepresentanteDataTable()
        MyBase.Tables.Add(Me.tableObservacionesPredefinidasPDARepresentante)
        Me.tablePedidosPDAS = New PedidosPDASDataTable()
        MyBase.Tables.Add(Me.tablePedidosPDAS)
        Me.tableHistorialEnvio = New HistorialEnvioDataTable()
        MyBase.Tables.Add(Me.tableHistorialEnvio)
        Me.tableHistoricoActualizacionPDARepresentantes = New HistoricoActualizacionPDARepresentantesDataTable()
        MyBase.Tables.Add(Me.tableHistoricoActualizacionPDARepresentantes)
        Me.tableSeleccionDatosPDARepresentantes = New SeleccionDatosPDARepresentantesDataTable()
        MyBase.Tables.Add(Me.tableSeleccionDatosPDARepresentantes)
        Me.tableDetallePresupuesto = New DetallePresupuestoDataTable()
        MyBase.Tables.Add(Me.tableDetallePresupuesto)
        Me.tableDetallePedidoSalida = New DetallePedidoSalidaDataTable()
        MyBase.Tables.Add(Me.tableDetallePedidoSalida)
        Me.tableDetallePreparacionPedidos = New DetallePreparacionPedidosDataTable()
        MyBase.Tables.Add(Me.tableDetallePreparacionPedidos)
        Me.tableDetalleAlbaranSalida = New DetalleAlbaranSalidaDataTable()
        MyBase.Tables.Add(Me.tableDetalleAlbaranSalida)
        Me.tableDetalleFacturaSalida = New DetalleFacturaSalidaDataTable()
        MyBase.Tables.Add(Me.tableDetalleFacturaSalida)
        Me.tableValoresFiltrosListadoDiseñado = New ValoresFiltrosListadoDiseñadoDataTable()
        MyBase.Tables.Add(Me.tableValoresFiltrosListadoDiseñado)
        Me.tablePermisosListadoDiseñado = New PermisosListadoDiseñadoDataTable()
        MyBase.Tables.Add(Me.tablePermisosListadoDiseñado)
        Me.tableFiltrosListadoDiseñado = New FiltrosListadoDiseñadoDataTable()
        MyBase.Tables.Add(Me.tableFiltrosListadoDiseñado)
        Me.tableDetalleNivelesSaldoOrden = New DetalleNivelesSaldoOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleNivelesSaldoOrden)
        Me.tableDetalleNoticiero = New DetalleNoticieroDataTable()
        MyBase.Tables.Add(Me.tableDetalleNoticiero)
        Me.tableDetalleEtiquetadoOrden = New DetalleEtiquetadoOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleEtiquetadoOrden)
        Me.tableDetalleParametrosArticuloOrden = New DetalleParametrosArticuloOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleParametrosArticuloOrden)
        Me.tableFTArticulosEtiquetas = New FTArticulosEtiquetasDataTable()
        MyBase.Tables.Add(Me.tableFTArticulosEtiquetas)
        Me.tableColaImpresionEtiquetasArticulos = New ColaImpresionEtiquetasArticulosDataTable()
        MyBase.Tables.Add(Me.tableColaImpresionEtiquetasArticulos)
        Me.tableColaImpresionEtiquetasMateriasPrimasArticulo = New ColaImpresionEtiquetasMateriasPrimasArticuloDataTable()
        MyBase.Tables.Add(Me.tableColaImpresionEtiquetasMateriasPrimasArticulo)
        Me.tableFTMateriasPrimasEtiquetas = New FTMateriasPrimasEtiquetasDataTable()
        MyBase.Tables.Add(Me.tableFTMateriasPrimasEtiquetas)
        Me.tableDetalleInventario = New DetalleInventarioDataTable()
        MyBase.Tables.Add(Me.tableDetalleInventario)
        Me.tableOrdenes = New OrdenesDataTable()
        MyBase.Tables.Add(Me.tableOrdenes)
        Me.tableDetalleMaquinasArticuloOrden = New DetalleMaquinasArticuloOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleMaquinasArticuloOrden)
        Me.tableDetalleInventarioMateriasPrimas = New DetalleInventarioMateriasPrimasDataTable()
        MyBase.Tables.Add(Me.tableDetalleInventarioMateriasPrimas)
        Me.tableDetalleEstadosArticulosAlbaranExterno = New DetalleEstadosArticulosAlbaranExternoDataTable()
        MyBase.Tables.Add(Me.tableDetalleEstadosArticulosAlbaranExterno)
        Me.tableDetalleObjetivosVentasRepresentantes = New DetalleObjetivosVentasRepresentantesDataTable()
        MyBase.Tables.Add(Me.tableDetalleObjetivosVentasRepresentantes)
        Me.tableNivelesSaldo = New NivelesSaldoDataTable()
        MyBase.Tables.Add(Me.tableNivelesSaldo)
        Me.tableColaImpresionEtiquetasEnvaseProduccion = New ColaImpresionEtiquetasEnvaseProduccionDataTable()
        MyBase.Tables.Add(Me.tableColaImpresionEtiquetasEnvaseProduccion)
        Me.tablePedidosEDI = New PedidosEDIDataTable()
        MyBase.Tables.Add(Me.tablePedidosEDI)
        Me.tableDetallePedidoEDI = New DetallePedidoEDIDataTable()
        MyBase.Tables.Add(Me.tableDetallePedidoEDI)
        Me.tableDetalleProcesosOrden = New DetalleProcesosOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleProcesosOrden)
        Me.tableDetalleArticulosOrden = New DetalleArticulosOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleArticulosOrden)
        Me.tableColaImpresionEtiquetasUnidadProduccion = New ColaImpresionEtiquetasUnidadProduccionDataTable()
        MyBase.Tables.Add(Me.tableColaImpresionEtiquetasUnidadProduccion)
        Me.tableArticulosNecesidades = New ArticulosNecesidadesDataTable()
        MyBase.Tables.Add(Me.tableArticulosNecesidades)
        Me.tableDetalleMPArticuloOrden = New DetalleMPArticuloOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleMPArticuloOrden)
        Me.tableDetalleFacturaEDI = New DetalleFacturaEDIDataTable()
        MyBase.Tables.Add(Me.tableDetalleFacturaEDI)
        Me.tableFacturasEDI = New FacturasEDIDataTable()
        MyBase.Tables.Add(Me.tableFacturasEDI)
        Me.tableIvaFacturaEDI = New IvaFacturaEDIDataTable()
        MyBase.Tables.Add(Me.tableIvaFacturaEDI)
        Me.tableVencimientosFacturaEDI = New VencimientosFacturaEDIDataTable()
        MyBase.Tables.Add(Me.tableVencimientosFacturaEDI)
        Me.tableDetalleFacturaEntrada = New DetalleFacturaEntradaDataTable()
        MyBase.Tables.Add(Me.tableDetalleFacturaEntrada)
        Me.tableDetallePreparacionLotesUbicacion = New DetallePreparacionLotesUbicacionDataTable()
        MyBase.Tables.Add(Me.tableDetallePreparacionLotesUbicacion)
        Me.tableDetalleUbicacionesPreparado = New DetalleUbicacionesPreparadoDataTable()
        MyBase.Tables.Add(Me.tableDetalleUbicacionesPreparado)
        Me.tableDetalleArticulosBultosAlbaran = New DetalleArticulosBultosAlbaranDataTable()
        MyBase.Tables.Add(Me.tableDetalleArticulosBultosAlbaran)
        Me.tableDetallePedidoWeb = New DetallePedidoWebDataTable()
        MyBase.Tables.Add(Me.tableDetallePedidoWeb)
        Me.tablePedidosWeb = New PedidosWebDataTable()
        MyBase.Tables.Add(Me.tablePedidosWeb)
        Me.tableTasas = New TasasDataTable()
        MyBase.Tables.Add(Me.tableTasas)
        Me.tableTasasDocumentos = New TasasDocumentosDataTable()
        MyBase.Tables.Add(Me.tableTasasDocumentos)
        Me.tableDatosProveedoresMateriaPrima = New DatosProveedoresMateriaPrimaDataTable()
        MyBase.Tables.Add(Me.tableDatosProveedoresMateriaPrima)
        Me.tableColoresMateriaPrima = New ColoresMateriaPrimaDataTable()
        MyBase.Tables.Add(Me.tableColoresMateriaPrima)
        Me.tableStockMateriaPrima = New StockMateriaPrimaDataTable()
        MyBase.Tables.Add(Me.tableStockMateriaPrima)
        Me.tableFichaTecnicaMateriaPrima = New FichaTecnicaMateriaPrimaDataTable()
        MyBase.Tables.Add(Me.tableFichaTecnicaMateriaPrima)
        Me.tableColaImpresionEtiquetasMateriasPrimas = New ColaImpresionEtiquetasMateriasPrimasDataTable()
        MyBase.Tables.Add(Me.tableColaImpresionEtiquetasMateriasPrimas)
        Me.tableMateriasPrimas = New MateriasPrimasDataTable()
        MyBase.Tables.Add(Me.tableMateriasPrimas)
        Me.tableAlbaranes3 = New Albaranes3DataTable()
        MyBase.Tables.Add(Me.tableAlbaranes3)
        Me.tableArticulos = New ArticulosDataTable()
        MyBase.Tables.Add(Me.tableArticulos)
        Me.tableSoportesMateriaPrima = New SoportesMateriaPrimaDataTable()
        MyBase.Tables.Add(Me.tableSoportesMateriaPrima)
        Me.tablePesadasBasculaProduccion = New PesadasBasculaProduccionDataTable()
        MyBase.Tables.Add(Me.tablePesadasBasculaProduccion)
        Me.tableLotesValidados = New LotesValidadosDataTable()
        MyBase.Tables.Add(Me.tableLotesValidados)
        Me.tableSeleccionTarifasPDARepresentantes = New SeleccionTarifasPDARepresentantesDataTable()
        MyBase.Tables.Add(Me.tableSeleccionTarifasPDARepresentantes)
        Me.tablePalabrasClave = New PalabrasClaveDataTable()
        MyBase.Tables.Add(Me.tablePalabrasClave)
        Me.tableRecepcionNegociacionContabilizados = New RecepcionNegociacionContabilizadosDataTable()
        MyBase.Tables.Add(Me.tableRecepcionNegociacionContabilizados)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeMedidasArticulo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCombinacionesArticulo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleEmbarque() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeArticulosDetalleAlbaran() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetallePedidoEntrada() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeIva() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleAlbaranEntrada() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleUbicaciones() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePedidos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVencimientos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleBultosPreparacion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLectorPuertoSerie() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVistaDetallePreparacionPedidosUbic() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePreparacionPedidos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleBultosAlbaran() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleEnvio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVistaAlbaranesEnvio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEnvio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCabecera() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeAlbaranes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePedidos2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeArticulosAvisoPrioridadPedidosEliminar() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeAlbaranes2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFacturas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTiposEtiquetadoTransportistas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeElementos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePresupuestos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePreparacionArticulosCompuestos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetallePreparacionArticulosCompuestos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVistaDetallePreparacionArticulosCompuestosUbic() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeImagenesArticulosEtiquetas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSeries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeResumenMPOrden() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleDocumentacionOrden() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVistaDetallePreparacionArticulosBaseUbic() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCombinacionesArticuloVarios() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePedidosPDA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeObservacionesPredefinidasPDARepresentante() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePedidosPDAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeHistorialEnvio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeHistoricoActualizacionPDARepresentantes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSeleccionDatosPDARepresentantes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetallePresupuesto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetallePedidoSalida() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetallePreparacionPedidos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleAlbaranSalida() As Boolean
        Return false
    End Function
    
End Class
