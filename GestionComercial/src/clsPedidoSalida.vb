' Holds one outgoing customer order in memory: header fields for the customer, pricing, taxes,
' totals, payment, shipping, bank account and copy-sending options, plus typed tables for lines,
' due dates, VAT, send history and fees. The constructor runs InicializarVariables before anything
' else reads the fields. The instance methods work from those fields, building the printed address
' block or writing a new state to the database and then to Estado. The shared methods need no
' instance: they repackage a stock query from clsDatosArticulo, send confirmation copies for a
' list of orders, and list the open orders that still owe an article.
#Region " Imports "
Imports GestionComercial.clsDatosArticulo
#End Region

Partial Public Class clsPedidoSalida

#Region " Variables Generales "

    Public SeriePedido As String
    Public NPedido As String
    Public NPedidoPDA As String
    Public NPedidoModificando As String

    Public NCliente As String
    Public NombreCliente As String
    Public Observaciones As String
    Public ObservacionesInternas As String

    Public NOperario As String
    Public NombreOperario As String
    Public Valorado As Boolean
    Public NTarifa As Integer
    Public NGrupoTarifa As Integer
    Public NDivisa As Integer
    Public SimboloDivisa As String
    Public Divisa As String
    Public FactorConversionDivisa As Decimal
    Public VisualizarDivisaEmpresa As Boolean
    Public IvaXLinea As Boolean
    Public Descuento As Boolean
    Public Descuento2 As Boolean

    Public NTipoIva As String
    Public NombreTipoIva As String
    Public NTipoRetencion As String
    Public NombreTipoRetencion As String

    Public Importe As Decimal
    Public ImporteDivisa As Decimal
    Public DescuentoProntoPago As Decimal
    Public ImporteDescuentoProntoPago As Decimal
    Public ImporteDescuentoProntoPagoDivisa As Decimal
    Public BaseImponible As Decimal
    Public BaseImponibleDivisa As Decimal
    Public ImporteIva As Decimal
    Public Total As Decimal
    Public TotalDivisa As Decimal

    Public NFormaPago As String
    Public NombreFormaPago As String
    Public TipoFormaPago As TiposFormasPago
    Public ImporteRetencion As Decimal
    Public ImporteRecargo As Decimal
    Public Archivado As Boolean
    Public TotalVencimientos As Decimal
    Public TotalVencimientosDivisa As Decimal

    Public NTransportista As String
    Public NombreTransportista As String

    Public DireccionEnvio As String
    Public DireccionEntrega As String

    Public NRepresentante As String
    Public NombreRepresentante As String

    Public DescuentoDefectoCliente As Decimal
    Public Descuento2DefectoCliente As Decimal

    Public NPedidoCliente As String
    Public FechaPedido As Date
    Public FechaEntrega As Date

    Public Estado As String
    Public EstadoPreparacion As String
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
    Public TipoCalculoDescuentoComercial As TiposCalculoDescuentoComercial
    Public NPresupuestoOrigen As String
    Public EnviarCopiaCliente As Boolean
    Public TipoEnvioCopiaCliente As Integer
    Public EmailEnvioCliente As String
    Public EnviarCopiaRepresentante As Boolean
    Public FaxEnvioCliente As String
    Public EsPedidoRepresentante As Boolean

    Public ImprimirObservaciones As Boolean
    Public CopiarObservacionesAlAlbaran As Boolean

    Public NCuentaBancaria As String
    Public NombreCuentaBancaria As String
    Public IBANCuentaBancaria As String
    Public EntidadCuentaBancaria As String
    Public OficinaCuentaBancaria As String
    Public DCCuentaBancaria As String
    Public CuentaCuentaBancaria As String

    Public NuevoClienteRepresentante As Boolean

    Public PorCorreo As Boolean
    Public PorEmail As Boolean
    Public PorFax As Boolean

    Public IdPedidoWeb As String

    ''' <summary>
    ''' dtTasas and dtTasasDivisa use the same TasasDocumentos table type.
    ''' </summary>
    Public dtDetallePedido As dsAplicacion.DetallePedidoSalidaDataTable
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    Public dtIva As dsAplicacion.IvaDataTable
    Public dtHistorialEnvios As dsAplicacion.HistorialEnvioDataTable
    Public dtTasas As dsAplicacion.TasasDocumentosDataTable
    Public dtTasasDivisa As dsAplicacion.TasasDocumentosDataTable

    ''' <summary>
    ''' Every new instance goes through InicializarVariables, so the starting values of these fields
    ''' come from there and not from the declarations.
    ''' </summary>
    Public Sub New()
        InicializarVariables()
    End Sub

#End Region

    ''' <summary>
    ''' Address block printed on the order, built as the delivery note builds it: the shipping
    ''' address, or else the customer (and its trade name when it differs), then the delivery
    ''' address, postcode and town, province, country and the shipping notes.
    ''' </summary>
    Private Function GenerarCadenaDireccion() As String
        ' The shipping address, when set, replaces both name lines. The trade name shows only when
        ' it is set and differs from the name. Postcode and town are joined by " - " only when
        ' both are present, and they get a line break when either is. For example, CPostal "28001"
        ' with an empty Poblacion gives "28001" and a newline. Pais is always followed by a
        ' newline even when empty, and ObservacionesEnvio ends the block with no break. A Nothing
        ' field compares equal to "" in Visual Basic, so it counts as empty.
        Return IIf(DireccionEnvio = "",
                   NombreCliente & vbNewLine &
                   IIf(NombreComercialCliente = "" Or NombreCliente = NombreComercialCliente, "",
                       NombreComercialCliente & vbNewLine),
                   DireccionEnvio & vbNewLine) & IIf(DireccionEntrega = "", "", DireccionEntrega & vbNewLine) & IIf(CPostal = "", "", CPostal) & IIf(CPostal <> "" And Poblacion <> "", " - ", "") & IIf(Poblacion = "", "", Poblacion) & IIf(CPostal <> "" Or Poblacion <> "", vbNewLine, "") & IIf(Provincia = "", "", Provincia & vbNewLine) & Pais & vbNewLine & ObservacionesEnvio
    End Function

    ''' <summary>
    ''' Availability of one order line (pending, available now, by the delivery date and in all),
    ''' as clsDatosArticulo.ConsultarStockArticulo works it out for the line's quantities.
    ''' </summary>
    Public Shared Function DisponibilidadServirArticulo(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, ByVal CantidadPedida As Decimal, ByVal CantidadServida As Decimal, ByVal CantidadPreparada As Decimal, ByVal CantidadReservada As Decimal, ByVal NPedido As String, ByVal FechaPedido As Date, ByVal FechaEntrega As Date) As DisponibilidadArticulo
        ' NPedido and FechaPedido are not passed on; only FechaEntrega and the four line
        ' quantities reach the stock query.
        Dim Datos As clsDatosArticulo.DisponibilidadArticulo = clsDatosArticulo.ConsultarStockArticulo(NArticulo, Talla, Color, FechaEntrega, CantidadPedida, CantidadServida, CantidadPreparada, CantidadReservada)
        Dim Resultado As DisponibilidadArticulo
        ' Only these four figures are copied into the returned value.
        Resultado.CantidadPendienteServir = Datos.CantidadPendienteServir
        Resultado.CantidadDisponible = Datos.CantidadDisponible
        Resultado.CantidadDisponiblePotencialEntrega = Datos.CantidadDisponiblePotencialEntrega
        Resultado.CantidadDisponiblePotencialTotal = Datos.CantidadDisponiblePotencialTotal
        Return Resultado
    End Function

    ''' <summary>Sends each order of the list by mail as its confirmation (EnviarCopias), one after another.</summary>
    Public Shared Sub EnviarCorreoWeb(ByVal Pedidos As ArrayList)
        ' Each element must be a clsPedidoSalida, or the loop's cast throws. If EnviarCopias
        ' throws for one order, the orders after it in the list are not sent.
        For Each Pedido As clsPedidoSalida In Pedidos
            Pedido.EnviarCopias()
        Next
    End Sub

    ''' <summary>Sets the state of this order (for example from IMPORTADO back to PENDIENTE) in the database and here.</summary>
    Public Sub CambiarEstadoEnviado(ByVal NuevoEstado As String)
        ' The row is matched on NPedido alone, with the state and number passed as parameters.
        ' Estado is changed only after EjecutaSQL returns, so a failing update leaves the object
        ' holding its old state.
        EjecutaSQL("UPDATE Pedidos SET Estado=@Estado WHERE NPedido=@NPedido", True, New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Estado", NuevoEstado), New SqlClient.SqlParameter("@NPedido", NPedido)}, Nothing)
        Estado = NuevoEstado
    End Sub

    ''' <summary>
    ''' Orders not archived that still have some of an article (size and colour) to serve: order,
    ''' customer, dates and the quantities ordered, reserved, being prepared, served and pending.
    ''' </summary>
    Public Shared Function CargarTablaCantidadesPendientesArticulo(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String) As DataTable
        ' The table comes back with no rows when no open order still owes the article. Orders
        ' whose customer is missing still appear, with a null Cliente, because of the LEFT OUTER
        ' JOIN. A NULL Archivado counts as not archived. Pending is Cantidad minus served minus
        ' preparing, summed over the order's lines; reserved quantity is shown but not subtracted.
        ' For example, 10 ordered, 4 served and 2 preparing leaves 4 pending, so the order is
        ' listed. The HAVING test applies to the order's total, so one line with a surplus can
        ' offset another. Rows are sorted by delivery date, then order number.
        Dim Tabla As New DataTable
        Using Conex As New SqlClient.SqlConnection(CadenaConexion)
            Using Comando As New SqlClient.SqlCommand("SELECT ArticulosPedidos.NPedido, Clientes.Nombre AS Cliente, Pedidos.FechaPedido, Pedidos.FechaEntrega, " &
                    "SUM(ArticulosPedidos.Cantidad) AS Cantidad, SUM(ISNULL(ArticulosPedidos.CantidadReservada,0)) AS CantidadReservada, " &
                    "SUM(ISNULL(ArticulosPedidos.CantidadPreparar,0)) AS CantidadPreparar, SUM(ISNULL(ArticulosPedidos.CantidadServida,0)) AS CantidadServida, " &
                    "SUM(ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida,0) - ISNULL(ArticulosPedidos.CantidadPreparar,0)) AS CantidadPendienteServir " &
                    "FROM ArticulosPedidos INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido LEFT OUTER JOIN Clientes ON Pedidos.NCliente=Clientes.NCliente " &
                    "WHERE ArticulosPedidos.NArticulo=@NArticulo AND ISNULL(ArticulosPedidos.Talla,'')=@Talla AND ISNULL(ArticulosPedidos.Color,'')=@Color AND ISNULL(Pedidos.Archivado,'0')='0' " &
                    "GROUP BY ArticulosPedidos.NPedido, Clientes.Nombre, Pedidos.FechaPedido, Pedidos.FechaEntrega " &
                    "HAVING SUM(ArticulosPedidos.Cantidad - ISNULL(ArticulosPedidos.CantidadServida,0) - ISNULL(ArticulosPedidos.CantidadPreparar,0)) > 0 " &
                    "ORDER BY Pedidos.FechaEntrega, ArticulosPedidos.NPedido", Conex)
                Comando.Parameters.AddWithValue("@NArticulo", NArticulo)
                ' A Nothing size or colour becomes "", which matches lines whose Talla or Color is
                ' NULL or empty, since the query wraps both columns in ISNULL(...,'').
                Comando.Parameters.AddWithValue("@Talla", IIf(Talla Is Nothing, "", Talla))
                Comando.Parameters.AddWithValue("@Color", IIf(Color Is Nothing, "", Color))
                Using Adaptador As New SqlClient.SqlDataAdapter(Comando)
                    ' Fill opens and closes the connection itself. The Using blocks dispose the
                    ' connection, command and adapter even if the query fails.
                    Adaptador.Fill(Tabla)
                End Using
            End Using
        End Using
        Return Tabla
    End Function

End Class
