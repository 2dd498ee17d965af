' Holds one composite-article preparation: header values such as series, number, state, date,
' operator and archive flag, plus DataTables of detail lines and locations for the composite
' articles and their base articles.
Partial Public Class clsPreparacionArticulosCompuestos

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
    ''' <summary>
    ''' The four detail and location tables are not created by their declarations, unlike the two
    ''' view tables below.
    ''' </summary>
    Public dtDetallePreparacion As dsAplicacion.DetallePreparacionArticulosCompuestosDataTable
    Public dtDetalleUbicacionesPreparar As dsAplicacion.DetalleUbicacionesDataTable
    Public dtDetalleUbicacionesPreparado As dsAplicacion.DetalleUbicacionesDataTable
    Public dtDetallePreparacionArticulosBase As dsAplicacion.DetallePreparacionArticulosCompuestosDataTable
    Public dtDetalleUbicacionesArticulosBasePreparar As dsAplicacion.DetalleUbicacionesDataTable
    Public dtDetalleUbicacionesArticulosBasePreparado As dsAplicacion.DetalleUbicacionesDataTable
    Public dtVistaDetallePreparacionUbicaciones As New dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable
    Public dtVistaDetallePreparacionUbicacionesArticulosBase As New dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable
    Public TipoAlbaranado As TiposAlbaranado

    ''' <summary>
    ''' Field initializers, including both view tables, run before this call, so
    ''' InicializarVariables finds those tables already created.
    ''' </summary>
    Public Sub New()
        InicializarVariables()
    End Sub

End Class
