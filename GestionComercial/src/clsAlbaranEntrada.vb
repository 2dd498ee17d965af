Imports System.Data.SqlClient

''' <summary>
''' Models a supplier delivery note (albarán de entrada): header fields, detail lines, a per-rate
''' VAT breakdown, due dates and warehouse positions, all held in typed dsAplicacion tables and read
''' or written with string-built SQL. An instance starts blank, is loaded by note number, or is
''' built from the pending lines of purchase orders. CalcularImportes then derives line amounts, VAT
''' rows and header totals, and GenerarVencimientos splits Total into due dates from the supplier's
''' pay days and the payment method. Guardar validates the note, takes back the stock posted by its
''' previous save, rewrites the header and child tables in one transaction keyed by
''' NAlbaranModificando, posts stock per position, and refreshes the served quantities and states of
''' the linked orders and AlbaranesSalidaP notes. Shared helpers handle numbering, deletion,
''' listings, position assignment and lot codes.
''' </summary>
Public Class clsAlbaranEntrada
#Region "Propiedades"
    ''' <summary>
    ''' Says where a detail line's item comes from and is stored as the numeric Origen column of
    ''' DetalleAlbaranEntrada. ExtraerStockAlbaran compares Origen with the literal 2 and Guardar
    ''' compares it with MateriaPrima, so these numbers must stay as they are.
    ''' </summary>
    Public Enum TipoOrigen
        Articulo = 1
        MateriaPrima = 2
    End Enum
    ''' <summary>
    ''' Default origin as a plain Integer (1, Articulo), for callers that need the number rather
    ''' than the enum.
    ''' </summary>
    Public Const OrigenDefecto As Integer = TipoOrigen.Articulo
    ''' <summary>
    ''' Series letter. It is the first character of NAlbaran and the prefix AsignarCodigo numbers
    ''' under, so it must be exactly one character for that numbering arithmetic to hold.
    ''' </summary>
    Public SerieAlbaran As String
    Public NAlbaran As String
    ''' <summary>
    ''' Number under which the note is currently stored, or empty for a note never saved. Guardar
    ''' deletes and reverses stock by this key before inserting under NAlbaran, which lets a
    ''' renumbered note replace its old record. After a successful save it is set equal to NAlbaran.
    ''' </summary>
    Public NAlbaranModificando As String
    Public NAlbaranProveedor As String
    Public NProveedor As String
    Public NombreProveedor As String
    Public NDivisa As String
    Public NombreDivisa As String
    Public CambioDivisa As Decimal
    Public Fecha As DateTime
    Public Observaciones As String
    Public NFactura As String
    Public NOperario As String
    ''' <summary>
    ''' When false the note is not priced. Guardar then writes zero for every amount and null for
    ''' CPago and FPago, and CalcularImporteFila ignores line discounts.
    ''' </summary>
    Public Valorado As Boolean
    Public IvaXLinea As Boolean
    ''' <summary>
    ''' Line discounts (Dto) are applied only when both this flag and Valorado are true.
    ''' </summary>
    Public Descuento As Boolean
    Public NTipoIva As String
    Public NombreTipoIva As String
    Public NTipoRetencion As String
    Public NombreTipoRetencion As String
    Public Importe As Decimal
    ''' <summary>
    ''' Prompt-payment discount as a percentage. CalcularTotales applies it to each VAT base and to
    ''' the header base.
    ''' </summary>
    Public DescuentoProntoPago As Decimal
    ''' <summary>
    ''' Amount of that discount, derived by CalcularTotales; Guardar does not store it.
    ''' </summary>
    Public ImporteDescuentoProntoPago As Decimal
    Public BaseImponible As Decimal
    Public ImporteIva As Decimal
    ''' <summary>
    ''' Final amount: base plus VAT and surcharge, minus withholding. CalcularTotales recomputes it,
    ''' and the due dates are split from it.
    ''' </summary>
    Public Total As Decimal
    ''' <summary>
    ''' Copied into each due row next to Total, and divided the same way as Total when there are
    ''' several due dates.
    ''' </summary>
    Public TotalDivisa As Decimal
    Public NFormaPago As String
    Public NombreFormaPago As String
    ''' <summary>
    ''' With Contado, GenerarVencimientos emits one due row on Fecha for the full Total. With
    ''' FormaPago it follows the FormasPago row named by NFormaPago, which Guardar then requires for
    ''' valued notes.
    ''' </summary>
    Public TipoFormaPago As TiposFormasPago
    ''' <summary>
    ''' Values are stored in the FPago column and read back through TextoNumerico in both
    ''' constructors.
    ''' </summary>
    Public Enum TiposFormasPago
        Contado = 0
        FormaPago = 1
    End Enum
    Public ImporteRetencion As Decimal
    Public ImporteRecargo As Decimal
    Public Archivado As Boolean
    ''' <summary>
    ''' Detail lines. NConcepto numbers each line and is the key that rows of dtDetalleUbicaciones
    ''' point at.
    ''' </summary>
    Public dtDetalleAlbaran As dsAplicacion.DetalleAlbaranEntradaDataTable
    ''' <summary>
    ''' Due dates. GenerarVencimientos replaces the whole table, and Guardar inserts it row by row.
    ''' </summary>
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    ''' <summary>
    ''' Sum of the Total column of dtVencimientos. Guardar regenerates the due dates whenever this
    ''' differs from Total.
    ''' </summary>
    Public TotalVencimientos As Decimal
    ''' <summary>
    ''' One row per VAT rate with its base, VAT quota, surcharge and total. CalcularTotales rebuilds
    ''' it from scratch on every call, so direct edits to it are lost at the next recalculation.
    ''' </summary>
    Public dtIva As dsAplicacion.IvaDataTable
    ''' <summary>
    ''' Warehouse positions of the detail lines, matched by NConcepto and ordered by Indice. Guardar
    ''' posts stock from these rows and stores them again under the current number.
    ''' </summary>
    Public dtDetalleUbicaciones As dsAplicacion.DetalleUbicacionesDataTable
#End Region

#Region "Constructores"
    ''' <summary>
    ''' Blank note with the default series, the next number, the default VAT and withholding types
    ''' and empty tables, all from InicializarVariables.
    ''' </summary>
    Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' Loads a stored note by number. InicializarVariables runs first, so when no row matches the
    ''' object stays a blank new note with a fresh number instead of having half-filled fields.
    ''' </summary>
    Sub New(ByVal CodigoAlbaran As String)
        InicializarVariables()
        Dim dtAlbaran As New DataTable
        ' Reads the header joined to supplier, VAT type, withholding type and payment method to
        ' get their display names. The supplier join is inner, so a note whose supplier row is
        ' missing loads as not found.
        ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , AlbaranesEntrada.* FROM AlbaranesEntrada INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor  LEFT OUTER JOIN  TiposRetencion ON AlbaranesEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON AlbaranesEntrada.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON AlbaranesEntrada.TipoIVA = TiposIVA.NIVA  WHERE AlbaranesEntrada.NAlbaran='" & SqlStr(CodigoAlbaran) & "'", dtAlbaran)

        If dtAlbaran.Rows.Count > 0 Then
            With dtAlbaran.Rows(0)
                ' The series is the first character of the stored number.
                Me.SerieAlbaran = Mid(ExtraeCampo(.Item("NAlbaran")), 1, 1)
                Me.NAlbaran = ExtraeCampo(.Item("NAlbaran"))
                ' Marks the object as an existing record, so that Guardar replaces this row
                ' instead of adding a second one.
                Me.NAlbaranModificando = ExtraeCampo(.Item("NAlbaran"))
                Me.NAlbaranProveedor = ExtraeCampo(.Item("AlbaranProveedor"))
                Me.NProveedor = ExtraeCampo(.Item("NProveedor"))
                Me.NombreProveedor = ExtraeCampo(.Item("Proveedor"))
                Me.Fecha = ExtraeCampo(.Item("Fecha"), Now.Date)
                Me.Observaciones = ExtraeCampo(.Item("Observaciones"))
                Me.NFactura = ExtraeCampo(.Item("NFactura"))
                Me.Valorado = ExtraeCampo(.Item("Valorado"), True)
                Me.IvaXLinea = ExtraeCampo(.Item("IvaXLinea"), False)
                Me.Archivado = IIf(ExtraeCampo(.Item("Archivado"), False) = True, True, False)
                Me.Descuento = ExtraeCampo(.Item("Descuento"), False)
                Me.NTipoIva = ExtraeCampo(.Item("TipoIva"))
                ' "<NINGUNO>" is the fallback given for the name, which the outer join leaves
                ' empty when no VAT type matches. The withholding name below works the same way.
                Me.NombreTipoIva = ExtraeCampo(.Item("NombreIVA"), "<NINGUNO>")
                Me.NTipoRetencion = ExtraeCampo(.Item("TipoRetencion"))
                Me.NombreTipoRetencion = ExtraeCampo(.Item("NombreRetencion"), "<NINGUNO>")
                Me.Importe = ExtraeCampo(.Item("Importe"), 0)
                Me.DescuentoProntoPago = ExtraeCampo(.Item("DtoPPago"), 0)
                Me.BaseImponible = ExtraeCampo(.Item("BaseImponible"), 0)
                Me.ImporteIva = ExtraeCampo(.Item("ImporteIVA"), 0)
                Me.Total = ExtraeCampo(.Item("Total"), 0)
                Me.NFormaPago = ExtraeCampo(.Item("CPago"))
                Me.NombreFormaPago = ExtraeCampo(.Item("FormaPago"))
                ' FPago is read as text, cleaned by TextoNumerico and cast to the enum. The
                ' fallback "0" corresponds to Contado.
                Me.TipoFormaPago = CType(TextoNumerico(ExtraeCampo(.Item("FPago"), "0")), Integer)
                Me.ImporteRetencion = ExtraeCampo(.Item("ImporteRetencion"), 0)
                Me.ImporteRecargo = ExtraeCampo(.Item("ImporteRecargo"), 0)
                Me.NOperario = ExtraeCampo(.Item("NOperario"))
            End With
            'Cargar Tablas
            ConsultaSQL("SELECT Numero,Fecha,Total,Clase as NClase,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM VencimientosAlbaranesEntrada WHERE NAlbaran='" & SqlStr(CodigoAlbaran) & "' ORDER BY Numero", Me.dtVencimientos)
            ' TotalVencimientos starts as the stored sum of the due dates. Guardar therefore
            ' regenerates the due dates only when the recalculated Total no longer matches them.
            Me.TotalVencimientos = ExtraeCampo(Me.dtVencimientos.Compute("SUM(Total)", ""), 0)
            ' Loads the VAT breakdown as stored. CalcularImportes below rebuilds dtIva, so these
            ' rows are replaced by recalculated ones.
            ConsultaSQL("SELECT IvaAlbaranEntrada.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva,IvaAlbaranEntrada.BaseImponible,IvaAlbaranEntrada.CuotaIva,IvaAlbaranEntrada.CuotaRecargo,IvaAlbaranEntrada.Total FROM IvaAlbaranEntrada LEFT OUTER JOIN TiposIva ON IvaAlbaranEntrada.TipoIva=TiposIva.NIva WHERE IvaAlbaranEntrada.NAlbaran='" & SqlStr(CodigoAlbaran) & "'", Me.dtIva)
            ' ISNULL turns a missing lot or a missing AlbaranesSalidaP link into an empty string.
            ' That is the same value the order-based constructor writes for new lines.
            ConsultaSQL("SELECT DetalleAlbaranEntrada.NConcepto,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Referencia,DetalleAlbaranEntrada.CodBarras,DetalleAlbaranEntrada.CodBarras2,DetalleAlbaranEntrada.ReferenciaCliente,DetalleAlbaranEntrada.CodBarrasCliente,DetalleAlbaranEntrada.ReferenciaProveedor,DetalleAlbaranEntrada.CodBarrasProveedor,DetalleAlbaranEntrada.Concepto,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Cantidad,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.CantidadMedida,DetalleAlbaranEntrada.Precio,DetalleAlbaranEntrada.Dto,DetalleAlbaranEntrada.Importe,DetalleAlbaranEntrada.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva,DetalleAlbaranEntrada.NPedido,ISNULL(DetalleAlbaranEntrada.NLote,'') AS NLote,ISNULL(DetalleAlbaranEntrada.NAlbaranSalidaP,'') AS NAlbaranSalidaP FROM DetalleAlbaranEntrada  LEFT OUTER JOIN TiposIva ON DetalleAlbaranEntrada.TipoIva=TiposIva.NIva WHERE NAlbaran='" & SqlStr(CodigoAlbaran) & "' ORDER BY NConcepto", Me.dtDetalleAlbaran)
            ' Loads the positions of every line, ordered by line and Indice, with the warehouse
            ' name for display.
            ConsultaSQL("SELECT DetalleAlbaranEntradaUbicaciones.*,Almacenes.Nombre as NombreAlmacen FROM DetalleAlbaranEntradaUbicaciones LEFT OUTER JOIN Almacenes ON DetalleAlbaranEntradaUbicaciones.NAlmacen = Almacenes.NAlmacen  WHERE DetalleAlbaranEntradaUbicaciones.NAlbaran='" & SqlStr(CodigoAlbaran) & "' ORDER BY DetalleAlbaranEntradaUbicaciones.NConcepto,DetalleAlbaranEntradaUbicaciones.Indice", Me.dtDetalleUbicaciones)
            ' Recomputes line amounts, VAT rows and header totals from the loaded lines. This
            ' overwrites the stored Importe, BaseImponible, ImporteIva, ImporteRecargo and Total
            ' read above.
            CalcularImportes()
        End If
    End Sub

    ''' <summary>
    ''' Builds a new, unsaved note from the pending lines of one or more purchase orders. dtPedidos
    ''' needs an NPedido column, and the order of its rows decides the order of the blocks of lines.
    ''' </summary>
    Sub New(ByVal dtPedidos As DataTable) 'Constructor de albaranes a partir de pedidos
        Dim NPedidos As String = ""
        Dim Primera As Boolean = True
        InicializarVariables()
        If dtPedidos.Rows.Count > 0 Then
            ' Collects the non-empty order numbers into a quoted, comma-separated list for the IN
            ' clause below. Two orders X and Y give 'X','Y'.
            For Each Fila As DataRow In dtPedidos.Rows
                If ExtraeCampo(Fila.Item("NPedido")) <> "" Then
                    If Primera Then
                        Primera = False
                        NPedidos = NPedidos & "'" & SqlStr(ExtraeCampo(Fila.Item("NPedido"))) & "'"
                    Else
                        NPedidos = NPedidos & ",'" & SqlStr(ExtraeCampo(Fila.Item("NPedido"))) & "'"
                    End If
                End If
            Next
            Dim dtPedido As New DataTable
            ' Header data comes only from the order in the first row of dtPedidos. The supplier,
            ' payment method, VAT and withholding types of the other orders are not read. Operator
            ' names come from Operarios in the database named by BasePrincipal.
            ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, " & BasePrincipal & "..Operarios.Nombre As Operario, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, " _
                        & "FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , PedidosEntrada.* FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor " _
                        & "LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON PedidosEntrada.NOperario= " _
                        & BasePrincipal & "..Operarios.NOperario  LEFT OUTER JOIN TiposRetencion ON PedidosEntrada.TipoRetencion = TiposRetencion.NRetencion " _
                        & "LEFT OUTER JOIN FormasPago ON PedidosEntrada.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON PedidosEntrada.TipoIVA = TiposIVA.NIVA  " _
                        & " WHERE NPedido=('" & SqlStr(ExtraeCampo(dtPedidos.Rows(0).Item("NPedido"))) & "')" _
                        & " ORDER BY FechaPedido,NPedido", dtPedido)
            ' When the first order is not found, nothing more is done and the note stays blank.
            If dtPedido.Rows.Count > 0 Then
                Dim FilaAlbaran As DataRow = dtPedido.Rows(0)
                With FilaAlbaran
                    ' The note takes its series from the first character of the order number. Its
                    ' number comes from AsignarCodigo for that series and the server date.
                    Me.SerieAlbaran = Mid(ExtraeCampo(.Item("NPedido")), 1, 1)
                    Me.Fecha = ObtenerFechaServidor()
                    Me.NAlbaran = AsignarCodigo(Me.SerieAlbaran, Me.Fecha)
                    ' Empty, so Guardar treats the result as a new note.
                    Me.NAlbaranModificando = ""
                    Me.NAlbaranProveedor = ""
                    Me.NProveedor = ExtraeCampo(.Item("NProveedor"))
                    Me.NombreProveedor = ExtraeCampo(.Item("Proveedor"))
                    Me.Observaciones = ExtraeCampo(.Item("Observaciones"))
                    Me.NFactura = ""
                    Me.Valorado = ExtraeCampo(.Item("Valorado"), True)
                    Me.IvaXLinea = ExtraeCampo(.Item("IvaXLinea"), False)
                    Me.Archivado = IIf(ExtraeCampo(.Item("Archivado"), False) = True, True, False)
                    Me.Descuento = ExtraeCampo(.Item("Descuento"), False)
                    Me.NTipoIva = ExtraeCampo(.Item("TipoIva"))
                    Me.NombreTipoIva = ExtraeCampo(.Item("NombreIVA"), "<NINGUNO>")
                    Me.NTipoRetencion = ExtraeCampo(.Item("TipoRetencion"))
                    Me.NombreTipoRetencion = ExtraeCampo(.Item("NombreRetencion"), "<NINGUNO>")
                    Me.Importe = ExtraeCampo(.Item("Importe"), 0)
                    Me.DescuentoProntoPago = ExtraeCampo(.Item("DtoPPago"), 0)
                    Me.BaseImponible = ExtraeCampo(.Item("BaseImponible"), 0)
                    Me.ImporteIva = ExtraeCampo(.Item("ImporteIVA"), 0)
                    Me.Total = ExtraeCampo(.Item("Total"), 0)
                    Me.NFormaPago = ExtraeCampo(.Item("CPago"))
                    Me.NombreFormaPago = ExtraeCampo(.Item("FormaPago"))
                    Me.TipoFormaPago = CType(TextoNumerico(ExtraeCampo(.Item("FPago"), "0")), Integer)
                    Me.ImporteRetencion = ExtraeCampo(.Item("ImporteRetencion"), 0)
                    Me.ImporteRecargo = ExtraeCampo(.Item("ImporteRecargo"), 0)
                    Me.NOperario = ExtraeCampo(.Item("NOperario"))
                End With
                Dim dtDetallePedidos As New DataTable
                Dim i As Integer = 0
                ' Reads all lines of the listed orders with their pending quantity (ordered minus
                ' served, nulls counted as zero), plus each order's supplier, reference and date
                ' for the block headings.
                ConsultaSQL("SELECT DetallePedidoEntrada.*,PedidosEntrada.FechaPedido,TiposIva.Nombre as NombreTipoIva,(ISNULL(DetallePedidoEntrada.Cantidad,0) - ISNULL(DetallePedidoEntrada.CantidadServida,0)) as CantidadPendiente ,PedidosEntrada.NProveedor,Proveedores.Nombre as NombreProveedor,PedidosEntrada.NPedidoProveedor,PedidosEntrada.FechaPedido " _
                            & "FROM DetallePedidoEntrada LEFT OUTER JOIN TiposIva ON DetallePedidoEntrada.TipoIva=TiposIva.NIva INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido " _
                            & "LEFT OUTER JOIN Proveedores ON PedidosEntrada.NProveedor=Proveedores.NProveedor WHERE DetallePedidoEntrada.NPedido IN (" & NPedidos & ") " _
                            & "ORDER BY Proveedores.Nombre,PedidosEntrada.FechaPedido,DetallePedidoEntrada.NPedido,DetallePedidoEntrada.NConcepto", dtDetallePedidos)
                ' One view is reused for every order. The filter selects that order's lines,
                ' sorted by date, order and line number.
                Dim View As New DataView(dtDetallePedidos)
                ' Each row of dtPedidos yields one block, so an order listed twice is copied
                ' twice. An order with no lines produces no block at all.
                For Each Fila As DataRow In dtPedidos.Rows
                    View.RowFilter = "NPedido='" & ExtraeCampo(Fila.Item("NPedido") & "'")
                    View.Sort = "FechaPedido,NPedido,NConcepto"
                    If View.Count > 0 Then
                        Dim FilaDetalle As DataRowView = View.Item(0)
                        ' i numbers every added line, headings and separators included, so
                        ' NConcepto runs 1, 2, 3 and so on across all blocks.
                        i += 1
                        ' Heading line for the block. It has zero quantity, price and amount, the
                        ' order text in Concepto and the order's reference fields, so it adds
                        ' nothing to the totals.
                        Me.dtDetalleAlbaran.AddDetalleAlbaranEntradaRow(i, 0, Nothing, "PEDIDO DE ENTRADA Nº " + FilaDetalle("NPedido") + " ** Fecha: " + FilaDetalle("FechaPedido"), Nothing, Nothing, 0, 0, 0, 0, False, Nothing, Nothing, 1, NombreOrigenArticulo(1), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, ExtraeCampo(FilaDetalle("NPedido"), "", "dd/MM/yy"), ExtraeCampo(FilaDetalle("NProveedor"), "", "dd/MM/yy"), ExtraeCampo(FilaDetalle("NombreProveedor"), "", "dd/MM/yy"), ExtraeCampo(FilaDetalle("NPedidoProveedor"), "", "dd/MM/yy"), ExtraeCampo(FilaDetalle("FechaPedido"), "", "dd/MM/yy"), "", "")
                        For Each Row As DataRowView In View
                            ' A line is copied when something is still pending or when the ordered
                            ' quantity is negative; fully served positive lines are skipped.
                            ' Example: ordered 10 with 4 served leaves 6 pending, so Cantidad is
                            ' 6. Ordered -2 has pending -2, so the line comes in with Cantidad -2
                            ' from the second branch.
                            If ExtraeCampo(Row.Item("CantidadPendiente"), 0, "dd/MM/yy") > 0 Or ExtraeCampo(Row.Item("Cantidad"), 0, "dd/MM/yy") < 0 Then
                                i += 1
                                Dim FilaNueva As dsAplicacion.DetalleAlbaranEntradaRow = Me.dtDetalleAlbaran.NewDetalleAlbaranEntradaRow
                                If ExtraeCampo(Row.Item("CantidadPendiente"), 0, "dd/MM/yy") > 0 Then
                                    FilaNueva.Cantidad = ExtraeCampo(Row.Item("CantidadPendiente"), Nothing)
                                Else
                                    FilaNueva.Cantidad = ExtraeCampo(Row.Item("Cantidad"), Nothing)
                                End If
                                FilaNueva.NConcepto = i
                                FilaNueva.NArticulo = ExtraeCampo(Row.Item("NArticulo"), Nothing)
                                ' Origin falls back to 1 (article). NombreOrigen is its display
                                ' text.
                                FilaNueva.Origen = ExtraeCampo(Row.Item("Origen"), 1, "dd/MM/yy")
                                FilaNueva.NombreOrigen = NombreOrigenArticulo(FilaNueva.Origen)
                                FilaNueva.Referencia = ExtraeCampo(Row.Item("Referencia"))
                                FilaNueva.Concepto = ExtraeCampo(Row.Item("Concepto"))
                                FilaNueva.Talla = ExtraeCampo(Row.Item("Talla"))
                                FilaNueva.Color = ExtraeCampo(Row.Item("Color"))
                                FilaNueva.Precio = ExtraeCampo(Row.Item("Precio"), Nothing)
                                FilaNueva.Importe = ExtraeCampo(Row.Item("Importe"), Nothing)
                                FilaNueva.Dto = ExtraeCampo(Row.Item("Dto"), Nothing)
                                ' A line without its own VAT type takes the header's type from the
                                ' first order.
                                FilaNueva.NTipoIva = ExtraeCampo(Row.Item("TipoIva"), Me.NTipoIva)
                                FilaNueva.NombreTipoIva = ExtraeCampo(Row.Item("NombreTipoIva"), Me.NombreTipoIva)
                                FilaNueva.CodBarras = ExtraeCampo(Row.Item("CodBarras"))
                                FilaNueva.CodBarras2 = ExtraeCampo(Row.Item("CodBarras2"))
                                FilaNueva.ReferenciaCliente = ExtraeCampo(Row.Item("ReferenciaCliente"))
                                FilaNueva.CodBarrasCliente = ExtraeCampo(Row.Item("CodBarrasCliente"))
                                FilaNueva.ReferenciaProveedor = ExtraeCampo(Row.Item("ReferenciaProveedor"))
                                FilaNueva.CodBarrasProveedor = ExtraeCampo(Row.Item("CodBarrasProveedor"))
                                FilaNueva.NMedida = ExtraeCampo(Row.Item("NMedida"))
                                ' CantidadMedida falls back to 1. Stock movements multiply by it,
                                ' so a fallback of 1 keeps the line quantity unchanged.
                                FilaNueva.CantidadMedida = ExtraeCampo(Row.Item("CantidadMedida"), 1, "dd/MM/yy")
                                FilaNueva.NPedido = ExtraeCampo(Row.Item("NPedido"))
                                FilaNueva.NProveedor = ExtraeCampo(Row.Item("NProveedor"))
                                FilaNueva.NombreProveedor = ExtraeCampo(Row.Item("NombreProveedor"))
                                FilaNueva.NPedidoProveedor = ExtraeCampo(Row.Item("NPedidoProveedor"))
                                FilaNueva.FechaPedido = ExtraeCampo(Row.Item("FechaPedido"), Now, "dd/MM/yy")
                                ' New lines carry no lot and no AlbaranesSalidaP link. Empty
                                ' strings keep these columns non-null.
                                FilaNueva.NLote = ""
                                FilaNueva.NAlbaranSalidaP = ""
                                Me.dtDetalleAlbaran.AddDetalleAlbaranEntradaRow(FilaNueva)
                            End If
                        Next
                        i += 1
                        ' Blank separator line that closes the block. It has the same order
                        ' references but no text.
                        Me.dtDetalleAlbaran.AddDetalleAlbaranEntradaRow(i, 0, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, 0, False, Nothing, Nothing, 1, NombreOrigenArticulo(1), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, ExtraeCampo(FilaDetalle("NPedido"), "", "dd/MM/yy"), ExtraeCampo(FilaDetalle("NProveedor"), "", "dd/MM/yy"), ExtraeCampo(FilaDetalle("NombreProveedor"), "", "dd/MM/yy"), ExtraeCampo(FilaDetalle("NPedidoProveedor"), "", "dd/MM/yy"), ExtraeCampo(FilaDetalle("FechaPedido"), "", "dd/MM/yy"), "", "")
                    End If
                Next
                ' Totals must exist before the due dates, because GenerarVencimientos splits
                ' Total.
                CalcularImportes()
                Me.GenerarVencimientos()
            End If
        End If
    End Sub
#End Region

#Region "Funciones Publicas"
    ''' <summary>
    ''' Validates and saves the note. On the first failed check or failed statement it returns False
    ''' and puts a Spanish message in MensajeError.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim dtProveedor As New DataTable
        ' The supplier must exist; an empty or unknown NProveedor stops the save.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & SqlStr(Me.NProveedor) & "'", dtProveedor)
        If dtProveedor.Rows.Count <= 0 Then
            MensajeError = "Debe elegir un proveedor para este albarán"
            Return False
        Else
            ' For a new or renamed note the target number is checked. If another note already uses
            ' it, a fresh number is drawn from AsignarCodigo for the same series and date.
            If Me.NAlbaranModificando <> Me.NAlbaran Then
                dtProveedor = New DataTable
                ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & SqlStr(Me.NAlbaran) & "'", dtProveedor)
                If dtProveedor.Rows.Count > 0 Then
                    Me.NAlbaran = AsignarCodigo(Me.SerieAlbaran, Me.Fecha)
                End If
            End If
            dtProveedor = New DataTable
            ' The current operator must exist in Operarios of the main database. The note is saved
            ' under that operator, replacing whatever NOperario held.
            ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & SqlStr(Module1.NOperarioActual) & "'", dtProveedor)
            If dtProveedor.Rows.Count > 0 Then
                Me.NOperario = Module1.NOperarioActual
            Else
                MensajeError = "Debe indicar un operario válido para poder guardar"
                Return False
            End If
            ' Only valued notes need a payment method, and only when the type is FormaPago; cash
            ' notes need none.
            If Me.Valorado Then
                If Me.TipoFormaPago = TiposFormasPago.FormaPago And Me.NFormaPago = "" Then
                    MensajeError = "Debe introducir la forma de pago del albarán"
                    Return False
                End If
            End If
            ' Totals are recalculated so that what is saved matches the lines. Due dates are
            ' regenerated only when their sum differs, which keeps edited due dates as long as
            ' their sum still equals Total.
            CalcularImportes()
            If Me.Total <> Me.TotalVencimientos Then 'generar vencimientos al guardar el documento
                GenerarVencimientos()
            End If
            ' Takes back the stock posted by the previous save of this note, read from its stored
            ' lines and positions. For a new note the key is empty and nothing happens. This step
            ' runs on its own, before the transaction starts.
            ExtraerStockAlbaran(Me.NAlbaranModificando)
            'Guardar Cabercera, detalles, vencimientos y laves
            Conexion.Open()
            Dim NError As String = ""
            Dim objTransaccion As SqlTransaction
            '1º Intentar borrar las tablas
            IniciaTransaccion(Conexion, objTransaccion)
            ' Every table of the old record is deleted by the old key before inserting under the
            ' new key, so a renumber moves the whole note. Each statement runs only while NError
            ' is still empty, so the first failure skips all the rest.
            NError = EjecutaSQLTransaccion("DELETE FROM AlbaranesEntrada WHERE NAlbaran='" & SqlStr(Me.NAlbaranModificando) & "'", objTransaccion)
            If NError = "" Then NError = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranEntrada WHERE NAlbaran='" & SqlStr(Me.NAlbaranModificando) & "'", objTransaccion)
            If NError = "" Then NError = EjecutaSQLTransaccion("DELETE FROM VencimientosAlbaranesEntrada WHERE NAlbaran='" & SqlStr(Me.NAlbaranModificando) & "'", objTransaccion)
            If NError = "" Then NError = EjecutaSQLTransaccion("DELETE FROM IvaAlbaranEntrada WHERE NAlbaran='" & SqlStr(Me.NAlbaranModificando) & "'", objTransaccion)
            If NError = "" Then NError = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranEntradaUbicaciones WHERE NAlbaran='" & SqlStr(Me.NAlbaranModificando) & "'", objTransaccion)

            ' Header insert. For unvalued notes every amount is '0' and CPago and FPago are null;
            ' an empty VAT or withholding type becomes null. BaseImponible is converted to text,
            ' its '.' characters removed and its ',' replaced by '.', so 1234,56 is written as
            ' 1234.56. The other amounts use Str, which always writes a period as the decimal
            ' separator.
            If NError = "" Then NError = EjecutaSQLTransaccion("INSERT INTO AlbaranesEntrada (NAlbaran,AlbaranProveedor,NProveedor,NOperario,Fecha,Observaciones,Valorado,IvaXLinea, Archivado,BaseImponible,TipoIva,ImporteIva,Total,CPago,FPago,Importe,Descuento," _
                                                                & "DtoPPago,TipoRetencion,ImporteRetencion,ImporteRecargo) VALUES ('" & SqlStr(Me.NAlbaran) & "','" & SqlStr(Me.NAlbaranProveedor) & "','" & SqlStr(Me.NProveedor) & "','" & SqlStr(Me.NOperario) & "','" & SqlFecha(Me.Fecha, True) _
                                                                & "','" & SqlStr(Me.Observaciones) & "','" & IIf(Me.Valorado, "1", "0") & "','" & IIf(Me.IvaXLinea, "1", "0") & "','" & IIf(Me.Archivado, "1", "0") & "','" & IIf(Me.Valorado, Replace(Replace(Me.BaseImponible, ".", ""), ",", "."), "0") & "'," _
                                                                & IIf(Me.NTipoIva = "", "null", "'" & SqlStr(Me.NTipoIva) & "'") & ",'" _
                                                                & IIf(Me.Valorado, Str(Me.ImporteIva), "0") & "','" & IIf(Me.Valorado, Str(Me.Total) & "", "0") & "'," _
                                                                & IIf(Me.Valorado, "'" & SqlStr(Me.NFormaPago) & "'", "null") & "," _
                                                                & IIf(Me.Valorado, "'" & CStr(Me.TipoFormaPago) & "'", "null") & ",'" _
                                                                & IIf(Me.Valorado, Str(Me.Importe), "0") & "','" & IIf(Me.Descuento, 1, 0) & "','" _
                                                                & IIf(Me.Valorado, Str(Me.DescuentoProntoPago), "0") & "'," & IIf(Me.NTipoRetencion = "", "null", "'" & SqlStr(Me.NTipoRetencion) & "'") & ",'" & IIf(Me.Valorado, Str(Me.ImporteRetencion), "0") & "','" & IIf(Me.Valorado, Str(Me.ImporteRecargo), "0") & "')", objTransaccion)
            '2º Insertar Cabecera
            'Vencimientos
            For Each Fila As dsAplicacion.VencimientosRow In Me.dtVencimientos.Rows
                ' Due rows are saved with NClase, the numeric class, not the text class. The
                ' loading constructor's CASE turns it back into text.
                If NError = "" Then NError = EjecutaSQLTransaccion("INSERT INTO VencimientosAlbaranesEntrada (NAlbaran,Numero,Fecha,Clase,Total) VALUES ('" & SqlStr(Me.NAlbaran) & "','" & Fila.Numero & "','" & SqlFecha(Fila.Fecha, True) & "','" & Fila.NClase & "','" & Str(Fila.Total) & "')", objTransaccion)
                If NError <> "" Then Exit For
            Next
            For Each FilaDetalle As dsAplicacion.DetalleAlbaranEntradaRow In Me.dtDetalleAlbaran.Rows
                ' Detail insert. Empty Color, NLote and Talla, and zero Cantidad, Precio, Dto and
                ' Importe, are written as null, so heading and separator lines store nulls for
                ' their figures.
                If NError = "" Then NError = EjecutaSQLTransaccion("INSERT INTO DetalleAlbaranEntrada (NAlbaran,NConcepto,NPedido,Origen,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,NLote,Talla,Cantidad,NMedida,CantidadMedida," & _
                                        "Precio,Dto,TipoIva,Importe,CompraVenta) VALUES ('" & SqlStr(Me.NAlbaran) & "','" & CStr(FilaDetalle.NConcepto) & "','" & SqlStr(FilaDetalle.NPedido) & "','" & CStr(FilaDetalle.Origen) _
                                        & "','" & SqlStr(FilaDetalle.Referencia) & "','" & SqlStr(FilaDetalle.CodBarras) & "','" & SqlStr(FilaDetalle.CodBarras2) _
                                        & "','" & SqlStr(FilaDetalle.ReferenciaCliente) & "','" & SqlStr(FilaDetalle.CodBarrasCliente) _
                                        & "','" & SqlStr(FilaDetalle.ReferenciaProveedor) & "','" & SqlStr(FilaDetalle.CodBarrasProveedor) _
                                        & "','" & CStr(FilaDetalle.NArticulo) & "','" _
                                        & SqlStr(FilaDetalle.Concepto) & "'," & IIf(FilaDetalle.Color = "", "null", "'" & SqlStr(FilaDetalle.Color) & "'") & "," _
                                        & IIf(FilaDetalle.NLote = "", "null", "'" & SqlStr(FilaDetalle.NLote) & "'") & "," _
                                        & IIf(FilaDetalle.Talla = "", "null", "'" & SqlStr(FilaDetalle.Talla) & "'") & "," _
                                        & IIf(FilaDetalle.Cantidad = 0, "null", "'" & Str(FilaDetalle.Cantidad) & "'") & ",'" _
                                        & SqlStr(FilaDetalle.NMedida) & "','" & Str(FilaDetalle.CantidadMedida) & "'," _
                                        & IIf(FilaDetalle.Precio = 0, "null", "'" & Str(FilaDetalle.Precio) & "'") & "," _
                                        & IIf(FilaDetalle.Dto = 0, "null", "'" & Str(FilaDetalle.Dto) & "'") & ",'" _
                                        & SqlStr(FilaDetalle.NTipoIva) & "'," _
                                        & IIf(FilaDetalle.Importe = 0, "null", "'" & Str(FilaDetalle.Importe) & "'") & ",'" _
                                        & IIf(FilaDetalle.CompraVenta, "1", "0") & "')", objTransaccion)
                If NError <> "" Then Exit For
            Next
            'Iva
            For Each FilaIva As dsAplicacion.IvaRow In Me.dtIva.Rows
                ' Inserts the VAT rows as last rebuilt by CalcularImportes above.
                If NError = "" Then NError = EjecutaSQLTransaccion("INSERT INTO IvaAlbaranEntrada (NAlbaran,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & SqlStr(Me.NAlbaran) & "','" & SqlStr(FilaIva.NTipoIva) & "','" & Str(FilaIva.BaseImponible) & "','" & Str(FilaIva.CuotaIva) & "','" & Str(FilaIva.CuotaRecargo) & "','" & Str(FilaIva.Total) & "')", objTransaccion)
            Next
            ' Commits only when every delete and insert succeeded.
            If NError = "" Then
                objTransaccion.Commit()
                Conexion.Close()
            Else
                Conexion.Close()
                ' The old note stays, so the stock taken out above is put back.
                ExtraerStockAlbaran(Me.NAlbaranModificando, clsDatosArticulo.OperacionesStock.Sumar)
                MensajeError = "Error creando el albarán. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & NError
                Return False
            End If


            ' After the commit, each position row is matched to its detail line by NConcepto,
            ' stock is added for it and the row is inserted again. Each of these runs as its own
            ' statement. Stock moves by the position quantity times the line's CantidadMedida: 3
            ' at a position on a line with CantidadMedida 12 adds 36.
            Dim ViewDetalle As New DataView(Me.dtDetalleAlbaran)
            For Each FilaUbicacion As dsAplicacion.DetalleUbicacionesRow In Me.dtDetalleUbicaciones.Rows
                ViewDetalle.RowFilter = "NConcepto='" & FilaUbicacion.NConcepto & "'"
                If ViewDetalle.Count > 0 Then
                    Dim FilaDetalle As DataRowView = ViewDetalle.Item(0)
                    ' Raw materials go through clsMateriasPrimas and everything else through
                    ' clsDatosArticulo. Both calls record a Sumar movement for this note and line
                    ' on Fecha.
                    If FilaDetalle.Item("Origen") = TipoOrigen.MateriaPrima Then
                        clsMateriasPrimas.OperacionStock(FilaDetalle.Item("NArticulo"), FilaDetalle.Item("Color"), FilaUbicacion.NAlmacen, FilaUbicacion.NPasillo, FilaUbicacion.Hilera, FilaUbicacion.Altura, FilaUbicacion.Cantidad * FilaDetalle.Item("CantidadMedida"), clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.AlbaranProveedor, Me.NAlbaran, FilaUbicacion.NConcepto, Me.Fecha, CInt(Me.NOperario), True, FilaDetalle("NLote"), Nothing)
                    Else
                        ' NOperarioActual equals Me.NOperario here, because validation set it
                        ' above.
                        clsDatosArticulo.OperacionStock(FilaDetalle.Item("NArticulo"), FilaDetalle.Item("Talla"), FilaDetalle.Item("Color"), FilaUbicacion.NAlmacen, FilaUbicacion.NPasillo, FilaUbicacion.Hilera, FilaUbicacion.Altura, FilaUbicacion.Cantidad * FilaDetalle.Item("CantidadMedida"), clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AlbaranProveedor, Me.NAlbaran, FilaUbicacion.NConcepto, Me.Fecha, CInt(NOperarioActual), True, Nothing, FilaDetalle("NLote"))
                    End If
                    ' The position row is stored under the current number. Its Indice keeps the
                    ' order the loading constructor sorts by.
                    Call EjecutaSQL("INSERT INTO DetalleAlbaranEntradaUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & SqlStr(Me.NAlbaran) & "','" & FilaUbicacion.NConcepto & "','" & FilaUbicacion.Indice & "','" & SqlStr(FilaUbicacion.NAlmacen) & "','" & FilaUbicacion.NPasillo & "','" & FilaUbicacion.Hilera & "','" & FilaUbicacion.Altura & "','" & Str(FilaUbicacion.Cantidad) & "')")
                End If
            Next

            ' NError is always empty at this point, because the failure branch already returned.
            If NError = "" Then
                'Actualizar Pedidos
                Dim dtPedidos As New DataTable
                ' Served quantities and states are recomputed from the saved detail for every
                ' order this note now references.
                ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaranEntrada WHERE NAlbaran='" & SqlStr(Me.NAlbaran) & "'", dtPedidos)
                ActualizarCantidadesServidasPedidos(dtPedidos)
                Dim dtSalidaP As New DataTable
                ' Does the same for the AlbaranesSalidaP notes linked through NAlbaranSalidaP. The
                ' helper skips empty links.
                ConsultaSQL("SELECT DISTINCT d.NAlbaranSalidaP as NAlbaran FROM DetalleAlbaranEntrada d WHERE d.NAlbaran='" & SqlStr(Me.NAlbaran) & "'", dtSalidaP)
                ActualizarCantidadesServidasAlbaranesSalidaProveedor(dtSalidaP)
                ' From now on the object represents the stored record, so a later save replaces
                ' it.
                Me.NAlbaranModificando = Me.NAlbaran
                Return True
            Else

            End If
        End If
    End Function

    ''' <summary>
    ''' Public entry point for recomputing everything after the lines or header settings change. It
    ''' computes each line's Importe first, then the header and VAT totals that are built from those
    ''' amounts.
    ''' </summary>
    Public Sub CalcularImportes()
        'Calcular Importes de las filas
        For Each Fila As dsAplicacion.DetalleAlbaranEntradaRow In Me.dtDetalleAlbaran.Rows
            CalcularImporteFila(Fila, Me.Valorado, Me.Descuento)
        Next
        CalcularTotales()
    End Sub

    ''' <summary>
    ''' Line amount is Precio × Cantidad less Dto percent, and the discount counts only when the
    ''' note is valued and discounts are on. Example: 4 at 12.50 with Dto 10 gives 50 - 5 = 45; with
    ''' Descuento off it gives 50. A zero quantity or price gives 0. The result is not rounded. It
    ''' is Shared so a grid can recalculate a single row.
    ''' </summary>
    Public Shared Sub CalcularImporteFila(ByRef Row As dsAplicacion.DetalleAlbaranEntradaRow, ByVal Valorado As Boolean, ByVal Descuento As Boolean)
        'Calcular Importes de la fila
        Dim Dto As Decimal = IIf(Valorado And Descuento, Row.Dto, 0)
        If Row.Cantidad = 0 Or Row.Precio = 0 Then
            Row.Importe = 0
        Else
            Row.Importe = (Row.Precio * Row.Cantidad) - (((Row.Precio * Row.Cantidad) * Dto) / 100)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds dtIva and every header amount from the detail lines. Line amounts are summed per
    ''' VAT type, each base is reduced by the prompt-payment discount, quotas are taken from the
    ''' rates in TiposIva, and the withholding is applied to the header base.
    ''' </summary>
    Private Sub CalcularTotales()
        'Calcular importe y tipo de iva
        Me.Importe = 0
        ' A fresh table on each call, so VAT rows never accumulate across recalculations.
        Me.dtIva = New dsAplicacion.IvaDataTable
        Dim ViewIva As New DataView(Me.dtIva)
        For Each FilaDetalle As dsAplicacion.DetalleAlbaranEntradaRow In Me.dtDetalleAlbaran
            Me.Importe += FilaDetalle.Importe 'Sumar
            ' A line without its own VAT type is given the header's type and name, and that change
            ' stays on the row.
            If FilaDetalle.NTipoIva = "" Then
                FilaDetalle.NTipoIva = Me.NTipoIva
                FilaDetalle.NombreTipoIva = Me.NombreTipoIva
            End If
            ' The test is on the running Importe, not on this line. Lines met while the
            ' accumulated sum is still zero are not added to any VAT row. Otherwise the line's
            ' amount joins the row for its type, or starts a new one.
            If Not Me.Importe = 0 Then
                ViewIva.RowFilter = "NTipoIva='" & FilaDetalle.NTipoIva & "'"
                If ViewIva.Count > 0 Then
                    ViewIva.Item(0).Item("BaseImponible") = ExtraeCampo(ViewIva.Item(0).Item("BaseImponible"), 0, "dd/MM/yy") + FilaDetalle.Importe
                Else
                    Me.dtIva.AddIvaRow(FilaDetalle.NTipoIva, FilaDetalle.NombreTipoIva, FilaDetalle.Importe, 0, 0, 0)
                End If
            End If
        Next
        'Calcular Base y Cuota de Iva
        Dim tIva As Decimal
        Dim tRecargo As Decimal
        Dim dt As New DataTable
        Dim ImporteIVA As Decimal = 0
        Dim ImporteRecargo As Decimal = 0
        For Each FilaIva As dsAplicacion.IvaRow In Me.dtIva.Rows
            ' Worked example: a base of 200 with DescuentoProntoPago 2 becomes 196. At 21% VAT the
            ' quota is 41.16, a 5.2% surcharge gives 10.19, and the row total is 247.35. Every
            ' step rounds to cents with midpoints away from zero.
            FilaIva.BaseImponible = Math.Round(FilaIva.BaseImponible - ((FilaIva.BaseImponible * Me.DescuentoProntoPago) / 100), 2, MidpointRounding.AwayFromZero)
            ' Rates are looked up by the VAT type's name, and NTipoIva is then rewritten from the
            ' table. When the name is not found, the row keeps zero quota and total and adds
            ' nothing to ImporteIva.
            ConsultaSQL("SELECT NIva,Valor,valorRecargo FROM TiposIva WHERE Nombre='" & SqlStr(FilaIva.NombreTipoIva) & "'", dt)
            If dt.Rows.Count > 0 Then
                tIva = ExtraeCampo(dt.Rows(0).Item("Valor"), 0, "dd/MM/yy")
                tRecargo = ExtraeCampo(dt.Rows(0).Item("ValorRecargo"), 0, "dd/MM/yy")
                FilaIva.NTipoIva = ExtraeCampo(dt.Rows(0).Item("NIva"))
                FilaIva.CuotaIva = Math.Round(FilaIva.BaseImponible * (tIva / 100), 2, MidpointRounding.AwayFromZero)
                FilaIva.CuotaRecargo = Math.Round(FilaIva.BaseImponible * (tRecargo / 100), 2, MidpointRounding.AwayFromZero)
                FilaIva.Total = Math.Round(FilaIva.BaseImponible + FilaIva.CuotaIva + FilaIva.CuotaRecargo, 2, MidpointRounding.AwayFromZero)
                ImporteIVA += Math.Round(FilaIva.BaseImponible * (tIva / 100), 2, MidpointRounding.AwayFromZero)
                ImporteRecargo += Math.Round(FilaIva.BaseImponible * (tRecargo / 100), 2, MidpointRounding.AwayFromZero)
            End If
        Next
        ' Header VAT and surcharge are sums of the rounded quotas of each row, so they always add
        ' up to the rows.
        Me.ImporteIva = ImporteIVA
        Me.ImporteRecargo = ImporteRecargo
        Me.Importe = Math.Round(Me.Importe, 2, MidpointRounding.AwayFromZero)
        ' Continuing the one-rate example: Importe 200 gives a prompt-payment discount of 4 and a
        ' BaseImponible of 196.
        Me.ImporteDescuentoProntoPago = Math.Round((Me.Importe * Me.DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
        Me.BaseImponible = Math.Round(Me.Importe - ((Me.Importe * Me.DescuentoProntoPago) / 100), 2, MidpointRounding.AwayFromZero)
        Dim ValorTipoRetencion As Decimal
        dt = New DataTable
        ' The withholding rate is looked up by name; an unknown or empty name means no
        ' withholding. At 15% on 196, ImporteRetencion is 29.40.
        ConsultaSQL("SELECT Valor FROM TiposRetencion WHERE Nombre='" & SqlStr(Me.NombreTipoRetencion) & "'", dt)
        If dt.Rows.Count > 0 Then
            ValorTipoRetencion = ExtraeCampo(dt.Rows(0).Item("Valor"), 0, "dd/MM/yy")
        Else
            ValorTipoRetencion = 0
        End If
        Me.ImporteRetencion = Math.Round((ValorTipoRetencion * Me.BaseImponible) / 100, 2, MidpointRounding.AwayFromZero)
        ' Total is base + VAT + surcharge - withholding: 196 + 41.16 + 10.19 - 29.40 = 217.95.
        Me.Total = Math.Round((Me.BaseImponible + Me.ImporteIva + Me.ImporteRecargo) - Me.ImporteRetencion, 2, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Replaces dtVencimientos with due rows built from Fecha, Total and TotalDivisa. It uses the
    ''' supplier's pay days (DiaPago1 to DiaPago3) and excluded month (mesNoPago), plus the Tipo,
    ''' Dias and Clase of the payment method. Call it only after the totals are current.
    ''' </summary>
    Public Sub GenerarVencimientos()
        'Generar los vencimientos del albarán a partir de la forma de pago
        Dim Dia1 As Integer
        Dim Dia2 As Integer
        Dim Dia3 As Integer
        Dim Mes As Integer
        Dim DiasGiro As String
        Dim Clase As Integer
        Dim NClase As ClasesVencimientos
        Dim NombreClase As String
        Dim Fila As DataRow
        Dim i As Integer
        Dim dtProveedor As New DataTable
        Dim Primera As Date
        'Obtener datos del proveedor
        Dim Fecha As Date = Me.Fecha
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & SqlStr(Me.NProveedor) & "'", dtProveedor)
        ' Without a supplier row it returns before touching dtVencimientos, so the existing due
        ' rows stay.
        If dtProveedor.Rows.Count > 0 Then
            Dia1 = ExtraeCampo(dtProveedor.Rows(0).Item("DiaPago1"), 0, "dd/MM/yy")
            Dia2 = ExtraeCampo(dtProveedor.Rows(0).Item("DiaPago2"), 0, "dd/MM/yy")
            Dia3 = ExtraeCampo(dtProveedor.Rows(0).Item("DiaPago3"), 0, "dd/MM/yy")
            ' Mes is compared with month numbers below: a due date that falls in that month moves
            ' one month later. A value of 0 never matches.
            Mes = ExtraeCampo(dtProveedor.Rows(0).Item("mesNoPago"), 0, "dd/MM/yy") 'En esta variable supongo que se guarda un valor numérico
        Else
            Exit Sub
        End If
        'Crear Datatable de vencimientos
        Me.dtVencimientos = New dsAplicacion.VencimientosDataTable
        'Obtener datos de la forma de pago
        dtProveedor = New DataTable
        ConsultaSQL("SELECT Tipo, Dias,Clase as NClase FROM FormasPago WHERE CPago = '" & SqlStr(Me.NFormaPago) & "' ", dtProveedor)
        If dtProveedor.Rows.Count > 0 Or Me.TipoFormaPago = TiposFormasPago.Contado Then
            ' If several method rows came back, only the last row's values would be kept after
            ' this loop.
            For Each Fila In dtProveedor.Rows
                Clase = CType(ExtraeCampo(Fila.Item("Tipo"), 0, "dd/MM/yy"), Integer)
                DiasGiro = ExtraeCampo(Fila.Item("Dias"), "", "dd/MM/yy")
                NClase = ExtraeCampo(Fila("NClase"), ClasesVencimientos.Contado, "dd/MM/yy")
                NombreClase = NombreClaseVencimiento(NClase)
            Next
            ' Cash gives one row, numbered 1, on the note date with the whole Total, whatever the
            ' method's rules say.
            If Me.TipoFormaPago = TiposFormasPago.Contado Then
                Me.dtVencimientos.AddVencimientosRow(1, Fecha, Me.Total, Me.NombreClaseVencimiento(ClasesVencimientos.Contado), ClasesVencimientos.Contado, Me.TotalDivisa, "")
            Else
                Select Case Clase
                    ' Tipo 0: a single due date on the note date itself, moved a month later when
                    ' it falls in the excluded month.
                    Case 0 'Meses vista
                        If Fecha.Month = Mes Then Fecha = Fecha.AddMonths(1)
                        Me.dtVencimientos.AddVencimientosRow(1, Fecha.Date, Me.Total, NombreClase, NClase, Me.TotalDivisa, "")
                    Case 1 'Días vista
                        ' Tipo 1 without pay days: one due date Dias days after the note date.
                        If Dia1 = 0 Then
                            Primera = (Fecha.AddDays(CInt(TextoNumerico(DiasGiro))))
                            If Primera.Month = Mes Then Primera = Primera.AddMonths(1)
                            Me.dtVencimientos.AddVencimientosRow(1, Primera.Date, Me.Total, NombreClase, NClase, Me.TotalDivisa, "")

                        Else
                            ' With pay days, the date Dias days later moves forward to the first
                            ' pay day not before it in that month, trying DiaPago1, then DiaPago2,
                            ' then DiaPago3. Past all of them it goes to DiaPago1 of the next
                            ' month. Example: with pay days 10 and 25, landing on the 18th gives
                            ' the 25th, and landing on the 27th gives the 10th of the next month.
                            ' An unset day is 0 and never matches.
                            Fecha = Fecha.AddDays(CInt(TextoNumerico(DiasGiro)))
                            If Fecha.Day <= CInt(TextoNumerico(CStr(Dia1))) Then
                                ' A pay day beyond the month's length, such as 31 in a 30-day
                                ' month, skips ahead to the next month that has it. The date is
                                ' rebuilt as a day/month/year string and parsed by CDate, so
                                ' parsing follows the current culture's date order.
                                While System.DateTime.DaysInMonth(Fecha.Year, Fecha.Month) < Dia1
                                    Fecha = Fecha.AddMonths(1)
                                End While
                                Fecha = CDate(Dia1 & "/" & Fecha.Month & "/" & Fecha.Year)
                            ElseIf Fecha.Day <= CInt(TextoNumerico(CStr(Dia2))) Then
                                While System.DateTime.DaysInMonth(Fecha.Year, Fecha.Month) < Dia2
                                    Fecha = Fecha.AddMonths(1)
                                End While
                                Fecha = CDate(Dia2 & "/" & Fecha.Month & "/" & Fecha.Year)
                            ElseIf Fecha.Day <= CInt(TextoNumerico(CStr(Dia3))) Then
                                While System.DateTime.DaysInMonth(Fecha.Year, Fecha.Month) < Dia3
                                    Fecha = Fecha.AddMonths(1)
                                End While
                                Fecha = CDate(Dia3 & "/" & Fecha.Month & "/" & Fecha.Year)
                            Else
                                Fecha = Fecha.AddMonths(1)
                                While System.DateTime.DaysInMonth(Fecha.Year, Fecha.Month) < Dia1
                                    Fecha = Fecha.AddMonths(1)
                                End While
                                Fecha = CDate(Dia1 & "/" & Fecha.Month & "/" & Fecha.Year)
                            End If
                            If Fecha.Month = Mes Then Fecha = Fecha.AddMonths(1)
                            Me.dtVencimientos.AddVencimientosRow(1, Fecha.Date, Me.Total, NombreClase, NClase, Me.TotalDivisa, "")
                        End If
                    ' Tipo 2: Dias is a comma list of day offsets giving one due row per entry.
                    ' Total is split evenly, and the last row takes the remainder.
                    Case 2 'Por cantidad de días separados por ,
                        If Dia1 = 0 Then
                            ' NDias counts the entries as commas plus one, so '30,60,90' gives 3.
                            Dim NDias As Integer = 1
                            Dim dias As Integer = 0 'Dts
                            Dim Contador As Integer = 0 'Factura
                            Dim VencimientoUlt As Decimal = 0
                            Dim VencimientoUltDivisa As Decimal = 0
                            For i = 1 To Len(DiasGiro)
                                If Mid(DiasGiro, i, 1) = "," Then
                                    NDias = NDias + 1
                                End If
                            Next
                            ' Digits build up by string concatenation into the Integer dias: '3'
                            ' then '0' gives 30. A comma, or the last character after it is
                            ' appended, closes an entry. An empty Dias produces no rows.
                            For i = 1 To Len(DiasGiro)
                                If Mid(DiasGiro, i, 1) = "," Or Len(DiasGiro) = i Then
                                    If Len(DiasGiro) = i Then dias = dias & CInt(Mid(DiasGiro, i, 1))
                                    Dim dtvto As Date = Fecha.AddDays(dias)
                                    ' The last entry gets Total minus the rows already added, so
                                    ' rounding never loses cents. 100 over 3 gives 33.33, 33.33
                                    ' and 33.34, and TotalDivisa is split the same way.
                                    If Contador >= NDias - 1 Then
                                        VencimientoUlt = Me.Total
                                        VencimientoUltDivisa = Me.TotalDivisa
                                        For Each FilaV As dsAplicacion.VencimientosRow In Me.dtVencimientos.Rows
                                            VencimientoUlt -= FilaV.Total
                                            VencimientoUltDivisa -= FilaV.TotalDivisa
                                        Next
                                    End If
                                    ' Earlier entries get Total / NDias rounded by Math.Round to
                                    ' two places, which uses banker's rounding, unlike the
                                    ' away-from-zero rounding of the totals. Every date skips the
                                    ' excluded month.
                                    If Contador < NDias - 1 Then
                                        If dtvto.Month = Mes Then dtvto = dtvto.AddMonths(1)
                                        Me.dtVencimientos.AddVencimientosRow(Contador + 1, dtvto.Date, Math.Round(Me.Total / NDias, 2), NombreClase, NClase, Math.Round(Me.TotalDivisa / NDias, 2), "")
                                    Else
                                        If dtvto.Month = Mes Then dtvto = dtvto.AddMonths(1)
                                        Me.dtVencimientos.AddVencimientosRow(Contador + 1, dtvto.Date, VencimientoUlt, NombreClase, NClase, VencimientoUltDivisa, "")
                                    End If
                                    dias = 0
                                    Contador = Contador + 1
                                Else
                                    dias = dias & CInt(Mid(DiasGiro, i, 1))
                                End If
                            Next
                        Else
                            ' Same split as the branch above, but each offset date is first moved
                            ' to the supplier's pay days by the rule used for Tipo 1.
                            Dim NDias As Integer = 1
                            Dim dias As Integer = 0 'Dts
                            Dim Contador As Integer = 0 'Factura
                            Dim VencimientoUlt As Decimal = 0
                            Dim VencimientoUltDivisa As Decimal = 0
                            For i = 1 To Len(DiasGiro)
                                If Mid(DiasGiro, i, 1) = "," Then
                                    NDias = NDias + 1
                                End If
                            Next
                            For i = 1 To Len(DiasGiro)
                                If Mid(DiasGiro, i, 1) = "," Or Len(DiasGiro) = i Then
                                    If Len(DiasGiro) = i Then dias = dias & CInt(Mid(DiasGiro, i, 1))
                                    Dim dtvto As Date = Fecha.AddDays(dias)
                                    'Calcular si es dia 1,2,3
                                    If dtvto.Day <= Dia1 Then
                                        While System.DateTime.DaysInMonth(dtvto.Year, dtvto.Month) < Dia1
                                            dtvto = dtvto.AddMonths(1)
                                        End While
                                        dtvto = CDate(Dia1 & "/" & dtvto.Month & "/" & dtvto.Year)
                                    ElseIf dtvto.Day <= Dia2 Then
                                        While System.DateTime.DaysInMonth(dtvto.Year, dtvto.Month) < Dia2
                                            dtvto = dtvto.AddMonths(1)
                                        End While
                                        dtvto = CDate(Dia2 & "/" & dtvto.Month & "/" & dtvto.Year)
                                    ElseIf dtvto.Day <= Dia3 Then
                                        While System.DateTime.DaysInMonth(dtvto.Year, dtvto.Month) < Dia3
                                            dtvto = dtvto.AddMonths(1)
                                        End While
                                        dtvto = CDate(Dia3 & "/" & dtvto.Month & "/" & dtvto.Year)
                                    Else
                                        dtvto = dtvto.AddMonths(1)
                                        While System.DateTime.DaysInMonth(dtvto.Year, dtvto.Month) < Dia1
                                            dtvto = dtvto.AddMonths(1)
                                        End While
                                        dtvto = CDate(Dia1 & "/" & dtvto.Month & "/" & dtvto.Year)
                                    End If
                                    ' The last entry again takes the remainder of Total and
                                    ' TotalDivisa.
                                    If Contador >= NDias - 1 Then
                                        VencimientoUlt = Me.Total
                                        VencimientoUltDivisa = Me.TotalDivisa
                                        For Each FilaV As dsAplicacion.VencimientosRow In Me.dtVencimientos.Rows
                                            VencimientoUlt -= FilaV.Total
                                            VencimientoUltDivisa -= FilaV.TotalDivisa
                                        Next
                                    End If
                                    If Contador < NDias - 1 Then
                                        If dtvto.Month = Mes Then dtvto = dtvto.AddMonths(1)
                                        Me.dtVencimientos.AddVencimientosRow(Contador + 1, dtvto.Date, Math.Round(Me.Total / NDias, 2), NombreClase, NClase, Math.Round(Me.TotalDivisa / NDias, 2), "")
                                    Else
                                        If dtvto.Month = Mes Then dtvto = dtvto.AddMonths(1)
                                        Me.dtVencimientos.AddVencimientosRow(Contador + 1, dtvto.Date, VencimientoUlt, NombreClase, NClase, VencimientoUltDivisa, "")
                                    End If
                                    dias = 0
                                    Contador = Contador + 1
                                Else
                                    dias = dias & CInt(Mid(DiasGiro, i, 1))
                                End If
                            Next
                        End If
                End Select
            End If
            ' Refreshes TotalVencimientos from the new rows.
            Me.CalcularTotalVencimientos()
        End If
    End Sub

    ''' <summary>
    ''' Sums the Total column of dtVencimientos to cents, rounding midpoints away from zero. An
    ''' empty table gives 0.
    ''' </summary>
    Public Sub CalcularTotalVencimientos()
        If dtVencimientos.Rows.Count > 0 Then
            Me.TotalVencimientos = Math.Round(ExtraeCampo(Me.dtVencimientos.Compute("SUM(Total)", ""), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
        Else
            Me.TotalVencimientos = 0
        End If
    End Sub
#End Region

#Region "Funciones Compartidas"
    ''' <summary>
    ''' Recomputes the served quantities and the state of the listed purchase orders from all
    ''' entry-note lines in the database, not only this note's. dtPedidos needs an NPedido column.
    ''' Empty numbers are skipped, and a table with only empty numbers does nothing.
    ''' </summary>
    Public Shared Sub ActualizarCantidadesServidasPedidos(ByVal dtPedidos As DataTable)
        If dtPedidos.Rows.Count > 0 Then
            Dim NPedidos As String = ""
            Dim Primera As Boolean = True
            For Each PedidosRow As DataRow In dtPedidos.Rows
                If ExtraeCampo(PedidosRow.Item("NPedido")) <> "" Then
                    If Primera Then
                        Primera = False
                        NPedidos = NPedidos & "'" & SqlStr(ExtraeCampo(PedidosRow.Item("NPedido"))) & "'"
                    Else
                        NPedidos = NPedidos & ",'" & SqlStr(ExtraeCampo(PedidosRow.Item("NPedido"))) & "'"
                    End If
                End If
            Next
            ' Two statements run in order: served quantities first, then each order's Estado from
            ' them. Each line adds ordered minus served to the pending total, and over-served
            ' positive lines count as 0. Pending 0 gives SERVIDO, pending at or above the ordered
            ' total gives PENDIENTE, and anything else gives SERVIDO PARC. Example: lines of 10
            ' and 5 with 10 and 2 served leave 0 + 3 = 3 of 15, so SERVIDO PARC. With 12 and 5
            ' served the pending total is 0 + 0, so SERVIDO.
            If NPedidos <> "" Then
                'Actualizar Cantidades servidas
                EjecutaSQL("UPDATE DetallePedidoEntrada SET CantidadServida=isnull((SELECT CantidadServida FROM (SELECT DetallePedidoEntrada.NPedido,DetallePedidoEntrada.Origen,DetallePedidoEntrada.NArticulo,ISNULL(DetallePedidoEntrada.Talla,'') as Talla,ISNULL(DetallePedidoEntrada.Color,'') as Color,ISNULL(DetallePedidoEntrada.NMedida,'') as NMedida,SUM(ISNULL(T1.CantidadServida,0)) as CantidadServida " _
                           & "FROM DetallePedidoEntrada LEFT OUTER JOIN (SELECT SUM(DetalleAlbaranEntrada.Cantidad) as CantidadServida,DetalleAlbaranEntrada.NPedido,DetalleAlbaranEntrada.Origen," _
                           & "DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,'') as Talla,ISNULL(DetalleAlbaranEntrada.Color,'') as Color,ISNULL(DetalleAlbaranEntrada.NMedida,'') as NMedida " _
                           & "FROM DetalleAlbaranEntrada GROUP BY DetalleAlbaranEntrada.NPedido,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,''),ISNULL(DetalleAlbaranEntrada.Color,'')," _
                           & "ISNULL(DetalleAlbaranEntrada.NMedida,'')) as T1 ON DetallePedidoEntrada.NPedido=T1.NPedido and DetallePedidoEntrada.Origen=T1.Origen and " _
                           & "DetallePedidoEntrada.NArticulo=T1.NArticulo and ISNULL(DetallePedidoEntrada.Talla,'')=T1.Talla  and ISNULL(DetallePedidoEntrada.Color,'')=T1.Color and " _
                           & "ISNULL(DetallePedidoEntrada.NMedida,'')=T1.NMedida GROUP BY DetallePedidoEntrada.NPedido,DetallePedidoEntrada.Origen,DetallePedidoEntrada.NArticulo," _
                           & "ISNULL(DetallePedidoEntrada.Talla,''),ISNULL(DetallePedidoEntrada.Color,''),ISNULL(DetallePedidoEntrada.NMedida,'') ) as T2 WHERE  NArticulo >0 AND T2.NPedido=DetallePedidoEntrada.NPedido " _
                           & "AND T2.Origen=DetallePedidoEntrada.Origen AND T2.NArticulo=DetallePedidoEntrada.NArticulo AND " _
                           & "T2.Talla=ISNULL(DetallePedidoEntrada.Talla,'') AND T2.Color=ISNULL(DetallePedidoEntrada.Color,'') AND " _
                           & "T2.NMedida=ISNULL(DetallePedidoEntrada.NMedida,'')) ,0) WHERE NPedido IN(" & NPedidos & ")")
                'Actualizar Estados
                EjecutaSQL("UPDATE PedidosEntrada SET Estado=(SELECT CASE WHEN CantidadPendiente=0 THEN 'SERVIDO' " _
                           & "WHEN CantidadPendiente >=CantidadTotal THEN 'PENDIENTE' ELSE 'SERVIDO PARC' END as Estado " _
                           & "FROM (SELECT DetallePedidoEntrada.NPedido, SUM(DetallePedidoEntrada.Cantidad) AS CantidadTotal, " _
                           & "SUM(CASE WHEN (DetallePedidoEntrada.Cantidad - ISNULL(T1.CantidadServida,0)) < 0 AND DetallePedidoEntrada.Cantidad >=0 THEN 0 ELSE (DetallePedidoEntrada.Cantidad - ISNULL(T1.CantidadServida,0)) END) " _
                           & "as CantidadPendiente FROM DetallePedidoEntrada LEFT OUTER JOIN (SELECT SUM(DetalleAlbaranEntrada.Cantidad) as CantidadServida,DetalleAlbaranEntrada.NPedido," _
                           & "DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,'') as Talla,ISNULL(DetalleAlbaranEntrada.Color,'') as Color,ISNULL(DetalleAlbaranEntrada.NMedida,'') as NMedida " _
                           & "FROM DetalleAlbaranEntrada GROUP BY DetalleAlbaranEntrada.NPedido,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,''),ISNULL(DetalleAlbaranEntrada.Color,'')," _
                           & "ISNULL(DetalleAlbaranEntrada.NMedida,'')) as T1 ON DetallePedidoEntrada.NPedido=T1.NPedido AND DetallePedidoEntrada.Origen=T1.Origen AND " _
                           & "DetallePedidoEntrada.NArticulo=T1.NArticulo AND ISNULL(DetallePedidoEntrada.Talla,'')=T1.Talla AND ISNULL(DetallePedidoEntrada.Color,'')=T1.Color AND ISNULL(DetallePedidoEntrada.NMedida,'')=T1.NMedida " _
                           & "GROUP BY DetallePedidoEntrada.NPedido) AS T2 WHERE T2.NPedido=PedidosEntrada.NPedido) WHERE NPedido IN(" & NPedidos & ")")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same two-step recomputation as for purchase orders, applied to AlbaranesSalidaP and its
    ''' lines. Entry-note lines are matched through their NAlbaranSalidaP column instead of NPedido.
    ''' </summary>
    Public Shared Sub ActualizarCantidadesServidasAlbaranesSalidaProveedor(ByVal dtAlbaranes As DataTable)
        If dtAlbaranes.Rows.Count > 0 Then
            Dim NAlbaranes As String = ""
            Dim Primera As Boolean = True
            For Each AlbaranesRow As DataRow In dtAlbaranes.Rows
                If ExtraeCampo(AlbaranesRow.Item("NAlbaran")) <> "" Then
                    If Primera Then
                        Primera = False
                        NAlbaranes = NAlbaranes & "'" & SqlStr(ExtraeCampo(AlbaranesRow.Item("NAlbaran"))) & "'"
                    Else
                        NAlbaranes = NAlbaranes & ",'" & SqlStr(ExtraeCampo(AlbaranesRow.Item("NAlbaran"))) & "'"
                    End If
                End If
            Next
            ' Served quantities are computed per line from every entry-note line linked to that
            ' note. Estado then follows the same SERVIDO, PENDIENTE and SERVIDO PARC rule as for
            ' orders.
            If NAlbaranes <> "" Then
                'Actualizar Cantidades servidas
                EjecutaSQL("UPDATE DetalleAlbaranSalidaP SET CantidadServida=isnull((SELECT CantidadServida FROM (SELECT DetalleAlbaranSalidaP.NAlbaran,DetalleAlbaranSalidaP.Origen,DetalleAlbaranSalidaP.NArticulo,ISNULL(DetalleAlbaranSalidaP.Talla,'') as Talla,ISNULL(DetalleAlbaranSalidaP.Color,'') as Color,ISNULL(DetalleAlbaranSalidaP.NMedida,'') as NMedida,SUM(ISNULL(T1.CantidadServida,0)) as CantidadServida " _
                           & "FROM DetalleAlbaranSalidaP LEFT OUTER JOIN (SELECT SUM(DetalleAlbaranEntrada.Cantidad) as CantidadServida,DetalleAlbaranEntrada.NAlbaranSalidaP,DetalleAlbaranEntrada.Origen," _
                           & "DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,'') as Talla,ISNULL(DetalleAlbaranEntrada.Color,'') as Color,ISNULL(DetalleAlbaranEntrada.NMedida,'') as NMedida " _
                           & "FROM DetalleAlbaranEntrada GROUP BY DetalleAlbaranEntrada.NAlbaranSalidaP,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,''),ISNULL(DetalleAlbaranEntrada.Color,'')," _
                           & "ISNULL(DetalleAlbaranEntrada.NMedida,'')) as T1 ON DetalleAlbaranSalidaP.NAlbaran=T1.NAlbaranSalidaP and DetalleAlbaranSalidaP.Origen=T1.Origen and " _
                           & "DetalleAlbaranSalidaP.NArticulo=T1.NArticulo and ISNULL(DetalleAlbaranSalidaP.Talla,'')=T1.Talla  and ISNULL(DetalleAlbaranSalidaP.Color,'')=T1.Color and " _
                           & "ISNULL(DetalleAlbaranSalidaP.NMedida,'')=T1.NMedida GROUP BY DetalleAlbaranSalidaP.NAlbaran,DetalleAlbaranSalidaP.Origen,DetalleAlbaranSalidaP.NArticulo," _
                           & "ISNULL(DetalleAlbaranSalidaP.Talla,''),ISNULL(DetalleAlbaranSalidaP.Color,''),ISNULL(DetalleAlbaranSalidaP.NMedida,'') ) as T2 WHERE  NArticulo >0 AND T2.NAlbaran=DetalleAlbaranSalidaP.NAlbaran " _
                           & "AND T2.Origen=DetalleAlbaranSalidaP.Origen AND T2.NArticulo=DetalleAlbaranSalidaP.NArticulo AND " _
                           & "T2.Talla=ISNULL(DetalleAlbaranSalidaP.Talla,'') AND T2.Color=ISNULL(DetalleAlbaranSalidaP.Color,'') AND " _
                           & "T2.NMedida=ISNULL(DetalleAlbaranSalidaP.NMedida,'')) ,0) WHERE NAlbaran IN(" & NAlbaranes & ")")
                'Actualizar Estados
                EjecutaSQL("UPDATE AlbaranesSalidaP SET Estado=(SELECT CASE WHEN CantidadPendiente=0 THEN 'SERVIDO' " _
                           & "WHEN CantidadPendiente >=CantidadTotal THEN 'PENDIENTE' ELSE 'SERVIDO PARC' END as Estado " _
                           & "FROM (SELECT DetalleAlbaranSalidaP.NAlbaran, SUM(DetalleAlbaranSalidaP.Cantidad) AS CantidadTotal, " _
                           & "SUM(CASE WHEN (DetalleAlbaranSalidaP.Cantidad - ISNULL(T1.CantidadServida,0)) < 0 AND DetalleAlbaranSalidaP.Cantidad >=0 THEN 0 ELSE (DetalleAlbaranSalidaP.Cantidad - ISNULL(T1.CantidadServida,0)) END) " _
                           & "as CantidadPendiente FROM DetalleAlbaranSalidaP LEFT OUTER JOIN (SELECT SUM(DetalleAlbaranEntrada.Cantidad) as CantidadServida,DetalleAlbaranEntrada.NAlbaranSalidaP," _
                           & "DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,'') as Talla,ISNULL(DetalleAlbaranEntrada.Color,'') as Color,ISNULL(DetalleAlbaranEntrada.NMedida,'') as NMedida " _
                           & "FROM DetalleAlbaranEntrada GROUP BY DetalleAlbaranEntrada.NAlbaranSalidaP,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,''),ISNULL(DetalleAlbaranEntrada.Color,'')," _
                           & "ISNULL(DetalleAlbaranEntrada.NMedida,'')) as T1 ON DetalleAlbaranSalidaP.NAlbaran=T1.NAlbaranSalidaP AND DetalleAlbaranSalidaP.Origen=T1.Origen AND " _
                           & "DetalleAlbaranSalidaP.NArticulo=T1.NArticulo AND ISNULL(DetalleAlbaranSalidaP.Talla,'')=T1.Talla AND ISNULL(DetalleAlbaranSalidaP.Color,'')=T1.Color AND ISNULL(DetalleAlbaranSalidaP.NMedida,'')=T1.NMedida " _
                           & "GROUP BY DetalleAlbaranSalidaP.NAlbaran) AS T2 WHERE T2.NAlbaran=AlbaranesSalidaP.NAlbaran) WHERE NAlbaran IN(" & NAlbaranes & ")")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets every field to a blank new note. Each constructor calls it first, so the loading
    ''' paths only overwrite what they read.
    ''' </summary>
    Private Sub InicializarVariables()
        ' CargarTablaSeries always returns at least one row, so Rows(0) exists. The first series
        ' in sort order becomes the default, with 'A' as the fallback for an empty value.
        Dim dtSeries As DataTable = CargarTablaSeries()
        Me.SerieAlbaran = ExtraeCampo(dtSeries.Rows(0).Item("Serie"), "A", "dd/MM/yy")
        ' A number is drawn here even for notes that will be loaded. The loading constructor
        ' overwrites it, and Guardar checks it again for new notes.
        Me.NAlbaran = AsignarCodigo(Me.SerieAlbaran, Now)
        Me.NAlbaranModificando = ""
        Me.NAlbaranProveedor = ""
        Me.NProveedor = ""
        Me.NombreProveedor = ""
        Dim dt As DataTable = New DataTable
        Me.Fecha = Now
        Me.Observaciones = ""
        Me.NFactura = ""
        ' Defaults to the logged-in operator; Guardar sets it again in any case.
        Me.NOperario = Module1.NOperarioActual
        Me.Valorado = False
        Me.IvaXLinea = False
        Me.Descuento = False
        dt = New DataTable
        ' The default VAT and withholding types are the rows flagged Predefinido. When there is
        ' none the type stays empty and is stored as null.
        ConsultaSQL("SELECT NIVA as NTipoIva,Nombre as NombreTipoIva FROM TiposIva WHERE Predefinido='1'", dt)
        If dt.Rows.Count > 0 Then
            Me.NTipoIva = ExtraeCampo(dt.Rows(0).Item("NTipoIva"))
            Me.NombreTipoIva = ExtraeCampo(dt.Rows(0).Item("NombreTipoIva"))
        Else
            Me.NTipoIva = ""
            Me.NombreTipoIva = ""
        End If
        dt = New DataTable
        ConsultaSQL("SELECT NRetencion as NTipoRetencion,Nombre as NombreTipoRetencion FROM TiposRetencion WHERE Predefinido='1'", dt)
        If dt.Rows.Count > 0 Then
            Me.NTipoRetencion = ExtraeCampo(dt.Rows(0).Item("NTipoRetencion"))
            Me.NombreTipoRetencion = ExtraeCampo(dt.Rows(0).Item("NombreTipoRetencion"))
        Else
            Me.NTipoRetencion = ""
            Me.NombreTipoRetencion = ""
        End If
        Me.NFormaPago = ""
        Me.NombreFormaPago = ""
        ' New notes are cash by default, so GenerarVencimientos produces a single due date on the
        ' note date.
        Me.TipoFormaPago = TiposFormasPago.Contado
        Me.Importe = 0
        Me.DescuentoProntoPago = 0
        Me.ImporteDescuentoProntoPago = 0
        Me.BaseImponible = 0
        Me.ImporteIva = 0
        Me.Total = 0
        Me.ImporteRetencion = 0
        Me.ImporteRecargo = 0
        Me.Archivado = False
        ' Fresh typed tables, so an instance never shares rows with another instance.
        Me.dtDetalleAlbaran = New dsAplicacion.DetalleAlbaranEntradaDataTable
        Me.dtVencimientos = New dsAplicacion.VencimientosDataTable
        Me.TotalVencimientos = 0
        Me.dtIva = New dsAplicacion.IvaDataTable
        Me.dtDetalleUbicaciones = New dsAplicacion.DetalleUbicacionesDataTable
    End Sub
#End Region

#Region "Funciones Compartidas"
    ''' <summary>
    ''' Next free number for a series and year: series letter, two-digit year, five-digit counter.
    ''' It reads the highest stored number with that prefix and adds 1 to characters 4 to 8, which
    ''' assumes a one-letter series. Example: a highest number of BYY00041 gives BYY00042, and none
    ''' gives BYY00001. The number is only taken once a note is saved under it.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As DateTime) As String
        Dim dt As New DataTable
        ConsultaSQL("SELECT MAX(NAlbaran) as Maximo FROM AlbaranesEntrada WHERE NAlbaran LIKE '" & SqlStr(Serie & Fecha.ToString("yy")) & "%'", dt)
        If ExtraeCampo(dt.Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(dt.Rows(0).Item(0)), 4, 5)) + 1, "00000")
        End If
    End Function

    ''' <summary>
    ''' Series list for pickers and defaults. When SeriesAlbaranesEntrada is empty, an in-memory row
    ''' 'A' is added so callers can always read row 0; that row is not written to the database.
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranesEntrada ORDER BY Serie", dt)
        If dt.Rows.Count <= 0 Then
            Dim Fila As DataRow = dt.NewRow
            Fila.Item("Serie") = "A"
            dt.Rows.Add(Fila)
        End If
        Return dt
    End Function

    ''' <summary>
    ''' True when a stored note has exactly this number.
    ''' </summary>
    Public Shared Function ExisteAlbaran(ByVal NAlbaran As String) As Boolean
        Dim dt As New DataTable
        ConsultaSQL("SELECT NAlbaran FROM AlbaranesEntrada WHERE NAlbaran='" & SqlStr(NAlbaran) & "'", dt)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes a stored note and undoes its effects on stock, orders and AlbaranesSalidaP notes.
    ''' Each delete runs as its own statement through EjecutaSQL.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NAlbaran As String)
        Dim dtPedidos As New DataTable
        Dim dtSalidaP As New DataTable
        ' The linked orders and AlbaranesSalidaP notes are read before the lines are deleted,
        ' because afterwards the links are gone.
        ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaranEntrada WHERE NAlbaran='" & SqlStr(NAlbaran) & "'", dtPedidos)
        ConsultaSQL("SELECT DISTINCT d.NAlbaranSalidaP as NAlbaran FROM DetalleAlbaranEntrada d WHERE d.NAlbaran='" & SqlStr(NAlbaran) & "'", dtSalidaP)
        ' Takes the note's stock back out of its positions, then removes the article movements
        ' recorded for this document.
        ExtraerStockAlbaran(NAlbaran)
        clsDatosArticulo.EliminarMovimientosDocumento(NAlbaran, clsDatosArticulo.TiposDocumentos.AlbaranProveedor)
        EjecutaSQL("DELETE FROM AlbaranesEntrada WHERE NAlbaran='" & SqlStr(NAlbaran) & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaranEntrada WHERE NAlbaran='" & SqlStr(NAlbaran) & "'")
        EjecutaSQL("DELETE FROM VencimientosAlbaranesEntrada WHERE NAlbaran='" & SqlStr(NAlbaran) & "'")
        EjecutaSQL("DELETE FROM IvaAlbaranEntrada WHERE NAlbaran='" & SqlStr(NAlbaran) & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaranEntradaUbicaciones WHERE NAlbaran='" & SqlStr(NAlbaran) & "'")
        ' Recomputes served quantities after the deletes, so the deleted lines no longer count.
        ActualizarCantidadesServidasPedidos(dtPedidos)
        ActualizarCantidadesServidasAlbaranesSalidaProveedor(dtSalidaP)
    End Sub

    ''' <summary>
    ''' Listing for browsing notes. Filtro is appended after WHERE 1=1, so it must be empty or start
    ''' with AND. All joins are outer, so notes with a missing supplier, operator or VAT type still
    ''' appear.
    ''' </summary>
    Public Shared Function CargarTablaAlbaranes(ByVal Filtro As String) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT AlbaranesEntrada.NAlbaran, AlbaranesEntrada.AlbaranProveedor, AlbaranesEntrada.Fecha, AlbaranesEntrada.NFactura, " _
                    & "Proveedores.Nombre as Proveedor, " & BasePrincipal & "..Operarios.Nombre as Operario," _
                    & "AlbaranesEntrada.BaseImponible,AlbaranesEntrada.ImporteIVA,AlbaranesEntrada.Total,TiposIVA.Nombre AS TipoIVA," _
                    & "AlbaranesEntrada.Observaciones, NULL as ColorFila FROM AlbaranesEntrada " _
                    & " LEFT OUTER JOIN Proveedores ON AlbaranesEntrada.NProveedor=Proveedores.NProveedor " _
                    & " LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON AlbaranesEntrada.NOperario= " & BasePrincipal & "..Operarios.NOperario " _
                    & " LEFT OUTER JOIN TiposIVA ON AlbaranesEntrada.TipoIVA=TiposIVA.NIVA " _
                    & " LEFT OUTER JOIN SeriesAlbaranesEntrada ON substring(AlbaranesEntrada.NAlbaran,1,1)=SeriesAlbaranesEntrada.Serie WHERE 1=1 " _
                    & Filtro _
                    & " ORDER BY AlbaranesEntrada.NAlbaran", dt)
        ' Fills ColorFila with an ARGB value: green for invoiced notes (NFactura set) and pink for
        ' the rest.
        For Each fila As DataRow In dt.Rows
            If ExtraeCampo(fila.Item("NFactura")) <> "" Then
                fila.Item("ColorFila") = Color.PaleGreen.ToArgb
            Else
                fila.Item("ColorFila") = Color.LightPink.ToArgb
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Applies a stock movement for everything a stored note put into its positions. The default
    ''' Restar takes that stock back, and Sumar restores it. It reads the saved lines joined to
    ''' their positions, summing quantities per line and position; an empty number does nothing.
    ''' </summary>
    Public Shared Function ExtraerStockAlbaran(ByVal NAlb As String, Optional ByVal Operacion As clsDatosArticulo.OperacionesStock = clsDatosArticulo.OperacionesStock.Restar) As Boolean
        If NAlb <> "" Then
            Dim DTDET As New DataTable
            ConsultaSQL("Select Fecha,DetalleAlbaranEntrada.NConcepto,DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida " & _
                        " ,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.CantidadMedida,ISNULL(DetalleAlbaranEntrada.NLote,'') as NLote,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo, " & _
                        " DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura,SUM(DetalleAlbaranEntradaUbicaciones.Cantidad) AS Cantidad From " & _
                        " DetalleAlbaranEntrada INNER JOIN " & _
                        " DetalleAlbaranEntradaUbicaciones ON DetalleAlbaranEntrada.NAlbaran = DetalleAlbaranEntradaUbicaciones.NAlbaran AND " & _
                        " DetalleAlbaranEntrada.NConcepto = DetalleAlbaranEntradaUbicaciones.NConcepto left outer join albaranesentrada on albaranesentrada.nalbaran=DetalleAlbaranEntrada.nalbaran " & _
                        " WHERE DetalleAlbaranEntrada.NAlbaran='" & SqlStr(NAlb) & "' " & _
                        " GROUP BY Fecha,DetalleAlbaranEntrada.NConcepto,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.CantidadMedida,ISNULL(DetalleAlbaranEntrada.NLote,''),DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura", DTDET)
            For Each Row As DataRow In DTDET.Rows
                ' Origin 2 is raw material. The article operation value is converted to the
                ' raw-material enum by its number.
                If ExtraeCampo(Row.Item("Origen"), 1, "dd/MM/yy") = 2 Then
                    clsMateriasPrimas.OperacionStock(ExtraeCampo(Row.Item("NArticulo")), ExtraeCampo(Row.Item("Color")), ExtraeCampo(Row.Item("NAlmacen")), ExtraeCampo(Row.Item("NPasillo")), ExtraeCampo(Row.Item("Hilera")), ExtraeCampo(Row.Item("Altura")), ExtraeCampo(Row.Item("Cantidad"), 0, "dd/MM/yy") * ExtraeCampo(Row.Item("CantidadMedida"), 1, "dd/MM/yy"), CType(Operacion, clsMateriasPrimas.OperacionesStock), clsMateriasPrimas.TiposDocumentos.AlbaranProveedor, NAlb, ExtraeCampo(Row.Item("NConcepto")), ExtraeCampo(Row.Item("Fecha")), CInt(NOperarioActual), True, ExtraeCampo(Row.Item("NLote")))
                Else
                    ' Articles are loaded to find out whether they are composite (Descomponer).
                    Dim DatosArticulo As New clsDatosArticulo
                    DatosArticulo.CargarDatosDesdeColumna(ExtraeCampo(Row.Item("NArticulo")), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, ExtraeCampo(Row.Item("Talla")), ExtraeCampo(Row.Item("Color")), , , , , , False)
                    ' A plain article moves Cantidad × CantidadMedida at its own size and colour.
                    If Not DatosArticulo.Descomponer Then
                        clsDatosArticulo.OperacionStock(ExtraeCampo(Row.Item("NArticulo")), ExtraeCampo(Row.Item("Talla")), ExtraeCampo(Row.Item("Color")), ExtraeCampo(Row.Item("NAlmacen")), ExtraeCampo(Row.Item("NPasillo")), ExtraeCampo(Row.Item("Hilera")), ExtraeCampo(Row.Item("Altura")), ExtraeCampo(Row.Item("Cantidad"), 0, "dd/MM/yy") * ExtraeCampo(Row.Item("CantidadMedida"), 1, "dd/MM/yy"), Operacion, clsDatosArticulo.TiposDocumentos.AlbaranProveedor, NAlb, ExtraeCampo(Row.Item("NConcepto")), ExtraeCampo(Row.Item("Fecha")), CInt(NOperarioActual), True, , ExtraeCampo(Row.Item("NLote")))
                    Else
                        'Descomponer articulo
                        Dim dt As New DataTable
                        ' A composite article moves its components instead, by quantity ×
                        ' component quantity × component measure quantity. Example: 2 at the
                        ' position, with a component used 3 per unit and a measure of 6, moves 36.
                        ConsultaSQL("SELECT CompArticulo.NArticuloC, CompArticulo.Talla, CompArticulo.Color, CompArticulo.Cantidad, MedidasArticulos.Cantidad AS CantidadMedida " & _
                                    " FROM CompArticulo INNER JOIN " & _
                                    " MedidasArticulos ON CompArticulo.NArticulo = MedidasArticulos.NArticulo AND CompArticulo.Talla = MedidasArticulos.Talla AND " & _
                                    " CompArticulo.Color = MedidasArticulos.Color AND CompArticulo.NMedida = MedidasArticulos.NMedida where CompArticulo.NArticulo='" & SqlStr(ExtraeCampo(Row.Item("NArticulo"))) & "'", dt)
                        For Each FilaComp As DataRow In dt.Rows
                            clsDatosArticulo.OperacionStock(FilaComp.Item("NArticuloC"), FilaComp.Item("Talla"), FilaComp.Item("Color"), ExtraeCampo(Row.Item("NAlmacen")), ExtraeCampo(Row.Item("NPasillo")), ExtraeCampo(Row.Item("Hilera")), ExtraeCampo(Row.Item("Altura")), ExtraeCampo(Row.Item("Cantidad"), 0, "dd/MM/yy") * FilaComp.Item("Cantidad") * FilaComp.Item("CantidadMedida"), Operacion, clsDatosArticulo.TiposDocumentos.AlbaranProveedor, NAlb, ExtraeCampo(Row.Item("NConcepto")), ExtraeCampo(Row.Item("Fecha")), CInt(NOperarioActual), True, , ExtraeCampo(Row.Item("NLote")))
                        Next
                    End If
                End If
            Next
        End If
    End Function


    ''' <summary>
    ''' Keeps the position array of a detail line consistent with its quantity. It reuses the array
    ''' when it already belongs to the same item, otherwise rebuilds it from available stock
    ''' positions or a default position. Ubicaciones is replaced or resized in place, and Nothing
    ''' means the line has no position.
    ''' </summary>
    Public Shared Sub ComprobarUbicacionesFilaDetalleAlbaran(ByRef Fila As dsAplicacion.DetalleAlbaranEntradaRow, ByRef Ubicaciones() As clsAlbaranEntrada.strUbicacionStock)
        ' Cancantidad is the line quantity. CanMovimiento is its CantidadMedida, which only
        ' decides whether stock positions are looked up.
        Dim Cancantidad As Decimal = ExtraeCampo(Fila.Cantidad, 0, "dd/MM/yy")
        Dim CanMovimiento As Decimal = ExtraeCampo(Fila.CantidadMedida, 1, "dd/MM/yy")
        Dim NArticulo As String
        ' Raw materials are matched by article and colour only; articles are also matched by size,
        ' lot and measure.
        If ExtraeCampo(Fila.Origen, clsAlbaranEntrada.TipoOrigen.Articulo, "dd/MM/yy") = clsAlbaranEntrada.TipoOrigen.MateriaPrima Then
            NArticulo = CStr(Fila.NArticulo)
            If clsMateriasPrimas.ExisteCombinacion(NArticulo, ExtraeCampo(Fila.Color, "", "dd/MM/yy")) And Not Cancantidad = 0 Then
                Dim NuevaUbicacion As Boolean = False
                If Not Ubicaciones Is Nothing Then
                    If Ubicaciones.GetLength(0) > 0 Then
                        ' Same item as the current array: keep its positions and only reconcile
                        ' the quantities.
                        If Ubicaciones(0).NArticulo = NArticulo And Ubicaciones(0).Color = ExtraeCampo(Fila.Color, "", "dd/MM/yy") Then
                            'Comprobar cantidad total
                            Dim Suma As Decimal = 0
                            For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                Suma += Ubicaciones(i).Cantidad
                            Next
                            NuevaUbicacion = False
                            ' Spreads the line quantity over the positions in order, cutting from
                            ' the front, and gives any shortfall to the first position. Example:
                            ' quantity 10 over [6, 3]: 6 is below 10, leaving 4; 3 is below 4,
                            ' leaving 1; the first becomes 7, giving [7, 3]. Quantity 5 over [6,
                            ' 3] sets the first to 5 and the rest to 0, giving [5, 0].
                            If Suma <> Cancantidad Then
                                Dim Resto As Decimal = Cancantidad
                                For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                    If Ubicaciones(i).Cantidad >= Resto Then
                                        Ubicaciones(i).Cantidad = Resto
                                        Resto = 0
                                    Else
                                        If Resto = 0 Then
                                            Ubicaciones(i).Cantidad = 0
                                        Else
                                            Resto -= Ubicaciones(i).Cantidad
                                        End If
                                    End If
                                Next
                                If Not Resto = 0 Then
                                    Ubicaciones(0).Cantidad += Resto
                                End If
                            End If
                        Else
                            NuevaUbicacion = True
                        End If
                    Else
                        NuevaUbicacion = True
                    End If
                Else
                    NuevaUbicacion = True
                End If

                ' Rebuild for a raw material: one entry per available position in the configured
                ' entry order, with the whole quantity on the first entry and 0 on the others.
                If NuevaUbicacion Then
                    Ubicaciones = Nothing
                    Dim dtubicaciones As DataTable = clsMateriasPrimas.CargarUbicacionesStockDisponible(NArticulo, , ExtraeCampo(Fila.Color, "", "dd/MM/yy"), ExtraeCampo(Fila.NLote, "", "dd/MM/yy"), , clsMateriasPrimas.TiposOrdenUbicaciones.ConfigEntradasAlmacen)
                    If dtubicaciones.Rows.Count > 0 And CanMovimiento <> 0 Then
                        For Each FilaU As DataRow In dtubicaciones.Rows
                            If Ubicaciones Is Nothing Then
                                ReDim Ubicaciones(0)
                            Else
                                ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                            End If
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = NArticulo
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = ExtraeCampo(Fila.Color, "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NLote = ExtraeCampo(Fila.NLote, "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = 1
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = ExtraeCampo(FilaU.Item("NAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = ExtraeCampo(FilaU.Item("NomAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = ExtraeCampo(FilaU.Item("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = ExtraeCampo(FilaU.Item("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = ExtraeCampo(FilaU.Item("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = Cancantidad
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(FilaU.Item("BloqueoEntradas"), False, "dd/MM/yy")
                            Cancantidad = 0
                        Next
                    Else 'Cargar Ubicación por defecto
                        ' No stock position found. With moduloAlmacen on, the line gets no
                        ' position. Otherwise the first active position, default warehouse first
                        ' (a null Defecto counts as default), receives the whole quantity.
                        If moduloAlmacen Then
                            Ubicaciones = Nothing
                        Else
                            Dim dtubicacion As New DataTable
                            ConsultaSQL("SELECT TOP 1 Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura, Alturas.BloqueoEntradas FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen WHERE Alturas.Activo='1' ORDER BY ISNULL(Almacenes.Defecto,'1') DESC,Alturas.NAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura", dtubicacion)
                            If dtubicacion.Rows.Count > 0 Then
                                ReDim Ubicaciones(0)
                                Ubicaciones(0).NArticulo = NArticulo
                                Ubicaciones(0).Talla = ExtraeCampo(Fila.Talla, "", "dd/MM/yy")
                                Ubicaciones(0).Color = ExtraeCampo(Fila.Color, "", "dd/MM/yy")
                                Ubicaciones(0).NLote = ExtraeCampo(Fila.NLote, "", "dd/MM/yy")
                                Ubicaciones(0).NMedida = ""
                                Ubicaciones(0).CantidadMedida = 1
                                Ubicaciones(0).NAlmacen = ExtraeCampo(dtubicacion.Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                                Ubicaciones(0).NomAlmacen = ExtraeCampo(dtubicacion.Rows(0).Item("NomAlmacen"), "", "dd/MM/yy")
                                Ubicaciones(0).Pasillo = ExtraeCampo(dtubicacion.Rows(0).Item("NPasillo"), 1, "dd/MM/yy")
                                Ubicaciones(0).Hilera = ExtraeCampo(dtubicacion.Rows(0).Item("Hilera"), 1, "dd/MM/yy")
                                Ubicaciones(0).Altura = ExtraeCampo(dtubicacion.Rows(0).Item("Altura"), 1, "dd/MM/yy")
                                Ubicaciones(0).Cantidad = Cancantidad
                                Ubicaciones(0).Bloqueo = ExtraeCampo(dtubicacion.Rows(0).Item("BloqueoEntradas"), False, "dd/MM/yy")
                            Else
                                Ubicaciones = Nothing
                            End If
                        End If
                    End If
                End If
            Else
                ' Unknown colour combination or zero quantity: the line gets no position.
                Ubicaciones = Nothing
            End If
        Else
            NArticulo = CStr(Fila.NArticulo)
            If clsDatosArticulo.ExisteMedida(NArticulo, ExtraeCampo(Fila.Talla, "", "dd/MM/yy"), ExtraeCampo(Fila.Color, "", "dd/MM/yy"), ExtraeCampo(Fila.NMedida, "", "dd/MM/yy")) And Not Cancantidad = 0 Then
                Dim NuevaUbicacion As Boolean = False
                If Not Ubicaciones Is Nothing Then
                    If Ubicaciones.GetLength(0) > 0 Then
                        ' An article array is reused only when article, size, colour, lot and
                        ' measure all match its first entry.
                        If Ubicaciones(0).NArticulo = NArticulo And Ubicaciones(0).Talla = ExtraeCampo(Fila.Talla, "", "dd/MM/yy") And Ubicaciones(0).Color = ExtraeCampo(Fila.Color, "", "dd/MM/yy") And Ubicaciones(0).NLote = ExtraeCampo(Fila.NLote, "", "dd/MM/yy") And Ubicaciones(0).NMedida = ExtraeCampo(Fila.NMedida, "", "dd/MM/yy") Then
                            'Comprobar cantidad total
                            Dim Suma As Decimal = 0
                            For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                Suma += Ubicaciones(i).Cantidad
                            Next
                            NuevaUbicacion = False
                            If Suma <> Cancantidad Then
                                Dim Resto As Decimal = Cancantidad
                                For i As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                    If Ubicaciones(i).Cantidad >= Resto Then
                                        Ubicaciones(i).Cantidad = Resto
                                        Resto = 0
                                    Else
                                        If Resto = 0 Then
                                            Ubicaciones(i).Cantidad = 0
                                        Else
                                            Resto -= Ubicaciones(i).Cantidad
                                        End If
                                    End If
                                Next
                                If Not Resto = 0 Then
                                    Ubicaciones(0).Cantidad += Resto
                                End If
                            End If
                        Else
                            NuevaUbicacion = True
                        End If
                    Else
                        NuevaUbicacion = True
                    End If
                Else
                    NuevaUbicacion = True
                End If

                ' Rebuild for an article: only the first available position in the configured
                ' order is taken (Exit For), with the whole quantity and the line's
                ' CantidadMedida.
                If NuevaUbicacion Then
                    Ubicaciones = Nothing
                    Dim dtubicaciones As DataTable
                    dtubicaciones = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, ExtraeCampo(Fila.Talla, "", "dd/MM/yy"), ExtraeCampo(Fila.Color, "", "dd/MM/yy"), ExtraeCampo(Fila.NLote, "", "dd/MM/yy"), , clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen)
                    If dtubicaciones.Rows.Count > 0 And Not CanMovimiento = 0 Then
                        For Each FilaU As DataRow In dtubicaciones.Rows
                            If Ubicaciones Is Nothing Then
                                ReDim Ubicaciones(0)
                            Else
                                ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                            End If
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = NArticulo
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Talla = ExtraeCampo(Fila.Talla, "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = ExtraeCampo(Fila.Color, "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NLote = ExtraeCampo(Fila.NLote, "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NMedida = ExtraeCampo(Fila.NMedida, "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = Fila.CantidadMedida
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = ExtraeCampo(FilaU.Item("NAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = ExtraeCampo(FilaU.Item("NomAlmacen"), "", "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = ExtraeCampo(FilaU.Item("NPasillo"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = ExtraeCampo(FilaU.Item("Hilera"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = ExtraeCampo(FilaU.Item("Altura"), 1, "dd/MM/yy")
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = Cancantidad
                            Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(FilaU.Item("BloqueoEntradas"), False, "dd/MM/yy")
                            Cancantidad = 0
                            Exit For
                        Next
                    Else 'Cargar Ubicación por defecto
                        ' Default position rule, the same as for raw materials.
                        If moduloAlmacen Then
                            Ubicaciones = Nothing
                        Else
                            Dim dtubicacion As New DataTable
                            ConsultaSQL("SELECT TOP 1 Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura,Alturas.BloqueoEntradas FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen WHERE Alturas.Activo='1' ORDER BY ISNULL(Almacenes.Defecto,'1') DESC,Alturas.NAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura", dtubicacion)
                            If dtubicacion.Rows.Count > 0 Then
                                ReDim Ubicaciones(0)
                                Ubicaciones(0).NArticulo = NArticulo
                                Ubicaciones(0).Talla = ExtraeCampo(Fila.Talla, "", "dd/MM/yy")
                                Ubicaciones(0).Color = ExtraeCampo(Fila.Color, "", "dd/MM/yy")
                                Ubicaciones(0).NLote = ExtraeCampo(Fila.NLote, "", "dd/MM/yy")
                                Ubicaciones(0).NMedida = ExtraeCampo(Fila.NMedida, "", "dd/MM/yy")
                                Ubicaciones(0).CantidadMedida = Fila.CantidadMedida
                                Ubicaciones(0).NAlmacen = ExtraeCampo(dtubicacion.Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                                Ubicaciones(0).NomAlmacen = ExtraeCampo(dtubicacion.Rows(0).Item("NomAlmacen"), "", "dd/MM/yy")
                                Ubicaciones(0).Pasillo = ExtraeCampo(dtubicacion.Rows(0).Item("NPasillo"), 1, "dd/MM/yy")
                                Ubicaciones(0).Hilera = ExtraeCampo(dtubicacion.Rows(0).Item("Hilera"), 1, "dd/MM/yy")
                                Ubicaciones(0).Altura = ExtraeCampo(dtubicacion.Rows(0).Item("Altura"), 1, "dd/MM/yy")
                                Ubicaciones(0).Cantidad = Cancantidad
                                Ubicaciones(0).Bloqueo = ExtraeCampo(dtubicacion.Rows(0).Item("BloqueoEntradas"), False, "dd/MM/yy")
                            Else
                                Ubicaciones = Nothing
                            End If
                        End If
                    End If
                End If
            Else
                ' Unknown measure combination or zero quantity: the line gets no position.
                Ubicaciones = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raw-material stock summed over StockUbicacionMP, narrowed by warehouse, aisle, row and level
    ''' when given; empty arguments add no filter. The code is passed through TextoNumerico first.
    ''' When no rows come back the result is 0.
    ''' </summary>
    Public Shared Function StockMateriaPrima(ByVal NMateriaPrima As String, Optional ByVal NAlmacen As String = "", Optional ByVal Pasillo As String = "", Optional ByVal Hilera As String = "", Optional ByVal Altura As String = "") As Decimal
        Dim dt As New DataTable
        ConsultaSQL("SELECT sum(StockUbicacionMP.Cantidad) as Stock FROM StockUbicacionMP LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacionMP.NAlmacen WHERE StockUbicacionMP.NMateriaPrima='" & SqlStr(TextoNumerico(NMateriaPrima)) & "'" & IIf(NAlmacen = "", "", " and StockUbicacionMP.NAlmacen='" & SqlStr(NAlmacen) & "'") & IIf(Pasillo = "", "", " and StockUbicacionMP.NPasillo='" & SqlStr(Pasillo) & "'") & IIf(Hilera = "", "", " and StockUbicacionMP.Hilera='" & SqlStr(Hilera) & "'") & IIf(Altura = "", "", " and StockUbicacionMP.Altura='" & SqlStr(Altura) & "'"), dt)
        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0).Item("Stock"), 0, "dd/MM/yy")
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Display text for an origin; any value other than MateriaPrima shows as an article. It is
    ''' declared without a return type, so it returns Object.
    ''' </summary>
    Public Shared Function NombreOrigenArticulo(ByVal Origen As Integer)
        Select Case Origen
            Case TipoOrigen.MateriaPrima
                Return "Mat. Prima"
            Case Else
                Return "Artículo"
        End Select
    End Function

    ''' <summary>
    ''' Reverse of NombreOrigenArticulo: only the exact text 'Mat. Prima' maps to raw material.
    ''' </summary>
    Public Shared Function NumeroOrigenArticulo(ByVal NombreOrigen As String)
        Select Case NombreOrigen
            Case "Mat. Prima"
                Return TipoOrigen.MateriaPrima
            Case Else
                Return TipoOrigen.Articulo
        End Select
    End Function

    ''' <summary>
    ''' VAT type number for a name, or empty when the name is unknown.
    ''' </summary>
    Public Shared Function NumeroTipoIva(ByVal NombreTipoIva As String) As String
        Dim dt As New DataTable
        ConsultaSQL("SELECT NIVA FROM TiposIVA WHERE Nombre='" & SqlStr(NombreTipoIva) & "'", dt)
        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0).Item("NIVA"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' VAT type name for a number, or empty when the number is unknown.
    ''' </summary>
    Public Shared Function NomTipoIva(ByVal NTipoIva As String) As String
        Dim dt As New DataTable
        ConsultaSQL("SELECT Nombre FROM TiposIVA WHERE NIVA='" & SqlStr(NTipoIva) & "'", dt)
        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Text to class, with unknown text falling back to Contado. The texts match the CASE in the
    ''' constructor's due-date query.
    ''' </summary>
    Public Shared Function NumeroClaseVencimiento(ByVal NombreClase As String) As ClasesVencimientos
        Select Case NombreClase
            Case "Talón"
                Return ClasesVencimientos.Talon
            Case "Pagaré"
                Return ClasesVencimientos.Pagare
            Case "Remesa"
                Return ClasesVencimientos.Remesa
            Case "Contado"
                Return ClasesVencimientos.Contado
            Case "Transferencia"
                Return ClasesVencimientos.Transferencia
            Case Else
                Return ClasesVencimientos.Contado
        End Select
    End Function

    ''' <summary>
    ''' Class to text, the inverse of NumeroClaseVencimiento; unknown values read as Contado.
    ''' </summary>
    Public Shared Function NombreClaseVencimiento(ByVal NClase As ClasesVencimientos) As String
        Select Case NClase
            Case Is = ClasesVencimientos.Talon
                Return "Talón"
            Case Is = ClasesVencimientos.Pagare
                Return "Pagaré"
            Case Is = ClasesVencimientos.Remesa
                Return "Remesa"
            Case Is = ClasesVencimientos.Contado
                Return "Contado"
            Case Is = ClasesVencimientos.Transferencia
                Return "Transferencia"
            Case Else
                Return "Contado"
        End Select
    End Function

    ''' <summary>
    ''' Numeric classes stored in VencimientosAlbaranesEntrada.Clase. The numbers match the CASE
    ''' mapping in the loading query, so they must not change.
    ''' </summary>
    Public Enum ClasesVencimientos
        Talon = 0
        Pagare = 1
        Remesa = 2
        Contado = 3
        Transferencia = 4
    End Enum

    ''' <summary>
    ''' Builds the next lot code from the parts in ConfiguracionCodificacionLotesAlbaranEntrada,
    ''' taken in Indice order. The first pass appends the fixed parts (year, note number, series,
    ''' constant) and reads the counter and letter from the highest existing lot with that prefix,
    ''' or from MaxLote. The second pass appends counter and letter after all fixed parts. With no
    ''' configuration rows the result is Nothing.
    ''' </summary>
    Public Shared Function ObtenerNuevoLote(ByVal NAlbaran As String, Optional ByVal MaxLote As String = "") As String

        Dim dtDatos As New DataTable
        Dim dtMax As New DataTable
        Dim Contador1 As String
        Dim Contador2 As String
        Dim LongContador As Integer
        Dim CodigoLote As String
        Dim FilaDatos As DataRow
        ConsultaSQL("SELECT * FROM ConfiguracionCodificacionLotesAlbaranEntrada ORDER BY Indice", dtDatos)
        If dtDatos.Rows.Count > 0 Then
            For Each FilaDatos In dtDatos.Rows
                Dim Campo As Object = ExtraeCampo(FilaDatos.Item("Campo"), "", "dd/MM/yy")
                Select Case Campo
                    ' Year: the two characters after the series in the note number. A length of 4
                    ' puts '20' before them.
                    Case 0 ' Año
                        If ExtraeCampo(FilaDatos.Item("Longitud"), "", "dd/MM/yy") = "2" Then
                            CodigoLote = CodigoLote & Mid(NAlbaran, 2, 2)
                        ElseIf ExtraeCampo(FilaDatos.Item("Longitud"), "", "dd/MM/yy") = "4" Then
                            CodigoLote = CodigoLote & "20" & Mid(NAlbaran, 2, 2)
                        End If
                    Case 1 'Numero de Albaran
                        CodigoLote = CodigoLote & NAlbaran
                    Case 2 'Serie
                        CodigoLote = CodigoLote & Mid(NAlbaran, 1, 1)
                    Case 3 'Constante
                        ' Constant: the part of the note number after the series, formatted with a
                        ' zero pattern of the configured length.
                        CodigoLote = CodigoLote & Format(Mid(NAlbaran, 2), "0".PadLeft(CInt(ExtraeCampo(FilaDatos.Item("Longitud"), "", "dd/MM/yy")), "0"))
                    Case 4 'Numeración
                        ' Counter: reads the digits right after the prefix built so far, plus any
                        ' letter already read, from the highest matching lot or from MaxLote.
                        ' Without an earlier lot it falls back to 1 before the increment below.
                        LongContador = ExtraeCampo(FilaDatos.Item("Longitud"), "", "dd/MM/yy")
                        If MaxLote = "" Then
                            ConsultaSQL("SELECT MAX(NLote) as max FROM DetalleAlbaranEntrada WHERE NLote LIKE '" & SqlStr(CodigoLote & Contador1) & "%'", dtMax)
                            If dtMax.Rows.Count > 0 Then
                                If Len(ExtraeCampo(dtMax.Rows(0).Item("max"), "", "dd/MM/yy")) >= Len(CodigoLote) Then
                                    Contador2 = Mid(ExtraeCampo(dtMax.Rows(0).Item("max"), "", "dd/MM/yy"), Len(CodigoLote & Contador1) + 1, ExtraeCampo(FilaDatos.Item("Longitud"), "", "dd/MM/yy"))
                                Else
                                    Contador2 = 1
                                End If
                            Else
                                Contador2 = 1
                            End If
                        Else
                            If Len(MaxLote) >= Len(CodigoLote) Then
                                Contador2 = Mid(MaxLote, Len(CodigoLote & Contador1) + 1, ExtraeCampo(FilaDatos.Item("Longitud"), "", "dd/MM/yy"))
                            Else
                                Contador2 = 1
                            End If
                        End If
                    ' Letter: the single character after the prefix and counter, or 'A' when there
                    ' is none.
                    Case 5 'Letra
                        If MaxLote = "" Then
                            ConsultaSQL("SELECT MAX(NLote) as max FROM DetalleAlbaranEntrada WHERE NLote LIKE '" & SqlStr(CodigoLote & Contador2) & "%'", dtMax)
                            If dtMax.Rows.Count > 0 Then
                                If Len(ExtraeCampo(dtMax.Rows(0).Item("max"), "", "dd/MM/yy")) >= Len(CodigoLote) Then
                                    Contador1 = Mid(ExtraeCampo(dtMax.Rows(0).Item("max"), "", "dd/MM/yy"), Len(CodigoLote & Contador2) + 1, 1)
                                Else
                                    Contador1 = "A"
                                End If
                            Else
                                Contador1 = "A"
                            End If
                        Else
                            If Len(MaxLote) >= Len(CodigoLote) Then
                                Contador1 = Mid(MaxLote, Len(CodigoLote & Contador2) + 1, 1)
                            Else
                                Contador1 = "A"
                            End If
                        End If
                End Select
            Next
            ' Increment: a counter of all nines for its length moves the letter forward by
            ' character code (A to B) and restarts at 1; otherwise the counter goes up by 1.
            ' Example with length 4: 0007 becomes 8, padded to 0008 below, and 9999 becomes 1 with
            ' the next letter.
            If Contador2 = "9".PadLeft(LongContador, "9") Then
                Contador1 = Chr(Asc(Contador1) + 1)
                Contador2 = 1
            Else
                Contador2 = CInt(Contador2) + 1
            End If
            For Each FilaDatos In dtDatos.Rows
                Dim Campo As Object = ExtraeCampo(FilaDatos.Item("Campo"), "", "dd/MM/yy")
                Select Case Campo
                    Case 4 'Numeración
                        ' The counter is left-padded with zeros to its configured length.
                        CodigoLote = CodigoLote & Contador2.PadLeft(ExtraeCampo(FilaDatos.Item("Longitud"), "", "dd/MM/yy"), "0")
                    Case 5 'Letra
                        CodigoLote = CodigoLote & Contador1
                End Select
            Next
        End If
        Return CodigoLote
    End Function

    ''' <summary>
    ''' One warehouse position of a detail line. Pasillo, Hilera and Altura locate it inside
    ''' NAlmacen. Cantidad is in line units, and CantidadMedida is the multiplier to stock units.
    ''' Bloqueo carries the position's BloqueoEntradas flag.
    ''' </summary>
    Public Structure strUbicacionStock
        Public NArticulo As String
        Public Talla As String
        Public Color As String
        Public NLote As String
        Public NMedida As String
        Public CantidadMedida As Decimal
        Public NAlmacen As String
        Public NomAlmacen As String
        Public Pasillo As Integer
        Public Hilera As Integer
        Public Altura As Integer
        Public Cantidad As Decimal
        Public Bloqueo As Boolean
    End Structure

#End Region

End Class
