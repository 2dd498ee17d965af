' Holds the state of one outgoing invoice: header data for customer, operator, representative,
' payment, bank account, tax and Intrastat, monetary totals as Decimal, and typed tables for
' detail lines, due dates, VAT breakdown, send history and fees. Because the class is declared
' Partial, every declaration of clsFacturaSalida shares these members. New runs
' InicializarVariables before the instance is returned.
Imports GestionComercial.clsVentas
Imports MySql.Data.MySqlClient


Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' A public field rather than a property, so data binding and property-based reflection will
    ''' not list it, unlike NFactura; the same applies to every other plain field here.
    ''' </summary>
    Public SerieFactura As String

    Public Property NFactura As String
    Public NFacturaModificando As String
    Public Property NCliente As String
    Public Property NombreCliente As String
    Public Property Observaciones As String
    Public NOperario As String
    Public NombreOperario As String
    Public Property IvaXLinea As Boolean
    Public Property Descuento As Boolean
    Public Property Descuento2 As Boolean
    Public Property NTipoIva As String
    Public Property NombreTipoIva As String
    Public Property NTipoRetencion As String
    Public Property NombreTipoRetencion As String
    ''' <summary>
    ''' Amounts use Decimal, so base, VAT, retention and total keep exact decimal cents instead of
    ''' binary floating-point rounding.
    ''' </summary>
    Public Property Importe As Decimal
    Public Property DescuentoProntoPago As Decimal
    Public Property ImporteDescuentoProntoPago As Decimal
    Public Property BaseImponible As Decimal
    Public Property ImporteIva As Decimal
    Public Property Total As Decimal
    Public TotalDivisa As Decimal
    Public NFormaPago As String
    Public NombreFormaPago As String
    ''' <summary>
    ''' Stores the payment type as a TiposFormasPago enum value next to the string key and name
    ''' fields NFormaPago and NombreFormaPago.
    ''' </summary>
    Public Property TipoFormaPago As TiposFormasPago
    Public Property ImporteRetencion As Decimal
    Public Property ImporteRecargo As Decimal
    Public Archivado As Boolean
    Public Property TotalVencimientos As Decimal
    Public NRepresentante As String
    Public ImprimirRepresentante As Boolean
    Public NombreRepresentante As String
    Public DescuentoDefectoCliente As Decimal
    Public Descuento2DefectoCliente As Decimal
    Public Property Fecha As Date
    Public SubcuentaCliente As String
    Public Email As String
    Public Fax As String
    Public Telefono As String
    Public NIF As String
    Public NombreComercialCliente As String
    Public Property DireccionEnvio As String
    Public Property DireccionEntrega As String
    Public Property CPostal As String
    Public Property Poblacion As String
    Public Property Provincia As String
    Public Property Pais As String
    Public DatosImpresionCliente As String
    Public Property Devolucion As Boolean
    Public Property NMotivoDevolucionDefecto As Integer
    Public ReferenciaMotivoDevolucionDefecto As String
    Public NombreMotivoDevolucionDefecto As String
    Public Property GastosSuplidos As Decimal
    Public Property NCuentaBancaria As String
    Public Property NombreCuentaBancaria As String
    Public Property IBANCuentaBancaria As String
    Public Property EntidadCuentaBancaria As String
    Public Property OficinaCuentaBancaria As String
    Public Property DCCuentaBancaria As String
    Public Property CuentaCuentaBancaria As String
    Public Contabilizada As Boolean
    Public Property NFacturaRectificada As String
    Public Property ImprimirObservaciones As Boolean
    Public ComisionesLiquidadas As Boolean
    ''' <summary>
    ''' Uses the enum nested in clsDatosArticulo, so this value shares its set of calculation modes
    ''' with that class.
    ''' </summary>
    Public TipoCalculoDescuentoComercial As clsDatosArticulo.TiposCalculoDescuentoComercial
    Public Property NNaturalezaTransaccionIntrastat As String
    Public Property NombreNaturalezaTransaccionIntrastat As String
    Public Property NModoTransporteIntrastat As String
    Public Property NombreModoTransporteIntrastat As String
    Public Property NPuertoIntrastat As String
    Public Property NombrePuertoIntrastat As String
    Public Property NIncotermIntrastat As String
    Public Property NombreIncotermIntrastat As String
    Public Property NRegimenEstadisticoIntrastat As String
    Public Property NombreRegimenEstadisticoIntrastat As String
    Public NPaisCliente As String
    Public Property IncluirEnIntrastat As Boolean
    Public PorCorreo As Boolean
    Public PorEmail As Boolean
    Public PorFax As Boolean
    Public Property EnviarCopiaCliente As Boolean
    Public TipoEnvioCopiaCliente As Integer
    Public EmailEnvioCliente As String
    Public Property EnviarCopiaRepresentante As Boolean
    Public FaxEnvioCliente As String

    ''' <summary>
    ''' Strongly typed tables from the dsAplicacion dataset. They are declared without New, so each
    ''' stays Nothing until some code assigns a table to it.
    ''' </summary>
    Public dtDetalleFactura As dsAplicacion.DetalleFacturaSalidaDataTable
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    Public dtIva As dsAplicacion.IvaDataTable
    Public dtHistorialEnvios As dsAplicacion.HistorialEnvioDataTable
    Public dtTasas As dsAplicacion.TasasDocumentosDataTable

    ''' <summary>
    ''' Runs InicializarVariables on every new instance, so the state it sets up exists before any
    ''' caller reads the fields or tables.
    ''' </summary>
    Public Sub New()

        Me.InicializarVariables()

    End Sub

End Class
