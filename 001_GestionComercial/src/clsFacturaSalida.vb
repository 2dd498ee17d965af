Imports GestionComercial.clsVentas
Imports MySql.Data.MySqlClient


Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' All fields are public and assigned directly, so no setter here keeps the totals in step with
    ''' the line table.
    ''' </summary>
    Public SerieFactura As String

    Public NFactura As String
    Public NFacturaModificando As String
    Public NCliente As String
    Public NombreCliente As String
    Public Observaciones As String
    Public NOperario As String
    Public NombreOperario As String
    Public IvaXLinea As Boolean
    Public Descuento As Boolean
    Public Descuento2 As Boolean
    Public NTipoIva As String
    Public NombreTipoIva As String
    Public NTipoRetencion As String
    Public NombreTipoRetencion As String
    ''' <summary>
    ''' Amounts are Decimal so that base, tax, withholding, surcharge and totals add up without
    ''' binary floating-point rounding.
    ''' </summary>
    Public Importe As Decimal
    Public DescuentoProntoPago As Decimal
    Public ImporteDescuentoProntoPago As Decimal
    Public BaseImponible As Decimal
    Public ImporteIva As Decimal
    Public Total As Decimal
    Public TotalDivisa As Decimal
    Public NFormaPago As String
    Public NombreFormaPago As String
    ''' <summary>
    ''' TiposFormasPago is reached through the clsVentas import at the top of the file.
    ''' </summary>
    Public TipoFormaPago As TiposFormasPago
    Public ImporteRetencion As Decimal
    Public ImporteRecargo As Decimal
    Public Archivado As Boolean
    Public TotalVencimientos As Decimal
    Public NRepresentante As String
    Public ImprimirRepresentante As Boolean
    Public NombreRepresentante As String
    Public DescuentoDefectoCliente As Decimal
    Public Descuento2DefectoCliente As Decimal
    Public Fecha As Date
    Public SubcuentaCliente As String
    Public Email As String
    Public Fax As String
    Public Telefono As String
    Public NIF As String
    Public NombreComercialCliente As String
    Public DireccionEnvio As String
    Public DireccionEntrega As String
    Public CPostal As String
    Public Poblacion As String
    Public Provincia As String
    Public Pais As String
    Public DatosImpresionCliente As String
    Public Devolucion As Boolean
    Public NMotivoDevolucionDefecto As Integer
    Public ReferenciaMotivoDevolucionDefecto As String
    Public NombreMotivoDevolucionDefecto As String
    Public GastosSuplidos As Decimal
    Public NCuentaBancaria As String
    Public NombreCuentaBancaria As String
    Public IBANCuentaBancaria As String
    Public EntidadCuentaBancaria As String
    Public OficinaCuentaBancaria As String
    Public DCCuentaBancaria As String
    Public CuentaCuentaBancaria As String
    Public Contabilizada As Boolean
    Public NFacturaRectificada As String
    Public ImprimirObservaciones As Boolean
    Public ComisionesLiquidadas As Boolean
    Public TipoCalculoDescuentoComercial As clsDatosArticulo.TiposCalculoDescuentoComercial
    Public NNaturalezaTransaccionIntrastat As String
    Public NombreNaturalezaTransaccionIntrastat As String
    Public NModoTransporteIntrastat As String
    Public NombreModoTransporteIntrastat As String
    Public NPuertoIntrastat As String
    Public NombrePuertoIntrastat As String
    Public NIncotermIntrastat As String
    Public NombreIncotermIntrastat As String
    Public NRegimenEstadisticoIntrastat As String
    Public NombreRegimenEstadisticoIntrastat As String
    Public NPaisCliente As String
    Public IncluirEnIntrastat As Boolean
    Public PorCorreo As Boolean
    Public PorEmail As Boolean
    Public PorFax As Boolean
    Public EnviarCopiaCliente As Boolean
    Public TipoEnvioCopiaCliente As Integer
    Public EmailEnvioCliente As String
    Public EnviarCopiaRepresentante As Boolean
    Public FaxEnvioCliente As String

    ''' <summary>
    ''' None of these typed tables has an initializer, so each stays Nothing unless
    ''' InicializarVariables or a caller assigns it. Reading lines, due dates, tax, send history or
    ''' fees is only possible after that.
    ''' </summary>
    Public dtDetalleFactura As dsAplicacion.DetalleFacturaSalidaDataTable
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    Public dtIva As dsAplicacion.IvaDataTable
    Public dtHistorialEnvios As dsAplicacion.HistorialEnvioDataTable
    Public dtTasas As dsAplicacion.TasasDocumentosDataTable

    ''' <summary>
    ''' The constructor only calls InicializarVariables, so starting values for a new invoice belong
    ''' there rather than in field initializers.
    ''' </summary>
    Public Sub New()

        Me.InicializarVariables()

    End Sub

End Class
