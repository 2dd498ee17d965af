CREATE TABLE [dbo].[ActualizacionBD] (
	[Version] [nvarchar](50) NULL,
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[ActualizacionesModoFeria] (
	[Asunto] [nvarchar](255) NULL,
	[XML] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ActualizacionWeb] (
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[Albaranes] (
	[Archivado] [bit] NULL,
	[NFactura] [nvarchar](50) NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[NCliente] [nvarchar](50) NULL,
	[Cliente] [nvarchar](255) NULL,
	[NombreComercialCliente] [nvarchar](255) NULL,
	[DireccionEnvio] [nvarchar](255) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL,
	[Provincia] [nvarchar](255) NULL,
	[Pais] [nvarchar](255) NULL,
	[EMail] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[Nif] [nvarchar](50) NULL,
	[Ubicacion] [nvarchar](255) NULL,
	[NOperario] [int] NULL,
	[Fecha] [datetime] NULL,
	[Valorado] [bit] NULL,
	[NTransportista] [nvarchar](50) NULL,
	[DireccionEntrega] [nvarchar](255) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[ImporteIva] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[CPago] [nvarchar](50) NULL,
	[FPago] [nvarchar](50) NULL,
	[Importe] [decimal](18, 4) NULL,
	[Descuento] [bit] NULL,
	[Descuento2] [bit] NULL,
	[DtoPPago] [decimal](18, 4) NULL,
	[TipoRetencion] [nvarchar](50) NULL,
	[ImporteRetencion] [decimal](18, 4) NULL,
	[ImporteRecargo] [decimal](18, 4) NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[NPreparacion] [nvarchar](50) NULL,
	[IvaXLinea] [bit] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Bultos] [int] NULL,
	[TipoCalculoDescuentoComercial] [int] NULL,
	[Devolucion] [bit] NULL,
	[NMotivoDevolucionDefecto] [nvarchar](50) NULL,
	[ObservacionesEnvio] [nvarchar](4000) NULL,
	[EnviarCopiaCliente] [bit] NULL,
	[TipoEnvioCopiaCliente] [int] NULL,
	[EmailEnvioCliente] [nvarchar](255) NULL,
	[FaxEnvioCliente] [nvarchar](255) NULL,
	[EnviarCopiaRepresentante] [bit] NULL,
	[ImprimirObservaciones] [bit] NULL,
	[CopiarObservacionesALaFactura] [bit] NULL,
	[NCuenta] [nvarchar](50) NULL,
	[NombreCuenta] [nvarchar](255) NULL,
	[IBANCuenta] [nvarchar](255) NULL,
	[EntidadCuenta] [nvarchar](255) NULL,
	[OficinaCuenta] [nvarchar](255) NULL,
	[DCCuenta] [nvarchar](255) NULL,
	[CuentaCuenta] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[AlbaranesEntrada] (
	[Archivado] [bit] NULL,
	[NFactura] [nvarchar](50) NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[NOrden] [nvarchar](50) NULL,
	[NProceso] [int] NULL,
	[Fecha] [datetime] NULL,
	[NProveedor] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[TipoRetencion] [nvarchar](50) NULL,
	[CPago] [nvarchar](50) NULL,
	[TipoIVA] [nvarchar](50) NULL,
	[FechaPedido] [datetime] NULL,
	[NAlbaranProveedor] [nvarchar](50) NULL,
	[NPedido] [nvarchar](50) NULL,
	[AlbaranProveedor] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Valorado] [bit] NULL,
	[IvaXLinea] [bit] NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[ImporteIva] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[FPago] [nvarchar](50) NULL,
	[Importe] [decimal](18, 4) NULL,
	[Descuento] [bit] NULL,
	[DtoPPago] [decimal](18, 4) NULL,
	[ImporteRetencion] [decimal](18, 4) NULL,
	[ImporteRecargo] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[AlbaranesFabricacion] (
	[NAlbaran] [nvarchar](50) NULL,
	[NOrden] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[AlbaranesMaterial] (
	[NAlbaran] [nvarchar](50) NULL,
	[NProveedor] [nvarchar](50) NULL,
	[AlbaranProveedor] [nvarchar](255) NULL,
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[AlbaranesMaterialEntrada] (
	[NFactura] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[AlbaranesSalidaP] (
	[NOrden] [nvarchar](50) NULL,
	[NProceso] [nvarchar](50) NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[AlbaranProveedor] [nvarchar](255) NULL,
	[NProveedor] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[Fecha] [datetime] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Valorado] [bit] NULL,
	[IvaXLinea] [bit] NULL,
	[Archivado] [bit] NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[ImporteIva] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[CPago] [nvarchar](50) NULL,
	[FPago] [nvarchar](50) NULL,
	[Importe] [decimal](18, 4) NULL,
	[Descuento] [bit] NULL,
	[DtoPPago] [decimal](18, 4) NULL,
	[TipoRetencion] [nvarchar](50) NULL,
	[ImporteRetencion] [decimal](18, 4) NULL,
	[ImporteRecargo] [decimal](18, 4) NULL,
	[Estado] [nvarchar](255) NULL,
	[NFactura] [nvarchar](50) NULL,
	[CantidadPendiente] [decimal](18, 4) NULL,
	[CantidadTotal] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[Almacenes] (
	[Defecto] [bit] NULL,
	[Nombre] [nvarchar](255) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[BloqueoEntradas] [bit] NULL,
	[PrioridadEntradas] [int] NULL,
	[BloqueoSalidas] [bit] NULL,
	[PrioridadSalidas] [int] NULL
)
GO
CREATE TABLE [dbo].[AlmacenesImpVentasTPV] (
	[NAlmacen] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Alturas] (
	[nalmacen] [nvarchar](255) NULL,
	[nPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[activo] [bit] NULL,
	[Altura] [int] NULL,
	[BloqueoEntradas] [bit] NULL,
	[BloqueoSalidas] [bit] NULL,
	[Alto] [decimal](18, 4) NULL,
	[Ancho] [decimal](18, 4) NULL,
	[Largo] [decimal](18, 4) NULL,
	[Peso] [decimal](18, 4) NULL,
	[EAN] [nvarchar](255) NULL,
	[PrioridadEntradas] [int] NULL,
	[PrioridadSalidas] [int] NULL
)
GO
CREATE TABLE [dbo].[Articulos] (
	[NArticulo] [int] NULL,
	[NFamilia] [nvarchar](50) NULL,
	[NSubfamilia] [nvarchar](50) NULL,
	[FechaModificacion] [datetime] NULL,
	[NMarca] [nvarchar](50) NULL,
	[NTemporada] [nvarchar](50) NULL,
	[NCategoria] [nvarchar](50) NULL,
	[NCalidad] [nvarchar](50) NULL,
	[NIVA] [nvarchar](50) NULL,
	[NPlantilla] [int] NULL,
	[FichaUnica] [bit] NULL,
	[NGrupoColores] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[NGrupoTallas] [nvarchar](50) NULL,
	[EnRebajas] [bit] NULL,
	[Nombre] [nvarchar](255) NULL,
	[FechaCreacion] [datetime] NULL,
	[UsarTallasColores] [bit] NULL,
	[MetaDescripcion] [nvarchar](255) NULL,
	[MetaKeywords] [nvarchar](255) NULL,
	[MetaTitulo] [nvarchar](255) NULL,
	[UrlAmigable] [nvarchar](255) NULL,
	[DescripcionLargaWeb] [nvarchar](255) NULL,
	[ExportarAWEB] [bit] NULL,
	[Descatalogado] [bit] NULL,
	[TCode] [nvarchar](255) NULL,
	[CodigoIntrastat] [nvarchar](50) NULL,
	[TipoCalculoBeneficio] [bit] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Referencia2] [nvarchar](255) NULL,
	[NombreIngles] [nvarchar](255) NULL,
	[ControlLotes] [bit] NULL,
	[IncluirEnIntrastat] [bit] NULL,
	[CompraVenta] [bit] NULL,
	[Tallas] [nvarchar](255) NULL,
	[Compuesto] [bit] NULL,
	[Importacion] [bit] NULL,
	[SubcuentaVentas] [nvarchar](255) NULL,
	[PreciosUnicos] [bit] NULL,
	[MateriasPrimasUnicas] [bit] NULL,
	[MedidasUnicas] [bit] NULL,
	[AExtinguir] [bit] NULL,
	[nEscandallo] [nvarchar](50) NULL,
	[EscandalloUnico] [bit] NULL,
	[CodigosEANAuto] [bit] NULL,
	[Descomponer] [bit] NULL,
	[NivelesSaldoUnicos] [bit] NULL,
	[NModelo] [nvarchar](50) NULL,
	[NPlantillaProduccion] [int] NULL,
	[FechaBaja] [datetime] NULL,
	[CodArticulo] [nvarchar](50) NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[CodigoFam] [nvarchar](50) NULL,
	[CodigoMarca] [nvarchar](50) NULL,
	[Coste] [decimal](18, 4) NULL,
	[CosteR] [decimal](18, 4) NULL,
	[PVP] [decimal](18, 4) NULL,
	[Beneficio] [decimal](18, 4) NULL,
	[Impuestos] [int] NULL,
	[Precio] [decimal](18, 4) NULL,
	[LstCompuesto] [nvarchar](255) NULL,
	[CodigoBarras] [nvarchar](50) NULL,
	[RefFab] [nvarchar](255) NULL,
	[PVP1] [decimal](18, 4) NULL,
	[PVP2] [decimal](18, 4) NULL,
	[PVP3] [decimal](18, 4) NULL,
	[PrecioActual] [decimal](18, 4) NULL,
	[Recargo] [decimal](18, 4) NULL,
	[ImpuestosR] [nvarchar](255) NULL,
	[PedirCantidad] [decimal](18, 4) NULL,
	[PedirPrecio] [decimal](18, 4) NULL,
	[PedirDescripcion] [nvarchar](255) NULL,
	[Detalle] [nvarchar](255) NULL,
	[Unidad] [nvarchar](255) NULL,
	[UdsPaquete] [int] NULL
)
GO
CREATE TABLE [dbo].[ArticulosOrdenes] (
	[NOrden] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[CantidadFabricada] [decimal](18, 4) NULL,
	[CantidadFabricar] [decimal](18, 4) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ArticulosPedidos] (
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Importe] [decimal](18, 4) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NPedido] [nvarchar](50) NULL,
	[CantidadServida] [decimal](18, 4) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[CantidadPreparar] [decimal](18, 4) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Dto2] [decimal](18, 4) NULL,
	[CantidadReservada] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL,
	[CodBarras2] [nvarchar](50) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](50) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](50) NULL,
	[Concepto] [nvarchar](255) NULL,
	[PrecioDivisa] [decimal](18, 4) NULL,
	[ImporteDivisa] [decimal](18, 4) NULL,
	[ImporteConDto1] [decimal](18, 4) NULL,
	[ImporteConDto1Divisa] [decimal](18, 4) NULL,
	[PorcComision] [decimal](18, 4) NULL,
	[ValorComision] [decimal](18, 4) NULL,
	[NMotivoDevolucion] [nvarchar](50) NULL,
	[Coste] [decimal](18, 4) NULL,
	[PrecioTarifa] [decimal](18, 4) NULL,
	[PrecioOfertaTarifa] [decimal](18, 4) NULL,
	[OfertaActivaTarifa] [bit] NULL,
	[Mes] [int] NULL,
	[Orden] [int] NULL
)
GO
CREATE TABLE [dbo].[ArticulosPedidosRepresentantes] (
	[NPedido] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[ArticulosPresupuestos] (
	[NConcepto] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL,
	[CodBarras2] [nvarchar](50) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](50) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](50) NULL,
	[Concepto] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](50) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Dto2] [decimal](18, 4) NULL,
	[Importe] [decimal](18, 4) NULL,
	[ImporteConDto1] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[PorcComision] [decimal](18, 4) NULL,
	[ValorComision] [decimal](18, 4) NULL,
	[PrecioDivisa] [decimal](18, 4) NULL,
	[ImporteDivisa] [decimal](18, 4) NULL,
	[ImporteConDto1Divisa] [decimal](18, 4) NULL,
	[PrecioTarifa] [decimal](18, 4) NULL,
	[PrecioOfertaTarifa] [decimal](18, 4) NULL,
	[OfertaActivaTarifa] [bit] NULL,
	[NPresupuesto] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[ArticulosRelacionados] (
	[NArticulo] [nvarchar](50) NULL,
	[NArticuloR] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Baremos] (
	[NTransportista] [nvarchar](50) NULL,
	[Baremo] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[BaremosComisionesTarifas] (
	[NTarifa] [nvarchar](50) NULL,
	[Comision] [decimal](18, 4) NULL,
	[ComisionOferta] [decimal](18, 4) NULL,
	[DtoInferior] [decimal](18, 4) NULL,
	[DtoSuperior] [decimal](18, 4) NULL,
	[Indice] [int] NULL
)
GO
CREATE TABLE [dbo].[Calidades] (
	[NCalidad] [int] NULL,
	[Referencia] [nvarchar](50) NULL,
	[Calidad] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[CaracteristicasArticulosCompraVenta] (
	[nArticulo] [nvarchar](50) NULL,
	[talla] [nvarchar](255) NULL,
	[color] [nvarchar](255) NULL,
	[NumImpresion] [int] NULL,
	[Indice] [int] NULL,
	[Ncaracteristica] [int] NULL,
	[Valor] [decimal](18, 4) NULL,
	[NomGrupo] [nvarchar](255) NULL,
	[PedirAlImprimir] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[CaracteristicasEspeciales] (
	[Codigo] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[TipoDato] [int] NULL,
	[tipoproducto] [int] NULL
)
GO
CREATE TABLE [dbo].[CaracteristicasEspecialesEscandallo] (
	[Codigo] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[tipoproducto] [int] NULL,
	[TipoDato] [int] NULL,
	[SobreMateriaPrima] [bit] NULL
)
GO
CREATE TABLE [dbo].[CaracteristicasEspecialesProduccion] (
	[Nombre] [nvarchar](255) NULL,
	[TipoDato] [int] NULL,
	[NUnidadMedida] [nvarchar](50) NULL,
	[ValorMinimo] [decimal](18, 4) NULL,
	[ValorMaximo] [decimal](18, 4) NULL,
	[Requerido] [bit] NULL,
	[Codigo] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[CaracteristicasGrupos] (
	[Grupo] [nvarchar](255) NULL,
	[NumImpresion] [int] NULL,
	[NCaracteristica] [nvarchar](50) NULL,
	[indice] [int] NULL,
	[PedirAlImprimir] [nvarchar](255) NULL,
	[NGrupo] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[CaracteristicasMateriasPrimas] (
	[NMAteriaPrima] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[NCaracteristica] [nvarchar](50) NULL,
	[Valor] [decimal](18, 4) NULL,
	[NumImpresion] [int] NULL,
	[NomGrupo] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Categorias] (
	[NCategoria] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[NSubfamilia] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[MetaDescripcion] [nvarchar](255) NULL,
	[MetaKeywords] [nvarchar](255) NULL,
	[MetaTitulo] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Clientes] (
	[PedValorado] [bit] NULL,
	[DtoProntoPago] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Dto2] [decimal](18, 4) NULL,
	[Nombre] [nvarchar](255) NULL,
	[NIVA] [nvarchar](50) NULL,
	[NRetencion] [nvarchar](50) NULL,
	[ObservacionesPresupuesto] [nvarchar](4000) NULL,
	[ImprimirObservacionesPresupuesto] [bit] NULL,
	[CopiarObservacionesAlPedido] [bit] NULL,
	[FPago] [nvarchar](50) NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[NombreComercial] [nvarchar](255) NULL,
	[NIF] [nvarchar](50) NULL,
	[EMail] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[NTarifa] [int] NULL,
	[NGrupoTarifa] [int] NULL,
	[CPago] [nvarchar](50) NULL,
	[NCliente] [nvarchar](50) NULL,
	[NPoblacion] [nvarchar](50) NULL,
	[NPais] [nvarchar](50) NULL,
	[NProvincia] [nvarchar](50) NULL,
	[ObservacionesFactura] [nvarchar](4000) NULL,
	[ImprimirObservacionesFactura] [bit] NULL,
	[web] [nvarchar](255) NULL,
	[NDiseño] [nvarchar](50) NULL,
	[CodContable] [nvarchar](50) NULL,
	[NRepresentante2] [nvarchar](50) NULL,
	[CodContableAdelantos] [nvarchar](50) NULL,
	[CodContableDev] [nvarchar](50) NULL,
	[CuentaNormaBancaria] [nvarchar](255) NULL,
	[RiesgoMaximo] [decimal](18, 4) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Direccion] [nvarchar](255) NULL,
	[Telefono2] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[NTipoCliente] [nvarchar](50) NULL,
	[AlbValorado] [bit] NULL,
	[ObservacionesAlbaran] [nvarchar](4000) NULL,
	[ImprimirObservacionesAlbaran] [bit] NULL,
	[CopiarObservacionesALaFactura] [bit] NULL,
	[DiaPago1] [int] NULL,
	[DiaPago3] [int] NULL,
	[MesNoPago] [int] NULL,
	[Semanal] [bit] NULL,
	[Quincenal] [bit] NULL,
	[Mensual] [bit] NULL,
	[ImprimirObservacionesPedido] [bit] NULL,
	[CopiarObservacionesAlAlbaran] [bit] NULL,
	[AvisoObservacionesPedido] [bit] NULL,
	[CalculoVencimientosFechaFactura] [datetime] NULL,
	[Bloqueado] [bit] NULL,
	[GLN_EDI] [nvarchar](255) NULL,
	[FechaAlta] [datetime] NULL,
	[FechaBaja] [datetime] NULL,
	[PorcB] [decimal](18, 4) NULL,
	[DiaPago2] [int] NULL,
	[ObservacionesPedido] [nvarchar](4000) NULL,
	[CIF] [nvarchar](50) NULL,
	[VentasContado] [bit] NULL,
	[VentasTarjeta] [bit] NULL,
	[IdClienteWeb] [int] NULL
)
GO
CREATE TABLE [dbo].[CodigosBarras] (
	[CodArticulo] [nvarchar](50) NULL,
	[CodigoBarras] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[CodigosPaisAzkar] (
	[Codigo] [nvarchar](50) NULL,
	[NPais] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Colores] (
	[NGrupoColores] [int] NULL,
	[Color] [nvarchar](255) NULL,
	[ColorIngles] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ColoresMP] (
	[Nombre] [nvarchar](255) NULL,
	[NColorMP] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[compArticulo] (
	[NArticulo] [nvarchar](50) NULL,
	[Orden] [int] NULL,
	[NArticuloC] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[ComposicionArticulos] (
	[Cantidad] [decimal](18, 4) NULL,
	[NMateriaPrima] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[ColorMP] [nvarchar](255) NULL,
	[ValorBase] [decimal](18, 4) NULL,
	[Medida] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ComunicacionMaquinas] (
	[Valor] [int] NULL
)
GO
CREATE TABLE [dbo].[ConfigContabilidad] (
	[idEmpresaA3] [int] NULL,
	[TipoTraspaso] [int] NULL,
	[TipoContabCobros] [int] NULL,
	[AgruparCobros] [bit] NULL,
	[Agrupacion1Cobros] [int] NULL,
	[Agrupacion2Cobros] [int] NULL,
	[Agrupacion3Cobros] [int] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionCodificacionLotesAlbaranEntrada] (
	[Indice] [int] NULL,
	[Campo] [nvarchar](255) NULL,
	[Longitud] [int] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionCodificacionLotesOrden] (
	[Indice] [int] NULL,
	[Campo] [nvarchar](255) NULL,
	[Longitud] [int] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionCodigosArticulos] (
	[UsarCategoriaComo3Nivel] [bit] NULL,
	[ReferenciaAuto] [bit] NULL,
	[Cod1Referencia] [nvarchar](50) NULL,
	[Cod2Referencia] [nvarchar](50) NULL,
	[Cod3Referencia] [nvarchar](50) NULL,
	[Cod4Referencia] [nvarchar](50) NULL,
	[Cod5Referencia] [nvarchar](50) NULL,
	[Cod6Referencia] [nvarchar](50) NULL,
	[LongitudNArticuloReferencia] [int] NULL,
	[TipoNumeracionArticulo] [int] NULL,
	[UsarSeparadorReferencia] [bit] NULL,
	[TextoSeparadorReferencia] [nvarchar](255) NULL,
	[EANAuto] [bit] NULL,
	[PrefijoEAN] [nvarchar](255) NULL,
	[CodigoInicialEAN] [nvarchar](50) NULL,
	[TipoCodificacionEAN] [int] NULL,
	[AprovecharHuecosEAN] [bit] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionCorreos] (
	[Direccion] [nvarchar](255) NULL,
	[Usuario] [nvarchar](255) NULL,
	[Contraseña] [nvarchar](255) NULL,
	[POP3] [nvarchar](255) NULL,
	[SMTP] [nvarchar](255) NULL,
	[HabilitarSSL] [bit] NULL,
	[RequerirAutentificacion] [bit] NULL,
	[PuertoSMTP] [int] NULL,
	[AsuntoPorDefecto] [nvarchar](255) NULL,
	[PuertoPOP3] [int] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionEDI] (
	[GLN] [nvarchar](255) NULL,
	[RutaFacturasEntrada] [nvarchar](255) NULL,
	[RutaFacturasSalida] [nvarchar](255) NULL,
	[RutaPedidosEntrada] [nvarchar](255) NULL,
	[RutaPedidosSalida] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionEntradaSalidaStock] (
	[PrioridadPrimeraEntrada] [int] NULL,
	[PrioridadSegundaEntrada] [int] NULL,
	[PrioridadPrimeraSalida] [int] NULL,
	[PrioridadSegundaSalida] [int] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionGeneral] (
	[mantenerClienteTPV] [bit] NULL,
	[ModoFacturacionAlbaranes] [int] NULL,
	[FacturacionAgruparRepresentante] [bit] NULL,
	[AlbaranarPreparacionesPedidosPorCliente] [bit] NULL,
	[AlbaranesCosteMedio] [int] NULL,
	[AplicarGruposTarifas] [bit] NULL,
	[BloquearSalidasSinStock] [bit] NULL,
	[CantDec] [decimal](18, 4) NULL,
	[CantFin] [decimal](18, 4) NULL,
	[CantIni] [decimal](18, 4) NULL,
	[CargarStockDisponibleAlbaranarPedidos] [bit] NULL,
	[ConcFin] [int] NULL,
	[ConcIni] [int] NULL,
	[ControlarPrioridadAlServirPedido] [bit] NULL,
	[DecimalesCompras] [int] NULL,
	[DecimalesVentas] [int] NULL,
	[DescomponerPedidos] [bit] NULL,
	[DigitosNFactura] [int] NULL,
	[IdiomaImpresionFacturas] [int] NULL,
	[ImpedirActualizacionBD] [bit] NULL,
	[ImpresionAlbaranesPreparacionSolicitarDiseño] [bit] NULL,
	[IndiceCant] [decimal](18, 4) NULL,
	[IndiceCodigo] [int] NULL,
	[IndiceLote] [int] NULL,
	[IndiceRef] [int] NULL,
	[MismaNumeracion] [bit] NULL,
	[MostrarCodBarras2Compras] [bit] NULL,
	[MostrarCodBarras2Ventas] [bit] NULL,
	[MostrarCodBarrasClienteCompras] [bit] NULL,
	[MostrarCodBarrasClienteVentas] [bit] NULL,
	[MostrarCodBarrasCompras] [bit] NULL,
	[MostrarCodBarrasProveedorCompras] [bit] NULL,
	[MostrarCodBarrasProveedorVentas] [bit] NULL,
	[MostrarCodBarrasVentas] [bit] NULL,
	[MostrarReferenciaClienteCompras] [bit] NULL,
	[MostrarReferenciaClienteVentas] [bit] NULL,
	[MostrarReferenciaCompras] [bit] NULL,
	[MostrarReferenciaProveedorCompras] [bit] NULL,
	[MostrarReferenciaProveedorVentas] [bit] NULL,
	[MostrarReferenciaVentas] [bit] NULL,
	[OmitirPedidosProveedor] [bit] NULL,
	[PermitirLotes] [bit] NULL,
	[RefFin] [int] NULL,
	[RefIni] [int] NULL,
	[SeparadorLectCB] [nvarchar](255) NULL,
	[SerieAlbEntradaProduccion] [nvarchar](50) NULL,
	[SerieAlbSalidaPProduccion] [nvarchar](50) NULL,
	[SerieDevolucionesCompras] [nvarchar](50) NULL,
	[SerieDevolucionesVentas] [nvarchar](50) NULL,
	[TextoAñadirConcepto] [nvarchar](255) NULL,
	[TipoCalculoBeneficio] [decimal](18, 4) NULL,
	[TipoCalculoDescuentoComercial] [int] NULL,
	[TipoComision] [decimal](18, 4) NULL,
	[TipoImpresionFacturas] [int] NULL,
	[TipoLecturaCodigoBarras] [int] NULL,
	[TipoLiquidacion] [int] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionImpVentasTPV] (
	[NAlmacen] [nvarchar](50) NULL,
	[ExtraerUnicaUbicacion] [nvarchar](255) NULL,
	[Pasillo] [nvarchar](255) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionIva] (
	[IvaXLineaCompras] [bit] NULL,
	[IvaXLineaVentas] [bit] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionMetatags] (
	[MetaDescripcion1] [nvarchar](255) NULL,
	[MetaDescripcion2] [nvarchar](255) NULL,
	[MetaDescripcion3] [nvarchar](255) NULL,
	[MetaDescripcion4] [nvarchar](255) NULL,
	[MetaDescripcion5] [nvarchar](255) NULL,
	[MetaDescripcion6] [nvarchar](255) NULL,
	[MetaDescripcion7] [nvarchar](255) NULL,
	[MetaDescripcion8] [nvarchar](255) NULL,
	[MetaKeywords1] [nvarchar](255) NULL,
	[MetaKeywords2] [nvarchar](255) NULL,
	[MetaKeywords3] [nvarchar](255) NULL,
	[MetaKeywords4] [nvarchar](255) NULL,
	[MetaKeywords5] [nvarchar](255) NULL,
	[MetaKeywords6] [nvarchar](255) NULL,
	[MetaKeywords7] [nvarchar](255) NULL,
	[MetaKeywords8] [nvarchar](255) NULL,
	[MetaTitulo1] [nvarchar](255) NULL,
	[MetaTitulo2] [nvarchar](255) NULL,
	[MetaTitulo3] [nvarchar](255) NULL,
	[MetaTitulo4] [nvarchar](255) NULL,
	[MetaTitulo5] [nvarchar](255) NULL,
	[MetaTitulo6] [nvarchar](255) NULL,
	[MetaTitulo7] [nvarchar](255) NULL,
	[MetaTitulo8] [nvarchar](255) NULL,
	[URLAmigable1] [nvarchar](255) NULL,
	[URLAmigable2] [nvarchar](255) NULL,
	[URLAmigable3] [nvarchar](255) NULL,
	[URLAmigable4] [nvarchar](255) NULL,
	[URLAmigable5] [nvarchar](255) NULL,
	[URLAmigable6] [nvarchar](255) NULL,
	[URLAmigable7] [nvarchar](255) NULL,
	[URLAmigable8] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionSincronizacionCorreo] (
	[AsuntoPorDefecto] [nvarchar](255) NULL,
	[Contraseña] [nvarchar](255) NULL,
	[Direccion] [nvarchar](255) NULL,
	[DireccionEnvio] [nvarchar](255) NULL,
	[HabilitarSSL] [bit] NULL,
	[POP3] [nvarchar](255) NULL,
	[PuertoPOP3] [int] NULL,
	[PuertoSMTP] [int] NULL,
	[RequerirAutentificacion] [bit] NULL,
	[SMTP] [nvarchar](255) NULL,
	[Usuario] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionValidacionLotesEntrada] (
	[RequerirValidacion] [bit] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionValidacionLotesOrden] (
	[RequerirValidacion] [bit] NULL
)
GO
CREATE TABLE [dbo].[ConfiguracionVersionRepresentantes] (
	[IndicadoresStock] [bit] NULL,
	[NTerminal] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[ConsumosMateriasPrimas] (
	[NOrden] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[NMateriaPrima] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[NLote] [nvarchar](50) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[Fecha] [datetime] NULL,
	[NOperario] [int] NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL
)
GO
CREATE TABLE [dbo].[ContactosCliente] (
	[NCliente] [nvarchar](50) NULL,
	[NContacto] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Cargo] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[EMail] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ContactosProveedor] (
	[NProveedor] [nvarchar](50) NULL,
	[NContacto] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Cargo] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[EMail] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ControlProcesosExternosArticulos] (
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[NAlbaranEntrega] [nvarchar](50) NULL,
	[FechaEntrega] [datetime] NULL,
	[NProceso] [nvarchar](50) NULL,
	[FechaRecepcion] [datetime] NULL,
	[NOperarioRecepcion] [nvarchar](50) NULL,
	[NAlbaranRecepcion] [nvarchar](50) NULL,
	[NProveedor] [nvarchar](50) NULL,
	[IDUnidad] [int] NULL,
	[NivelSaldoEntrega] [int] NULL,
	[NOperarioEntrega] [nvarchar](50) NULL,
	[NivelSaldoRecepcion] [int] NULL
)
GO
CREATE TABLE [dbo].[ControlProcesosExternosMP] (
	[NOrden] [nvarchar](50) NULL,
	[Fecha] [datetime] NULL,
	[Operacion] [int] NULL,
	[Color] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[NMateriaPrima] [nvarchar](50) NULL,
	[NAlbaranEntrega] [nvarchar](50) NULL,
	[NAlbaranRecepcion] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[NProveedor] [nvarchar](50) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[MateriaPrima] [nvarchar](255) NULL,
	[Enviada] [bit] NULL,
	[Recibida] [bit] NULL
)
GO
CREATE TABLE [dbo].[CuentasBancarias] (
	[Entidad] [nvarchar](255) NULL,
	[Oficina] [nvarchar](255) NULL,
	[DC] [nvarchar](255) NULL,
	[Cuenta] [nvarchar](255) NULL,
	[Nombre] [nvarchar](255) NULL,
	[NCliente] [nvarchar](50) NULL,
	[NCuenta] [nvarchar](50) NULL,
	[IBAN] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DatosEmpresa] (
	[NPais] [nvarchar](50) NULL,
	[Texto] [nvarchar](4000) NULL,
	[PieFactura] [nvarchar](255) NULL,
	[Cif] [nvarchar](50) NULL,
	[Telefono] [nvarchar](255) NULL,
	[Nombre] [nvarchar](255) NULL,
	[NombreComercialCliente] [bit] NULL,
	[Direccion] [nvarchar](255) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL,
	[Provincia] [nvarchar](255) NULL,
	[Pais] [nvarchar](255) NULL,
	[NPoblacion] [nvarchar](50) NULL,
	[NProvincia] [nvarchar](50) NULL,
	[Logo] [image] NULL,
	[Logo2] [image] NULL
)
GO
CREATE TABLE [dbo].[DatosProveedoresMateriasPrimas] (
	[NMateriaPrima] [nvarchar](50) NULL,
	[NPRoveedor] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[Color] [nvarchar](255) NULL,
	[PrecioCoste] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaran] (
	[NAlbaran] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Concepto] [nvarchar](4000) NULL,
	[Referencia] [nvarchar](50) NULL,
	[NPedido] [nvarchar](50) NULL,
	[NArticulo] [int] NULL,
	[NMedida] [nvarchar](50) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Importe] [decimal](18, 4) NULL,
	[NLote] [nvarchar](50) NULL,
	[NMotivoDevolucion] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL,
	[CodBarras2] [nvarchar](50) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](50) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](50) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Dto2] [decimal](18, 4) NULL,
	[ImporteConDto1] [decimal](18, 4) NULL,
	[PorcComision] [decimal](18, 4) NULL,
	[ValorComision] [decimal](18, 4) NULL,
	[Coste] [decimal](18, 4) NULL,
	[PrecioTarifa] [decimal](18, 4) NULL,
	[PrecioOfertaTarifa] [decimal](18, 4) NULL,
	[OfertaActivaTarifa] [bit] NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaranArticulosBultos] (
	[NAlbaran] [nvarchar](50) NULL,
	[NBulto] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](50) NULL,
	[CantidadMedida] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaranBultos] (
	[NAlbaran] [nvarchar](50) NULL,
	[NBulto] [nvarchar](50) NULL,
	[NTipoBulto] [nvarchar](50) NULL,
	[Enviado] [bit] NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaranEntrada] (
	[Origen] [int] NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[NArticulo] [int] NULL,
	[Color] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[Talla] [nvarchar](255) NULL,
	[NMedida] [nvarchar](255) NULL,
	[NConcepto] [int] NULL,
	[NPedido] [nvarchar](255) NULL,
	[Importe] [decimal](18, 4) NULL,
	[Precio] [decimal](18, 4) NULL,
	[CompraVenta] [bit] NULL,
	[TipoIva] [nvarchar](50) NULL,
	[NLote] [nvarchar](255) NULL,
	[Referencia] [nvarchar](255) NULL,
	[CodBarras] [nvarchar](255) NULL,
	[CodBarras2] [nvarchar](255) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](255) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](255) NULL,
	[Concepto] [nvarchar](255) NULL,
	[Dto] [decimal](18, 4) NULL,
	[NAlbaranSalidaP] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaranEntradaUbicaciones] (
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaranMaterial] (
	[NArticulo] [nvarchar](50) NULL,
	[Articulo] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[CompraVenta] [bit] NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaranSalidaP] (
	[NAlbaran] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[NPedido] [nvarchar](50) NULL,
	[Origen] [int] NULL,
	[Referencia] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL,
	[CodBarras2] [nvarchar](50) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](50) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Concepto] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](50) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[NLote] [nvarchar](50) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[Importe] [decimal](18, 4) NULL,
	[CompraVenta] [bit] NULL,
	[CantidadServida] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaranSalidaPUbicaciones] (
	[NAlbaran] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleAlbaranUbicaciones] (
	[NAlbaran] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleArticulosOrden] (
	[NOrden] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[Referencia] [nvarchar](255) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Articulo] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](255) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[NPlantilla] [nvarchar](50) NULL,
	[CantidadProducir] [float] NULL,
	[ControlLotes] [bit] NULL,
	[NLote] [nvarchar](255) NULL,
	[CantidadProducida] [float] NULL
)
GO
CREATE TABLE [dbo].[DetalleBultos] (
	[NEnvio] [nvarchar](50) NULL,
	[NBulto] [nvarchar](50) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[TipoBulto] [decimal](18, 4) NULL,
	[descripcion] [nvarchar](4000) NULL,
	[Ancho] [decimal](18, 4) NULL,
	[Hondo] [decimal](18, 4) NULL,
	[Largo] [decimal](18, 4) NULL,
	[metrosCub] [decimal](18, 4) NULL,
	[kilos] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleDiseñoEtiquetas] (
	[Nombre] [nvarchar](255) NULL,
	[Indice] [int] NULL,
	[NDiseño] [nvarchar](50) NULL,
	[Informe] [image] NULL,
	[Impresora] [nvarchar](255) NULL,
	[Plantilla] [image] NULL,
	[NomPlantilla] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DetalleDiseñoImpresion] (
	[Informe] [image] NULL,
	[NDiseño] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[ImpresionExterna] [bit] NULL,
	[NTipoDiseño] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetalleDocumentacionOrden] (
	[NOrden] [nvarchar](50) NULL,
	[NDocumento] [nvarchar](50) NULL,
	[NombreDocumento] [nvarchar](255) NULL,
	[Descripcion] [nvarchar](255) NULL,
	[Documento] [image] NULL,
	[Extension] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DetalleEmbarque] (
	[NProveedor] [nvarchar](255) NULL,
	[NPedido] [nvarchar](255) NULL,
	[Origen] [nvarchar](255) NULL,
	[NArticulo] [int] NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[NMedida] [nvarchar](255) NULL,
	[NEmbarque] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Referencia] [nvarchar](255) NULL,
	[CodBarras] [nvarchar](255) NULL,
	[CodBarras2] [nvarchar](255) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](255) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](255) NULL,
	[Concepto] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[CantidadMedida] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleEnvio] (
	[NAlbaran] [nvarchar](255) NULL,
	[NBulto] [int] NULL,
	[NEnvio] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetalleEtiquetadoArticulo] (
	[NArticulo] [nvarchar](50) NULL,
	[TipoEtiqueta] [int] NULL,
	[Indice] [int] NULL,
	[NCliente] [nvarchar](50) NULL,
	[IDEtiqueta] [int] NULL,
	[NCopias] [nvarchar](50) NULL,
	[NDiseñoEtiqueta] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DetalleEtiquetadoOrden] (
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[NNivel] [nvarchar](50) NULL,
	[TipoEtiqueta] [int] NULL,
	[Indice] [int] NULL,
	[IDEtiqueta] [int] NULL,
	[NDiseñoEtiqueta] [nvarchar](50) NULL,
	[NCopias] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetalleEtiquetas] (
	[Indice] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[PosX] [nvarchar](255) NULL,
	[PosY] [nvarchar](255) NULL,
	[Fuente] [nvarchar](255) NULL,
	[Codigo] [nvarchar](50) NULL,
	[Campo] [nvarchar](255) NULL,
	[TextoPrevio] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DetalleFactura] (
	[Importe] [decimal](18, 4) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NFactura] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL,
	[CodBarras2] [nvarchar](50) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](50) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](50) NULL,
	[Concepto] [nvarchar](255) NULL,
	[NMedida] [nvarchar](50) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Dto2] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[PorcComision] [decimal](18, 4) NULL,
	[ValorComision] [decimal](18, 4) NULL,
	[NMotivoDevolucion] [nvarchar](50) NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[Coste] [decimal](18, 4) NULL,
	[PrecioTarifa] [decimal](18, 4) NULL,
	[PrecioOfertaTarifa] [decimal](18, 4) NULL,
	[OfertaActivaTarifa] [bit] NULL,
	[CodigoIntrastat] [nvarchar](50) NULL,
	[ImporteConDto1] [decimal](18, 4) NULL,
	[Tipo] [int] NULL,
	[Neto] [decimal](18, 4) NULL,
	[DtoNeto] [decimal](18, 4) NULL,
	[ImporteNeto] [decimal](18, 4) NULL,
	[Mes] [int] NULL,
	[Orden] [int] NULL
)
GO
CREATE TABLE [dbo].[DetalleFacturaEntrada] (
	[TipoGasto] [int] NULL,
	[NFactura] [nvarchar](255) NULL,
	[NArticulo] [int] NULL,
	[Importe] [decimal](18, 4) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[NConcepto] [int] NULL,
	[Precio] [decimal](18, 4) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Origen] [int] NULL,
	[Referencia] [nvarchar](255) NULL,
	[CodBarras] [nvarchar](255) NULL,
	[CodBarras2] [nvarchar](255) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](255) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](255) NULL,
	[Concepto] [nvarchar](255) NULL,
	[NMedida] [nvarchar](255) NULL,
	[Dto] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[NAlbaran] [nvarchar](255) NULL,
	[CompraVenta] [bit] NULL
)
GO
CREATE TABLE [dbo].[DetalleFacturaEntradaUbicaciones] (
	[NFactura] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetalleGruposTarifas] (
	[NTarifa] [nvarchar](50) NULL,
	[NGrupo] [nvarchar](50) NULL,
	[Indice] [int] NULL
)
GO
CREATE TABLE [dbo].[DetalleInventario] (
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[NLote] [nvarchar](255) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NInventario] [nvarchar](50) NULL,
	[FechaConfirmacion] [datetime] NULL,
	[CantidadAnt] [decimal](18, 4) NULL,
	[Confirmado] [bit] NULL,
	[PrecioCoste] [decimal](18, 4) NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleInventarioMateriasPrimas] (
	[NMateriaPrima] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[NLote] [nvarchar](255) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NInventario] [nvarchar](50) NULL,
	[FechaConfirmacion] [datetime] NULL,
	[CantidadAnt] [decimal](18, 4) NULL,
	[Confirmado] [bit] NULL,
	[PrecioCoste] [decimal](18, 4) NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleMaquinasArticulosOrden] (
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[NMaquina] [nvarchar](50) NULL,
	[PiezasMolde] [int] NULL
)
GO
CREATE TABLE [dbo].[DetalleMateriasPrimasArticulosOrden] (
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[Indice] [int] NULL,
	[NMateriaPrima] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[ConsumoAutomaticoMP] [bit] NULL,
	[ControlLotes] [bit] NULL
)
GO
CREATE TABLE [dbo].[DetalleNivelesSaldoArticulo] (
	[TallaNivelSaldo] [decimal](18, 4) NULL,
	[ColorNivelSaldo] [decimal](18, 4) NULL,
	[NArticuloNivelSaldo] [nvarchar](50) NULL,
	[NNivelSaldo] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DetalleNivelesSaldoOrden] (
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[NNivel] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DetalleObjetivosVentasRepresentantes] (
	[NObjetivo] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetalleParametrosArticulosOrden] (
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[Indice] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[NParametro] [nvarchar](50) NULL,
	[Valor] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetallePedidoDisponibilidadStock] (
	[CantidadDisponible] [decimal](18, 4) NULL,
	[NPedido] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DetallePedidoEntrada] (
	[TipoIva] [nvarchar](50) NULL,
	[NPedido] [nvarchar](50) NULL,
	[Origen] [int] NULL DEFAULT 1,
	[NArticulo] [int] NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[CantidadServida] [decimal](18, 4) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[nConcepto] [int] NULL,
	[Referencia] [nvarchar](255) NULL,
	[CodBarras] [nvarchar](255) NULL,
	[CodBarras2] [nvarchar](255) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](255) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](255) NULL,
	[Concepto] [nvarchar](255) NULL,
	[CantidadEmbarcada] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](255) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Importe] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionArticulosCompuestos] (
	[NConcepto] [int] NULL,
	[NArticulo] [int] NULL,
	[Referencia] [nvarchar](255) NULL,
	[CodBarras] [nvarchar](255) NULL,
	[CodBarras2] [nvarchar](255) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](255) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](255) NULL,
	[Concepto] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[CantidadPreparar] [decimal](18, 4) NULL,
	[CantidadPreparada] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](255) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Dto2] [decimal](18, 4) NULL,
	[Importe] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[PorcComision] [decimal](18, 4) NULL,
	[ValorComision] [decimal](18, 4) NULL,
	[NPreparacion] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionArticulosCompuestosBase] (
	[NConcepto] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL,
	[CodBarras2] [nvarchar](50) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](50) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](50) NULL,
	[Concepto] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[CantidadPreparar] [decimal](18, 4) NULL,
	[CantidadPreparada] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](50) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Dto2] [decimal](18, 4) NULL,
	[Importe] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[PorcComision] [decimal](18, 4) NULL,
	[ValorComision] [decimal](18, 4) NULL,
	[NPreparacion] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado] (
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NPreparacion] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar] (
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NPreparacion] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionArticulosCompuestosUbicacionesPreparado] (
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NPreparacion] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionArticulosCompuestosUbicacionesPreparar] (
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NPreparacion] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionPedidos] (
	[NPreparacion] [nvarchar](50) NULL,
	[NConcepto] [int] NULL,
	[NPedido] [nvarchar](255) NULL,
	[Referencia] [nvarchar](255) NULL,
	[CodBarras] [nvarchar](255) NULL,
	[CodBarras2] [nvarchar](255) NULL,
	[ReferenciaCliente] [nvarchar](255) NULL,
	[CodBarrasCliente] [nvarchar](255) NULL,
	[ReferenciaProveedor] [nvarchar](255) NULL,
	[CodBarrasProveedor] [nvarchar](255) NULL,
	[NArticulo] [int] NULL,
	[Concepto] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[CantidadPreparar] [decimal](18, 4) NULL,
	[CantidadPreparada] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](255) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Dto] [decimal](18, 4) NULL,
	[Dto2] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[Importe] [decimal](18, 4) NULL,
	[ImporteConDto1] [decimal](18, 4) NULL,
	[PorcComision] [decimal](18, 4) NULL,
	[ValorComision] [decimal](18, 4) NULL,
	[NMotivoDevolucion] [int] NULL,
	[Coste] [float] NULL,
	[PrecioTarifa] [decimal](18, 4) NULL,
	[PrecioOfertaTarifa] [decimal](18, 4) NULL,
	[OfertaActivaTarifa] [bit] NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionPedidosBultos] (
	[NPreparacion] [nvarchar](50) NULL,
	[NCliente] [nvarchar](50) NULL,
	[NPedido] [nvarchar](50) NULL,
	[NBulto] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NMedida] [nvarchar](50) NULL,
	[CantidadMedida] [decimal](18, 4) NULL,
	[NTipoBulto] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionPedidosUbicacionesPreparado] (
	[NPreparacion] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NLote] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[DetallePreparacionPedidosUbicacionesPreparar] (
	[NPreparacion] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleProcesosOrden] (
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[Estado] [nvarchar](255) NULL,
	[Creacion] [bit] NULL,
	[Validacion] [bit] NULL,
	[Envase1] [bit] NULL,
	[Envase2] [bit] NULL,
	[Envase3] [bit] NULL,
	[Finalizacion] [bit] NULL,
	[NomEnvase1] [nvarchar](255) NULL,
	[NomEnvase2] [nvarchar](255) NULL,
	[NomEnvase3] [nvarchar](255) NULL,
	[CreacionAutomaticaEnvase1] [bit] NULL,
	[CreacionAutomaticaEnvase2] [bit] NULL,
	[CreacionAutomaticaEnvase3] [bit] NULL,
	[CantidadAutomaticaEnvase1] [decimal](18, 4) NULL,
	[CantidadAutomaticaEnvase2] [decimal](18, 4) NULL,
	[CantidadAutomaticaEnvase3] [decimal](18, 4) NULL,
	[NProveedor] [nvarchar](255) NULL,
	[ObservacionesProveedor] [nvarchar](255) NULL,
	[ConexionMaquinas] [bit] NULL,
	[EspecificarUnidadesMolde] [bit] NULL,
	[OcultarNivelesSaldo] [bit] NULL,
	[EspecificarMotivoSaldo] [bit] NULL,
	[OrdenProceso] [int] NULL,
	[Prioridad] [int] NULL,
	[Envase] [nvarchar](255) NULL,
	[CantidadAutomaticaEnvase] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[DetalleRecorridoAlmacen] (
	[NAlmacen] [nvarchar](50) NULL,
	[NRecorrido] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Ascendente] [bit] NULL
)
GO
CREATE TABLE [dbo].[DetalleTarifas] (
	[NTarifa] [nvarchar](50) NULL,
	[TipoEleccion] [int] NULL,
	[Indice] [int] NULL,
	[CodigoEleccion] [nvarchar](50) NULL,
	[TipoOperacion] [int] NULL,
	[ValorOperacion] [decimal](18, 4) NULL,
	[TipoTarifa] [int] NULL
)
GO
CREATE TABLE [dbo].[DetalleUnidadesProduccion] (
	[NOrden] [nvarchar](50) NULL,
	[Fecha] [datetime] NULL,
	[IDLineaArticulo] [int] NULL,
	[OK] [int] NULL,
	[NivelSaldo] [decimal](18, 4) NULL,
	[ID] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[NEquipo] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[IDTerminal] [int] NULL,
	[NMaquina] [nvarchar](50) NULL,
	[TiempoMarcha] [int] NULL,
	[TiempoParo] [int] NULL,
	[Unidades] [decimal](18, 4) NULL,
	[Pendientes] [decimal](18, 4) NULL,
	[Validadas] [bit] NULL
)
GO
CREATE TABLE [dbo].[DevolucionesVencimientos] (
	[Numero] [int] NULL,
	[NFactura] [nvarchar](50) NULL,
	[NVto] [nvarchar](50) NULL,
	[FechaDevolucion] [datetime] NULL,
	[Gasto] [nvarchar](255) NULL,
	[FechaCobro] [datetime] NULL,
	[Contabilizado] [bit] NULL,
	[SumarGasto] [bit] NULL,
	[GastoCliente] [nvarchar](255) NULL,
	[Documento] [nvarchar](255) NULL,
	[NRemesa] [nvarchar](50) NULL,
	[NEntidad] [nvarchar](50) NULL,
	[Clase] [nvarchar](255) NULL,
	[Norma] [nvarchar](255) NULL,
	[Comentario] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Dibujos] (
	[Codigo] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DireccionesEntregaCliente] (
	[Nombre] [nvarchar](255) NULL,
	[NDireccion] [nvarchar](50) NULL,
	[NCliente] [nvarchar](50) NULL,
	[NPoblacion] [nvarchar](50) NULL,
	[Direccion] [nvarchar](255) NULL,
	[NProvincia] [nvarchar](50) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[NPais] [nvarchar](50) NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[DiseñosEtiquetas] (
	[NDiseño] [int] NULL,
	[Referencia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[DiseñosImpresiones] (
	[NDiseño] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Ingles] [bit] NULL,
	[Referencia] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Divisas] (
	[NDivisa] [int] NULL,
	[Simbolo] [nvarchar](255) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Defecto] [bit] NULL
)
GO
CREATE TABLE [dbo].[Documentacion] (
	[NArticulo] [nvarchar](50) NULL,
	[NDocumento] [nvarchar](50) NULL,
	[NombreDocumento] [nvarchar](255) NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[Documento] [image] NULL,
	[Extension] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Embarques] (
	[NNaviera] [nvarchar](50) NULL,
	[NTransitario] [nvarchar](50) NULL,
	[NEntidadBancaria] [nvarchar](50) NULL,
	[NEmbarque] [nvarchar](50) NULL,
	[FechaEmbarque] [datetime] NULL,
	[FechaDescarga] [datetime] NULL,
	[NDivisa] [nvarchar](50) NULL,
	[CambioDivisa] [decimal](18, 4) NULL,
	[Barco] [nvarchar](255) NULL,
	[NContenedor] [nvarchar](50) NULL,
	[NBL] [nvarchar](50) NULL,
	[LC] [nvarchar](255) NULL,
	[Incoterm] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[NOperario] [int] NULL,
	[Estado] [nvarchar](255) NULL,
	[Archivado] [bit] NULL
)
GO
CREATE TABLE [dbo].[Empresas] (
	[NEmpresa] [nvarchar](10) NULL,
	[Empresa] [nvarchar](100) NULL,
	[Cif] [nvarchar](20) NULL,
	[Ruta] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Entidades] (
	[Entidad] [nvarchar](255) NULL,
	[Oficina] [nvarchar](255) NULL,
	[DC] [nvarchar](255) NULL,
	[Cuenta] [nvarchar](255) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Codigo] [nvarchar](50) NULL,
	[Subcuenta] [nvarchar](255) NULL,
	[CuentaNormaBancaria] [nvarchar](255) NULL,
	[Sufijo] [nvarchar](255) NULL,
	[CodPlaza] [nvarchar](50) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[CIF] [nvarchar](50) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[EntidadesEmisoras] (
	[Codigo] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Entidad] [nvarchar](255) NULL,
	[Oficina] [nvarchar](255) NULL,
	[DC] [nvarchar](255) NULL,
	[Cuenta] [nvarchar](255) NULL,
	[Subcuenta] [nvarchar](255) NULL,
	[CuentaNormaBancaria] [nvarchar](255) NULL,
	[Sufijo] [nvarchar](255) NULL,
	[CodPlaza] [nvarchar](50) NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[EntregasACuenta] (
	[nfactura] [nvarchar](255) NULL,
	[nvencimiento] [int] NULL,
	[cancelado] [bit] NULL,
	[cantidad] [decimal](18, 4) NULL,
	[ncliente] [nvarchar](255) NULL,
	[ID] [int] NULL,
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[Envases] (
	[NOrden] [nvarchar](50) NULL,
	[NEnvase] [int] NULL,
	[EnvaseActual] [int] NULL,
	[IDLineaArticulo] [int] NULL,
	[TipoEnvase] [int] NULL,
	[FechaCreacion] [datetime] NULL
)
GO
CREATE TABLE [dbo].[Envios] (
	[PrecioCoste] [decimal](18, 4) NULL,
	[ImpSeguro] [nvarchar](255) NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[NFacturaEnt] [nvarchar](50) NULL,
	[NEnvio] [nvarchar](50) NULL,
	[NumExpedicion] [nvarchar](255) NULL,
	[Destino] [int] NULL,
	[PortesDebidos] [bit] NULL,
	[Oficial] [bit] NULL,
	[NCliente] [nvarchar](50) NULL,
	[FechaEnvio] [datetime] NULL,
	[FechaPrevistaLlegada] [datetime] NULL,
	[NTransportista] [nvarchar](50) NULL,
	[NumBultos] [nvarchar](255) NULL,
	[Estado] [nvarchar](255) NULL,
	[Direccion] [nvarchar](255) NULL,
	[NombreDestinatario] [nvarchar](255) NULL,
	[NPoblacion] [nvarchar](50) NULL,
	[NProvincia] [nvarchar](50) NULL,
	[NPais] [nvarchar](50) NULL,
	[CPostal] [nvarchar](255) NULL,
	[PrecioVenta] [decimal](18, 4) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[NOperario] [int] NULL,
	[Archivado] [bit] NULL
)
GO
CREATE TABLE [dbo].[Equipos] (
	[NEquipo] [int] NULL,
	[NOperario] [int] NULL
)
GO
CREATE TABLE [dbo].[EscandallosArticulos] (
	[Indice] [int] NULL,
	[Valor] [decimal](18, 4) NULL,
	[NCaracteristica] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[EscandallosGrupos] (
	[NCaracteristica] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[valordefecto] [decimal](18, 4) NULL,
	[NGrupo] [nvarchar](50) NULL,
	[Grupo] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Etiquetas] (
	[Codigo] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Papel] [nvarchar](255) NULL,
	[MargenY] [decimal](18, 4) NULL,
	[MargenX] [decimal](18, 4) NULL,
	[EtiquetaY] [int] NULL,
	[EtiquetaX] [int] NULL,
	[Filas] [int] NULL,
	[Columnas] [int] NULL,
	[SeparacionY] [int] NULL,
	[SeparacionX] [int] NULL,
	[Fuente] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Facturas] (
	[NFactura] [nvarchar](255) NULL,
	[NCliente] [nvarchar](50) NULL,
	[NCuenta] [nvarchar](50) NULL,
	[Archivado] [bit] NULL,
	[Fecha] [datetime] NULL,
	[Cliente] [nvarchar](255) NULL,
	[Fpago] [nvarchar](50) NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[CPago] [nvarchar](50) NULL,
	[NFactura2] [nvarchar](50) NULL,
	[Contabilizado] [bit] NULL,
	[Codigo] [nvarchar](50) NULL,
	[DtoPPago] [decimal](18, 4) NULL,
	[ComisionesLiquidadas] [bit] NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[Contabilizada] [bit] NULL,
	[ImporteIVA] [decimal](18, 4) NULL,
	[ImporteRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[Cobrada] [bit] NULL,
	[TipoIVA] [nvarchar](50) NULL,
	[TipoRetencion] [nvarchar](50) NULL,
	[NIF] [nvarchar](50) NULL,
	[EntidadCuenta] [nvarchar](255) NULL,
	[OficinaCuenta] [nvarchar](255) NULL,
	[DCCuenta] [nvarchar](255) NULL,
	[CuentaCuenta] [nvarchar](255) NULL,
	[DireccionEntrega] [nvarchar](255) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL,
	[NOperario] [int] NULL,
	[NMotivoDevolucionDefecto] [nvarchar](50) NULL,
	[NNaturalezaTransaccionIntrastat] [nvarchar](50) NULL,
	[NModoTransporteIntrastat] [nvarchar](50) NULL,
	[NPuertoIntrastat] [nvarchar](50) NULL,
	[NIncotermIntrastat] [nvarchar](50) NULL,
	[NRegimenEstadisticoIntrastat] [nvarchar](50) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ImprimirObservaciones] [bit] NULL,
	[IvaXLinea] [bit] NULL,
	[Importe] [decimal](18, 4) NULL,
	[Descuento] [bit] NULL,
	[Descuento2] [bit] NULL,
	[Portes] [decimal](18, 4) NULL,
	[ImporteRetencion] [decimal](18, 4) NULL,
	[ImprimirRepresentante] [bit] NULL,
	[NFacturaRectificada] [nvarchar](50) NULL,
	[TipoCalculoDescuentoComercial] [int] NULL,
	[Devolucion] [bit] NULL,
	[NombreComercialCliente] [nvarchar](255) NULL,
	[DireccionEnvio] [nvarchar](255) NULL,
	[Provincia] [nvarchar](255) NULL,
	[Pais] [nvarchar](255) NULL,
	[EMail] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[EnviarCopiaCliente] [bit] NULL,
	[TipoEnvioCopiaCliente] [int] NULL,
	[EmailEnvioCliente] [nvarchar](255) NULL,
	[FaxEnvioCliente] [nvarchar](255) NULL,
	[EnviarCopiaRepresentante] [bit] NULL,
	[NombreCuenta] [nvarchar](255) NULL,
	[IBANCuenta] [nvarchar](255) NULL,
	[NPaisCliente] [nvarchar](50) NULL,
	[IncluirEnIntrastat] [bit] NULL,
	[NLiquidacion] [nvarchar](50) NULL,
	[NOrden] [nvarchar](50) NULL,
	[NComercial] [nvarchar](50) NULL,
	[PorcentajeComercial] [decimal](18, 4) NULL,
	[PorcDto] [decimal](18, 4) NULL,
	[DtoTotal] [decimal](18, 4) NULL,
	[Valor] [decimal](18, 4) NULL,
	[NRetencion] [nvarchar](50) NULL,
	[Imp1] [nvarchar](255) NULL,
	[Imp2] [nvarchar](255) NULL,
	[Imp3] [nvarchar](255) NULL,
	[Imp4] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[FacturasEntrada] (
	[NFactura] [nvarchar](50) NULL,
	[Archivado] [bit] NULL,
	[Fpago] [nvarchar](50) NULL,
	[NProveedor] [nvarchar](50) NULL,
	[CPago] [nvarchar](50) NULL,
	[Cobrada] [bit] NULL,
	[FacturaProveedor] [nvarchar](255) NULL,
	[Contabilizada] [bit] NULL,
	[Codigo] [nvarchar](50) NULL,
	[Fecha] [datetime] NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[ImporteRetencion] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[ImporteIVA] [decimal](18, 4) NULL,
	[Descuento2] [decimal](18, 4) NULL,
	[TipoRetencion] [nvarchar](50) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[NGasto] [nvarchar](50) NULL,
	[NTipoOperacion] [nvarchar](50) NULL,
	[AlbaranMaterial] [bit] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ImprimirObservaciones] [bit] NULL,
	[Importe] [decimal](18, 4) NULL,
	[Descuento] [bit] NULL,
	[IvaXLinea] [bit] NULL,
	[Valorado] [bit] NULL,
	[ImporteRecargo] [decimal](18, 4) NULL,
	[NCuenta] [nvarchar](50) NULL,
	[GastosPorLinea] [bit] NULL,
	[NINGUNO] [nvarchar](50) NULL,
	[Imp1] [nvarchar](255) NULL,
	[Imp2] [nvarchar](255) NULL,
	[Imp3] [nvarchar](255) NULL,
	[Imp4] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Familias] (
	[NFamilia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[ManoObra] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Referencia] [nvarchar](50) NULL,
	[MetaDescripcion] [nvarchar](255) NULL,
	[MetaKeywords] [nvarchar](255) NULL,
	[MetaTitulo] [nvarchar](255) NULL,
	[Codigo] [nvarchar](50) NULL,
	[Familia] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[FamiliasArticulosWeb] (
	[NArticulo] [nvarchar](50) NULL,
	[NSubfamilia] [nvarchar](50) NULL,
	[NCategoria] [nvarchar](50) NULL,
	[NFamilia] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[FiltrosListadoDiseñado] (
	[NListado] [nvarchar](50) NULL,
	[NFiltro] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[TipoFiltro] [int] NULL,
	[CodigoSQL] [nvarchar](255) NULL,
	[VariableSQL] [nvarchar](255) NULL,
	[TipoBuscador] [int] NULL,
	[ValorFiltroInactivo] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[FormasPago] (
	[Descripcion] [nvarchar](4000) NULL,
	[CPago] [nvarchar](10) NULL,
	[Tipo] [int] NULL,
	[Dias] [nvarchar](50) NULL,
	[Clase] [int] NULL
)
GO
CREATE TABLE [dbo].[Grupos] (
	[NGrupo] [nvarchar](50) NULL,
	[NSubfamilia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[NFamilia] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[GruposCaracteristicas] (
	[Codigo] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[TipoProducto] [int] NULL
)
GO
CREATE TABLE [dbo].[GruposColores] (
	[NGrupoColores] [int] NULL,
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[GruposEscandallos] (
	[CostePrecioCompra] [bit] NULL,
	[Codigo] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[TipoProducto] [int] NULL
)
GO
CREATE TABLE [dbo].[GruposMenu] (
	[IDGrupo] [int] NULL,
	[Texto] [nvarchar](100) NULL,
	[Orden] [int] NULL,
	[IDImagen] [int] NULL
)
GO
CREATE TABLE [dbo].[GruposOperarios] (
	[Codigo] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[GruposPermisos] (
	[NGrupoPermisos] [nvarchar](10) NULL,
	[Nombre] [nvarchar](100) NULL,
	[Permisos] [nvarchar](4000) NULL,
	[Subpermisos] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[GruposProduccion] (
	[Nombre] [nvarchar](255) NULL,
	[Codigo] [int] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ConsumoAutomaticoMP] [bit] NULL
)
GO
CREATE TABLE [dbo].[GruposTallas] (
	[NGrupoTallas] [int] NULL,
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[GruposTarifas] (
	[NDivisa] [int] NULL,
	[NGrupo] [int] NULL,
	[Referencia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Hileras] (
	[nalmacen] [nvarchar](255) NULL,
	[nPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL
)
GO
CREATE TABLE [dbo].[HistorialEnvioAlbaranes] (
	[NAlbaran] [nvarchar](50) NULL,
	[FechaEnvio] [datetime] NULL,
	[ACliente] [bit] NULL,
	[ARepresentante] [bit] NULL,
	[PorEmail] [nvarchar](255) NULL,
	[PorCorreo] [decimal](18, 4) NULL,
	[PorFax] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[HistorialEnvioFacturas] (
	[NFactura] [nvarchar](50) NULL,
	[FechaEnvio] [datetime] NULL,
	[ACliente] [bit] NULL,
	[ARepresentante] [bit] NULL,
	[PorEmail] [nvarchar](255) NULL,
	[PorCorreo] [decimal](18, 4) NULL,
	[PorFax] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[HistorialEnvioPedidos] (
	[NPedido] [nvarchar](50) NULL,
	[FechaEnvio] [datetime] NULL,
	[ACliente] [bit] NULL,
	[ARepresentante] [bit] NULL,
	[PorEmail] [nvarchar](255) NULL,
	[PorCorreo] [decimal](18, 4) NULL,
	[PorFax] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[HistorialRegulStockArticulos] (
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[Fecha] [datetime] NULL,
	[StockActualAnt] [decimal](18, 4) NULL,
	[StockMinAnt] [decimal](18, 4) NULL,
	[StockActual] [decimal](18, 4) NULL,
	[StockMin] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[HistorialRegulStockMatPrimas] (
	[NMateriaPrima] [nvarchar](50) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[Fecha] [datetime] NULL,
	[StockActualAnt] [decimal](18, 4) NULL,
	[StockMinAnt] [decimal](18, 4) NULL,
	[StockActual] [decimal](18, 4) NULL,
	[StockMin] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[HistoricoActualizacionPDARepresentantes] (
	[Fecha] [datetime] NULL,
	[TipoActualizacion] [nvarchar](255) NULL,
	[NTerminal] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Imagenes] (
	[NArticulo] [nvarchar](50) NULL,
	[NSeccion] [nvarchar](50) NULL,
	[Seccion] [nvarchar](255) NULL,
	[Imagen] [image] NULL,
	[Pie] [nvarchar](255) NULL,
	[ImagenPrincipal] [bit] NULL,
	[NumImpresion] [int] NULL
)
GO
CREATE TABLE [dbo].[ImagenesFamilias] (
	[NFamilia] [nvarchar](50) NULL,
	[Imagen] [image] NULL
)
GO
CREATE TABLE [dbo].[ImagenesMarcas] (
	[NMarca] [nvarchar](50) NULL,
	[Imagen] [image] NULL
)
GO
CREATE TABLE [dbo].[ImagenesSubfamilias] (
	[NFamilia] [nvarchar](50) NULL,
	[NSubfamilia] [nvarchar](50) NULL,
	[Imagen] [image] NULL
)
GO
CREATE TABLE [dbo].[IncotermsIntrastat] (
	[Nombre] [nvarchar](255) NULL,
	[NIncoterm] [nvarchar](50) NULL,
	[Defecto] [bit] NULL
)
GO
CREATE TABLE [dbo].[Inventarios] (
	[NOperario] [int] NULL,
	[NInventario] [int] NULL,
	[Finalizado] [bit] NULL,
	[FechaRegularizacion] [datetime] NULL,
	[Fecha] [datetime] NULL,
	[Nombre] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[InventariosMateriasPrimas] (
	[NOperario] [int] NULL,
	[NInventario] [int] NULL,
	[Finalizado] [bit] NULL,
	[FechaRegularizacion] [datetime] NULL,
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[IvaAlbaran] (
	[NAlbaran] [nvarchar](50) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[IvaAlbaranEntrada] (
	[TipoIva] [nvarchar](50) NULL,
	[NAlbaran] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[IvaAlbaranesEntrada] (
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[NAlbaran] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[IvaAlbaranesSalidaP] (
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[NAlbaran] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[IvaAlbaranSalidaP] (
	[NAlbaran] [nvarchar](50) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[IvaFactura] (
	[NFactura] [nvarchar](50) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[IvaFacturaEntrada] (
	[NFactura] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[TipoIva] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[IvaFacturasEntrada] (
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[NFactura] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[IvaPedido] (
	[NPedido] [nvarchar](50) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[IvaPedidoRepresentantes] (
	[NPedido] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[IvaPedidosEntrada] (
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[NPedido] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[IvaPresupuesto] (
	[TipoIva] [nvarchar](50) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[CuotaIva] [decimal](18, 4) NULL,
	[CuotaRecargo] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[NPresupuesto] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[JornadasOperarios] (
	[NOperario] [int] NULL,
	[FinJornada] [nvarchar](255) NULL,
	[TiempoJornada] [nvarchar](255) NULL,
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Fecha] [datetime] NULL,
	[InicioJornada] [nvarchar](255) NULL,
	CONSTRAINT [PK_JornadasOperarios] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO
CREATE TABLE [dbo].[Liquidaciones] (
	[NRepresentante] [nvarchar](50) NULL,
	[NLiquidacion] [int] NULL,
	[FechaIni] [datetime] NULL,
	[FechaFin] [datetime] NULL,
	[FechaLiq] [datetime] NULL,
	[ImporteFacturado] [decimal](18, 4) NULL,
	[ImporteLiquidacion] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[ListadosDiseñados] (
	[Referencia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[NListado] [int] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[CodigoSQL] [nvarchar](50) NULL,
	[NombreInforme] [nvarchar](255) NULL,
	[Informe] [image] NULL
)
GO
CREATE TABLE [dbo].[ListadosPersonalizados] (
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[LogActualizaciones] (
	[id] [int] NULL
)
GO
CREATE TABLE [dbo].[Maquinas] (
	[Nombre] [nvarchar](255) NULL,
	[Codigo] [int] NULL,
	[ControlarParos] [bit] NULL,
	[MinutosParo] [int] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Estado] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Marcas] (
	[NMarca] [nvarchar](50) NULL,
	[Marca] [nvarchar](255) NULL,
	[Referencia] [nvarchar](50) NULL,
	[Codigo] [nvarchar](50) NULL,
	[MetaDescripcion] [nvarchar](255) NULL,
	[MetaKeywords] [nvarchar](255) NULL,
	[MetaTitulo] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[MateriasPrimas] (
	[NMateriaPrima] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[medida] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[CosteMedio] [decimal](18, 4) NULL,
	[NColorMP] [nvarchar](50) NULL,
	[NGrupoColores] [int] NULL,
	[ControlLotes] [bit] NULL,
	[NMarca] [nvarchar](50) NULL,
	[NFamilia] [nvarchar](50) NULL,
	[StockMin] [decimal](18, 4) NULL,
	[NSubfamilia] [nvarchar](50) NULL,
	[NCalidad] [nvarchar](50) NULL,
	[MedidaProduccion] [nvarchar](50) NULL,
	[CantidadMedidaProduccion] [decimal](18, 4) NULL,
	[NPlantilla] [nvarchar](50) NULL,
	[Descatalogado] [bit] NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[MedidasAltura] (
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NMedida] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[MedidasArticulos] (
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[NMedida] [nvarchar](50) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[UnidadesLector] [decimal](18, 4) NULL,
	[Alto] [decimal](18, 4) NULL,
	[Ancho] [decimal](18, 4) NULL,
	[Profundo] [decimal](18, 4) NULL,
	[Peso] [decimal](18, 4) NULL,
	[Ubicacion] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[MedidasArticulosPorDefecto] (
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[NMedidaArticulo] [nvarchar](50) NULL,
	[NMedidaCompras] [nvarchar](50) NULL,
	[NMedidaVentas] [nvarchar](50) NULL,
	[NMedidaProduccion] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Menu] (
	[IDGrupo] [int] NULL,
	[IDPadre] [int] NULL,
	[ID] [int] NULL,
	[Orden] [int] NULL,
	[Texto] [nvarchar](100) NULL,
	[Formulario] [nvarchar](100) NULL,
	[Dialogo] [bit] NULL,
	[ParametroFormulario] [nvarchar](100) NULL
)
GO
CREATE TABLE [dbo].[MenuPDA] (
	[Texto] [nvarchar](100) NULL,
	[ID] [int] NULL,
	[Orden] [int] NULL,
	[Formulario] [nvarchar](100) NULL,
	[IDImagen] [int] NULL
)
GO
CREATE TABLE [dbo].[ModelosEtiquetas] (
	[Nombre] [nvarchar](255) NULL,
	[NModelo] [nvarchar](50) NULL,
	[Defecto] [bit] NULL,
	[Ruta] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ModosTransporteIntrastat] (
	[Nombre] [nvarchar](255) NULL,
	[NModoTransporte] [nvarchar](50) NULL,
	[Defecto] [bit] NULL
)
GO
CREATE TABLE [dbo].[MotivosDevolucion] (
	[Referencia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[NMotivo] [int] NULL,
	[Defecto] [bit] NULL
)
GO
CREATE TABLE [dbo].[MotivosParoMaquinas] (
	[Nombre] [nvarchar](255) NULL,
	[Codigo] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[MotivosSaldo] (
	[Codigo] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[MovimientosArticulos] (
	[NDocumento] [nvarchar](50) NULL,
	[TipoDocumento] [int] NULL,
	[NArticulo] [int] NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[NLote] [nvarchar](50) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NLinea] [nvarchar](50) NULL,
	[Fecha] [datetime] NULL,
	[NOperario] [int] NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[Operacion] [nvarchar](255) NULL,
	[FechaDocumento] [datetime] NULL,
	[ID] [int] IDENTITY(1,1) NOT NULL,
	CONSTRAINT [PK_MovimientosArticulos] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO
CREATE TABLE [dbo].[MovimientosMateriasPrimas] (
	[Fecha] [datetime] NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[TipoDocumento] [int] NULL,
	[NDocumento] [nvarchar](50) NULL,
	[NMateriaPrima] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[NLote] [nvarchar](50) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NOperario] [int] NULL,
	[NLinea] [nvarchar](50) NULL,
	[Operacion] [nvarchar](255) NULL,
	[FechaDocumento] [datetime] NULL,
	[ID] [int] IDENTITY(1,1) NOT NULL,
	CONSTRAINT [PK_MovimientosMateriasPrimas] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO
CREATE TABLE [dbo].[NaturalezasTransaccionesIntrastat] (
	[Nombre] [nvarchar](255) NULL,
	[NNaturalezaTransaccion] [nvarchar](50) NULL,
	[Defecto] [bit] NULL
)
GO
CREATE TABLE [dbo].[Navieras] (
	[Referencia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[NNaviera] [int] NULL
)
GO
CREATE TABLE [dbo].[NivelesSaldo] (
	[Nombre] [nvarchar](255) NULL,
	[Codigo] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[NoticieroRepresentantes] (
	[NTerminal] [nvarchar](50) NULL,
	[indice] [int] NULL,
	[Noticia] [nvarchar](4000) NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[FechaValidez] [datetime] NULL,
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[ObjetivosVentasRepresentantes] (
	[NObjetivo] [int] NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Año] [nvarchar](255) NULL,
	[TipoAgrupacion] [int] NULL
)
GO
CREATE TABLE [dbo].[ObservacionesPredefinidasPDARepresentante] (
	[NTerminal] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[Operarios] (
	[Nombre] [nvarchar](100) NULL,
	[NOperario] [int] NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[NIF] [nvarchar](50) NULL,
	[PasswordFabrica] [nvarchar](255) NULL,
	[TarjetaPresencia] [nvarchar](255) NULL,
	[Direccion] [nvarchar](255) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL,
	[Provincia] [nvarchar](255) NULL,
	[Pais] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[Telefono2] [nvarchar](255) NULL,
	[EMail] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Password] [nvarchar](50) NULL,
	[Representante] [bit] NULL,
	[PermitirAbrirProceso] [bit] NULL,
	[PermitirFinalizarProceso] [bit] NULL,
	[PermitirVariosProcesos] [bit] NULL,
	[NGrupoPermisos] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Ordenes] (
	[NOrden] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Estado] [nvarchar](255) NULL,
	[FechaCreacion] [datetime] NULL,
	[FechaFinalizacion] [datetime] NULL,
	[NOperario] [int] NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[Fecha] [datetime] NULL,
	[Archivado] [bit] NULL,
	[Archivada] [bit] NULL,
	[NCliente] [nvarchar](50) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ConsumoMateriaPrima] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Packing] (
	[NAlbaran] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Paises] (
	[Nombre] [nvarchar](255) NULL,
	[Codigo] [nvarchar](10) NULL,
	[Tabla] [nvarchar](255) NULL,
	[CodigoIntrastat] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Pasillos] (
	[nalmacen] [nvarchar](255) NULL,
	[NPasillo] [int] NULL
)
GO
CREATE TABLE [dbo].[Pedidos] (
	[Total] [decimal](18, 4) NULL,
	[NCliente] [nvarchar](50) NULL,
	[NPedido] [nvarchar](255) NULL,
	[NPresupuesto] [nvarchar](50) NULL,
	[NMotivoDevolucionDefecto] [nvarchar](50) NULL,
	[TipoRetencion] [nvarchar](50) NULL,
	[TipoIva] [nvarchar](50) NULL,
	[DtoPPago] [decimal](18, 4) NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[Archivado] [bit] NULL,
	[Estado] [nvarchar](255) NULL,
	[Descuento] [bit] NULL,
	[Descuento2] [bit] NULL,
	[NPedidoCliente] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[FechaPedido] [datetime] NULL,
	[FechaEntrega] [datetime] NULL,
	[EstadoPreparacion] [nvarchar](255) NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[Cliente] [nvarchar](255) NULL,
	[NPedidoPDA] [nvarchar](50) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ObservacionesInternas] [nvarchar](4000) NULL,
	[Valorado] [bit] NULL,
	[IvaXLinea] [bit] NULL,
	[NTarifa] [nvarchar](50) NULL,
	[NGrupoTarifa] [nvarchar](50) NULL,
	[NDivisa] [nvarchar](50) NULL,
	[FactorConversionDivisa] [decimal](18, 4) NULL,
	[NTransportista] [nvarchar](50) NULL,
	[DireccionEntrega] [nvarchar](255) NULL,
	[BaseImponibleDivisa] [decimal](18, 4) NULL,
	[ImporteIva] [decimal](18, 4) NULL,
	[TotalDivisa] [decimal](18, 4) NULL,
	[CPago] [nvarchar](50) NULL,
	[FPago] [nvarchar](50) NULL,
	[Importe] [decimal](18, 4) NULL,
	[ImporteDivisa] [decimal](18, 4) NULL,
	[ImporteRetencion] [decimal](18, 4) NULL,
	[ImporteRecargo] [decimal](18, 4) NULL,
	[TipoCalculoDescuentoComercial] [int] NULL,
	[Devolucion] [bit] NULL,
	[ObservacionesEnvio] [nvarchar](4000) NULL,
	[NombreComercialCliente] [nvarchar](255) NULL,
	[DireccionEnvio] [nvarchar](255) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL,
	[Provincia] [nvarchar](255) NULL,
	[Pais] [nvarchar](255) NULL,
	[EMail] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[NIF] [nvarchar](50) NULL,
	[EnviarCopiaCliente] [bit] NULL,
	[TipoEnvioCopiaCliente] [int] NULL,
	[EmailEnvioCliente] [nvarchar](255) NULL,
	[FaxEnvioCliente] [nvarchar](255) NULL,
	[EnviarCopiaRepresentante] [bit] NULL,
	[ImprimirObservaciones] [bit] NULL,
	[CopiarObservacionesAlAlbaran] [bit] NULL,
	[NCuenta] [nvarchar](50) NULL,
	[NombreCuenta] [nvarchar](255) NULL,
	[IBANCuenta] [nvarchar](255) NULL,
	[EntidadCuenta] [nvarchar](255) NULL,
	[OficinaCuenta] [nvarchar](255) NULL,
	[DCCuenta] [nvarchar](255) NULL,
	[CuentaCuenta] [nvarchar](255) NULL,
	[NuevoCliente] [bit] NULL,
	[IdPedidoWeb] [int] NULL,
	[NProveedor] [nvarchar](50) NULL,
	[CantidadPendientePreparar] [decimal](18, 4) NULL,
	[CantidadTotal] [decimal](18, 4) NULL,
	[NombreProvincia] [nvarchar](255) NULL,
	[Fecha] [datetime] NULL,
	[CantidadPendiente] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[PedidosEntrada] (
	[NPedido] [nvarchar](50) NULL,
	[FechaEntrega] [datetime] NULL,
	[nProveedor] [nvarchar](50) NULL,
	[Estado] [nvarchar](255) NULL,
	[NOperario] [int] NULL,
	[TipoRetencion] [nvarchar](50) NULL,
	[CPago] [nvarchar](50) NULL,
	[TipoIVA] [nvarchar](50) NULL,
	[FechaPedido] [datetime] NULL,
	[Archivado] [bit] NULL,
	[NPedidoProveedor] [nvarchar](50) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Valorado] [bit] NULL,
	[IvaXLinea] [bit] NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[ImporteIva] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[FPago] [nvarchar](50) NULL,
	[Importe] [decimal](18, 4) NULL,
	[Descuento] [bit] NULL,
	[DtoPPago] [decimal](18, 4) NULL,
	[ImporteRetencion] [decimal](18, 4) NULL,
	[ImporteRecargo] [decimal](18, 4) NULL,
	[FechaEmbarque] [datetime] NULL,
	[CantidadPendiente] [decimal](18, 4) NULL,
	[CantidadTotal] [decimal](18, 4) NULL,
	[EstadoEmbarque] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[PedidosModoFeria] (
	[asunto] [nvarchar](255) NULL,
	[Pedido] [nvarchar](255) NULL,
	[XML] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[PedidosRepresentantes] (
	[NRepresentante] [nvarchar](50) NULL,
	[Importado] [int] NULL,
	[NPedido] [nvarchar](50) NULL,
	[NCliente] [nvarchar](50) NULL,
	[Cliente] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[PermisosAplicacion] (
	[Visible] [bit] NULL,
	[Nombre] [nvarchar](100) NULL,
	[id] [int] NULL
)
GO
CREATE TABLE [dbo].[PermisosListadoDiseñado] (
	[NGrupoPermisos] [nvarchar](255) NULL,
	[NListado] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[PermisosMenu] (
	[Permiso] [int] NULL,
	[IDMenu] [int] NULL
)
GO
CREATE TABLE [dbo].[PermisosMenuPDA] (
	[IDMenu] [int] NULL,
	[Permiso] [int] NULL
)
GO
CREATE TABLE [dbo].[Poblaciones] (
	[Nombre] [nvarchar](100) NULL,
	[Codigo] [nvarchar](10) NULL,
	[NPais] [nvarchar](10) NULL,
	[NProvincia] [nvarchar](10) NULL,
	[CPostal] [nvarchar](10) NULL,
	[Tabla] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[PoblacionesZona] (
	[NTransportista] [nvarchar](50) NULL,
	[NZona] [nvarchar](50) NULL,
	[NPais] [nvarchar](50) NULL,
	[NProvincia] [nvarchar](50) NULL,
	[NPoblacion] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[PreciosClientes] (
	[NCliente] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Precio] [decimal](18, 4) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[PreciosCosteArticulos] (
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[PrecioCoste] [decimal](18, 4) NULL,
	[PrecioEscandallado] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[PreparacionesArticulosCompuestos] (
	[NOperario] [int] NULL,
	[NPreparacion] [nvarchar](50) NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[Estado] [nvarchar](255) NULL,
	[Fecha] [datetime] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Archivado] [bit] NULL
)
GO
CREATE TABLE [dbo].[PreparacionesPedidos] (
	[NPreparacion] [nvarchar](50) NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[Estado] [nvarchar](255) NULL,
	[NOperario] [int] NULL,
	[Fecha] [datetime] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Archivado] [bit] NULL,
	[Devolucion] [bit] NULL,
	[NMotivoDevolucionDefecto] [nvarchar](50) NULL,
	[TipoAlbaranado] [int] NULL
)
GO
CREATE TABLE [dbo].[Presupuestos] (
	[nPedido] [nvarchar](50) NULL,
	[Estado] [nvarchar](255) NULL,
	[EMail] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[Nif] [nvarchar](50) NULL,
	[NombreComercialCliente] [nvarchar](255) NULL,
	[NCliente] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[NTransportista] [nvarchar](50) NULL,
	[TipoRetencion] [nvarchar](50) NULL,
	[CPago] [nvarchar](50) NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[TipoIVA] [nvarchar](50) NULL,
	[NDivisa] [nvarchar](50) NULL,
	[NPresupuesto] [nvarchar](255) NULL,
	[Cliente] [nvarchar](255) NULL,
	[Fecha] [datetime] NULL,
	[FechaRespuesta] [datetime] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Valorado] [bit] NULL,
	[IvaXLinea] [bit] NULL,
	[DireccionEnvio] [nvarchar](255) NULL,
	[DireccionEntrega] [nvarchar](255) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL,
	[Provincia] [nvarchar](255) NULL,
	[Pais] [nvarchar](255) NULL,
	[Archivado] [bit] NULL,
	[BaseImponible] [decimal](18, 4) NULL,
	[BaseImponibleDivisa] [decimal](18, 4) NULL,
	[ImporteIva] [decimal](18, 4) NULL,
	[Total] [decimal](18, 4) NULL,
	[TotalDivisa] [decimal](18, 4) NULL,
	[FPago] [nvarchar](50) NULL,
	[Importe] [decimal](18, 4) NULL,
	[ImporteDivisa] [decimal](18, 4) NULL,
	[Descuento] [bit] NULL,
	[Descuento2] [bit] NULL,
	[DtoPPago] [decimal](18, 4) NULL,
	[ImporteRetencion] [decimal](18, 4) NULL,
	[ImporteRecargo] [decimal](18, 4) NULL,
	[TipoCalculoDescuentoComercial] [int] NULL,
	[ObservacionesEnvio] [nvarchar](4000) NULL,
	[NGrupoTarifas] [nvarchar](50) NULL,
	[NTarifa] [nvarchar](50) NULL,
	[FactorConversionDivisa] [decimal](18, 4) NULL,
	[ImprimirObservaciones] [bit] NULL,
	[CopiarObservacionesAlPedido] [bit] NULL
)
GO
CREATE TABLE [dbo].[ProcesosProduccion] (
	[Codigo] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[TipoProceso] [int] NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[ProduccionGrupos] (
	[NProceso] [nvarchar](50) NULL,
	[NGrupo] [nvarchar](50) NULL,
	[NCaracteristica] [nvarchar](50) NULL,
	[Indice] [int] NULL
)
GO
CREATE TABLE [dbo].[ProduccionMaquinas] (
	[NProceso] [nvarchar](50) NULL,
	[NMaquina] [nvarchar](50) NULL,
	[ngrupo] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ProduccionNivelesSaldo] (
	[NNivel] [nvarchar](50) NULL,
	[NGrupo] [nvarchar](50) NULL,
	[Indice] [int] NULL
)
GO
CREATE TABLE [dbo].[ProduccionProcesosGrupos] (
	[NProceso] [nvarchar](50) NULL,
	[NGrupo] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[ConexionMaquinas] [bit] NULL,
	[EspecificarUnidadesMolde] [bit] NULL,
	[OcultarNivelesSaldo] [bit] NULL,
	[EspecificarMotivoSaldo] [bit] NULL,
	[Creacion] [bit] NULL,
	[Validacion] [bit] NULL,
	[Envase1] [bit] NULL,
	[Envase2] [bit] NULL,
	[Envase3] [bit] NULL,
	[Finalizacion] [bit] NULL,
	[NomEnvase1] [nvarchar](255) NULL,
	[NomEnvase2] [nvarchar](255) NULL,
	[NomEnvase3] [nvarchar](255) NULL,
	[CreacionAutomaticaEnvase1] [bit] NULL,
	[CreacionAutomaticaEnvase2] [bit] NULL,
	[CreacionAutomaticaEnvase3] [bit] NULL,
	[CantidadAutomaticaEnvase1] [decimal](18, 4) NULL,
	[CantidadAutomaticaEnvase2] [decimal](18, 4) NULL,
	[CantidadAutomaticaEnvase3] [decimal](18, 4) NULL,
	[EtiquetadoUnidad] [bit] NULL,
	[EtiquetadoEnvase1] [bit] NULL,
	[EtiquetadoEnvase2] [bit] NULL,
	[EtiquetadoEnvase3] [bit] NULL
)
GO
CREATE TABLE [dbo].[Proveedores] (
	[Nombre] [nvarchar](255) NULL,
	[NProveedor] [nvarchar](50) NULL,
	[CodContable] [nvarchar](50) NULL,
	[NGasto] [nvarchar](50) NULL,
	[CIF] [nvarchar](50) NULL,
	[Direccion] [nvarchar](255) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL,
	[Provincia] [nvarchar](255) NULL,
	[Pais] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[web] [nvarchar](255) NULL,
	[FPago] [nvarchar](50) NULL,
	[CPago] [nvarchar](50) NULL,
	[NIVA] [nvarchar](50) NULL,
	[CuentaBancaria] [nvarchar](255) NULL,
	[NTipoOperacion] [nvarchar](50) NULL,
	[NRetencion] [nvarchar](50) NULL,
	[GLN_EDI] [nvarchar](255) NULL,
	[EMail] [nvarchar](255) NULL,
	[Telefono2] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ObservacionesAlb] [nvarchar](4000) NULL,
	[ObservacionesFact] [nvarchar](4000) NULL,
	[MostrarObservacionesAlb] [bit] NULL,
	[MostrarObservacionesFact] [bit] NULL,
	[FechaAlta] [datetime] NULL,
	[DiaPago1] [decimal](18, 4) NULL,
	[DiaPago2] [decimal](18, 4) NULL,
	[DiaPago3] [decimal](18, 4) NULL,
	[MesNoPago] [int] NULL
)
GO
CREATE TABLE [dbo].[Provincias] (
	[Nombre] [nvarchar](255) NULL,
	[Codigo] [nvarchar](10) NULL,
	[NPais] [nvarchar](10) NULL,
	[Tabla] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[PuertoImpresora] (
	[Puerto] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[PuertosIntrastat] (
	[Nombre] [nvarchar](255) NULL,
	[NPuerto] [nvarchar](50) NULL,
	[Defecto] [bit] NULL
)
GO
CREATE TABLE [dbo].[RecorridosAlmacen] (
	[NRecorrido] [nvarchar](50) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ReferenciasClientes] (
	[NCliente] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[Referencia] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[ReferenciasProveedores] (
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[NProveedor] [nvarchar](50) NULL,
	[Referencia] [nvarchar](50) NULL,
	[CodBarras] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[RegimenesEstadisticosIntrastat] (
	[Nombre] [nvarchar](255) NULL,
	[NRegimen] [nvarchar](50) NULL,
	[Tipo] [int] NULL,
	[Defecto] [bit] NULL
)
GO
CREATE TABLE [dbo].[RegistroCambioEstadoOrden] (
	[NOrden] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[IDTerminal] [int] NULL,
	[Estado] [nvarchar](255) NULL,
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[RegistroCambioEstadoProceso] (
	[NOrden] [nvarchar](50) NULL,
	[NOperario] [int] NULL,
	[IDTerminal] [int] NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[Estado] [nvarchar](255) NULL,
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[RegistroCambioEstadoTarea] (
	[NOperario] [int] NULL,
	[IDTerminal] [int] NULL,
	[NTarea] [nvarchar](50) NULL,
	[Estado] [nvarchar](255) NULL,
	[Fecha] [datetime] NULL
)
GO
CREATE TABLE [dbo].[RegistroEstadoMaquinas] (
	[FechaFin] [datetime] NULL,
	[NMaquina] [nvarchar](50) NULL,
	[NParo] [int] NULL,
	[NEquipo] [nvarchar](50) NULL,
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[FechaInicio] [datetime] NULL,
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[EstadoMaquina] [bit] NULL,
	[S] [nvarchar](255) NULL,
	[NMotivoParo] [nvarchar](50) NULL,
	CONSTRAINT [PK_RegistroEstadoMaquinas] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO
CREATE TABLE [dbo].[Representantes] (
	[Nombre] [nvarchar](255) NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[EnviarCopiaPedido] [bit] NULL,
	[EnviarCopiaAlbaran] [bit] NULL,
	[EnviarCopiaFactura] [bit] NULL,
	[CIF] [nvarchar](50) NULL,
	[Direccion] [nvarchar](255) NULL,
	[CPostal] [nvarchar](255) NULL,
	[Poblacion] [nvarchar](255) NULL,
	[Provincia] [nvarchar](255) NULL,
	[Pais] [nvarchar](255) NULL,
	[Telefono] [nvarchar](255) NULL,
	[Telefono2] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Comision] [decimal](18, 4) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[eMail] [nvarchar](255) NULL,
	[Web] [nvarchar](255) NULL,
	[Tabla] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[RoyaltiesArticulos] (
	[NArticulo] [nvarchar](50) NULL,
	[Tipo] [int] NULL,
	[Valor] [decimal](18, 4) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[SeleccionDatosPDARepresentantes] (
	[NTerminal] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[TipoEleccion] [int] NULL,
	[CodigoEleccion] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[SeleccionTarifasPDARepresentantes] (
	[Codigo] [nvarchar](50) NULL,
	[NTerminal] [nvarchar](50) NULL,
	[Indice] [int] NULL
)
GO
CREATE TABLE [dbo].[SeriePart] (
	[Serie] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[SeriesAlbaranes] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL,
	[ForzarIVA] [bit] NULL,
	[NIVA] [nvarchar](50) NULL,
	[ForzarDiseno] [bit] NULL,
	[nDiseño] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[SeriesAlbaranesEntrada] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesAlbaranesSalidaP] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesEmbarques] (
	[Serie] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[SeriesFacturas] (
	[Serie] [nvarchar](50) NULL,
	[Proforma] [bit] NULL,
	[OcultarSerie] [bit] NULL,
	[ForzarIVA] [bit] NULL,
	[NIVA] [nvarchar](50) NULL,
	[ForzarDiseno] [bit] NULL,
	[nDiseño] [nvarchar](50) NULL,
	[MismaNumeracion] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesFacturasEntrada] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesOrdenes] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesPedidos] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL,
	[PredefinidaTerminalesMoviles] [bit] NULL,
	[ForzarIVA] [bit] NULL,
	[NIVA] [nvarchar](50) NULL,
	[ForzarDiseno] [bit] NULL,
	[nDiseño] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[SeriesPedidosEntrada] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesPreparacionesArticulosCompuestos] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesPreparacionesPedidos] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesPresupuestos] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SeriesTareas] (
	[Serie] [nvarchar](50) NULL,
	[OcultarSerie] [bit] NULL
)
GO
CREATE TABLE [dbo].[SoportesMateriasPrimas] (
	[NSoporte] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Peso] [decimal](18, 4) NULL,
	[NMateriaPrima] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[StockArticulos] (
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[StockMin] [decimal](18, 4) NULL,
	[StockAct] [decimal](18, 4) NULL,
	[CodBarras] [nvarchar](50) NULL,
	[CodBarras2] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[StockMateriasPrimas] (
	[Color] [nvarchar](255) NULL,
	[NMateriaPrima] [nvarchar](50) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[StockAct] [decimal](18, 4) NULL,
	[StockMin] [decimal](18, 4) NULL,
	[CodBarras] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[StockUbicacion] (
	[NArticulo] [int] NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[NLote] [nvarchar](50) NULL,
	[EAN] AS ([NAlmacen] + '-' + [NPasillo] + '-' + CAST([Hilera] AS nvarchar) + '-' + CAST([Altura] AS nvarchar))
)
GO
CREATE TABLE [dbo].[StockUbicacionMP] (
	[NMateriaPrima] [nvarchar](50) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[nPasillo] [nvarchar](50) NULL,
	[hilera] [int] NULL,
	[altura] [int] NULL,
	[cantidad] [decimal](18, 4) NULL,
	[Color] [nvarchar](255) NULL DEFAULT 'NINGUNO',
	[NLote] [nvarchar](50) NULL DEFAULT '',
	[Ubicacion] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Subcuentas] (
	[digitos] [int] NULL,
	[TipoAsignacionSubcuentaCliente] [int] NULL,
	[SubEmitidas] [nvarchar](255) NULL,
	[SubDevoluciones] [nvarchar](255) NULL,
	[SubDescuento] [decimal](18, 4) NULL,
	[SubCobros] [nvarchar](255) NULL,
	[SubCompras] [nvarchar](255) NULL,
	[SubSuplidoCompras] [nvarchar](255) NULL,
	[SubDtoPPagoCompras] [nvarchar](255) NULL,
	[SubPagoContado] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Subfamilias] (
	[Nombre] [nvarchar](255) NULL,
	[NFamilia] [nvarchar](50) NULL,
	[NSubfamilia] [nvarchar](50) NULL,
	[ManoObra] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Referencia] [nvarchar](50) NULL,
	[MetaDescripcion] [nvarchar](255) NULL,
	[MetaKeywords] [nvarchar](255) NULL,
	[MetaTitulo] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[SubpermisosPermisos] (
	[IDPermiso] [int] NULL,
	[ID] [int] NULL,
	[Nombre] [nvarchar](100) NULL
)
GO
CREATE TABLE [dbo].[Tallas] (
	[NGrupoTallas] [int] NULL,
	[Talla] [nvarchar](255) NULL,
	[TallaIngles] [nvarchar](255) NULL,
	[Orden] [int] NULL
)
GO
CREATE TABLE [dbo].[Tareas] (
	[NTarea] [nvarchar](50) NULL,
	[Archivada] [bit] NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[NOperario] [int] NULL,
	[Fecha] [datetime] NULL,
	[Estado] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[Tarifas] (
	[NTarifa] [int] NULL,
	[TarifaWeb] [bit] NULL,
	[NDivisa] [int] NULL,
	[Referencia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Desactivada] [bit] NULL,
	[Defecto] [bit] NULL,
	[NTransportista] [nvarchar](50) NULL,
	[Comision] [decimal](18, 4) NULL,
	[ComisionOferta] [decimal](18, 4) NULL,
	[ComisionBaremos] [bit] NULL,
	[TPV] [bit] NULL,
	[Minimos] [bit] NULL
)
GO
CREATE TABLE [dbo].[TarifasArticulos] (
	[NTarifa] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[Talla] [nvarchar](255) NULL,
	[FijarPrecio] [bit] NULL,
	[Precio] [decimal](18, 4) NULL,
	[PrecioOferta] [decimal](18, 4) NULL,
	[OfertaActiva] [bit] NULL
)
GO
CREATE TABLE [dbo].[TarifasTrans] (
	[TipoBulto] [int] NULL,
	[NZona] [nvarchar](50) NULL,
	[NTransportista] [nvarchar](50) NULL,
	[Baremo] [decimal](18, 4) NULL,
	[Precio] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[Tasas] (
	[Nombre] [nvarchar](255) NULL,
	[NTasa] [int] NULL,
	[Precio] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[TasasAlbaran] (
	[NAlbaran] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[NTasa] [nvarchar](50) NULL,
	[Precio] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[TasasArticulos] (
	[NArticulo] [nvarchar](50) NULL,
	[NTasa] [nvarchar](50) NULL,
	[Precio] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[TasasFactura] (
	[NFactura] [nvarchar](50) NULL,
	[NTasa] [nvarchar](50) NULL,
	[Precio] [decimal](18, 4) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[TasasPedido] (
	[NPedido] [nvarchar](50) NULL,
	[NConcepto] [nvarchar](50) NULL,
	[NArticulo] [nvarchar](50) NULL,
	[NTasa] [nvarchar](50) NULL,
	[Precio] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[TCodes] (
	[TCode] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[Temporadas] (
	[NTemporada] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[Referencia] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[TerminalesPDARepresentantes] (
	[Codigo] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[NRepresentante] [nvarchar](50) NULL,
	[EnvioAutomaticoActualizaciones] [bit] NULL,
	[RutaSincronizacion] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ModificarPrecio] [bit] NULL,
	[PermitirDescuentos] [bit] NULL,
	[MostrarClientesRepresentante] [bit] NULL,
	[SincronizacionEmail] [bit] NULL,
	[EmailRepresentante] [nvarchar](255) NULL,
	[AsuntoOficinaPDA] [nvarchar](255) NULL,
	[AsuntoPDAOficina] [nvarchar](255) NULL,
	[RutaHistorico] [nvarchar](255) NULL,
	[MostrarIndicadoresStock] [bit] NULL,
	[MostrarArticulosFamilia] [bit] NULL,
	[ImpedirArticuloSinStock] [bit] NULL,
	[ImpedirUnidades] [bit] NULL,
	[CantidadImpedirUnidades] [decimal](18, 4) NULL,
	[TipoTerminal] [int] NULL,
	[StockCondicional] [bit] NULL,
	[TipoStockCondicional] [int] NULL,
	[CantidadStockCondicional] [decimal](18, 4) NULL,
	[TipoSeleccionArticulos] [int] NULL,
	[TipoSeleccionTarifas] [int] NULL
)
GO
CREATE TABLE [dbo].[TICKETS] (
	[Fecha] [datetime] NULL,
	[SERIE] [nvarchar](10) NULL,
	[NUMERO] [int] NULL,
	[Albaran] [nvarchar](50) NULL,
	[Factura] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[TiposBultos] (
	[NTransportista] [nvarchar](50) NULL,
	[Tipo] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[TiposBultosSalidas] (
	[NTipoBulto] [int] NULL,
	[Referencia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Defecto] [bit] NULL,
	[Alto] [decimal](18, 4) NULL,
	[Ancho] [decimal](18, 4) NULL,
	[Profundo] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[TiposClientes] (
	[Codigo] [int] NULL,
	[Nombre] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[TiposGastos] (
	[Nombre] [nvarchar](255) NULL,
	[Codigo] [int] NULL,
	[Subcuenta] [nvarchar](255) NULL,
	[Comentario] [nvarchar](255) NULL,
	[SubcuentaSuplido] [nvarchar](255) NULL,
	[ComentarioSuplido] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[TiposImpresiones] (
	[NTipoDocumento] [nvarchar](50) NULL,
	[Descripcion] [nvarchar](4000) NULL,
	[NomImpresion] [nvarchar](255) NULL,
	[NomImpresionSinTC] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[TiposIVA] (
	[NIVA] [nvarchar](10) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Predefinido] [bit] NULL,
	[Valor] [decimal](18, 2) NULL,
	[ValorRecargo] [decimal](18, 2) NULL,
	[Subcuenta] [nvarchar](255) NULL,
	[SubcuentaRecargo] [nvarchar](50) NULL,
	[SubCuentaIVASoportado] [nvarchar](255) NULL,
	[SubcuentaRecargoSoportado] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ventas] [bit] NULL,
	[Cant] [decimal](18, 4) NULL,
	[Cantidad] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[TiposOperacion] (
	[TipoOperacion] [nvarchar](100) NULL,
	[NTipoOperacion] [int] NULL
)
GO
CREATE TABLE [dbo].[TiposRetencion] (
	[Predefinido] [bit] NULL,
	[Nombre] [nvarchar](255) NULL,
	[NRetencion] [nvarchar](50) NULL,
	[Valor] [decimal](18, 2) NULL,
	[Subcuenta] [nvarchar](255) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[Impreso] [bit] NULL,
	[NRepresentante] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Transitarios] (
	[Referencia] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[NTransitario] [int] NULL
)
GO
CREATE TABLE [dbo].[Transportistas] (
	[Nombre] [nvarchar](255) NULL,
	[NTransportista] [nvarchar](50) NULL,
	[Metros] [bit] NULL,
	[Kilos] [bit] NULL,
	[Bultos] [bit] NULL,
	[TiposBultos] [bit] NULL,
	[Minimo] [bit] NULL,
	[Maximo] [bit] NULL,
	[TipoCalculo] [int] NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[TipoEtiquetado] [int] NULL
)
GO
CREATE TABLE [dbo].[UltimaRegularizacionStock] (
	[UltimaMaterias] [datetime] NULL,
	[UltimaArticulos] [datetime] NULL
)
GO
CREATE TABLE [dbo].[UltimaRemesa] (
	[NRemesa] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[UltimoAnalisisDisponibilidadStockPedidos] (
	[Fecha] [datetime] NULL,
	[NOperario] [int] NULL
)
GO
CREATE TABLE [dbo].[UnidadesMedida] (
	[NMedida] [nvarchar](50) NULL,
	[Defecto] [bit] NULL,
	[Descripcion] [nvarchar](4000) NULL
)
GO
CREATE TABLE [dbo].[UnidadesProduccion] (
	[NOrden] [nvarchar](50) NULL,
	[FechaInicio] [datetime] NULL,
	[IDLineaArticulo] [int] NULL,
	[OK] [int] NULL,
	[NivelSaldo] [decimal](18, 4) NULL,
	[ID] [int] NULL,
	[Envase1] [bit] NULL,
	[Envase2] [bit] NULL,
	[Envase3] [bit] NULL,
	[IndiceOK] [int] NULL,
	[Envase] [nvarchar](255) NULL,
	[NAlmacen] [nvarchar](50) NULL,
	[NPasillo] [nvarchar](50) NULL,
	[Hilera] [int] NULL,
	[Altura] [int] NULL,
	[FechaFinalizacion] [datetime] NULL,
	[IndiceNOOK] [int] NULL,
	[NMotivoSaldo] [nvarchar](50) NULL,
	[Motivo] [nvarchar](255) NULL,
	[Mes] [int] NULL,
	[Año] [nvarchar](255) NULL,
	[Estado] [nvarchar](255) NULL,
	[NNivel] [nvarchar](50) NULL,
	[Pendientes] [decimal](18, 4) NULL,
	[Finalizadas] [bit] NULL
)
GO
CREATE TABLE [dbo].[UnidadesRevisadas] (
	[Indice] [int] NULL,
	[NOrden] [nvarchar](50) NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[NNivel] [nvarchar](50) NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[NOperario] [int] NULL,
	[NEquipo] [nvarchar](50) NULL,
	[Fecha] [datetime] NULL,
	[NMotivoSaldo] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[UsuariosPermisos] (
	[NGrupo] [nvarchar](10) NULL,
	[NOperario] [int] NULL
)
GO
CREATE TABLE [dbo].[ValidacionesMaquinas] (
	[NMaquina] [nvarchar](50) NULL,
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Cantidad] [decimal](18, 4) NULL,
	[Fecha] [datetime] NULL,
	[OK] [bit] NULL,
	CONSTRAINT [PK_ValidacionesMaquinas] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO
CREATE TABLE [dbo].[ValidacionLotesEntrada] (
	[Origen] [int] NULL,
	[NArticulo] [nvarchar](50) NULL,
	[Color] [nvarchar](255) NULL,
	[NLote] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[ValidacionLotesSalida] (
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL,
	[NLote] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[ValidacionOperariosProduccion] (
	[NOrden] [nvarchar](50) NULL,
	[IDTerminal] [int] NULL,
	[IDLineaArticulo] [int] NULL,
	[NProceso] [nvarchar](50) NULL,
	[FechaSalida] [datetime] NULL,
	[Fecha] [datetime] NULL,
	[FechaEntrada] [datetime] NULL,
	[NOperario] [int] NULL,
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[NTarea] [nvarchar](50) NULL,
	[Operario] [nvarchar](255) NULL,
	CONSTRAINT [PK_ValidacionOperariosProduccion] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO
CREATE TABLE [dbo].[ValoresCaracteristicasEspeciales] (
	[NCaracteristica] [nvarchar](50) NULL,
	[Indice] [int] NULL,
	[Valor] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[ValoresCaracteristicasEspecialesProduccion] (
	[NCaracteristica] [nvarchar](50) NULL,
	[valor] [decimal](18, 4) NULL,
	[indice] [int] NULL
)
GO
CREATE TABLE [dbo].[ValoresRoyaltiesArticulos] (
	[NArticulo] [nvarchar](50) NULL,
	[Talla] [nvarchar](255) NULL,
	[Color] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VencimientosAlbaranes] (
	[NAlbaran] [nvarchar](50) NULL,
	[Numero] [int] NULL,
	[Fecha] [datetime] NULL,
	[Clase] [nvarchar](255) NULL,
	[Total] [decimal](18, 4) NULL,
	[TotalDivisa] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[VencimientosAlbaranesEntrada] (
	[Numero] [decimal](18, 4) NULL,
	[Fecha] [datetime] NULL,
	[Total] [decimal](18, 4) NULL,
	[Clase] [nvarchar](255) NULL,
	[NAlbaran] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[VencimientosAlbaranesSalidaP] (
	[NAlbaran] [nvarchar](50) NULL,
	[Numero] [decimal](18, 4) NULL,
	[Fecha] [datetime] NULL,
	[Clase] [nvarchar](255) NULL,
	[Total] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[VencimientosFacturas] (
	[NEntidad] [nvarchar](50) NULL,
	[Total] [decimal](18, 4) NULL,
	[Fecha] [datetime] NULL,
	[Numero] [int] NULL,
	[NFactura] [nvarchar](50) NULL,
	[Contabilizado] [bit] NULL,
	[NRemesa] [nvarchar](50) NULL,
	[FechaCobro] [datetime] NULL,
	[Cobrado] [bit] NULL,
	[CantidadCobrada] [decimal](18, 4) NULL,
	[Clase] [nvarchar](255) NULL,
	[RecibidoTalon] [bit] NULL,
	[RecibidoPagare] [bit] NULL,
	[NOperarioCobro] [nvarchar](50) NULL,
	[Observaciones] [nvarchar](4000) NULL,
	[ContabilizadaNegociacion] [bit] NULL,
	[ContabilizadoAdelanto] [bit] NULL,
	[BancoEmisor] [nvarchar](255) NULL,
	[FechaRecepcionPagare] [datetime] NULL,
	[FechaVtoPagare] [datetime] NULL,
	[FechaRecepcionTalon] [datetime] NULL,
	[FechaVtoTalon] [datetime] NULL,
	[Documento] [nvarchar](255) NULL,
	[PagareAlaOrden] [bit] NULL,
	[ProcedeDev] [bit] NULL,
	[VtoDev] [nvarchar](255) NULL,
	[GastosPasados] [bit] NULL,
	[Norma] [nvarchar](255) NULL,
	[NBancoEmisor] [nvarchar](50) NULL,
	[TotalDivisa] [decimal](18, 4) NULL,
	[NLiquidacion] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[VencimientosFacturasEntrada] (
	[Contabilizado] [bit] NULL,
	[NFactura] [nvarchar](50) NULL,
	[NRemesa] [nvarchar](50) NULL,
	[RecibidoTalon] [bit] NULL,
	[RecibidoPagare] [bit] NULL,
	[FechaRecepcionTalon] [datetime] NULL,
	[FechaRecepcionPagare] [datetime] NULL,
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Numero] [int] NULL,
	[Fecha] [datetime] NULL,
	[Total] [decimal](18, 4) NULL,
	[FechaCobro] [datetime] NULL,
	[Cobrado] [bit] NULL,
	[CantidadCobrada] [decimal](18, 4) NULL,
	[Clase] [nvarchar](255) NULL,
	[NEntidad] [nvarchar](50) NULL,
	[Documento] [nvarchar](255) NULL,
	[Codigo] [nvarchar](50) NULL,
	[FechaVtoPagare] [datetime] NULL,
	[PagareAlaOrden] [bit] NULL,
	[FechaVtoTalon] [datetime] NULL,
	CONSTRAINT [PK_VencimientosFacturasEntrada] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO
CREATE TABLE [dbo].[VencimientosPedidos] (
	[NPedido] [nvarchar](50) NULL,
	[Numero] [int] NULL,
	[Fecha] [datetime] NULL,
	[Clase] [nvarchar](255) NULL,
	[Total] [decimal](18, 4) NULL,
	[TotalDivisa] [decimal](18, 4) NULL
)
GO
CREATE TABLE [dbo].[VencimientosPedidosEntrada] (
	[Numero] [decimal](18, 4) NULL,
	[Fecha] [datetime] NULL,
	[Total] [decimal](18, 4) NULL,
	[Clase] [nvarchar](255) NULL,
	[NPedido] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[VencimientosPresupuestos] (
	[Numero] [int] NULL,
	[Fecha] [datetime] NULL,
	[Total] [decimal](18, 4) NULL,
	[Clase] [nvarchar](255) NULL,
	[TotalDivisa] [decimal](18, 4) NULL,
	[NPresupuesto] [nvarchar](50) NULL
)
GO
CREATE TABLE [dbo].[Zonas] (
	[NTransportista] [nvarchar](50) NULL,
	[NZona] [nvarchar](50) NULL,
	[Nombre] [nvarchar](255) NULL,
	[Resto] [nvarchar](255) NULL
)
GO
CREATE VIEW [VistaStockArticulos] AS SELECT [NArticulo], [Talla], [Color], SUM(ISNULL([Cantidad],0)) AS [CantidadStock], 0 AS [CantidadReservada], 0 AS [CantidadPreparar], SUM(ISNULL([Cantidad],0)) AS [StockDisponible] FROM [StockUbicacion] GROUP BY [NArticulo], [Talla], [Color]
GO
CREATE VIEW [VistaStockArticulosSinBloqueo] AS SELECT [NArticulo], [Talla], [Color], SUM(ISNULL([Cantidad],0)) AS [CantidadStock], 0 AS [CantidadReservada], 0 AS [CantidadPreparar], SUM(ISNULL([Cantidad],0)) AS [StockDisponible], SUM(ISNULL([Cantidad],0)) AS [StockDisponibleSinReservas], SUM(ISNULL([Cantidad],0)) AS [StockDisponiblePrioridad], 0 AS [CantidadReservadaTotal] FROM [StockUbicacion] GROUP BY [NArticulo], [Talla], [Color]
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (1, N'CLIENTES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (2, N'PROVEEDORES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (3, N'ARTICULOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (4, N'OPERARIOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (5, N'PRESUPUESTOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (6, N'PEDIDOS CLIENTE', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (7, N'ALBARANES CLIENTES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (8, N'FACTURAS CLIENTES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (9, N'PEDIDOS PROVEEDOR', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (10, N'ALBARANES PROVEEDORES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (11, N'FACTURAS PROVEEDORES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (12, N'ALMACENES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (13, N'CONTROL DE STOCK', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (14, N'TARIFAS DE PRECIOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (15, N'CONTABILIDAD', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (16, N'CONFIGURACION APLICACION', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (17, N'CONFIGURACION ARTICULOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (18, N'CONFIGURACION CONTABILIDAD', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (19, N'CONFIGURACION EMPRESA', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (20, N'COPIA SEGURIDAD', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (21, N'ESTADÍSTICAS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (22, N'LIQUIDACION COMISIONES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (23, N'ROYALTIES ARTICULOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (24, N'COMPOSICION ARTICULOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (25, N'PREPARACION PEDIDOS CLIENTES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (26, N'TERMINAL TÁCTIL ALMACEN', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (27, N'ARTICULOS WEB CONFIGURACION DE ARTICULOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (28, N'MODULO MULTIEMPRESA', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (29, N'MODULO IMPORTACION', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (30, N'MODULO PRODUCCION', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (31, N'MODULO PDA ALMACEN', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (32, N'MODULO REPRESENTANTES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (33, N'MODULO PDA REPRESENTANTES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (34, N'MODULO TRANSPORTISTAS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (35, N'MODULO TPV', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (36, N'MODULO WEB', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (37, N'MODULO INTRASTAT', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (38, N'MODULO CONTROL LOTES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (39, N'LISTADOS PERSONALIZADOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (40, N'ESTADISTICAS DE VENTAS OBJETIVOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (41, N'PERMISOS', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (42, N'TABLAS AUXILIARES', 1)
GO
INSERT INTO [PermisosAplicacion] ([ID], [Nombre], [Visible]) VALUES (43, N'ETIQUETAS', 1)
GO
INSERT INTO [SubpermisosPermisos] ([ID], [IDPermiso], [Nombre]) VALUES (1, 3, N'MODIFICAR STOCK ACTUAL')
GO
INSERT INTO [SubpermisosPermisos] ([ID], [IDPermiso], [Nombre]) VALUES (2, 5, N'PERMITIR RIESGO')
GO
INSERT INTO [SubpermisosPermisos] ([ID], [IDPermiso], [Nombre]) VALUES (3, 6, N'PERMITIR RIESGO')
GO
INSERT INTO [SubpermisosPermisos] ([ID], [IDPermiso], [Nombre]) VALUES (4, 6, N'PERMITIR PRECIOS POR DEBAJO DE LA TARIFA MINIMA')
GO
INSERT INTO [SubpermisosPermisos] ([ID], [IDPermiso], [Nombre]) VALUES (5, 7, N'PERMITIR RIESGO')
GO
INSERT INTO [SubpermisosPermisos] ([ID], [IDPermiso], [Nombre]) VALUES (6, 8, N'PERMITIR RIESGO')
GO
INSERT INTO [SubpermisosPermisos] ([ID], [IDPermiso], [Nombre]) VALUES (7, 25, N'PERMITIR AÑADIR ARTÍCULO A PREPARACIÓN')
GO
INSERT INTO [SubpermisosPermisos] ([ID], [IDPermiso], [Nombre]) VALUES (8, 39, N'DISEÑADOR DE LISTADOS')
GO
INSERT INTO [GruposPermisos] ([NGrupoPermisos], [Nombre], [Permisos], [Subpermisos]) VALUES (N'001', N'ADMINISTRADORES', N'1#2#3#4#5#6#7#8#9#10#11#12#13#14#15#16#17#18#19#20#21#22#23#24#25#26#27#28#29#30#31#32#33#34#35#36#37#38#39#40#41#42#43#', N'1#2#3#4#5#6#7#8#')
GO
INSERT INTO [Operarios] ([NOperario], [Nombre], [Password], [PasswordFabrica], [NGrupoPermisos], [Representante], [PermitirAbrirProceso], [PermitirFinalizarProceso], [PermitirVariosProcesos]) VALUES (1, N'admin', N'admin', N'1234', N'001', 0, 1, 1, 1)
GO
INSERT INTO [UsuariosPermisos] ([NGrupo], [NOperario]) VALUES (N'001', 1)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (1, N'Ventas', 1, 2)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (2, N'Compras', 2, 3)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (3, N'Artículos', 3, 4)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (4, N'Almacén', 4, 6)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (5, N'Producción', 5, 20)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (6, N'Listados', 6, 11)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (7, N'Contabilidad', 7, 16)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (8, N'Tablas auxiliares', 8, 10)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (9, N'Operarios', 9, 12)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (10, N'Configuración', 10, 18)
GO
INSERT INTO [GruposMenu] ([IDGrupo], [Texto], [Orden], [IDImagen]) VALUES (11, N'Utilidades', 11, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (1, 1, NULL, 1, N'Clientes', N'frmClientes', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (1, 1)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (2, 1, NULL, 2, N'Presupuestos', N'frmControlPresupuestos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (2, 5)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (3, 1, NULL, 3, N'Pedidos', N'frmControlPedidos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (3, 6)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (4, 1, NULL, 4, N'Albaranes', N'frmAlbaranes', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (4, 7)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (5, 1, NULL, 5, N'Facturas', N'frmFacturas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (5, 8)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (6, 1, NULL, 6, N'Estadística de Riesgo de Clientes', N'frmEstadisticaRiesgoClientes', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (6, 1)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (7, 1, NULL, 7, N'Liquidaciones de Comisiones', N'frmLiquidaciones', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (7, 22)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (8, 1, NULL, 8, N'Terminales Móviles', N'frmPDARepresentantes', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (8, 33)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (9, 2, NULL, 9, N'Proveedores', N'frmProveedores', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (9, 2)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (10, 2, NULL, 10, N'Pedidos Entrada', N'frmPedidosEntrada', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (10, 9)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (11, 2, NULL, 11, N'Albaranes Entrada', N'frmAlbaranesEntrada', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (11, 10)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (12, 2, NULL, 12, N'Facturas de Entrada', N'frmFacturasEntrada', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (12, 11)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (13, 2, NULL, 13, N'[Buscador Pedidos]', N'frmBuscadorPedidosEntrada', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (13, 9)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (14, 2, NULL, 14, N'Albaranes Salida Prov.', N'frmAlbaranesSalidaP', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (14, 10)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (15, 2, NULL, 15, N'Articulos Pendientes de Recibir y Facturados Compras', N'frmListArtPendRecibiryFactCompras', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (15, 9)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (16, 2, NULL, 16, N'Añadir albaranes de entrada', N'dlgAñadirAlbaranesEntrada', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (16, 10)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (17, 2, NULL, 17, N'Cambio de IVA en Pedidos de Salida Por IVA de Cliente o Artículo (IVA General o p', N'dlgCambioIvaPedidoSalidaPorIvaCliente', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (17, 9)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (18, 3, NULL, 18, N'Articulos', N'frmArticulos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (18, 3)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (19, 3, NULL, 19, N'Organización de Artículos', N'frmGestionArticulos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (19, 3)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (20, 3, NULL, 20, N'Tarifas Artículos', N'frmTarifas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (20, 14)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (21, 3, NULL, 21, N'Añadir Artículo a Pedido', N'dlgAgregarArticuloPedido', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (21, 3)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (22, 3, NULL, 22, N'Añadir materia', N'dlgAñadirMateria', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (22, 3)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (23, 3, NULL, 23, N'Buscador Artículos', N'dlgBuscadorArticulosVisual', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (23, 3)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (24, 3, NULL, 24, N'Grupos de Tarifas', N'dlgGruposTarifas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (24, 14)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (25, 3, NULL, 25, N'Materias Primas', N'frmMateriasPrimas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (25, 3)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (26, 3, NULL, 26, N'Materias Primas del Proveedor', N'frmPreciosCosteMateriasPrimasProveedor', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (26, 3)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (27, 3, NULL, 27, N'Royalties de Artículos', N'frmRoyaltiesArticulos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (27, 23)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (28, 4, NULL, 28, N'Agregar Ubicación', N'dlgElegirUbicacionDestino', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (28, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (29, 4, NULL, 29, N'Almacenes', N'frmAlmacenes', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (29, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (30, 4, NULL, 30, N'Buscador Preparaciones', N'frmBuscadorPreparaciones', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (30, 25)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (31, 4, NULL, 31, N'Busqueda de Artículo en Almacén', N'dlgUbicacionesArticuloAlmacen', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (31, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (32, 4, NULL, 32, N'Cantidad a mover', N'dlgCantidadMover', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (32, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (33, 4, NULL, 33, N'Control de Stock', N'frmStock', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (33, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (34, 4, NULL, 34, N'Detalle del Albarán', N'frmDetalleEmbarque', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (34, 25)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (35, 4, NULL, 35, N'Envios', N'frmEnviosAntigua', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (35, 25)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (36, 4, NULL, 36, N'GESTIÓN COMERCIAL', N'dlgStockInventario', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (36, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (37, 4, NULL, 37, N'Gestión de Almacenes', N'frmTerminalAlmacen', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (37, 25)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (38, 4, NULL, 38, N'Inventario', N'frmInventario', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (38, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (39, 4, NULL, 39, N'Inventario Materias Primas', N'frmInventarioMateriasPrimas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (39, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (40, 4, NULL, 40, N'Inventarios', N'frmInventarios', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (40, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (41, 4, NULL, 41, N'Movimientos de Stock', N'frmMovimientos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (41, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (42, 4, NULL, 42, N'Movimientos de Stock de Materias Primas', N'frmMovimientosMP', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (42, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (43, 4, NULL, 43, N'Nueva Ubicación', N'dlgSeleccionarSitioAlmacen', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (43, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (44, 4, NULL, 44, N'Embarques', N'frmEmbarques', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (44, 25)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (45, 4, NULL, 45, N'Preparaciones de Articulos Compuestos', N'frmPreparacionesArticulosCompuestos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (45, 25)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (46, 4, NULL, 46, N'Preparaciones de Pedidos', N'frmPreparacionesPedidos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (46, 25)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (47, 4, NULL, 47, N'Recorridos del Almacén', N'dlgRecorridosAlmacen', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (47, 12)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (48, 5, NULL, 48, N'Campos Generales para el Escandallo del Artículo', N'dlgCamposEscandallo', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (48, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (49, 5, NULL, 49, N'Campos Generales para la Ficha Técnica del Artículo', N'dlgCamposFT', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (49, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (50, 5, NULL, 50, N'Configuración Plantillas de Producción', N'dlgAsociacionParametrosProcesosProduccion', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (50, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (51, 5, NULL, 51, N'Detalle Entrega/Recepción de Materias Primas a Proveedor', N'dlgDetalleProcesoExternoMateriaPrima', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (51, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (52, 5, NULL, 52, N'Entrega de Materia Prima a Proveedor', N'dlgProcesoExternoMateriaPrima', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (52, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (53, 5, NULL, 53, N'Entrega de Materia Prima a Proveedor', N'dlgProcesoExternoMP', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (53, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (54, 5, NULL, 54, N'Filtro para asignar Plantillas', N'dlgFiltroEscandallo', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (54, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (55, 5, NULL, 55, N'Filtro para asignar Plantillas', N'dlgFiltroPlantilla', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (55, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (56, 5, NULL, 56, N'Motivos Saldo', N'dlgMotivosSaldo', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (56, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (57, 5, NULL, 57, N'Máquinas', N'dlgMaquinas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (57, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (58, 5, NULL, 58, N'Máquinas', N'frmMaquinas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (58, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (59, 5, NULL, 59, N'Ordenes', N'dlgOrdenesArticulo', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (59, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (60, 5, NULL, 60, N'Parámetros Producción', N'dlgParametrosProduccion', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (60, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (61, 5, NULL, 61, N'Plantillas', N'dlgPlantillasFT', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (61, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (62, 5, NULL, 62, N'Plantillas de escandallo', N'dlgPlantillasEscandallo', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (62, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (63, 5, NULL, 63, N'Procesos Producción', N'dlgProcesosProduccion', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (63, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (64, 5, NULL, 64, N'Series de Tareas', N'dlgSeriesTareas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (64, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (65, 5, NULL, 65, N'Series de Órdenes', N'dlgSeriesOrdenes', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (65, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (66, 5, NULL, 66, N'Tareas de Producción', N'frmTareasProduccion', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (66, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (67, 5, NULL, 67, N'Órdenes de Producción', N'frmOrdenesProduccion', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (67, 30)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (68, 6, NULL, 68, N'Articulos Pendientes de Servir y Facturados Ventas', N'frmListadoArtPendServiryFactVentas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (68, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (69, 6, NULL, 69, N'Detalle de Máquina', N'dlgDetalleEstadisticasMaquinas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (69, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (70, 6, NULL, 70, N'Disponibilidad de Pedidos Emitidos', N'frmListadoDisponibilidadPedidosEmitidos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (70, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (71, 6, NULL, 71, N'Estadísticas', N'dlgEstadisticas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (71, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (72, 6, NULL, 72, N'Filtro de listado diseñado', N'dlgAñadirFiltroListadoDiseñado', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (72, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (73, 6, NULL, 73, N'Indicador de Motivos Saldo / Mes', N'frmIndicadorMotivosSaldoMeses', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (73, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (74, 6, NULL, 74, N'Indicador de Unidades Producidas en Proceso / Mes', N'frmIndicadorUnidadesProducidasProcesoMeses', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (74, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (75, 6, NULL, 75, N'Listado Actividad Máquinas', N'frmListadoActividadMaquinas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (75, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (76, 6, NULL, 76, N'Listado Artículos en Producción', N'frmListadoArticulosProduccion', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (76, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (77, 6, NULL, 77, N'Listado de Artículos', N'frmListadoArticulos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (77, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (78, 6, NULL, 78, N'Listado de Beneficios', N'frmListadoBeneficios', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (78, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (79, 6, NULL, 79, N'Listado de Compras Anual (Facturas)', N'frmListadoComprasFacturasMeses', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (79, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (80, 6, NULL, 80, N'Listado de Compras Anual (Pedidos)', N'frmListadoComprasPedidosMeses', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (80, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (81, 6, NULL, 81, N'Listado de Entradas y Salidas', N'frmListadoEntradasSalidas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (81, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (82, 6, NULL, 82, N'Listado de Facturacion Recibida', N'frmFacturacionRecibida', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (82, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (83, 6, NULL, 83, N'Listado de Facturacion Recibida Anual', N'frmFacturacionRecibidaAnual', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (83, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (84, 6, NULL, 84, N'Listado de Facturación Emitida', N'frmFacturacionEmitida', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (84, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (85, 6, NULL, 85, N'Listado de Royalties', N'frmListadoRoyalties', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (85, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (86, 6, NULL, 86, N'Listado de Stock', N'frmListadoStock', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (86, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (87, 6, NULL, 87, N'Listado de Stock Comercial', N'frmListadoStockComercial', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (87, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (88, 6, NULL, 88, N'Listado de Stock de Materias Primas', N'frmListadoStockMP', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (88, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (89, 6, NULL, 89, N'Listado de Venta de Artículos (Albaranes)', N'frmListadoVentasArtAlbaranes', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (89, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (90, 6, NULL, 90, N'Listado de Venta de Artículos (Facturas)', N'frmListadoBeneficiosArt', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (90, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (91, 6, NULL, 91, N'Listado de Venta de Artículos (Facturas)', N'frmListadoVentasArtFacturas', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (91, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (92, 6, NULL, 92, N'Listado de Ventas a Clientes Por Provincias (Pedidos)', N'frmListadoVentasPedidosProvincias', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (92, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (93, 6, NULL, 93, N'Listado de Ventas Anual (Facturas)', N'frmListadoVentasFacturasMeses', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (93, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (94, 6, NULL, 94, N'Listado de Ventas Anual (Pedidos)', N'frmListadoVentasPedidosMeses', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (94, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (95, 6, NULL, 95, N'Listado de Ventas de Artículos (Pedidos)', N'frmListadoVentasArtPedidos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (95, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (96, 6, NULL, 96, N'Listados Personalizados', N'frmListadosPersonalizados', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (96, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (97, 6, NULL, 97, N'Necesidades de Stock de Artículos', N'frmNecesidadesStockArticulos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (97, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (98, 6, NULL, 98, N'Previsiones de Facturación de Pedidos', N'frmPrevisionFacturacion', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (98, 21)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (99, 7, NULL, 99, N'Configuración de Subcuentas', N'dlgSubCuentas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (99, 15)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (100, 7, NULL, 100, N'Configuración General de Contabilidad', N'dlgConfigContabilidad', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (100, 15)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (101, 7, NULL, 101, N'Cuentas Bancarias', N'dlgEntidadesEmisoras', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (101, 15)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (102, 7, NULL, 102, N'Listado 347 Facturas Emitidas', N'frmFacturacion347', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (102, 15)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (103, 7, NULL, 103, N'Listado 347 Facturas Recibidas', N'frmFacturacionRecibida347', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (103, 15)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (104, 7, NULL, 104, N'Traspasos a Contabilidad', N'frmContabilidad', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (104, 15)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (105, 8, NULL, 105, N'Añadir colores de materias primas', N'dlgAñadirColoresMP', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (105, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (106, 8, NULL, 106, N'Calidades', N'dlgCalidades', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (106, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (107, 8, NULL, 107, N'Categorias', N'dlgCategorias', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (107, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (108, 8, NULL, 108, N'Colores', N'dlgColores', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (108, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (109, 8, NULL, 109, N'Colores de Materias Primas', N'dlgColoresMP', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (109, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (110, 8, NULL, 110, N'Cuentas Bancarias', N'dlgEntidadesBancarias', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (110, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (111, 8, NULL, 111, N'Códigos Incoterm (Intrastat)', N'dlgIncotermIntrastat', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (111, 37)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (112, 8, NULL, 112, N'Códigos Régimenes Estadísticos (Intrastat)', N'dlgRegimenesEstadisticosIntrastat', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (112, 37)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (113, 8, NULL, 113, N'Divisas', N'dlgDivisas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (113, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (194, 8, NULL, 194, N'Familias', N'dlgFamilias', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (194, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (114, 8, NULL, 114, N'Formas de pago', N'dlgFpago', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (114, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (115, 8, NULL, 115, N'Generar Archivo Intrastat de Facturación Emitida', N'dlgGenerarArchivoIntrastatFacturasEmitidas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (115, 37)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (195, 8, NULL, 195, N'Marcas', N'dlgMarcas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (195, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (116, 8, NULL, 116, N'Modalidades de Transporte (Intrastat)', N'dlgModosTransporteIntrastat', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (116, 37)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (117, 8, NULL, 117, N'Motivos Devolución', N'dlgMotivosDevolucion', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (117, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (118, 8, NULL, 118, N'Naturalezas de las Transacciones (Intrastat)', N'dlgNaturalezasTransaccionesIntrastat', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (118, 37)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (119, 8, NULL, 119, N'Navieras', N'dlgNavieras', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (119, 37)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (120, 8, NULL, 120, N'Objetivos de Ventas Anual (Pedidos)', N'frmObjetivosVentasRepresentantes', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (120, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (121, 8, NULL, 121, N'Países', N'dlgPaises', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (121, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (122, 8, NULL, 122, N'Provincias', N'dlgProvincias', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (122, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (123, 8, NULL, 123, N'Puertos/Aeropuertos (Intrastat)', N'dlgPuertosIntrastat', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (123, 37)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (124, 8, NULL, 124, N'Representantes', N'dlgRepresentantes', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (124, 32)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (196, 8, NULL, 196, N'Subfamilias', N'dlgSubFamilias', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (196, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (125, 8, NULL, 125, N'Tallas', N'dlgTallas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (125, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (126, 8, NULL, 126, N'Tarifas', N'dlgTarifasTrans', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (126, 34)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (127, 8, NULL, 127, N'Tasas', N'dlgTasas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (127, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (128, 8, NULL, 128, N'Temporadas', N'dlgTemporadas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (128, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (129, 8, NULL, 129, N'Tipos Clientes', N'dlgTiposClientes', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (129, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (130, 8, NULL, 130, N'Tipos de IVA y Recargos de Equivalencia', N'dlgTiposIVA', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (130, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (131, 8, NULL, 131, N'Tipos de Operacion', N'dlgTiposOperacion', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (131, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (132, 8, NULL, 132, N'Tipos de Retención', N'dlgTiposRetencion', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (132, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (133, 8, NULL, 133, N'Transitarios', N'dlgTransitarios', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (133, 37)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (134, 8, NULL, 134, N'Transportistas', N'dlgTransportistas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (134, 34)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (135, 8, NULL, 135, N'Unidades de Medida', N'dlgUnidadesMedida', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (135, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (136, 8, NULL, 136, N'Zonas', N'dlgZonas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (136, 42)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (137, 9, NULL, 137, N'Operarios', N'frmOperarios', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (137, 4)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (138, 9, NULL, 138, N'Grupos de Permisos', N'frmPermisos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (138, 41)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (139, 9, NULL, 139, N'Gestión Avanzada de Permisos', N'frmGestionPermisos', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (139, 41)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (140, 9, NULL, 140, N'Configuración Salida Automática Operario', N'dlgConfigSalidaAutomaticaOperario', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (140, 4)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (141, 9, NULL, 141, N'Control de Presencia', N'frmControlPresencia', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (141, 4)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (142, 9, NULL, 142, N'Grupos de Usuarios', N'dlgOperariosPermisos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (142, 41)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (143, 9, NULL, 143, N'Listado Actividad Operarios', N'frmListadoActividadOperarios', 0, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (143, 4)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (144, 10, NULL, 144, N'Empresas', N'dlgEmpresas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (144, 19)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (145, 10, NULL, 145, N'Datos Empresa', N'dlgDatosEmpresa', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (145, 19)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (146, 10, NULL, 146, N'Configuración del servidor SQL', N'dlgConfigSQL', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (146, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (147, 10, NULL, 147, N'Configuración de Correo para Envío de Documentos', N'dlgConfigCorreo', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (147, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (148, 10, NULL, 148, N'Configuración de Correo para Sincronizacion de PDA y Portátiles', N'dlgConfigRecepcionCorreos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (148, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (149, 10, NULL, 149, N'Configuración de Entrada y Salida de Stock', N'dlgConfiguracionEntradaSalidaStock', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (149, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (150, 10, NULL, 150, N'Configuración de Etiquetas', N'dlgConfigGeneral', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (150, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (151, 10, NULL, 151, N'Configuración de la Codificación de los Artículos', N'dlgConfigCodificacionArticulos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (151, 17)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (152, 10, NULL, 152, N'Configuración de Metatags en Artículos', N'dlgConfigMetaTags', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (152, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (153, 10, NULL, 153, N'Configuración del Lector de Codigos de Barras', N'dlgConfigLectorPuertoSerie', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (153, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (154, 10, NULL, 154, N'Configuración Etiquetado', N'dlgConfiguracionEtiquetadoPlantillaProduccion', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (154, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (155, 10, NULL, 155, N'Configuración General', N'dlgConfiguracionGeneral', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (155, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (156, 10, NULL, 156, N'Copias de Seguridad', N'dlgCopiasSeguridad', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (156, 20)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (157, 10, NULL, 157, N'Estado SQL SERVER', N'dlgEstadoSQL', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (157, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (158, 10, NULL, 158, N'Generación Automática de Lote en Albaranes Entrada', N'dlgConfigCodificacionLoteAlbaranEntrada', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (158, 17)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (159, 10, NULL, 159, N'Generación Automática de Lote en Producción', N'dlgConfigCodificacionLoteOrden', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (159, 17)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (160, 10, NULL, 160, N'Gestión Comercial - [Configuración]', N'dlgConfiguracionTerminalProduccion', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (160, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (161, 10, NULL, 161, N'Series de Albaranes', N'dlgSeriesAlbaranes', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (161, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (162, 10, NULL, 162, N'Series de Albaranes Entrada', N'dlgSeriesAlbaranesEntrada', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (162, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (163, 10, NULL, 163, N'Series de Albaranes Salida Prov.', N'dlgSeriesAlbaranSalidaP', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (163, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (164, 10, NULL, 164, N'Series de Facturas Emitidas', N'dlgSeriesFacturas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (164, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (165, 10, NULL, 165, N'Series de Facturas Recibidas', N'dlgSeriesFacturasRecibidas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (165, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (166, 10, NULL, 166, N'Series de Pedidos', N'dlgSeriesPedidos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (166, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (167, 10, NULL, 167, N'Series de Pedidos de Entrada', N'dlgSeriesPedidosEntrada', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (167, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (168, 10, NULL, 168, N'Series de Preparaciones de Pedidos', N'dlgSeriesPreparacionesArticulosCompuestos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (168, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (169, 10, NULL, 169, N'Series de Preparaciones de Pedidos', N'dlgSeriesPreparacionesPedidos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (169, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (170, 10, NULL, 170, N'Series de Presupuestos', N'dlgSeriesPresupuestos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (170, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (171, 11, NULL, 171, N'Cola de Impresión de Etiquetas de Artículos', N'dlgColaImpresionEtiquetasArticulos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (171, 43)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (172, 11, NULL, 172, N'Cola de Impresión de Etiquetas de Materias Primas', N'dlgColaImpresionEtiquetasMateriasPrimas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (172, 43)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (173, 11, NULL, 173, N'Configuración del servidor SQL TPV', N'dlgConfigSQLTPV', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (173, 35)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (174, 11, NULL, 174, N'Configuración MySQL', N'dlgConfigMySQL', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (174, 35)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (175, 11, NULL, 175, N'Configurar Traspaso Ventas TPV', N'dlgConfigImpVentasTPV', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (175, 35)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (176, 11, NULL, 176, N'Diseños de etiquetas', N'dlgDiseñosEtiquetas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (176, 43)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (177, 11, NULL, 177, N'Diseños de impresiones', N'dlgDiseñosImpresiones', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (177, 43)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (178, 11, NULL, 178, N'Etiquetas Envio', N'dlgEtiquetasManuales', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (178, 43)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (179, 11, NULL, 179, N'Importación de Artículos', N'dlgImportacionArticulos', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (179, 29)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (180, 11, NULL, 180, N'Importación de Clientes', N'dlgImportacionClientes', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (180, 29)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (181, 11, NULL, 181, N'Importación de Códigos EAN', N'dlgImportacionEAN', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (181, 29)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (182, 11, NULL, 182, N'Importación de Códigos EAN', N'dlgImportacionEAN2', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (182, 29)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (183, 11, NULL, 183, N'Importación de Proveedores', N'dlgImportacionProveedores', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (183, 29)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (184, 11, NULL, 184, N'Importación Direcciones Cliente', N'dlgImportacionDirecciones', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (184, 29)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (185, 11, NULL, 185, N'Importar Agentes y Representantes', N'dlgImportarAgentes', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (185, 29)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (186, 11, NULL, 186, N'Importar Ventas TPV', N'dlgImportarVentasTPV', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (186, 35)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (187, 11, NULL, 187, N'Imprimir Etiquetas', N'dlgImprimirEtiquetasHoja', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (187, 43)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (188, 11, NULL, 188, N'Modelos de etiquetas', N'dlgModelosEtiquetas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (188, 43)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (189, 11, NULL, 189, N'Seleccione Bandeja', N'dlgBandejas', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (189, 43)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (190, 11, NULL, 190, N'Selección Certificado', N'dlgSeleccionCertificado', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (190, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (191, 11, NULL, 191, N'T-Codes', N'dlgTCodes', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (191, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (192, 11, NULL, 192, N'Tipo de Impresion', N'dlgTipoImpresionMasiva', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (192, 16)
GO
INSERT INTO [Menu] ([ID], [IDGrupo], [IDPadre], [Orden], [Texto], [Formulario], [Dialogo], [ParametroFormulario]) VALUES (193, 11, NULL, 193, N'Tipo Impresión', N'dlgElegirValorado', 1, NULL)
GO
INSERT INTO [PermisosMenu] ([IDMenu], [Permiso]) VALUES (193, 16)
GO
INSERT INTO [MenuPDA] ([ID], [Texto], [Orden], [Formulario], [IDImagen]) VALUES (1, N'Mover Stock Ubicación', 1, N'dlgStockUbicacionPDA', 0)
GO
INSERT INTO [PermisosMenuPDA] ([IDMenu], [Permiso]) VALUES (1, 31)
GO
INSERT INTO [MenuPDA] ([ID], [Texto], [Orden], [Formulario], [IDImagen]) VALUES (2, N'Inventario Actual', 2, N'frmInventarioPDA', 0)
GO
INSERT INTO [PermisosMenuPDA] ([IDMenu], [Permiso]) VALUES (2, 31)
GO
INSERT INTO [DatosEmpresa] ([Nombre], [Cif], [Direccion], [CPostal], [Poblacion], [Provincia], [Pais], [NPais], [NProvincia], [NPoblacion], [Telefono], [Texto], [PieFactura], [NombreComercialCliente]) VALUES (N'EMPRESA DEMO', N'B00000000', N'CALLE MAYOR 1', N'28001', N'MADRID', N'MADRID', N'ESPAÑA', N'001', N'28', N'00028', N'910000000', N'', N'', 0)
GO
INSERT INTO [ConfiguracionGeneral] ([DecimalesCompras], [DecimalesVentas], [ImpedirActualizacionBD], [TipoLecturaCodigoBarras], [AlbaranesCosteMedio]) VALUES (2, 2, 0, 0, 1)
GO
INSERT INTO [TiposIVA] ([NIVA], [Nombre], [Valor], [ValorRecargo], [Predefinido]) VALUES (N'01', N'IVA 21%', 21.0, 0.0, 1)
GO
INSERT INTO [TiposIVA] ([NIVA], [Nombre], [Valor], [ValorRecargo], [Predefinido]) VALUES (N'02', N'IVA 10%', 10.0, 0.0, 0)
GO
INSERT INTO [TiposIVA] ([NIVA], [Nombre], [Valor], [ValorRecargo], [Predefinido]) VALUES (N'03', N'IVA 4%', 4.0, 0.0, 0)
GO
INSERT INTO [TiposIVA] ([NIVA], [Nombre], [Valor], [ValorRecargo], [Predefinido]) VALUES (N'04', N'EXENTO', 0.0, 0.0, 0)
GO
INSERT INTO [TiposIVA] ([NIVA], [Nombre], [Valor], [ValorRecargo], [Predefinido]) VALUES (N'05', N'IVA 21% + R.E.', 21.0, 5.2, 0)
GO
INSERT INTO [TiposIVA] ([NIVA], [Nombre], [Valor], [ValorRecargo], [Predefinido]) VALUES (N'06', N'IVA 10% + R.E.', 10.0, 1.4, 0)
GO
INSERT INTO [TiposIVA] ([NIVA], [Nombre], [Valor], [ValorRecargo], [Predefinido]) VALUES (N'07', N'IVA 4% + R.E.', 4.0, 0.5, 0)
GO
INSERT INTO [TiposRetencion] ([NRetencion], [Nombre], [Valor], [Predefinido]) VALUES (N'01', N'SIN RETENCION', 0.0, 1)
GO
INSERT INTO [TiposRetencion] ([NRetencion], [Nombre], [Valor], [Predefinido]) VALUES (N'02', N'IRPF 15%', 15.0, 0)
GO
INSERT INTO [FormasPago] ([CPago], [Descripcion], [Clase], [Tipo], [Dias]) VALUES (N'001', N'CONTADO', 3, 0, N'')
GO
INSERT INTO [FormasPago] ([CPago], [Descripcion], [Clase], [Tipo], [Dias]) VALUES (N'002', N'TRANSFERENCIA 30 DIAS', 4, 1, N'30')
GO
INSERT INTO [FormasPago] ([CPago], [Descripcion], [Clase], [Tipo], [Dias]) VALUES (N'003', N'RECIBO 30-60 DIAS', 2, 2, N'30,60')
GO
INSERT INTO [SeriesFacturas] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesAlbaranes] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesPedidos] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesPresupuestos] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesPedidosEntrada] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesAlbaranesEntrada] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesFacturasEntrada] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesAlbaranesSalidaP] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesOrdenes] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesTareas] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesPreparacionesPedidos] ([Serie]) VALUES (N'A')
GO
INSERT INTO [SeriesPreparacionesArticulosCompuestos] ([Serie]) VALUES (N'A')
GO
INSERT INTO [Divisas] ([NDivisa], [Nombre], [Simbolo], [Defecto]) VALUES (N'0', N'EURO', N'€', 1)
GO
INSERT INTO [Almacenes] ([NAlmacen], [Nombre], [Defecto]) VALUES (N'01', N'ALMACEN GENERAL', 1)
GO
-- The default warehouse's first location, as frmAlmacenes makes it for a new warehouse: aisle 1, row 1, height 1.
INSERT INTO [Pasillos] ([NAlmacen], [NPasillo]) VALUES (N'01', 1)
GO
INSERT INTO [Hileras] ([NAlmacen], [NPasillo], [Hilera]) VALUES (N'01', N'1', 1)
GO
INSERT INTO [Alturas] ([NAlmacen], [NPasillo], [Hilera], [Altura], [Activo], [EAN]) VALUES (N'01', N'1', 1, 1, 1, N'01-1-1-1')
GO
INSERT INTO [Tarifas] ([NTarifa], [Referencia], [Nombre], [NDivisa], [Defecto], [Desactivada]) VALUES (N'1', N'GENERAL', N'TARIFA GENERAL', N'0', 1, 0)
GO
INSERT INTO [UnidadesMedida] ([NMedida], [Descripcion], [Defecto]) VALUES (N'1', N'UNIDAD', 1)
GO
INSERT INTO [TiposClientes] ([Codigo], [Nombre]) VALUES (N'1', N'GENERAL')
GO
-- One expense type, as dlgTiposGastos makes the first one: code 1 and a subaccount (600. gives 6000000 with the default
-- seven digits). A purchase invoice's line takes the first expense type, and the invoice is saved with one.
INSERT INTO [TiposGastos] ([Codigo], [Nombre], [Subcuenta]) VALUES (1, N'COMPRAS', N'6000000')
GO
INSERT INTO [ComunicacionMaquinas] ([Valor]) VALUES (0)
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'001', N'ESPAÑA', N'ES')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'002', N'PORTUGAL', N'PT')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'003', N'FRANCIA', N'FR')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'004', N'ALEMANIA', N'DE')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'005', N'ITALIA', N'IT')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'006', N'REINO UNIDO', N'GB')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'007', N'ANDORRA', N'AD')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'008', N'PAISES BAJOS', N'NL')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'009', N'BELGICA', N'BE')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'010', N'ESTADOS UNIDOS', N'US')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'011', N'MARRUECOS', N'MA')
GO
INSERT INTO [Paises] ([Codigo], [Nombre], [CodigoIntrastat]) VALUES (N'012', N'CHINA', N'CN')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'01', N'001', N'ARABA/ALAVA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'02', N'001', N'ALBACETE')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'03', N'001', N'ALICANTE')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'04', N'001', N'ALMERIA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'05', N'001', N'AVILA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'06', N'001', N'BADAJOZ')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'07', N'001', N'ILLES BALEARS')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'08', N'001', N'BARCELONA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'09', N'001', N'BURGOS')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'10', N'001', N'CACERES')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'11', N'001', N'CADIZ')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'12', N'001', N'CASTELLON')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'13', N'001', N'CIUDAD REAL')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'14', N'001', N'CORDOBA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'15', N'001', N'A CORUÑA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'16', N'001', N'CUENCA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'17', N'001', N'GIRONA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'18', N'001', N'GRANADA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'19', N'001', N'GUADALAJARA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'20', N'001', N'GIPUZKOA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'21', N'001', N'HUELVA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'22', N'001', N'HUESCA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'23', N'001', N'JAEN')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'24', N'001', N'LEON')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'25', N'001', N'LLEIDA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'26', N'001', N'LA RIOJA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'27', N'001', N'LUGO')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'28', N'001', N'MADRID')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'29', N'001', N'MALAGA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'30', N'001', N'MURCIA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'31', N'001', N'NAVARRA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'32', N'001', N'OURENSE')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'33', N'001', N'ASTURIAS')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'34', N'001', N'PALENCIA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'35', N'001', N'LAS PALMAS')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'36', N'001', N'PONTEVEDRA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'37', N'001', N'SALAMANCA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'38', N'001', N'SANTA CRUZ DE TENERIFE')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'39', N'001', N'CANTABRIA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'40', N'001', N'SEGOVIA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'41', N'001', N'SEVILLA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'42', N'001', N'SORIA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'43', N'001', N'TARRAGONA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'44', N'001', N'TERUEL')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'45', N'001', N'TOLEDO')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'46', N'001', N'VALENCIA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'47', N'001', N'VALLADOLID')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'48', N'001', N'BIZKAIA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'49', N'001', N'ZAMORA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'50', N'001', N'ZARAGOZA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'51', N'001', N'CEUTA')
GO
INSERT INTO [Provincias] ([Codigo], [NPais], [Nombre]) VALUES (N'52', N'001', N'MELILLA')
GO
INSERT INTO [GruposTallas] ([NGrupoTallas], [Nombre]) VALUES (0, N'SIN TALLA')
GO
INSERT INTO [Tallas] ([NGrupoTallas], [Talla], [TallaIngles], [Orden]) VALUES (N'00', N'NINGUNA', N'NINGUNA', 0)
GO
INSERT INTO [GruposColores] ([NGrupoColores], [Nombre]) VALUES (N'00', N'SIN COLOR')
GO
INSERT INTO [Colores] ([NGrupoColores], [Color], [ColorIngles]) VALUES (N'00', N'NINGUNO', N'NINGUNO')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'1', N'Pedido Sin Valorar', N'PedidoSinValorar', N'PedidoSinValorarSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'2', N'Pedido Sin Descuento', N'PedidoSinDto', N'PedidoSinDtoSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'3', N'Pedido', N'Pedido', N'PedidoSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'4', N'Albarán Sin Valorar', N'AlbaranSinValorar', N'AlbaranSinValorarSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'5', N'Albarán Sin Descuento', N'AlbaranSinDto', N'AlbaranSinDtoSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'6', N'Albarán', N'Albaran', N'AlbaranSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'7', N'Factura Sin Descuento', N'FacturaSinDto', N'FacturaSinDto')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'8', N'Factura 1 Descuento', N'FacturaDto', N'FacturaDto')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'9', N'Factura', N'Factura', N'Factura')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'12', N'Pedido Entrada', N'PedidoEntrada', N'PedidoEntrada')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'13', N'Presupuesto Sin Valorar', N'PresupuestoSinValorar', N'PresupuestoSinValorarSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'14', N'Presupuesto Sin Descuento', N'PresupuestoSinDto', N'PresupuestoSinDtoSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'15', N'Presupuesto', N'Presupuesto', N'PresupuestoSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'17', N'Materias Primas Orden Producción', N'MateriasPrimasOrden', N'MateriasPrimasOrden')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'18', N'Resumen Orden Producción', N'ResumenOrden', N'ResumenOrden')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'19', N'Parámetros Materias Primas Órdenes Producción', N'ParametrosMateriasPrimasOrden', N'ParametrosMateriasPrimasOrden')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'21', N'Albarán Entrada Sin Valorar', N'AlbaranEntradaNV', N'AlbaranEntradaNVSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'22', N'Albarán Entrada', N'AlbaranEntrada', N'AlbaranEntradaSinTallaColor')
GO
INSERT INTO [TiposImpresiones] ([NTipoDocumento], [Descripcion], [NomImpresion], [NomImpresionSinTC]) VALUES (N'23', N'Packing List', N'PackingList', N'PackingListSinTallaColor')
GO
