' Holds one order preparation as public state: header values plus detail tables for lines,
' locations, packages and lots, shared by the rest of this partial class.
Imports System.Data.SqlClient

Partial Public Class clsPreparacionPedidos
#Region "Variables"
    Public SeriePreparacion As String
    Public NPreparacion As String
    Public NPreparacionModificando As String
    Public Descripcion As String
    Public Estado As EstadosPreparacion
    Public Fecha As Date
    Public Observaciones As String
    Public NOperario As String
    Public NombreOperario As String
    Public Archivado As Boolean
    Public Devolucion As Boolean
    Public NMotivoDevolucionDefecto As Integer
    Public ReferenciaMotivoDevolucionDefecto As String
    Public NombreMotivoDevolucionDefecto As String
    ''' <summary>
    ''' These three tables are declared without New, so they start as Nothing until something
    ''' assigns them.
    ''' </summary>
    Public dtDetallePreparacion As dsAplicacion.DetallePreparacionPedidosDataTable
    Public dtDetalleUbicacionesPreparar As dsAplicacion.DetalleUbicacionesDataTable
    Public dtDetalleUbicacionesPreparado As dsAplicacion.DetalleUbicacionesPreparadoDataTable
    Public dtDetalleBultos As New dsAplicacion.DetalleBultosPreparacionDataTable
    Public dtVistaDetallePreparacionUbicaciones As New dsAplicacion.VistaDetallePreparacionPedidosUbicDataTable
    Public dtDetalleLotes As New dsAplicacion.DetallePreparacionLotesUbicacionDataTable
    Public TipoAlbaranado As TiposAlbaranado
#End Region

    ''' <summary>
    ''' Field initializers creating the three tables above run before InicializarVariables is
    ''' called.
    ''' </summary>
    Public Sub New()
        InicializarVariables()
    End Sub
End Class
