Partial Public Class DataSetImp
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Factura")) Is Nothing) Then
                MyBase.Tables.Add(New FacturaDataTable(ds.Tables("Factura")))
            End If
            If (Not (ds.Tables("DetalleFactura")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleFacturaDataTable(ds.Tables("DetalleFactura")))
            End If
            If (Not (ds.Tables("Vencimientos")) Is Nothing) Then
                MyBase.Tables.Add(New VencimientosDataTable(ds.Tables("Vencimientos")))
            End If
            If (Not (ds.Tables("Cabecera")) Is Nothing) Then
                MyBase.Tables.Add(New CabeceraDataTable(ds.Tables("Cabecera")))
            End If
            If (Not (ds.Tables("Tarifa")) Is Nothing) Then
                MyBase.Tables.Add(New TarifaDataTable(ds.Tables("Tarifa")))
            End If
            If (Not (ds.Tables("FichaCliente")) Is Nothing) Then
                MyBase.Tables.Add(New FichaClienteDataTable(ds.Tables("FichaCliente")))
            End If
            If (Not (ds.Tables("Stock")) Is Nothing) Then
                MyBase.Tables.Add(New StockDataTable(ds.Tables("Stock")))
            End If
            If (Not (ds.Tables("Recibo")) Is Nothing) Then
                MyBase.Tables.Add(New ReciboDataTable(ds.Tables("Recibo")))
            End If
            If (Not (ds.Tables("Articulo")) Is Nothing) Then
                MyBase.Tables.Add(New ArticuloDataTable(ds.Tables("Articulo")))
            End If
            If (Not (ds.Tables("ComposicionArticulo")) Is Nothing) Then
                MyBase.Tables.Add(New ComposicionArticuloDataTable(ds.Tables("ComposicionArticulo")))
            End If
            If (Not (ds.Tables("Articulos")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosDataTable(ds.Tables("Articulos")))
            End If
            If (Not (ds.Tables("Tallas")) Is Nothing) Then
                MyBase.Tables.Add(New TallasDataTable(ds.Tables("Tallas")))
            End If
            If (Not (ds.Tables("DetallePedido")) Is Nothing) Then
                MyBase.Tables.Add(New DetallePedidoDataTable(ds.Tables("DetallePedido")))
            End If
            If (Not (ds.Tables("Pedido")) Is Nothing) Then
                MyBase.Tables.Add(New PedidoDataTable(ds.Tables("Pedido")))
            End If
            If (Not (ds.Tables("AlbaranFabricacion")) Is Nothing) Then
                MyBase.Tables.Add(New AlbaranFabricacionDataTable(ds.Tables("AlbaranFabricacion")))
            End If
            If (Not (ds.Tables("ArticulosControl")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosControlDataTable(ds.Tables("ArticulosControl")))
            End If
            If (Not (ds.Tables("ControlFabricacion")) Is Nothing) Then
                MyBase.Tables.Add(New ControlFabricacionDataTable(ds.Tables("ControlFabricacion")))
            End If
            If (Not (ds.Tables("Listado")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoDataTable(ds.Tables("Listado")))
            End If
            If (Not (ds.Tables("CondicionesListado")) Is Nothing) Then
                MyBase.Tables.Add(New CondicionesListadoDataTable(ds.Tables("CondicionesListado")))
            End If
            If (Not (ds.Tables("Remesa")) Is Nothing) Then
                MyBase.Tables.Add(New RemesaDataTable(ds.Tables("Remesa")))
            End If
            If (Not (ds.Tables("DetalleAlbEntrada")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleAlbEntradaDataTable(ds.Tables("DetalleAlbEntrada")))
            End If
            If (Not (ds.Tables("Ubicaciones")) Is Nothing) Then
                MyBase.Tables.Add(New UbicacionesDataTable(ds.Tables("Ubicaciones")))
            End If
            If (Not (ds.Tables("HojaAgencia")) Is Nothing) Then
                MyBase.Tables.Add(New HojaAgenciaDataTable(ds.Tables("HojaAgencia")))
            End If
            If (Not (ds.Tables("Condiciones2")) Is Nothing) Then
                MyBase.Tables.Add(New Condiciones2DataTable(ds.Tables("Condiciones2")))
            End If
            If (Not (ds.Tables("ResumenMensual")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenMensualDataTable(ds.Tables("ResumenMensual")))
            End If
            If (Not (ds.Tables("ResumenIVA")) Is Nothing) Then
                MyBase.Tables.Add(New ResumenIVADataTable(ds.Tables("ResumenIVA")))
            End If
            If (Not (ds.Tables("EtiquetaEnvio")) Is Nothing) Then
                MyBase.Tables.Add(New EtiquetaEnvioDataTable(ds.Tables("EtiquetaEnvio")))
            End If
            If (Not (ds.Tables("ListadoArticulos")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoArticulosDataTable(ds.Tables("ListadoArticulos")))
            End If
            If (Not (ds.Tables("ListadoRoyalties")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoRoyaltiesDataTable(ds.Tables("ListadoRoyalties")))
            End If
            If (Not (ds.Tables("ListadoVentas")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoVentasDataTable(ds.Tables("ListadoVentas")))
            End If
            If (Not (ds.Tables("EstFacturacionEmitida")) Is Nothing) Then
                MyBase.Tables.Add(New EstFacturacionEmitidaDataTable(ds.Tables("EstFacturacionEmitida")))
            End If
            If (Not (ds.Tables("DetalleTarifa")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleTarifaDataTable(ds.Tables("DetalleTarifa")))
            End If
            If (Not (ds.Tables("EstFacturacionRecibida")) Is Nothing) Then
                MyBase.Tables.Add(New EstFacturacionRecibidaDataTable(ds.Tables("EstFacturacionRecibida")))
            End If
            If (Not (ds.Tables("EstStockComercial")) Is Nothing) Then
                MyBase.Tables.Add(New EstStockComercialDataTable(ds.Tables("EstStockComercial")))
            End If
            If (Not (ds.Tables("EstFacturacionEmitidaAnual")) Is Nothing) Then
                MyBase.Tables.Add(New EstFacturacionEmitidaAnualDataTable(ds.Tables("EstFacturacionEmitidaAnual")))
            End If
            If (Not (ds.Tables("DetalleComisionesLiquidacion")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleComisionesLiquidacionDataTable(ds.Tables("DetalleComisionesLiquidacion")))
            End If
            If (Not (ds.Tables("FacturasLiquidacion")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasLiquidacionDataTable(ds.Tables("FacturasLiquidacion")))
            End If
            If (Not (ds.Tables("Liquidaciones")) Is Nothing) Then
                MyBase.Tables.Add(New LiquidacionesDataTable(ds.Tables("Liquidaciones")))
            End If
            If (Not (ds.Tables("EstRiesgoClientes")) Is Nothing) Then
                MyBase.Tables.Add(New EstRiesgoClientesDataTable(ds.Tables("EstRiesgoClientes")))
            End If
            If (Not (ds.Tables("Imagenes")) Is Nothing) Then
                MyBase.Tables.Add(New ImagenesDataTable(ds.Tables("Imagenes")))
            End If
            If (Not (ds.Tables("EstPrevisionFacturacion")) Is Nothing) Then
                MyBase.Tables.Add(New EstPrevisionFacturacionDataTable(ds.Tables("EstPrevisionFacturacion")))
            End If
            If (Not (ds.Tables("EstPedidosEmitidos")) Is Nothing) Then
                MyBase.Tables.Add(New EstPedidosEmitidosDataTable(ds.Tables("EstPedidosEmitidos")))
            End If
            If (Not (ds.Tables("EstVentasPedidos")) Is Nothing) Then
                MyBase.Tables.Add(New EstVentasPedidosDataTable(ds.Tables("EstVentasPedidos")))
            End If
            If (Not (ds.Tables("Orden")) Is Nothing) Then
                MyBase.Tables.Add(New OrdenDataTable(ds.Tables("Orden")))
            End If
            If (Not (ds.Tables("FTArticulosEtiquetas")) Is Nothing) Then
                MyBase.Tables.Add(New FTArticulosEtiquetasDataTable(ds.Tables("FTArticulosEtiquetas")))
            End If
            If (Not (ds.Tables("TarjetaAccesoOperarios")) Is Nothing) Then
                MyBase.Tables.Add(New TarjetaAccesoOperariosDataTable(ds.Tables("TarjetaAccesoOperarios")))
            End If
            If (Not (ds.Tables("DetalleParametrosArticuloOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleParametrosArticuloOrdenDataTable(ds.Tables("DetalleParametrosArticuloOrden")))
            End If
            If (Not (ds.Tables("DetalleMPArticuloOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleMPArticuloOrdenDataTable(ds.Tables("DetalleMPArticuloOrden")))
            End If
            If (Not (ds.Tables("DetalleArticulosOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleArticulosOrdenDataTable(ds.Tables("DetalleArticulosOrden")))
            End If
            If (Not (ds.Tables("EstVentasPedidosProvincias")) Is Nothing) Then
                MyBase.Tables.Add(New EstVentasPedidosProvinciasDataTable(ds.Tables("EstVentasPedidosProvincias")))
            End If
            If (Not (ds.Tables("EstVentasPedidosProvinciasClientes")) Is Nothing) Then
                MyBase.Tables.Add(New EstVentasPedidosProvinciasClientesDataTable(ds.Tables("EstVentasPedidosProvinciasClientes")))
            End If
            If (Not (ds.Tables("NecesidadesStockArticulos")) Is Nothing) Then
                MyBase.Tables.Add(New NecesidadesStockArticulosDataTable(ds.Tables("NecesidadesStockArticulos")))
            End If
            If (Not (ds.Tables("AlbaranEntregaProveedorExterno")) Is Nothing) Then
                MyBase.Tables.Add(New AlbaranEntregaProveedorExternoDataTable(ds.Tables("AlbaranEntregaProveedorExterno")))
            End If
            If (Not (ds.Tables("DetalleAlbaranEntregaProveedorUnidades")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleAlbaranEntregaProveedorUnidadesDataTable(ds.Tables("DetalleAlbaranEntregaProveedorUnidades")))
            End If
            If (Not (ds.Tables("DetalleAlbaranEntregaProveedorMP")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleAlbaranEntregaProveedorMPDataTable(ds.Tables("DetalleAlbaranEntregaProveedorMP")))
            End If
            If (Not (ds.Tables("DetalleMaquinasArticuloOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleMaquinasArticuloOrdenDataTable(ds.Tables("DetalleMaquinasArticuloOrden")))
            End If
            If (Not (ds.Tables("DetalleParametrosProcesoOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleParametrosProcesoOrdenDataTable(ds.Tables("DetalleParametrosProcesoOrden")))
            End If
            If (Not (ds.Tables("DetalleProcesosArticuloOrden")) Is Nothing) Then
                MyBase.Tables.Add(New DetalleProcesosArticuloOrdenDataTable(ds.Tables("DetalleProcesosArticuloOrden")))
            End If
            If (Not (ds.Tables("AsignacionProcesoMaquina")) Is Nothing) Then
                MyBase.Tables.Add(New AsignacionProcesoMaquinaDataTable(ds.Tables("AsignacionProcesoMaquina")))
            End If
            If (Not (ds.Tables("EstVentasPedidosAnual")) Is Nothing) Then
                MyBase.Tables.Add(New EstVentasPedidosAnualDataTable(ds.Tables("EstVentasPedidosAnual")))
            End If
            If (Not (ds.Tables("ImpresionMeses")) Is Nothing) Then
                MyBase.Tables.Add(New ImpresionMesesDataTable(ds.Tables("ImpresionMeses")))
            End If
            If (Not (ds.Tables("EtiquetaBulto")) Is Nothing) Then
                MyBase.Tables.Add(New EtiquetaBultoDataTable(ds.Tables("EtiquetaBulto")))
            End If
            If (Not (ds.Tables("IndUnidadesProducidasProcesoMeses")) Is Nothing) Then
                MyBase.Tables.Add(New IndUnidadesProducidasProcesoMesesDataTable(ds.Tables("IndUnidadesProducidasProcesoMeses")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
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
        Me.InitVars(True)
    End Sub
    
End Class
