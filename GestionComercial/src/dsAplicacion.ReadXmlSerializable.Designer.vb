Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("MedidasArticulo")) Is Nothing) Then
                MyBase.Tables.Add(New MedidasArticuloDataTable(ds.Tables("MedidasArticulo")))
            End If
            If (Not (ds.Tables("CombinacionesArticulo")) Is Nothing) Then
                MyBase.Tables.Add(New CombinacionesArticuloDataTable(ds.Tables("CombinacionesArticulo")))
            End If
            If (Not (ds.Tables("DetalleEmbarque")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleEmbarqueDataTable(ds.Tables("DetalleEmbarque")))
            End If
            If (Not (ds.Tables("ArticulosDetalleAlbaran")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosDetalleAlbaranDataTable(ds.Tables("ArticulosDetalleAlbaran")))
            End If
            If (Not (ds.Tables("DetallePedidoEntrada")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePedidoEntradaDataTable(ds.Tables("DetallePedidoEntrada")))
            End If
            If (Not (ds.Tables("Iva")) Is Nothing) Then
                MyBase.Tables.Add(New IvaDataTable(ds.Tables("Iva")))
            End If
            If (Not (ds.Tables("DetalleAlbaranEntrada")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleAlbaranEntradaDataTable(ds.Tables("DetalleAlbaranEntrada")))
            End If
            If (Not (ds.Tables("DetalleUbicaciones")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleUbicacionesDataTable(ds.Tables("DetalleUbicaciones")))
            End If
            If (Not (ds.Tables("Pedidos")) Is Nothing) Then
                MyBase.Tables.Add(New PedidosDataTable(ds.Tables("Pedidos")))
            End If
            If (Not (ds.Tables("Vencimientos")) Is Nothing) Then
                MyBase.Tables.Add(New VencimientosDataTable(ds.Tables("Vencimientos")))
            End If
            If (Not (ds.Tables("DetalleBultosPreparacion")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleBultosPreparacionDataTable(ds.Tables("DetalleBultosPreparacion")))
            End If
            If (Not (ds.Tables("LectorPuertoSerie")) Is Nothing) Then
                MyBase.Tables.Add(New LectorPuertoSerieDataTable(ds.Tables("LectorPuertoSerie")))
            End If
            If (Not (ds.Tables("VistaDetallePreparacionPedidosUbic")) Is Nothing) Then
                MyBase.Tables.Add(New VistaDetallePreparacionPedidosUbicDataTable(ds.Tables("VistaDetallePreparacionPedidosUbic")))
            End If
            If (Not (ds.Tables("PreparacionPedidos")) Is Nothing) Then
                MyBase.Tables.Add(New PreparacionPedidosDataTable(ds.Tables("PreparacionPedidos")))
            End If
            If (Not (ds.Tables("DetalleBultosAlbaran")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleBultosAlbaranDataTable(ds.Tables("DetalleBultosAlbaran")))
            End If
            If (Not (ds.Tables("DetalleEnvio")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleEnvioDataTable(ds.Tables("DetalleEnvio")))
            End If
            If (Not (ds.Tables("VistaAlbaranesEnvio")) Is Nothing) Then
                MyBase.Tables.Add(New VistaAlbaranesEnvioDataTable(ds.Tables("VistaAlbaranesEnvio")))
            End If
            If (Not (ds.Tables("Envio")) Is Nothing) Then
                MyBase.Tables.Add(New EnvioDataTable(ds.Tables("Envio")))
            End If
            If (Not (ds.Tables("Cabecera")) Is Nothing) Then
                MyBase.Tables.Add(New CabeceraDataTable(ds.Tables("Cabecera")))
            End If
            If (Not (ds.Tables("Albaranes")) Is Nothing) Then
                MyBase.Tables.Add(New AlbaranesDataTable(ds.Tables("Albaranes")))
            End If
            If (Not (ds.Tables("Pedidos2")) Is Nothing) Then
                MyBase.Tables.Add(New Pedidos2DataTable(ds.Tables("Pedidos2")))
            End If
            If (Not (ds.Tables("ArticulosAvisoPrioridadPedidosEliminar")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosAvisoPrioridadPedidosEliminarDataTable(ds.Tables("ArticulosAvisoPrioridadPedidosEliminar")))
            End If
            If (Not (ds.Tables("Albaranes2")) Is Nothing) Then
                MyBase.Tables.Add(New Albaranes2DataTable(ds.Tables("Albaranes2")))
            End If
            If (Not (ds.Tables("Facturas")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasDataTable(ds.Tables("Facturas")))
            End If
            If (Not (ds.Tables("TiposEtiquetadoTransportistas")) Is Nothing) Then
                MyBase.Tables.Add(New TiposEtiquetadoTransportistasDataTable(ds.Tables("TiposEtiquetadoTransportistas")))
            End If
            If (Not (ds.Tables("Elementos")) Is Nothing) Then
                MyBase.Tables.Add(New ElementosDataTable(ds.Tables("Elementos")))
            End If
            If (Not (ds.Tables("Presupuestos")) Is Nothing) Then
                MyBase.Tables.Add(New PresupuestosDataTable(ds.Tables("Presupuestos")))
            End If
            If (Not (ds.Tables("PreparacionArticulosCompuestos")) Is Nothing) Then
                MyBase.Tables.Add(New PreparacionArticulosCompuestosDataTable(ds.Tables("PreparacionArticulosCompuestos")))
            End If
            If (Not (ds.Tables("DetallePreparacionArticulosCompuestos")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePreparacionArticulosCompuestosDataTable(ds.Tables("DetallePreparacionArticulosCompuestos")))
            End If
            If (Not (ds.Tables("VistaDetallePreparacionArticulosCompuestosUbic")) Is Nothing) Then
                MyBase.Tables.Add(New VistaDetallePreparacionArticulosCompuestosUbicDataTable(ds.Tables("VistaDetallePreparacionArticulosCompuestosUbic")))
            End If
            If (Not (ds.Tables("ImagenesArticulosEtiquetas")) Is Nothing) Then
                MyBase.Tables.Add(New ImagenesArticulosEtiquetasDataTable(ds.Tables("ImagenesArticulosEtiquetas")))
            End If
            If (Not (ds.Tables("Series")) Is Nothing) Then
                MyBase.Tables.Add(New SeriesDataTable(ds.Tables("Series")))
            End If
            If (Not (ds.Tables("ResumenMPOrden")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenMPOrdenDataTable(ds.Tables("ResumenMPOrden")))
            End If
            If (Not (ds.Tables("DetalleDocumentacionOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleDocumentacionOrdenDataTable(ds.Tables("DetalleDocumentacionOrden")))
            End If
            If (Not (ds.Tables("VistaDetallePreparacionArticulosBaseUbic")) Is Nothing) Then
                MyBase.Tables.Add(New VistaDetallePreparacionArticulosBaseUbicDataTable(ds.Tables("VistaDetallePreparacionArticulosBaseUbic")))
            End If
            If (Not (ds.Tables("CombinacionesArticuloVarios")) Is Nothing) Then
                MyBase.Tables.Add(New CombinacionesArticuloVariosDataTable(ds.Tables("CombinacionesArticuloVarios")))
            End If
            If (Not (ds.Tables("PedidosPDA")) Is Nothing) Then
                MyBase.Tables.Add(New PedidosPDADataTable(ds.Tables("PedidosPDA")))
            End If
            If (Not (ds.Tables("ObservacionesPredefinidasPDARepresentante")) Is Nothing) Then
                MyBase.Tables.Add(New ObservacionesPredefinidasPDARepresentanteDataTable(ds.Tables("ObservacionesPredefinidasPDARepresentante")))
            End If
            If (Not (ds.Tables("PedidosPDAS")) Is Nothing) Then
                MyBase.Tables.Add(New PedidosPDASDataTable(ds.Tables("PedidosPDAS")))
            End If
            If (Not (ds.Tables("HistorialEnvio")) Is Nothing) Then
                MyBase.Tables.Add(New HistorialEnvioDataTable(ds.Tables("HistorialEnvio")))
            End If
            If (Not (ds.Tables("HistoricoActualizacionPDARepresentantes")) Is Nothing) Then
                MyBase.Tables.Add(New HistoricoActualizacionPDARepresentantesDataTable(ds.Tables("HistoricoActualizacionPDARepresentantes")))
            End If
            If (Not (ds.Tables("SeleccionDatosPDARepresentantes")) Is Nothing) Then
                MyBase.Tables.Add(New SeleccionDatosPDARepresentantesDataTable(ds.Tables("SeleccionDatosPDARepresentantes")))
            End If
            If (Not (ds.Tables("DetallePresupuesto")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePresupuestoDataTable(ds.Tables("DetallePresupuesto")))
            End If
            If (Not (ds.Tables("DetallePedidoSalida")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePedidoSalidaDataTable(ds.Tables("DetallePedidoSalida")))
            End If
            If (Not (ds.Tables("DetallePreparacionPedidos")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePreparacionPedidosDataTable(ds.Tables("DetallePreparacionPedidos")))
            End If
            If (Not (ds.Tables("DetalleAlbaranSalida")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleAlbaranSalidaDataTable(ds.Tables("DetalleAlbaranSalida")))
            End If
            If (Not (ds.Tables("DetalleFacturaSalida")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleFacturaSalidaDataTable(ds.Tables("DetalleFacturaSalida")))
            End If
            If (Not (ds.Tables("ValoresFiltrosListadoDiseñado")) Is Nothing) Then
                MyBase.Tables.Add(New ValoresFiltrosListadoDiseñadoDataTable(ds.Tables("ValoresFiltrosListadoDiseñado")))
            End If
            If (Not (ds.Tables("PermisosListadoDiseñado")) Is Nothing) Then
                MyBase.Tables.Add(New PermisosListadoDiseñadoDataTable(ds.Tables("PermisosListadoDiseñado")))
            End If
            If (Not (ds.Tables("FiltrosListadoDiseñado")) Is Nothing) Then
                MyBase.Tables.Add(New FiltrosListadoDiseñadoDataTable(ds.Tables("FiltrosListadoDiseñado")))
            End If
            If (Not (ds.Tables("DetalleNivelesSaldoOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleNivelesSaldoOrdenDataTable(ds.Tables("DetalleNivelesSaldoOrden")))
            End If
            If (Not (ds.Tables("DetalleNoticiero")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleNoticieroDataTable(ds.Tables("DetalleNoticiero")))
            End If
            If (Not (ds.Tables("DetalleEtiquetadoOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleEtiquetadoOrdenDataTable(ds.Tables("DetalleEtiquetadoOrden")))
            End If
            If (Not (ds.Tables("DetalleParametrosArticuloOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleParametrosArticuloOrdenDataTable(ds.Tables("DetalleParametrosArticuloOrden")))
            End If
            If (Not (ds.Tables("FTArticulosEtiquetas")) Is Nothing) Then
                MyBase.Tables.Add(New FTArticulosEtiquetasDataTable(ds.Tables("FTArticulosEtiquetas")))
            End If
            If (Not (ds.Tables("ColaImpresionEtiquetasArticulos")) Is Nothing) Then
                MyBase.Tables.Add(New ColaImpresionEtiquetasArticulosDataTable(ds.Tables("ColaImpresionEtiquetasArticulos")))
            End If
            If (Not (ds.Tables("ColaImpresionEtiquetasMateriasPrimasArticulo")) Is Nothing) Then
                MyBase.Tables.Add(New ColaImpresionEtiquetasMateriasPrimasArticuloDataTable(ds.Tables("ColaImpresionEtiquetasMateriasPrimasArticulo")))
            End If
            If (Not (ds.Tables("FTMateriasPrimasEtiquetas")) Is Nothing) Then
                MyBase.Tables.Add(New FTMateriasPrimasEtiquetasDataTable(ds.Tables("FTMateriasPrimasEtiquetas")))
            End If
            If (Not (ds.Tables("DetalleInventario")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleInventarioDataTable(ds.Tables("DetalleInventario")))
            End If
            If (Not (ds.Tables("Ordenes")) Is Nothing) Then
                MyBase.Tables.Add(New OrdenesDataTable(ds.Tables("Ordenes")))
            End If
            If (Not (ds.Tables("DetalleMaquinasArticuloOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleMaquinasArticuloOrdenDataTable(ds.Tables("DetalleMaquinasArticuloOrden")))
            End If
            If (Not (ds.Tables("DetalleInventarioMateriasPrimas")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleInventarioMateriasPrimasDataTable(ds.Tables("DetalleInventarioMateriasPrimas")))
            End If
            If (Not (ds.Tables("DetalleEstadosArticulosAlbaranExterno")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleEstadosArticulosAlbaranExternoDataTable(ds.Tables("DetalleEstadosArticulosAlbaranExterno")))
            End If
            If (Not (ds.Tables("DetalleObjetivosVentasRepresentantes")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleObjetivosVentasRepresentantesDataTable(ds.Tables("DetalleObjetivosVentasRepresentantes")))
            End If
            If (Not (ds.Tables("NivelesSaldo")) Is Nothing) Then
                MyBase.Tables.Add(New NivelesSaldoDataTable(ds.Tables("NivelesSaldo")))
            End If
            If (Not (ds.Tables("ColaImpresionEtiquetasEnvaseProduccion")) Is Nothing) Then
                MyBase.Tables.Add(New ColaImpresionEtiquetasEnvaseProduccionDataTable(ds.Tables("ColaImpresionEtiquetasEnvaseProduccion")))
            End If
            If (Not (ds.Tables("PedidosEDI")) Is Nothing) Then
                MyBase.Tables.Add(New PedidosEDIDataTable(ds.Tables("PedidosEDI")))
            End If
            If (Not (ds.Tables("DetallePedidoEDI")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePedidoEDIDataTable(ds.Tables("DetallePedidoEDI")))
            End If
            If (Not (ds.Tables("DetalleProcesosOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleProcesosOrdenDataTable(ds.Tables("DetalleProcesosOrden")))
            End If
            If (Not (ds.Tables("DetalleArticulosOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleArticulosOrdenDataTable(ds.Tables("DetalleArticulosOrden")))
            End If
            If (Not (ds.Tables("ColaImpresionEtiquetasUnidadProduccion")) Is Nothing) Then
                MyBase.Tables.Add(New ColaImpresionEtiquetasUnidadProduccionDataTable(ds.Tables("ColaImpresionEtiquetasUnidadProduccion")))
            End If
            If (Not (ds.Tables("ArticulosNecesidades")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosNecesidadesDataTable(ds.Tables("ArticulosNecesidades")))
            End If
            If (Not (ds.Tables("DetalleMPArticuloOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleMPArticuloOrdenDataTable(ds.Tables("DetalleMPArticuloOrden")))
            End If
            If (Not (ds.Tables("DetalleFacturaEDI")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleFacturaEDIDataTable(ds.Tables("DetalleFacturaEDI")))
            End If
            If (Not (ds.Tables("FacturasEDI")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasEDIDataTable(ds.Tables("FacturasEDI")))
            End If
            If (Not (ds.Tables("IvaFacturaEDI")) Is Nothing) Then
                MyBase.Tables.Add(New IvaFacturaEDIDataTable(ds.Tables("IvaFacturaEDI")))
            End If
            If (Not (ds.Tables("VencimientosFacturaEDI")) Is Nothing) Then
                MyBase.Tables.Add(New VencimientosFacturaEDIDataTable(ds.Tables("VencimientosFacturaEDI")))
            End If
            If (Not (ds.Tables("DetalleFacturaEntrada")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleFacturaEntradaDataTable(ds.Tables("DetalleFacturaEntrada")))
            End If
            If (Not (ds.Tables("DetallePreparacionLotesUbicacion")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePreparacionLotesUbicacionDataTable(ds.Tables("DetallePreparacionLotesUbicacion")))
            End If
            If (Not (ds.Tables("DetalleUbicacionesPreparado")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleUbicacionesPreparadoDataTable(ds.Tables("DetalleUbicacionesPreparado")))
            End If
            If (Not (ds.Tables("DetalleArticulosBultosAlbaran")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleArticulosBultosAlbaranDataTable(ds.Tables("DetalleArticulosBultosAlbaran")))
            End If
            If (Not (ds.Tables("DetallePedidoWeb")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePedidoWebDataTable(ds.Tables("DetallePedidoWeb")))
            End If
            If (Not (ds.Tables("PedidosWeb")) Is Nothing) Then
                MyBase.Tables.Add(New PedidosWebDataTable(ds.Tables("PedidosWeb")))
            End If
            If (Not (ds.Tables("Tasas")) Is Nothing) Then
                MyBase.Tables.Add(New TasasDataTable(ds.Tables("Tasas")))
            End If
            If (Not (ds.Tables("TasasDocumentos")) Is Nothing) Then
                MyBase.Tables.Add(New TasasDocumentosDataTable(ds.Tables("TasasDocumentos")))
            End If
            If (Not (ds.Tables("DatosProveedoresMateriaPrima")) Is Nothing) Then
                MyBase.Tables.Add(New DatosProveedoresMateriaPrimaDataTable(ds.Tables("DatosProveedoresMateriaPrima")))
            End If
            If (Not (ds.Tables("ColoresMateriaPrima")) Is Nothing) Then
                MyBase.Tables.Add(New ColoresMateriaPrimaDataTable(ds.Tables("ColoresMateriaPrima")))
            End If
            If (Not (ds.Tables("StockMateriaPrima")) Is Nothing) Then
                MyBase.Tables.Add(New StockMateriaPrimaDataTable(ds.Tables("StockMateriaPrima")))
            End If
            If (Not (ds.Tables("FichaTecnicaMateriaPrima")) Is Nothing) Then
                MyBase.Tables.Add(New FichaTecnicaMateriaPrimaDataTable(ds.Tables("FichaTecnicaMateriaPrima")))
            End If
            If (Not (ds.Tables("ColaImpresionEtiquetasMateriasPrimas")) Is Nothing) Then
                MyBase.Tables.Add(New ColaImpresionEtiquetasMateriasPrimasDataTable(ds.Tables("ColaImpresionEtiquetasMateriasPrimas")))
            End If
            If (Not (ds.Tables("MateriasPrimas")) Is Nothing) Then
                MyBase.Tables.Add(New MateriasPrimasDataTable(ds.Tables("MateriasPrimas")))
            End If
            If (Not (ds.Tables("Albaranes3")) Is Nothing) Then
                MyBase.Tables.Add(New Albaranes3DataTable(ds.Tables("Albaranes3")))
            End If
            If (Not (ds.Tables("Articulos")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosDataTable(ds.Tables("Articulos")))
            End If
            If (Not (ds.Tables("SoportesMateriaPrima")) Is Nothing) Then
                MyBase.Tables.Add(New SoportesMateriaPrimaDataTable(ds.Tables("SoportesMateriaPrima")))
            End If
            If (Not (ds.Tables("PesadasBasculaProduccion")) Is Nothing) Then
                MyBase.Tables.Add(New PesadasBasculaProduccionDataTable(ds.Tables("PesadasBasculaProduccion")))
            End If
            If (Not (ds.Tables("LotesValidados")) Is Nothing) Then
                MyBase.Tables.Add(New LotesValidadosDataTable(ds.Tables("LotesValidados")))
            End If
            If (Not (ds.Tables("SeleccionTarifasPDARepresentantes")) Is Nothing) Then
                MyBase.Tables.Add(New SeleccionTarifasPDARepresentantesDataTable(ds.Tables("SeleccionTarifasPDARepresentantes")))
            End If
            If (Not (ds.Tables("PalabrasClave")) Is Nothing) Then
                MyBase.Tables.Add(New PalabrasClaveDataTable(ds.Tables("PalabrasClave")))
            End If
            If (Not (ds.Tables("RecepcionNegociacionContabilizados")) Is Nothing) Then
                MyBase.Tables.Add(New RecepcionNegociacionContabilizadosDataTable(ds.Tables("RecepcionNegociacionContabilizados")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
