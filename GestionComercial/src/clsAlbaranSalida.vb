' Holds the state of one outgoing document as public fields, which callers read and write directly
' with no properties or checks in between. The fields cover header data, display names paired with
' their codes, pricing and sending flags, money totals and typed DataTables for the detail rows.
' Because nothing ties the totals to the tables, keeping them consistent rests on the code that
' fills them. Each new instance runs InicializarVariables from its constructor to set its starting
' state.
Imports System.Data.SqlClient
Imports GestionComercial.clsVencimiento
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Partial Public Class clsAlbaranSalida
    Public SerieAlbaran As String
    Public NAlbaran As String
    ''' <summary>
    ''' Kept as a separate field from NAlbaran, so one instance can carry two document numbers at
    ''' once.
    ''' </summary>
    Public NAlbaranModificando As String

    Public NCliente As String
    Public NombreCliente As String
    ''' <summary>
    ''' A Date field left unassigned holds the VB default of 1 January of year 1, not Nothing.
    ''' </summary>
    Public Fecha As Date
    Public Observaciones As String
    Public NFactura As String
    Public NOperario As String
    Public NombreOperario As String
    Public Valorado As Boolean
    Public IvaXLinea As Boolean
    Public Descuento As Boolean
    Public Descuento2 As Boolean
    Public NTipoIva As String
    Public NombreTipoIva As String
    Public NTipoRetencion As String
    Public NombreTipoRetencion As String
    ''' <summary>
    ''' The money fields are Decimal, which keeps base-ten amounts exact; 0.1 + 0.2 is exactly 0.3
    ''' here, unlike with Double.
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
    ''' Uses the TiposFormasPago type, so only values of that enum fit here, unlike the String code
    ''' in NFormaPago.
    ''' </summary>
    Public TipoFormaPago As TiposFormasPago
    Public ImporteRetencion As Decimal
    Public ImporteRecargo As Decimal
    Public Archivado As Boolean
    Public TotalVencimientos As Decimal
    Public Bultos As Integer
    Public NTransportista As String
    Public NombreTransportista As String
    Public DireccionEnvio As String
    Public DireccionEntrega As String
    Public NRepresentante As String
    Public NombreRepresentante As String
    Public DescuentoDefectoCliente As Decimal
    Public Descuento2DefectoCliente As Decimal
    Public NPreparacion As String
    Public SubcuentaCliente As String
    Public Email As String
    Public Fax As String
    Public Telefono As String
    Public NIF As String
    Public NombreComercialCliente As String
    Public CPostal As String
    Public Poblacion As String
    Public Provincia As String
    Public Pais As String
    Public DatosImpresionCliente As String
    Public Devolucion As Boolean
    Public NMotivoDevolucionDefecto As Integer
    Public ReferenciaMotivoDevolucionDefecto As String
    Public NombreMotivoDevolucionDefecto As String
    Public ObservacionesEnvio As String
    Public ImprimirObservaciones As Boolean
    Public CopiarObservacionesALaFactura As Boolean
    Public EnviarCopiaCliente As Boolean
    Public TipoEnvioCopiaCliente As Integer
    Public EmailEnvioCliente As String
    Public EnviarCopiaRepresentante As Boolean
    Public FaxEnvioCliente As String
    Public PorCorreo As Boolean
    Public PorEmail As Boolean
    Public PorFax As Boolean
    Public NCuentaBancaria As String
    Public NombreCuentaBancaria As String
    Public IBANCuentaBancaria As String
    Public EntidadCuentaBancaria As String
    Public OficinaCuentaBancaria As String
    Public DCCuentaBancaria As String
    Public CuentaCuentaBancaria As String
    ''' <summary>
    ''' Typed with an enum nested in clsDatosArticulo.
    ''' </summary>
    Public TipoCalculoDescuentoComercial As clsDatosArticulo.TiposCalculoDescuentoComercial
    ''DataTables
    Public dtDetalleAlbaran As dsAplicacion.DetalleAlbaranSalidaDataTable
    ''' <summary>
    ''' Declaring a typed DataTable field creates no table, so it stays Nothing until an instance is
    ''' assigned.
    ''' </summary>
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    Public dtIva As dsAplicacion.IvaDataTable
    Public dtDetalleUbicaciones As dsAplicacion.DetalleUbicacionesDataTable
    Public dtBultos As dsAplicacion.DetalleBultosAlbaranDataTable
    Public dtDetalleArticulosBultos As dsAplicacion.DetalleArticulosBultosAlbaranDataTable
    Public dtHistorialEnvios As dsAplicacion.HistorialEnvioDataTable
    Public dtTasas As dsAplicacion.TasasDocumentosDataTable

    '-----------------------------------------------------------
    ' GENERA UN NUEVO OBJETO DE LA CLASE
    '-----------------------------------------------------------

    Public Sub New()
        ' Any field this call does not set keeps its VB default: Nothing, 0 or False.
        InicializarVariables()
    End Sub

End Class
