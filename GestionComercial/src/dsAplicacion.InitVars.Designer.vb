Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableMedidasArticulo = CType(MyBase.Tables("MedidasArticulo"),MedidasArticuloDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMedidasArticulo) Is Nothing) Then
                Me.tableMedidasArticulo.InitVars
            End If
        End If
        Me.tableCombinacionesArticulo = CType(MyBase.Tables("CombinacionesArticulo"),CombinacionesArticuloDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCombinacionesArticulo) Is Nothing) Then
                Me.tableCombinacionesArticulo.InitVars
            End If
        End If
        Me.tableDetalleEmbarque = CType(MyBase.Tables("DetalleEmbarque"),DetalleEmbarqueDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleEmbarque) Is Nothing) Then
                Me.tableDetalleEmbarque.InitVars
            End If
        End If
        Me.tableArticulosDetalleAlbaran = CType(MyBase.Tables("ArticulosDetalleAlbaran"),ArticulosDetalleAlbaranDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulosDetalleAlbaran) Is Nothing) Then
                Me.tableArticulosDetalleAlbaran.InitVars
            End If
        End If
        Me.tableDetallePedidoEntrada = CType(MyBase.Tables("DetallePedidoEntrada"),DetallePedidoEntradaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePedidoEntrada) Is Nothing) Then
                Me.tableDetallePedidoEntrada.InitVars
            End If
        End If
        Me.tableIva = CType(MyBase.Tables("Iva"),IvaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIva) Is Nothing) Then
                Me.tableIva.InitVars
            End If
        End If
        Me.tableDetalleAlbaranEntrada = CType(MyBase.Tables("DetalleAlbaranEntrada"),DetalleAlbaranEntradaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleAlbaranEntrada) Is Nothing) Then
                Me.tableDetalleAlbaranEntrada.InitVars
            End If
        End If
        Me.tableDetalleUbicaciones = CType(MyBase.Tables("DetalleUbicaciones"),DetalleUbicacionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleUbicaciones) Is Nothing) Then
                Me.tableDetalleUbicaciones.InitVars
            End If
        End If
        Me.tablePedidos = CType(MyBase.Tables("Pedidos"),PedidosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePedidos) Is Nothing) Then
                Me.tablePedidos.InitVars
            End If
        End If
        Me.tableVencimientos = CType(MyBase.Tables("Vencimientos"),VencimientosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVencimientos) Is Nothing) Then
                Me.tableVencimientos.InitVars
            End If
        End If
        Me.tableDetalleBultosPreparacion = CType(MyBase.Tables("DetalleBultosPreparacion"),DetalleBultosPreparacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleBultosPreparacion) Is Nothing) Then
                Me.tableDetalleBultosPreparacion.InitVars
            End If
        End If
        Me.tableLectorPuertoSerie = CType(MyBase.Tables("LectorPuertoSerie"),LectorPuertoSerieDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLectorPuertoSerie) Is Nothing) Then
                Me.tableLectorPuertoSerie.InitVars
            End If
        End If
        Me.tableVistaDetallePreparacionPedidosUbic = CType(MyBase.Tables("VistaDetallePreparacionPedidosUbic"),VistaDetallePreparacionPedidosUbicDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVistaDetallePreparacionPedidosUbic) Is Nothing) Then
                Me.tableVistaDetallePreparacionPedidosUbic.InitVars
            End If
        End If
        Me.tablePreparacionPedidos = CType(MyBase.Tables("PreparacionPedidos"),PreparacionPedidosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePreparacionPedidos) Is Nothing) Then
                Me.tablePreparacionPedidos.InitVars
            End If
        End If
        Me.tableDetalleBultosAlbaran = CType(MyBase.Tables("DetalleBultosAlbaran"),DetalleBultosAlbaranDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleBultosAlbaran) Is Nothing) Then
                Me.tableDetalleBultosAlbaran.InitVars
            End If
        End If
        Me.tableDetalleEnvio = CType(MyBase.Tables("DetalleEnvio"),DetalleEnvioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleEnvio) Is Nothing) Then
                Me.tableDetalleEnvio.InitVars
            End If
        End If
        Me.tableVistaAlbaranesEnvio = CType(MyBase.Tables("VistaAlbaranesEnvio"),VistaAlbaranesEnvioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVistaAlbaranesEnvio) Is Nothing) Then
                Me.tableVistaAlbaranesEnvio.InitVars
            End If
        End If
        Me.tableEnvio = CType(MyBase.Tables("Envio"),EnvioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEnvio) Is Nothing) Then
                Me.tableEnvio.InitVars
            End If
        End If
        Me.tableCabecera = CType(MyBase.Tables("Cabecera"),CabeceraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCabecera) Is Nothing) Then
                Me.tableCabecera.InitVars
            End If
        End If
        Me.tableAlbaranes = CType(MyBase.Tables("Albaranes"),AlbaranesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlbaranes) Is Nothing) Then
                Me.tableAlbaranes.InitVars
            End If
        End If
        Me.tablePedidos2 = CType(MyBase.Tables("Pedidos2"),Pedidos2DataTable)
        If (initTable = true) Then
            If (Not (Me.tablePedidos2) Is Nothing) Then
                Me.tablePedidos2.InitVars
            End If
        End If
        Me.tableArticulosAvisoPrioridadPedidosEliminar = CType(MyBase.Tables("ArticulosAvisoPrioridadPedidosEliminar"),ArticulosAvisoPrioridadPedidosEliminarDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulosAvisoPrioridadPedidosEliminar) Is Nothing) Then
                Me.tableArticulosAvisoPrioridadPedidosEliminar.InitVars
            End If
        End If
        Me.tableAlbaranes2 = CType(MyBase.Tables("Albaranes2"),Albaranes2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlbaranes2) Is Nothing) Then
                Me.tableAlbaranes2.InitVars
            End If
        End If
        Me.tableFacturas = CType(MyBase.Tables("Facturas"),FacturasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturas) Is Nothing) Then
                Me.tableFacturas.InitVars
            End If
        End If
        Me.tableTiposEtiquetadoTransportistas = CType(MyBase.Tables("TiposEtiquetadoTransportistas"),TiposEtiquetadoTransportistasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTiposEtiquetadoTransportistas) Is Nothing) Then
                Me.tableTiposEtiquetadoTransportistas.InitVars
            End If
        End If
        Me.tableElementos = CType(MyBase.Tables("Elementos"),ElementosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableElementos) Is Nothing) Then
                Me.tableElementos.InitVars
            End If
        End If
        Me.tablePresupuestos = CType(MyBase.Tables("Presupuestos"),PresupuestosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePresupuestos) Is Nothing) Then
                Me.tablePresupuestos.InitVars
            End If
        End If
        Me.tablePreparacionArticulosCompuestos = CType(MyBase.Tables("PreparacionArticulosCompuestos"),PreparacionArticulosCompuestosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePreparacionArticulosCompuestos) Is Nothing) Then
                Me.tablePreparacionArticulosCompuestos.InitVars
            End If
        End If
        Me.tableDetallePreparacionArticulosCompuestos = CType(MyBase.Tables("DetallePreparacionArticulosCompuestos"),DetallePreparacionArticulosCompuestosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePreparacionArticulosCompuestos) Is Nothing) Then
                Me.tableDetallePreparacionArticulosCompuestos.InitVars
            End If
        End If
        Me.tableVistaDetallePreparacionArticulosCompuestosUbic = CType(MyBase.Tables("VistaDetallePreparacionArticulosCompuestosUbic"),VistaDetallePreparacionArticulosCompuestosUbicDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVistaDetallePreparacionArticulosCompuestosUbic) Is Nothing) Then
                Me.tableVistaDetallePreparacionArticulosCompuestosUbic.InitVars
            End If
        End If
        Me.tableImagenesArticulosEtiquetas = CType(MyBase.Tables("ImagenesArticulosEtiquetas"),ImagenesArticulosEtiquetasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImagenesArticulosEtiquetas) Is Nothing) Then
                Me.tableImagenesArticulosEtiquetas.InitVars
            End If
        End If
        Me.tableSeries = CType(MyBase.Tables("Series"),SeriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSeries) Is Nothing) Then
                Me.tableSeries.InitVars
            End If
        End If
        Me.tableResumenMPOrden = CType(MyBase.Tables("ResumenMPOrden"),ResumenMPOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenMPOrden) Is Nothing) Then
                Me.tableResumenMPOrden.InitVars
            End If
        End If
        Me.tableDetalleDocumentacionOrden = CType(MyBase.Tables("DetalleDocumentacionOrden"),DetalleDocumentacionOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleDocumentacionOrden) Is Nothing) Then
                Me.tableDetalleDocumentacionOrden.InitVars
            End If
        End If
        Me.tableVistaDetallePreparacionArticulosBaseUbic = CType(MyBase.Tables("VistaDetallePreparacionArticulosBaseUbic"),VistaDetallePreparacionArticulosBaseUbicDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVistaDetallePreparacionArticulosBaseUbic) Is Nothing) Then
                Me.tableVistaDetallePreparacionArticulosBaseUbic.InitVars
            End If
        End If
        Me.tableCombinacionesArticuloVarios = CType(MyBase.Tables("CombinacionesArticuloVarios"),CombinacionesArticuloVariosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCombinacionesArticuloVarios) Is Nothing) Then
                Me.tableCombinacionesArticuloVarios.InitVars
            End If
        End If
        Me.tablePedidosPDA = CType(MyBase.Tables("PedidosPDA"),PedidosPDADataTable)
        If (initTable = true) Then
            If (Not (Me.tablePedidosPDA) Is Nothing) Then
                Me.tablePedidosPDA.InitVars
            End If
        End If
        Me.tableObservacionesPredefinidasPDARepresentante = CType(MyBase.Tables("ObservacionesPredefinidasPDARepresentante"),ObservacionesPredefinidasPDARepresentanteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableObservacionesPredefinidasPDARepresentante) Is Nothing) Then
                Me.tableObservacionesPredefinidasPDARepresentante.InitVars
            End If
        End If
        Me.tablePedidosPDAS = CType(MyBase.Tables("PedidosPDAS"),PedidosPDASDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePedidosPDAS) Is Nothing) Then
                Me.tablePedidosPDAS.InitVars
            End If
        End If
        Me.tableHistorialEnvio = CType(MyBase.Tables("HistorialEnvio"),HistorialEnvioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHistorialEnvio) Is Nothing) Then
                Me.tableHistorialEnvio.InitVars
            End If
        End If
        Me.tableHistoricoActualizacionPDARepresentantes = CType(MyBase.Tables("HistoricoActualizacionPDARepresentantes"),HistoricoActualizacionPDARepresentantesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHistoricoActualizacionPDARepresentantes) Is Nothing) Then
                Me.tableHistoricoActualizacionPDARepresentantes.InitVars
            End If
        End If
        Me.tableSeleccionDatosPDARepresentantes = CType(MyBase.Tables("SeleccionDatosPDARepresentantes"),SeleccionDatosPDARepresentantesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSeleccionDatosPDARepresentantes) Is Nothing) Then
                Me.tableSeleccionDatosPDARepresentantes.InitVars
            End If
        End If
        Me.tableDetallePresupuesto = CType(MyBase.Tables("DetallePresupuesto"),DetallePresupuestoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePresupuesto) Is Nothing) Then
                Me.tableDetallePresupuesto.InitVars
            End If
        End If
        Me.tableDetallePedidoSalida = CType(MyBase.Tables("DetallePedidoSalida"),DetallePedidoSalidaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePedidoSalida) Is Nothing) Then
                Me.tableDetallePedidoSalida.InitVars
            End If
        End If
        Me.tableDetallePreparacionPedidos = CType(MyBase.Tables("DetallePreparacionPedidos"),DetallePreparacionPedidosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePreparacionPedidos) Is Nothing) Then
                Me.tableDetallePreparacionPedidos.InitVars
            End If
        End If
        Me.tableDetalleAlbaranSalida = CType(MyBase.Tables("DetalleAlbaranSalida"),DetalleAlbaranSalidaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleAlbaranSalida) Is Nothing) Then
                Me.tableDetalleAlbaranSalida.InitVars
            End If
        End If
        Me.tableDetalleFacturaSalida = CType(MyBase.Tables("DetalleFacturaSalida"),DetalleFacturaSalidaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleFacturaSalida) Is Nothing) Then
                Me.tableDetalleFacturaSalida.InitVars
            End If
        End If
        Me.tableValoresFiltrosListadoDiseñado = CType(MyBase.Tables("ValoresFiltrosListadoDiseñado"),ValoresFiltrosListadoDiseñadoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableValoresFiltrosListadoDiseñado) Is Nothing) Then
                Me.tableValoresFiltrosListadoDiseñado.InitVars
            End If
        End If
        Me.tablePermisosListadoDiseñado = CType(MyBase.Tables("PermisosListadoDiseñado"),PermisosListadoDiseñadoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePermisosListadoDiseñado) Is Nothing) Then
                Me.tablePermisosListadoDiseñado.InitVars
            End If
        End If
        Me.tableFiltrosListadoDiseñado = CType(MyBase.Tables("FiltrosListadoDiseñado"),FiltrosListadoDiseñadoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFiltrosListadoDiseñado) Is Nothing) Then
                Me.tableFiltrosListadoDiseñado.InitVars
            End If
        End If
        Me.tableDetalleNivelesSaldoOrden = CType(MyBase.Tables("DetalleNivelesSaldoOrden"),DetalleNivelesSaldoOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleNivelesSaldoOrden) Is Nothing) Then
                Me.tableDetalleNivelesSaldoOrden.InitVars
            End If
        End If
        Me.tableDetalleNoticiero = CType(MyBase.Tables("DetalleNoticiero"),DetalleNoticieroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleNoticiero) Is Nothing) Then
                Me.tableDetalleNoticiero.InitVars
            End If
        End If
        Me.tableDetalleEtiquetadoOrden = CType(MyBase.Tables("DetalleEtiquetadoOrden"),DetalleEtiquetadoOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleEtiquetadoOrden) Is Nothing) Then
                Me.tableDetalleEtiquetadoOrden.InitVars
            End If
        End If
        Me.tableDetalleParametrosArticuloOrden = CType(MyBase.Tables("DetalleParametrosArticuloOrden"),DetalleParametrosArticuloOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleParametrosArticuloOrden) Is Nothing) Then
                Me.tableDetalleParametrosArticuloOrden.InitVars
            End If
        End If
        Me.tableFTArticulosEtiquetas = CType(MyBase.Tables("FTArticulosEtiquetas"),FTArticulosEtiquetasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFTArticulosEtiquetas) Is Nothing) Then
                Me.tableFTArticulosEtiquetas.InitVars
            End If
        End If
        Me.tableColaImpresionEtiquetasArticulos = CType(MyBase.Tables("ColaImpresionEtiquetasArticulos"),ColaImpresionEtiquetasArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColaImpresionEtiquetasArticulos) Is Nothing) Then
                Me.tableColaImpresionEtiquetasArticulos.InitVars
            End If
        End If
        Me.tableColaImpresionEtiquetasMateriasPrimasArticulo = CType(MyBase.Tables("ColaImpresionEtiquetasMateriasPrimasArticulo"),ColaImpresionEtiquetasMateriasPrimasArticuloDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColaImpresionEtiquetasMateriasPrimasArticulo) Is Nothing) Then
                Me.tableColaImpresionEtiquetasMateriasPrimasArticulo.InitVars
            End If
        End If
        Me.tableFTMateriasPrimasEtiquetas = CType(MyBase.Tables("FTMateriasPrimasEtiquetas"),FTMateriasPrimasEtiquetasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFTMateriasPrimasEtiquetas) Is Nothing) Then
                Me.tableFTMateriasPrimasEtiquetas.InitVars
            End If
        End If
        Me.tableDetalleInventario = CType(MyBase.Tables("DetalleInventario"),DetalleInventarioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleInventario) Is Nothing) Then
                Me.tableDetalleInventario.InitVars
            End If
        End If
        Me.tableOrdenes = CType(MyBase.Tables("Ordenes"),OrdenesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrdenes) Is Nothing) Then
                Me.tableOrdenes.InitVars
            End If
        End If
        Me.tableDetalleMaquinasArticuloOrden = CType(MyBase.Tables("DetalleMaquinasArticuloOrden"),DetalleMaquinasArticuloOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleMaquinasArticuloOrden) Is Nothing) Then
                Me.tableDetalleMaquinasArticuloOrden.InitVars
            End If
        End If
        Me.tableDetalleInventarioMateriasPrimas = CType(MyBase.Tables("DetalleInventarioMateriasPrimas"),DetalleInventarioMateriasPrimasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleInventarioMateriasPrimas) Is Nothing) Then
                Me.tableDetalleInventarioMateriasPrimas.InitVars
            End If
        End If
        Me.tableDetalleEstadosArticulosAlbaranExterno = CType(MyBase.Tables("DetalleEstadosArticulosAlbaranExterno"),DetalleEstadosArticulosAlbaranExternoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleEstadosArticulosAlbaranExterno) Is Nothing) Then
                Me.tableDetalleEstadosArticulosAlbaranExterno.InitVars
            End If
        End If
        Me.tableDetalleObjetivosVentasRepresentantes = CType(MyBase.Tables("DetalleObjetivosVentasRepresentantes"),DetalleObjetivosVentasRepresentantesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleObjetivosVentasRepresentantes) Is Nothing) Then
                Me.tableDetalleObjetivosVentasRepresentantes.InitVars
            End If
        End If
        Me.tableNivelesSaldo = CType(MyBase.Tables("NivelesSaldo"),NivelesSaldoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNivelesSaldo) Is Nothing) Then
                Me.tableNivelesSaldo.InitVars
            End If
        End If
        Me.tableColaImpresionEtiquetasEnvaseProduccion = CType(MyBase.Tables("ColaImpresionEtiquetasEnvaseProduccion"),ColaImpresionEtiquetasEnvaseProduccionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColaImpresionEtiquetasEnvaseProduccion) Is Nothing) Then
                Me.tableColaImpresionEtiquetasEnvaseProduccion.InitVars
            End If
        End If
        Me.tablePedidosEDI = CType(MyBase.Tables("PedidosEDI"),PedidosEDIDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePedidosEDI) Is Nothing) Then
                Me.tablePedidosEDI.InitVars
            End If
        End If
        Me.tableDetallePedidoEDI = CType(MyBase.Tables("DetallePedidoEDI"),DetallePedidoEDIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePedidoEDI) Is Nothing) Then
                Me.tableDetallePedidoEDI.InitVars
            End If
        End If
        Me.tableDetalleProcesosOrden = CType(MyBase.Tables("DetalleProcesosOrden"),DetalleProcesosOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleProcesosOrden) Is Nothing) Then
                Me.tableDetalleProcesosOrden.InitVars
            End If
        End If
        Me.tableDetalleArticulosOrden = CType(MyBase.Tables("DetalleArticulosOrden"),DetalleArticulosOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleArticulosOrden) Is Nothing) Then
                Me.tableDetalleArticulosOrden.InitVars
            End If
        End If
        Me.tableColaImpresionEtiquetasUnidadProduccion = CType(MyBase.Tables("ColaImpresionEtiquetasUnidadProduccion"),ColaImpresionEtiquetasUnidadProduccionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColaImpresionEtiquetasUnidadProduccion) Is Nothing) Then
                Me.tableColaImpresionEtiquetasUnidadProduccion.InitVars
            End If
        End If
        Me.tableArticulosNecesidades = CType(MyBase.Tables("ArticulosNecesidades"),ArticulosNecesidadesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulosNecesidades) Is Nothing) Then
                Me.tableArticulosNecesidades.InitVars
            End If
        End If
        Me.tableDetalleMPArticuloOrden = CType(MyBase.Tables("DetalleMPArticuloOrden"),DetalleMPArticuloOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleMPArticuloOrden) Is Nothing) Then
                Me.tableDetalleMPArticuloOrden.InitVars
            End If
        End If
        Me.tableDetalleFacturaEDI = CType(MyBase.Tables("DetalleFacturaEDI"),DetalleFacturaEDIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleFacturaEDI) Is Nothing) Then
                Me.tableDetalleFacturaEDI.InitVars
            End If
        End If
        Me.tableFacturasEDI = CType(MyBase.Tables("FacturasEDI"),FacturasEDIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasEDI) Is Nothing) Then
                Me.tableFacturasEDI.InitVars
            End If
        End If
        Me.tableIvaFacturaEDI = CType(MyBase.Tables("IvaFacturaEDI"),IvaFacturaEDIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIvaFacturaEDI) Is Nothing) Then
                Me.tableIvaFacturaEDI.InitVars
            End If
        End If
        Me.tableVencimientosFacturaEDI = CType(MyBase.Tables("VencimientosFacturaEDI"),VencimientosFacturaEDIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVencimientosFacturaEDI) Is Nothing) Then
                Me.tableVencimientosFacturaEDI.InitVars
            End If
        End If
        Me.tableDetalleFacturaEntrada = CType(MyBase.Tables("DetalleFacturaEntrada"),DetalleFacturaEntradaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleFacturaEntrada) Is Nothing) Then
                Me.tableDetalleFacturaEntrada.InitVars
            End If
        End If
        Me.tableDetallePreparacionLotesUbicacion = CType(MyBase.Tables("DetallePreparacionLotesUbicacion"),DetallePreparacionLotesUbicacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePreparacionLotesUbicacion) Is Nothing) Then
                Me.tableDetallePreparacionLotesUbicacion.InitVars
            End If
        End If
        Me.tableDetalleUbicacionesPreparado = CType(MyBase.Tables("DetalleUbicacionesPreparado"),DetalleUbicacionesPreparadoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleUbicacionesPreparado) Is Nothing) Then
                Me.tableDetalleUbicacionesPreparado.InitVars
            End If
        End If
        Me.tableDetalleArticulosBultosAlbaran = CType(MyBase.Tables("DetalleArticulosBultosAlbaran"),DetalleArticulosBultosAlbaranDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleArticulosBultosAlbaran) Is Nothing) Then
                Me.tableDetalleArticulosBultosAlbaran.InitVars
            End If
        End If
        Me.tableDetallePedidoWeb = CType(MyBase.Tables("DetallePedidoWeb"),DetallePedidoWebDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePedidoWeb) Is Nothing) Then
                Me.tableDetallePedidoWeb.InitVars
            End If
        End If
        Me.tablePedidosWeb = CType(MyBase.Tables("PedidosWeb"),PedidosWebDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePedidosWeb) Is Nothing) Then
                Me.tablePedidosWeb.InitVars
            End If
        End If
        Me.tableTasas = CType(MyBase.Tables("Tasas"),TasasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTasas) Is Nothing) Then
                Me.tableTasas.InitVars
            End If
        End If
        Me.tableTasasDocumentos = CType(MyBase.Tables("TasasDocumentos"),TasasDocumentosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTasasDocumentos) Is Nothing) Then
                Me.tableTasasDocumentos.InitVars
            End If
        End If
        Me.tableDatosProveedoresMateriaPrima = CType(MyBase.Tables("DatosProveedoresMateriaPrima"),DatosProveedoresMateriaPrimaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatosProveedoresMateriaPrima) Is Nothing) Then
                Me.tableDatosProveedoresMateriaPrima.InitVars
            End If
        End If
        Me.tableColoresMateriaPrima = CType(MyBase.Tables("ColoresMateriaPrima"),ColoresMateriaPrimaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColoresMateriaPrima) Is Nothing) Then
                Me.tableColoresMateriaPrima.InitVars
            End If
        End If
        Me.tableStockMateriaPrima = CType(MyBase.Tables("StockMateriaPrima"),StockMateriaPrimaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStockMateriaPrima) Is Nothing) Then
                Me.tableStockMateriaPrima.InitVars
            End If
        End If
        Me.tableFichaTecnicaMateriaPrima = CType(MyBase.Tables("FichaTecnicaMateriaPrima"),FichaTecnicaMateriaPrimaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFichaTecnicaMateriaPrima) Is Nothing) Then
                Me.tableFichaTecnicaMateriaPrima.InitVars
            End If
        End If
        Me.tableColaImpresionEtiquetasMateriasPrimas = CType(MyBase.Tables("ColaImpresionEtiquetasMateriasPrimas"),ColaImpresionEtiquetasMateriasPrimasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColaImpresionEtiquetasMateriasPrimas) Is Nothing) Then
                Me.tableColaImpresionEtiquetasMateriasPrimas.InitVars
            End If
        End If
        Me.tableMateriasPrimas = CType(MyBase.Tables("MateriasPrimas"),MateriasPrimasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMateriasPrimas) Is Nothing) Then
                Me.tableMateriasPrimas.InitVars
            End If
        End If
        Me.tableAlbaranes3 = CType(MyBase.Tables("Albaranes3"),Albaranes3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlbaranes3) Is Nothing) Then
                Me.tableAlbaranes3.InitVars
            End If
        End If
        Me.tableArticulos = CType(MyBase.Tables("Articulos"),ArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulos) Is Nothing) Then
                Me.tableArticulos.InitVars
            End If
        End If
        Me.tableSoportesMateriaPrima = CType(MyBase.Tables("SoportesMateriaPrima"),SoportesMateriaPrimaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSoportesMateriaPrima) Is Nothing) Then
                Me.tableSoportesMateriaPrima.InitVars
            End If
        End If
        Me.tablePesadasBasculaProduccion = CType(MyBase.Tables("PesadasBasculaProduccion"),PesadasBasculaProduccionDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePesadasBasculaProduccion) Is Nothing) Then
                Me.tablePesadasBasculaProduccion.InitVars
            End If
        End If
        Me.tableLotesValidados = CType(MyBase.Tables("LotesValidados"),LotesValidadosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLotesValidados) Is Nothing) Then
                Me.tableLotesValidados.InitVars
            End If
        End If
        Me.tableSeleccionTarifasPDARepresentantes = CType(MyBase.Tables("SeleccionTarifasPDARepresentantes"),SeleccionTarifasPDARepresentantesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSeleccionTarifasPDARepresentantes) Is Nothing) Then
                Me.tableSeleccionTarifasPDARepresentantes.InitVars
            End If
        End If
        Me.tablePalabrasClave = CType(MyBase.Tables("PalabrasClave"),PalabrasClaveDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePalabrasClave) Is Nothing) Then
                Me.tablePalabrasClave.InitVars
            End If
        End If
        Me.tableRecepcionNegociacionContabilizados = CType(MyBase.Tables("RecepcionNegociacionContabilizados"),RecepcionNegociacionContabilizadosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecepcionNegociacionContabilizados) Is Nothing) Then
                Me.tableRecepcionNegociacionContabilizados.InitVars
            End If
        End If
    End Sub
End Class
