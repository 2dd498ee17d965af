Option Strict Off
Option Explicit On

Partial Public Class DataSetImp
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableFactura = CType(MyBase.Tables("Factura"),FacturaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFactura) Is Nothing) Then
                Me.tableFactura.InitVars
            End If
        End If
        Me.tableDetalleFactura = CType(MyBase.Tables("DetalleFactura"),DetalleFacturaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleFactura) Is Nothing) Then
                Me.tableDetalleFactura.InitVars
            End If
        End If
        Me.tableVencimientos = CType(MyBase.Tables("Vencimientos"),VencimientosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVencimientos) Is Nothing) Then
                Me.tableVencimientos.InitVars
            End If
        End If
        Me.tableCabecera = CType(MyBase.Tables("Cabecera"),CabeceraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCabecera) Is Nothing) Then
                Me.tableCabecera.InitVars
            End If
        End If
        Me.tableTarifa = CType(MyBase.Tables("Tarifa"),TarifaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTarifa) Is Nothing) Then
                Me.tableTarifa.InitVars
            End If
        End If
        Me.tableFichaCliente = CType(MyBase.Tables("FichaCliente"),FichaClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFichaCliente) Is Nothing) Then
                Me.tableFichaCliente.InitVars
            End If
        End If
        Me.tableStock = CType(MyBase.Tables("Stock"),StockDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStock) Is Nothing) Then
                Me.tableStock.InitVars
            End If
        End If
        Me.tableRecibo = CType(MyBase.Tables("Recibo"),ReciboDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecibo) Is Nothing) Then
                Me.tableRecibo.InitVars
            End If
        End If
        Me.tableArticulo = CType(MyBase.Tables("Articulo"),ArticuloDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulo) Is Nothing) Then
                Me.tableArticulo.InitVars
            End If
        End If
        Me.tableComposicionArticulo = CType(MyBase.Tables("ComposicionArticulo"),ComposicionArticuloDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComposicionArticulo) Is Nothing) Then
                Me.tableComposicionArticulo.InitVars
            End If
        End If
        Me.tableArticulos = CType(MyBase.Tables("Articulos"),ArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulos) Is Nothing) Then
                Me.tableArticulos.InitVars
            End If
        End If
        Me.tableTallas = CType(MyBase.Tables("Tallas"),TallasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTallas) Is Nothing) Then
                Me.tableTallas.InitVars
            End If
        End If
        Me.tableDetallePedido = CType(MyBase.Tables("DetallePedido"),DetallePedidoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetallePedido) Is Nothing) Then
                Me.tableDetallePedido.InitVars
            End If
        End If
        Me.tablePedido = CType(MyBase.Tables("Pedido"),PedidoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePedido) Is Nothing) Then
                Me.tablePedido.InitVars
            End If
        End If
        Me.tableAlbaranFabricacion = CType(MyBase.Tables("AlbaranFabricacion"),AlbaranFabricacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlbaranFabricacion) Is Nothing) Then
                Me.tableAlbaranFabricacion.InitVars
            End If
        End If
        Me.tableArticulosControl = CType(MyBase.Tables("ArticulosControl"),ArticulosControlDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulosControl) Is Nothing) Then
                Me.tableArticulosControl.InitVars
            End If
        End If
        Me.tableControlFabricacion = CType(MyBase.Tables("ControlFabricacion"),ControlFabricacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableControlFabricacion) Is Nothing) Then
                Me.tableControlFabricacion.InitVars
            End If
        End If
        Me.tableListado = CType(MyBase.Tables("Listado"),ListadoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListado) Is Nothing) Then
                Me.tableListado.InitVars
            End If
        End If
        Me.tableCondicionesListado = CType(MyBase.Tables("CondicionesListado"),CondicionesListadoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCondicionesListado) Is Nothing) Then
                Me.tableCondicionesListado.InitVars
            End If
        End If
        Me.tableRemesa = CType(MyBase.Tables("Remesa"),RemesaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRemesa) Is Nothing) Then
                Me.tableRemesa.InitVars
            End If
        End If
        Me.tableDetalleAlbEntrada = CType(MyBase.Tables("DetalleAlbEntrada"),DetalleAlbEntradaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleAlbEntrada) Is Nothing) Then
                Me.tableDetalleAlbEntrada.InitVars
            End If
        End If
        Me.tableUbicaciones = CType(MyBase.Tables("Ubicaciones"),UbicacionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUbicaciones) Is Nothing) Then
                Me.tableUbicaciones.InitVars
            End If
        End If
        Me.tableHojaAgencia = CType(MyBase.Tables("HojaAgencia"),HojaAgenciaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHojaAgencia) Is Nothing) Then
                Me.tableHojaAgencia.InitVars
            End If
        End If
        Me.tableCondiciones2 = CType(MyBase.Tables("Condiciones2"),Condiciones2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCondiciones2) Is Nothing) Then
                Me.tableCondiciones2.InitVars
            End If
        End If
        Me.tableResumenMensual = CType(MyBase.Tables("ResumenMensual"),ResumenMensualDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenMensual) Is Nothing) Then
                Me.tableResumenMensual.InitVars
            End If
        End If
        Me.tableResumenIVA = CType(MyBase.Tables("ResumenIVA"),ResumenIVADataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenIVA) Is Nothing) Then
                Me.tableResumenIVA.InitVars
            End If
        End If
        Me.tableEtiquetaEnvio = CType(MyBase.Tables("EtiquetaEnvio"),EtiquetaEnvioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEtiquetaEnvio) Is Nothing) Then
                Me.tableEtiquetaEnvio.InitVars
            End If
        End If
        Me.tableListadoArticulos = CType(MyBase.Tables("ListadoArticulos"),ListadoArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoArticulos) Is Nothing) Then
                Me.tableListadoArticulos.InitVars
            End If
        End If
        Me.tableListadoRoyalties = CType(MyBase.Tables("ListadoRoyalties"),ListadoRoyaltiesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoRoyalties) Is Nothing) Then
                Me.tableListadoRoyalties.InitVars
            End If
        End If
        Me.tableListadoVentas = CType(MyBase.Tables("ListadoVentas"),ListadoVentasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoVentas) Is Nothing) Then
                Me.tableListadoVentas.InitVars
            End If
        End If
        Me.tableEstFacturacionEmitida = CType(MyBase.Tables("EstFacturacionEmitida"),EstFacturacionEmitidaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstFacturacionEmitida) Is Nothing) Then
                Me.tableEstFacturacionEmitida.InitVars
            End If
        End If
        Me.tableDetalleTarifa = CType(MyBase.Tables("DetalleTarifa"),DetalleTarifaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleTarifa) Is Nothing) Then
                Me.tableDetalleTarifa.InitVars
            End If
        End If
        Me.tableEstFacturacionRecibida = CType(MyBase.Tables("EstFacturacionRecibida"),EstFacturacionRecibidaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstFacturacionRecibida) Is Nothing) Then
                Me.tableEstFacturacionRecibida.InitVars
            End If
        End If
        Me.tableEstStockComercial = CType(MyBase.Tables("EstStockComercial"),EstStockComercialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstStockComercial) Is Nothing) Then
                Me.tableEstStockComercial.InitVars
            End If
        End If
        Me.tableEstFacturacionEmitidaAnual = CType(MyBase.Tables("EstFacturacionEmitidaAnual"),EstFacturacionEmitidaAnualDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstFacturacionEmitidaAnual) Is Nothing) Then
                Me.tableEstFacturacionEmitidaAnual.InitVars
            End If
        End If
        Me.tableDetalleComisionesLiquidacion = CType(MyBase.Tables("DetalleComisionesLiquidacion"),DetalleComisionesLiquidacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleComisionesLiquidacion) Is Nothing) Then
                Me.tableDetalleComisionesLiquidacion.InitVars
            End If
        End If
        Me.tableFacturasLiquidacion = CType(MyBase.Tables("FacturasLiquidacion"),FacturasLiquidacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasLiquidacion) Is Nothing) Then
                Me.tableFacturasLiquidacion.InitVars
            End If
        End If
        Me.tableLiquidaciones = CType(MyBase.Tables("Liquidaciones"),LiquidacionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLiquidaciones) Is Nothing) Then
                Me.tableLiquidaciones.InitVars
            End If
        End If
        Me.tableEstRiesgoClientes = CType(MyBase.Tables("EstRiesgoClientes"),EstRiesgoClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstRiesgoClientes) Is Nothing) Then
                Me.tableEstRiesgoClientes.InitVars
            End If
        End If
        Me.tableImagenes = CType(MyBase.Tables("Imagenes"),ImagenesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImagenes) Is Nothing) Then
                Me.tableImagenes.InitVars
            End If
        End If
        Me.tableEstPrevisionFacturacion = CType(MyBase.Tables("EstPrevisionFacturacion"),EstPrevisionFacturacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstPrevisionFacturacion) Is Nothing) Then
                Me.tableEstPrevisionFacturacion.InitVars
            End If
        End If
        Me.tableEstPedidosEmitidos = CType(MyBase.Tables("EstPedidosEmitidos"),EstPedidosEmitidosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstPedidosEmitidos) Is Nothing) Then
                Me.tableEstPedidosEmitidos.InitVars
            End If
        End If
        Me.tableEstVentasPedidos = CType(MyBase.Tables("EstVentasPedidos"),EstVentasPedidosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstVentasPedidos) Is Nothing) Then
                Me.tableEstVentasPedidos.InitVars
            End If
        End If
        Me.tableOrden = CType(MyBase.Tables("Orden"),OrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOrden) Is Nothing) Then
                Me.tableOrden.InitVars
            End If
        End If
        Me.tableFTArticulosEtiquetas = CType(MyBase.Tables("FTArticulosEtiquetas"),FTArticulosEtiquetasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFTArticulosEtiquetas) Is Nothing) Then
                Me.tableFTArticulosEtiquetas.InitVars
            End If
        End If
        Me.tableTarjetaAccesoOperarios = CType(MyBase.Tables("TarjetaAccesoOperarios"),TarjetaAccesoOperariosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTarjetaAccesoOperarios) Is Nothing) Then
                Me.tableTarjetaAccesoOperarios.InitVars
            End If
        End If
        Me.tableDetalleParametrosArticuloOrden = CType(MyBase.Tables("DetalleParametrosArticuloOrden"),DetalleParametrosArticuloOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleParametrosArticuloOrden) Is Nothing) Then
                Me.tableDetalleParametrosArticuloOrden.InitVars
            End If
        End If
        Me.tableDetalleMPArticuloOrden = CType(MyBase.Tables("DetalleMPArticuloOrden"),DetalleMPArticuloOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleMPArticuloOrden) Is Nothing) Then
                Me.tableDetalleMPArticuloOrden.InitVars
            End If
        End If
        Me.tableDetalleArticulosOrden = CType(MyBase.Tables("DetalleArticulosOrden"),DetalleArticulosOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleArticulosOrden) Is Nothing) Then
                Me.tableDetalleArticulosOrden.InitVars
            End If
        End If
        Me.tableEstVentasPedidosProvincias = CType(MyBase.Tables("EstVentasPedidosProvincias"),EstVentasPedidosProvinciasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstVentasPedidosProvincias) Is Nothing) Then
                Me.tableEstVentasPedidosProvincias.InitVars
            End If
        End If
        Me.tableEstVentasPedidosProvinciasClientes = CType(MyBase.Tables("EstVentasPedidosProvinciasClientes"),EstVentasPedidosProvinciasClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstVentasPedidosProvinciasClientes) Is Nothing) Then
                Me.tableEstVentasPedidosProvinciasClientes.InitVars
            End If
        End If
        Me.tableNecesidadesStockArticulos = CType(MyBase.Tables("NecesidadesStockArticulos"),NecesidadesStockArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNecesidadesStockArticulos) Is Nothing) Then
                Me.tableNecesidadesStockArticulos.InitVars
            End If
        End If
        Me.tableAlbaranEntregaProveedorExterno = CType(MyBase.Tables("AlbaranEntregaProveedorExterno"),AlbaranEntregaProveedorExternoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlbaranEntregaProveedorExterno) Is Nothing) Then
                Me.tableAlbaranEntregaProveedorExterno.InitVars
            End If
        End If
        Me.tableDetalleAlbaranEntregaProveedorUnidades = CType(MyBase.Tables("DetalleAlbaranEntregaProveedorUnidades"),DetalleAlbaranEntregaProveedorUnidadesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleAlbaranEntregaProveedorUnidades) Is Nothing) Then
                Me.tableDetalleAlbaranEntregaProveedorUnidades.InitVars
            End If
        End If
        Me.tableDetalleAlbaranEntregaProveedorMP = CType(MyBase.Tables("DetalleAlbaranEntregaProveedorMP"),DetalleAlbaranEntregaProveedorMPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleAlbaranEntregaProveedorMP) Is Nothing) Then
                Me.tableDetalleAlbaranEntregaProveedorMP.InitVars
            End If
        End If
        Me.tableDetalleMaquinasArticuloOrden = CType(MyBase.Tables("DetalleMaquinasArticuloOrden"),DetalleMaquinasArticuloOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleMaquinasArticuloOrden) Is Nothing) Then
                Me.tableDetalleMaquinasArticuloOrden.InitVars
            End If
        End If
        Me.tableDetalleParametrosProcesoOrden = CType(MyBase.Tables("DetalleParametrosProcesoOrden"),DetalleParametrosProcesoOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleParametrosProcesoOrden) Is Nothing) Then
                Me.tableDetalleParametrosProcesoOrden.InitVars
            End If
        End If
        Me.tableDetalleProcesosArticuloOrden = CType(MyBase.Tables("DetalleProcesosArticuloOrden"),DetalleProcesosArticuloOrdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDetalleProcesosArticuloOrden) Is Nothing) Then
                Me.tableDetalleProcesosArticuloOrden.InitVars
            End If
        End If
        Me.tableAsignacionProcesoMaquina = CType(MyBase.Tables("AsignacionProcesoMaquina"),AsignacionProcesoMaquinaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAsignacionProcesoMaquina) Is Nothing) Then
                Me.tableAsignacionProcesoMaquina.InitVars
            End If
        End If
        Me.tableEstVentasPedidosAnual = CType(MyBase.Tables("EstVentasPedidosAnual"),EstVentasPedidosAnualDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEstVentasPedidosAnual) Is Nothing) Then
                Me.tableEstVentasPedidosAnual.InitVars
            End If
        End If
        Me.tableImpresionMeses = CType(MyBase.Tables("ImpresionMeses"),ImpresionMesesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImpresionMeses) Is Nothing) Then
                Me.tableImpresionMeses.InitVars
            End If
        End If
        Me.tableEtiquetaBulto = CType(MyBase.Tables("EtiquetaBulto"),EtiquetaBultoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEtiquetaBulto) Is Nothing) Then
                Me.tableEtiquetaBulto.InitVars
            End If
        End If
        Me.tableIndUnidadesProducidasProcesoMeses = CType(MyBase.Tables("IndUnidadesProducidasProcesoMeses"),IndUnidadesProducidasProcesoMesesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndUnidadesProducidasProcesoMeses) Is Nothing) Then
                Me.tableIndUnidadesProducidasProcesoMeses.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSetImp"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSetImp.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFactura = New FacturaDataTable()
        MyBase.Tables.Add(Me.tableFactura)
        Me.tableDetalleFactura = New DetalleFacturaDataTable()
        MyBase.Tables.Add(Me.tableDetalleFactura)
        Me.tableVencimientos = New VencimientosDataTable()
        MyBase.Tables.Add(Me.tableVencimientos)
        Me.tableCabecera = New CabeceraDataTable()
        MyBase.Tables.Add(Me.tableCabecera)
        Me.tableTarifa = New TarifaDataTable()
        MyBase.Tables.Add(Me.tableTarifa)
        Me.tableFichaCliente = New FichaClienteDataTable()
        MyBase.Tables.Add(Me.tableFichaCliente)
        Me.tableStock = New StockDataTable()
        MyBase.Tables.Add(Me.tableStock)
        Me.tableRecibo = New ReciboDataTable()
        MyBase.Tables.Add(Me.tableRecibo)
        Me.tableArticulo = New ArticuloDataTable()
        MyBase.Tables.Add(Me.tableArticulo)
        Me.tableComposicionArticulo = New ComposicionArticuloDataTable()
        MyBase.Tables.Add(Me.tableComposicionArticulo)
        Me.tableArticulos = New ArticulosDataTable()
        MyBase.Tables.Add(Me.tableArticulos)
        Me.tableTallas = New TallasDataTable()
        MyBase.Tables.Add(Me.tableTallas)
        Me.tableDetallePedido = New DetallePedidoDataTable()
        MyBase.Tables.Add(Me.tableDetallePedido)
        Me.tablePedido = New PedidoDataTable()
        MyBase.Tables.Add(Me.tablePedido)
        Me.tableAlbaranFabricacion = New AlbaranFabricacionDataTable()
        MyBase.Tables.Add(Me.tableAlbaranFabricacion)
        Me.tableArticulosControl = New ArticulosControlDataTable()
        MyBase.Tables.Add(Me.tableArticulosControl)
        Me.tableControlFabricacion = New ControlFabricacionDataTable()
        MyBase.Tables.Add(Me.tableControlFabricacion)
        Me.tableListado = New ListadoDataTable()
        MyBase.Tables.Add(Me.tableListado)
        Me.tableCondicionesListado = New CondicionesListadoDataTable()
        MyBase.Tables.Add(Me.tableCondicionesListado)
        Me.tableRemesa = New RemesaDataTable()
        MyBase.Tables.Add(Me.tableRemesa)
        Me.tableDetalleAlbEntrada = New DetalleAlbEntradaDataTable()
        MyBase.Tables.Add(Me.tableDetalleAlbEntrada)
        Me.tableUbicaciones = New UbicacionesDataTable()
        MyBase.Tables.Add(Me.tableUbicaciones)
        Me.tableHojaAgencia = New HojaAgenciaDataTable()
        MyBase.Tables.Add(Me.tableHojaAgencia)
        Me.tableCondiciones2 = New Condiciones2DataTable()
        MyBase.Tables.Add(Me.tableCondiciones2)
        Me.tableResumenMensual = New ResumenMensualDataTable()
        MyBase.Tables.Add(Me.tableResumenMensual)
        Me.tableResumenIVA = New ResumenIVADataTable()
        MyBase.Tables.Add(Me.tableResumenIVA)
        Me.tableEtiquetaEnvio = New EtiquetaEnvioDataTable()
        MyBase.Tables.Add(Me.tableEtiquetaEnvio)
        Me.tableListadoArticulos = New ListadoArticulosDataTable()
        MyBase.Tables.Add(Me.tableListadoArticulos)
        Me.tableListadoRoyalties = New ListadoRoyaltiesDataTable()
        MyBase.Tables.Add(Me.tableListadoRoyalties)
        Me.tableListadoVentas = New ListadoVentasDataTable()
        MyBase.Tables.Add(Me.tableListadoVentas)
        Me.tableEstFacturacionEmitida = New EstFacturacionEmitidaDataTable()
        MyBase.Tables.Add(Me.tableEstFacturacionEmitida)
        Me.tableDetalleTarifa = New DetalleTarifaDataTable()
        MyBase.Tables.Add(Me.tableDetalleTarifa)
        Me.tableEstFacturacionRecibida = New EstFacturacionRecibidaDataTable()
        MyBase.Tables.Add(Me.tableEstFacturacionRecibida)
        Me.tableEstStockComercial = New EstStockComercialDataTable()
        MyBase.Tables.Add(Me.tableEstStockComercial)
        Me.tableEstFacturacionEmitidaAnual = New EstFacturacionEmitidaAnualDataTable()
        MyBase.Tables.Add(Me.tableEstFacturacionEmitidaAnual)
        Me.tableDetalleComisionesLiquidacion = New DetalleComisionesLiquidacionDataTable()
        MyBase.Tables.Add(Me.tableDetalleComisionesLiquidacion)
        Me.tableFacturasLiquidacion = New FacturasLiquidacionDataTable()
        MyBase.Tables.Add(Me.tableFacturasLiquidacion)
        Me.tableLiquidaciones = New LiquidacionesDataTable()
        MyBase.Tables.Add(Me.tableLiquidaciones)
        Me.tableEstRiesgoClientes = New EstRiesgoClientesDataTable()
        MyBase.Tables.Add(Me.tableEstRiesgoClientes)
        Me.tableImagenes = New ImagenesDataTable()
        MyBase.Tables.Add(Me.tableImagenes)
        Me.tableEstPrevisionFacturacion = New EstPrevisionFacturacionDataTable()
        MyBase.Tables.Add(Me.tableEstPrevisionFacturacion)
        Me.tableEstPedidosEmitidos = New EstPedidosEmitidosDataTable()
        MyBase.Tables.Add(Me.tableEstPedidosEmitidos)
        Me.tableEstVentasPedidos = New EstVentasPedidosDataTable()
        MyBase.Tables.Add(Me.tableEstVentasPedidos)
        Me.tableOrden = New OrdenDataTable()
        MyBase.Tables.Add(Me.tableOrden)
        Me.tableFTArticulosEtiquetas = New FTArticulosEtiquetasDataTable()
        MyBase.Tables.Add(Me.tableFTArticulosEtiquetas)
        Me.tableTarjetaAccesoOperarios = New TarjetaAccesoOperariosDataTable()
        MyBase.Tables.Add(Me.tableTarjetaAccesoOperarios)
        Me.tableDetalleParametrosArticuloOrden = New DetalleParametrosArticuloOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleParametrosArticuloOrden)
        Me.tableDetalleMPArticuloOrden = New DetalleMPArticuloOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleMPArticuloOrden)
        Me.tableDetalleArticulosOrden = New DetalleArticulosOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleArticulosOrden)
        Me.tableEstVentasPedidosProvincias = New EstVentasPedidosProvinciasDataTable()
        MyBase.Tables.Add(Me.tableEstVentasPedidosProvincias)
        Me.tableEstVentasPedidosProvinciasClientes = New EstVentasPedidosProvinciasClientesDataTable()
        MyBase.Tables.Add(Me.tableEstVentasPedidosProvinciasClientes)
        Me.tableNecesidadesStockArticulos = New NecesidadesStockArticulosDataTable()
        MyBase.Tables.Add(Me.tableNecesidadesStockArticulos)
        Me.tableAlbaranEntregaProveedorExterno = New AlbaranEntregaProveedorExternoDataTable()
        MyBase.Tables.Add(Me.tableAlbaranEntregaProveedorExterno)
        Me.tableDetalleAlbaranEntregaProveedorUnidades = New DetalleAlbaranEntregaProveedorUnidadesDataTable()
        MyBase.Tables.Add(Me.tableDetalleAlbaranEntregaProveedorUnidades)
        Me.tableDetalleAlbaranEntregaProveedorMP = New DetalleAlbaranEntregaProveedorMPDataTable()
        MyBase.Tables.Add(Me.tableDetalleAlbaranEntregaProveedorMP)
        Me.tableDetalleMaquinasArticuloOrden = New DetalleMaquinasArticuloOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleMaquinasArticuloOrden)
        Me.tableDetalleParametrosProcesoOrden = New DetalleParametrosProcesoOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleParametrosProcesoOrden)
        Me.tableDetalleProcesosArticuloOrden = New DetalleProcesosArticuloOrdenDataTable()
        MyBase.Tables.Add(Me.tableDetalleProcesosArticuloOrden)
        Me.tableAsignacionProcesoMaquina = New AsignacionProcesoMaquinaDataTable()
        MyBase.Tables.Add(Me.tableAsignacionProcesoMaquina)
        Me.tableEstVentasPedidosAnual = New EstVentasPedidosAnualDataTable()
        MyBase.Tables.Add(Me.tableEstVentasPedidosAnual)
        Me.tableImpresionMeses = New ImpresionMesesDataTable()
        MyBase.Tables.Add(Me.tableImpresionMeses)
        Me.tableEtiquetaBulto = New EtiquetaBultoDataTable()
        MyBase.Tables.Add(Me.tableEtiquetaBulto)
        Me.tableIndUnidadesProducidasProcesoMeses = New IndUnidadesProducidasProcesoMesesDataTable()
        MyBase.Tables.Add(Me.tableIndUnidadesProducidasProcesoMeses)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFactura() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDetalleFactura() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVencimientos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCabecera() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTarifa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFichaCliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeStock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRecibo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeArticulo() As Boolean
        Return false
    End Function
    
End Class
