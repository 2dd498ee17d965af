Imports System.Data.SqlClient
Imports System.Math
Imports GestionComercial.clsDatosArticulo

''' <summary>
''' Keeps one purchase order in memory: header fields, the detail lines (dtDetallePedido), the
''' payment due rows (dtVencimientos) and the per-VAT-type summary (dtIva). The second constructor
''' loads all four from the database. CalcularImportes and GenerarVencimientos recompute the derived
''' figures, and Guardar rewrites every table for the order inside one transaction.
''' </summary>
Public Class clsPedidoEntrada

    ''' <summary>
    ''' Series prefix of the order code. When an order is loaded it is taken as the first character
    ''' of NPedido, and AsignarCodigo puts it in front of the two-digit year and five-digit counter.
    ''' </summary>
    Public SeriePedido As String
    ''' <summary>
    ''' Code the order will be saved under. Guardar may replace it with a fresh code from
    ''' AsignarCodigo if another order already uses it.
    ''' </summary>
    Public NPedido As String
    ''' <summary>
    ''' Code the order currently has in the database, or empty for an order not yet saved. Guardar
    ''' deletes rows under this code before inserting under NPedido, and afterwards sets it to
    ''' NPedido so the next save overwrites the same record.
    ''' </summary>
    Public NPedidoModificando As String
    Public NPedidoProveedor As String
    Public NProveedor As String
    Public NombreProveedor As String
    Public NDivisa As String
    Public CambioDivisa As Decimal
    Public Fecha As DateTime
    Public FechaEntrega As DateTime
    Public Observaciones As String
    Public NOperario As String
    ''' <summary>
    ''' Set by the constructor together with ColorEstado from the stored state.
    ''' ActualizarCantidadesServidasPedidos rewrites the stored value from delivered quantities.
    ''' </summary>
    Public Estado As String
    Public ColorEstado As Color
    ''' <summary>
    ''' When false, CalcularImporteFila ignores line discounts and Guardar does not demand a payment
    ''' method. New orders start false, and loaded orders default to true when the column is null.
    ''' </summary>
    Private Valorado As Boolean
    Private IvaXLinea As Boolean
    ''' <summary>
    ''' Line discounts apply only when both this flag and Valorado are true.
    ''' </summary>
    Public Descuento As Boolean
    Public NTipoIva As String
    Public NombreTipoIva As String
    Public NTipoRetencion As String
    Public NombreTipoRetencion As String
    ''' <summary>
    ''' Sum of the line amounts, rounded to two decimals by CalcularTotales. BaseImponible,
    ''' ImporteIva, Total, ImporteRetencion and ImporteRecargo are also overwritten there.
    ''' </summary>
    Public Importe As Decimal
    Public DescuentoProntoPago As Decimal
    Public BaseImponible As Decimal
    Public ImporteIva As Decimal
    Public Total As Decimal
    ''' <summary>
    ''' Split across the due rows alongside Total by GenerarVencimientos.
    ''' </summary>
    Public TotalDivisa As Decimal
    Public NFormaPago As String
    Public NombreFormaPago As String
    ''' <summary>
    ''' Holds a TiposFormasPago value. 0 (Contado) gives a single cash due row, and 1 (FormaPago)
    ''' requires NFormaPago on valued orders.
    ''' </summary>
    Public TipoFormaPago As Integer
    Public ImporteRetencion As Decimal
    Public ImporteRecargo As Decimal
    Public Archivado As Boolean
    Public dtDetallePedido As dsAplicacion.DetallePedidoEntradaDataTable
    ''' <summary>
    ''' Replaced by a new table each time GenerarVencimientos gets past the supplier lookup.
    ''' </summary>
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    ''' <summary>
    ''' Compared with Total in Guardar to decide whether the due rows must be regenerated.
    ''' </summary>
    Public TotalVencimientos As Decimal
    ''' <summary>
    ''' Rebuilt from the detail lines by CalcularTotales, so any rows loaded from IvaPedidosEntrada
    ''' are discarded on the next recalculation.
    ''' </summary>
    Public dtIva As dsAplicacion.IvaDataTable
    ''' <summary>
    ''' Passed through CalcularImportes to CalcularImporteFila.
    ''' </summary>
    Public TipoCalculoDescuentoComercial As clsDatosArticulo.TiposCalculoDescuentoComercial
    ''' <summary>
    ''' Stored numeric origin of a detail line, as returned by NumeroOrigenArticulo.
    ''' </summary>
    Public Enum TipoOrigen
        Articulo = 1
        MateriaPrima = 2
    End Enum

    ''' <summary>
    ''' Ordinal values 0 to 4 match the Clase codes translated by the CASE in the constructor's
    ''' due-row query (0 Talón up to 4 Transferencia).
    ''' </summary>
    Public Enum ClasesVencimientos
        Talon
        Pagare
        Remesa
        Contado
        Transferencia
    End Enum

    ''' <summary>
    ''' Contado is 0, which is the value GenerarVencimientos tests TipoFormaPago against for cash
    ''' payment.
    ''' </summary>
    Public Enum TiposFormasPago
        Contado
        FormaPago
    End Enum

    ''' <summary>
    ''' Blank order: defaults, the first series, and a proposed next code.
    ''' </summary>
    Public Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' Starts from the same defaults as a new order and then overwrites them with the stored
    ''' header. If no header row matches CodigoPedido, the object stays a new order with an empty
    ''' NPedidoModificando.
    ''' </summary>
    Public Sub New(ByVal CodigoPedido As String)
        InicializarVariables()

        Dim dtCabecera As New DataTable
        ' The inner join with Proveedores means a header whose supplier row is missing returns
        ' nothing. Retention, payment method and VAT are outer joins, so their names may come back
        ' null.
        ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, TiposIVA.Nombre AS NombreIVA," &
                    "FormasPago.Descripcion AS FormaPago, FormasPago.CPago, " &
                    " TiposRetencion.Nombre AS NombreRetencion , " &
                    "PedidosEntrada.* " &
                    "FROM PedidosEntrada " &
                    "INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor " &
                    " LEFT OUTER JOIN " &
                    " TiposRetencion ON PedidosEntrada.TipoRetencion = TiposRetencion.NRetencion " &
                    "LEFT OUTER JOIN FormasPago ON PedidosEntrada.CPago = FormasPago.CPago" &
                    " LEFT OUTER JOIN TiposIVA ON PedidosEntrada.TipoIVA = TiposIVA.NIVA " &
                    " WHERE PedidosEntrada.NPedido='" & SqlStr(CodigoPedido) & "'", dtCabecera)

        If dtCabecera.Rows.Count > 0 Then
            Dim Fila As DataRow = dtCabecera.Rows(0)

            SeriePedido = Mid(ExtraeCampo(Fila("NPedido")), 1, 1)
            NPedido = ExtraeCampo(Fila("NPedido"))
            ' Recording the loaded code here makes Guardar replace this order instead of inserting
            ' a second one.
            NPedidoModificando = ExtraeCampo(Fila("NPedido"))
            NPedidoProveedor = ExtraeCampo(Fila("NPedidoProveedor"))
            NProveedor = ExtraeCampo(Fila("NProveedor"))
            NombreProveedor = ExtraeCampo(Fila("Proveedor"))
            Fecha = ExtraeCampo(Fila("FechaPedido"), Now.Date)
            FechaEntrega = ExtraeCampo(Fila("FechaEntrega"), Now.Date)
            Observaciones = ExtraeCampo(Fila("Observaciones"))
            Valorado = ExtraeCampo(Fila("Valorado"), True)
            IvaXLinea = ExtraeCampo(Fila("IvaXLinea"), False)
            ' Normalises the stored flag to a strict Boolean, with null treated as false.
            Archivado = IIf(ExtraeCampo(Fila("Archivado"), False) = True, True, False)

            Descuento = ExtraeCampo(Fila("Descuento"), False)
            NTipoIva = ExtraeCampo(Fila("TipoIva"))
            ' "<NINGUNO>" is shown when the header has no VAT type or it did not join.
            NombreTipoIva = ExtraeCampo(Fila("NombreIVA"), "<NINGUNO>")
            NTipoRetencion = ExtraeCampo(Fila("TipoRetencion"))
            NombreTipoRetencion = ExtraeCampo(Fila("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(Fila("Importe"), 0)
            DescuentoProntoPago = ExtraeCampo(Fila("DtoPPago"), 0)
            BaseImponible = ExtraeCampo(Fila("BaseImponible"), 0)
            ImporteIva = ExtraeCampo(Fila("ImporteIVA"), 0)
            Total = ExtraeCampo(Fila("Total"), 0)
            NFormaPago = ExtraeCampo(Fila("CPago"))
            NombreFormaPago = ExtraeCampo(Fila("FormaPago"))
            ' FPago is read as text with "0" as the fallback and turned into the TipoFormaPago
            ' number by TextoNumerico.
            TipoFormaPago = TextoNumerico(ExtraeCampo(Fila("FPago"), "0"))
            ImporteRetencion = ExtraeCampo(Fila("ImporteRetencion"), 0)
            ImporteRecargo = ExtraeCampo(Fila("ImporteRecargo"), 0)
            NOperario = ExtraeCampo(Fila("NOperario"))

            ' A stored state outside these four strings matches no case. Estado then stays at the
            ' PENDIENTE set by InicializarVariables and ColorEstado keeps its default value.
            Select Case ExtraeCampo(Fila("Estado"), "PENDIENTE")
                Case "PENDIENTE"
                    Estado = "PENDIENTE"
                    ColorEstado = System.Drawing.Color.FromArgb(247, 137, 134)     ' Rojo
                Case "SERVIDO PARC"
                    Estado = "SERVIDO PARC"
                    ColorEstado = System.Drawing.Color.FromArgb(252, 250, 148)     ' Amarillo
                Case "SERVIDO"
                    Estado = "SERVIDO"
                    ColorEstado = System.Drawing.Color.FromArgb(176, 255, 184)     ' Verde
                Case "ARCHIVADO"
                    Estado = "ARCHIVADO"
                    ColorEstado = System.Drawing.Color.FromArgb(148, 184, 250)     ' Azul
            End Select

            ' Returns both the numeric class (NClase, written back on save) and its display name.
            ' Rows are ordered by instalment number.
            ConsultaSQL("SELECT Numero,Fecha,Total,Clase as NClase,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM VencimientosPedidosEntrada WHERE NPedido='" & SqlStr(CodigoPedido) & "' ORDER BY Numero", dtVencimientos)
            ' Compute returns a null sum for an empty table, and 0 is the fallback given to
            ' ExtraeCampo for that case.
            TotalVencimientos = ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0)

            ' Loads the stored VAT breakdown for display. CalcularTotales rebuilds it from the
            ' lines before any save.
            ConsultaSQL("SELECT IvaPedidosEntrada.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva," &
                        "IvaPedidosEntrada.BaseImponible,IvaPedidosEntrada.CuotaIva,IvaPedidosEntrada.CuotaRecargo," &
                        "IvaPedidosEntrada.Total " &
                        "FROM IvaPedidosEntrada " &
                        "LEFT OUTER JOIN TiposIva ON IvaPedidosEntrada.TipoIva=TiposIva.NIva " &
                        "WHERE IvaPedidosEntrada.NPedido='" & SqlStr(CodigoPedido) & "'", dtIva)

            ' Every column is wrapped in ISNULL so the typed detail-row properties read defaults
            ' instead of nulls. Lines come back in NConcepto order.
            ConsultaSQL("SELECT isnull(DetallepedidoEntrada.nConcepto,0) as nConcepto,isnull(DetallePedidoEntrada.Origen,0) as Origen,isnull(DetallePedidoEntrada.NArticulo,0) as NArticulo, " &
                        " isnull(DetallePedidoEntrada.Referencia,'') as Referencia,isnull(DetallePedidoEntrada.CodBarras,'') as CodBarras," &
                        " isnull(DetallePedidoEntrada.CodBarras2,'') as CodBarras2,isnull(DetallePedidoEntrada.ReferenciaCliente,'') as ReferenciaCliente,isnull(DetallePedidoEntrada.CodBarrasCliente,'') as CodBarrasCliente, " &
                        " isnull(DetallePedidoEntrada.ReferenciaProveedor,'') as ReferenciaProveedor,isnull(DetallePedidoEntrada.CodBarrasProveedor,'') as CodBarrasProveedor,isnull(DetallePedidoEntrada.Concepto,'') as Concepto, " &
                        " isnull(DetallePedidoEntrada.Color,'') as Color, isnull(DetallePedidoEntrada.Talla,'') as Talla,isnull(DetallePedidoEntrada.Cantidad,0) as Cantidad,isnull(DetallePedidoEntrada.CantidadEmbarcada,0) as CantidadEmbarcada, " &
                        " isnull(DetallePedidoEntrada.CantidadServida,0) as CantidadServida,isnull(DetallePedidoEntrada.NMedida,0) as NMedida, isnull(DetallePedidoEntrada.CantidadMedida,0) as CantidadMedida,isnull(DetallePedidoEntrada.Precio,0) as Precio," &
                        "isnull(DetallePedidoEntrada.Dto,0) as Dto,isnull(DetallePedidoEntrada.Importe,0) as Importe, isnull(DetallePedidoEntrada.TipoIva,'') as NTipoIva,isnull(TiposIva.Nombre,'') as NombreTipoIva " &
                        " FROM DetallePedidoEntrada " &
                        " LEFT OUTER JOIN TiposIva ON DetallePedidoEntrada.TipoIva=TiposIva.NIva " &
                        " WHERE NPedido='" & SqlStr(CodigoPedido) & "' ORDER BY DetallepedidoEntrada.nConcepto", dtDetallePedido)
        End If
    End Sub

    ''' <summary>
    ''' Validates the supplier, the code, the operator and the payment method, then recalculates
    ''' amounts and regenerates due rows if their sum no longer matches. Inside one transaction it
    ''' deletes all rows under the old code and inserts header, due rows, lines and VAT rows under
    ''' NPedido. After the commit it refreshes delivered and preparation quantities. Returns False
    ''' with MensajeError set on any validation or database failure.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim DtProveedor As New DataTable

        Call ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & SqlStr(NProveedor) & "'", DtProveedor)

        ' The supplier code must exist in Proveedores.
        If DtProveedor.Rows.Count <= 0 Then
            MensajeError = "Debe elegir un proveedor para este pedido"
            Return False
        End If

        ' Comprobamos si ha cambiado la serie o la fecha del pedido
        ' Si ya existen pedidos con el mismo número para la misma serie
        ' y con el último año se debe reasignar el código
        If NPedidoModificando <> NPedido Then
            ' For a new order NPedidoModificando is empty, so this check always runs and the code
            ' proposed at construction is re-verified before insert.
            Dim Dt As New DataTable

            Call ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido='" & SqlStr(NPedido) & "'", Dt)

            ' AsignarCodigo uses the current SeriePedido and Fecha, so a changed series or year
            ' produces a code in that series and year.
            If Dt.Rows.Count > 0 Then
                'Nos vale si hay que generar un nuevo código solo con el número del nuevo año pq
                'el resto de los campos son iguales
                NPedido = AsignarCodigo(SeriePedido, Fecha)
            End If
        End If

        Dim Dt2 As New DataTable
        ' Validated against the Operarios table in the BasePrincipal database. NOperario is
        ' overwritten with the current operator, so the record shows who saved it last.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & SqlStr(NOperarioActual) & "'", Dt2)
        If Dt2.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If


        ' Only valued orders paid by payment method need NFormaPago. Cash orders save CPago as
        ' null.
        If Valorado = True And
           TipoFormaPago = TiposFormasPago.FormaPago And
           NFormaPago = "" Then
            MensajeError = "Debe introducir la forma de pago del pedido"
            Return False
        End If

        ' Must run before the due check below, because it sets Total.
        CalcularImportes()

        ' Due rows whose sum already equals the new Total are kept as they are, including any
        ' edited by hand. Otherwise they are rebuilt from the supplier and payment-method
        ' settings.
        If Total <> TotalVencimientos Then
            GenerarVencimientos()
        End If

        'Ejecutamos la consulta
        Dim Resultado As String
        ' Resultado holds an empty string while every statement succeeds. Each later step runs
        ' only while it is still empty, so the first error message stops the chain.
        Dim Tran As SqlTransaction


        ' Opened before the Try, and closed in both branches after it.
        Conexion.Open()
        Try
        Resultado = ""
        Call IniciaTransaccion(Conexion, Tran)

        ' The delete and insert run in the same transaction, so a failed insert leaves the
        ' previous rows in place. For a new order the deletes target the empty code.
        Resultado = EjecutaSQLTransaccion("DELETE FROM PedidosEntrada WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Tran)
        If Resultado = "" Then
            Resultado = EjecutaSQLTransaccion("DELETE FROM DetallePedidoEntrada WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Tran)
        End If
        If Resultado = "" Then
            Resultado = EjecutaSQLTransaccion("DELETE FROM VencimientosPedidosEntrada WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Tran)
        End If
        If Resultado = "" Then
            Resultado = EjecutaSQLTransaccion("DELETE FROM IvaPedidosEntrada WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Tran)
        End If

        'Si el pedido era nuevo no hay que actualizar los albaranes.
        If NPedidoModificando <> "" Then
            ' When the order was renumbered, delivery-note lines that point at the old code are
            ' moved to the new one so their link survives.
            If NPedido <> NPedidoModificando Then
                If Resultado = "" Then
                    Resultado = EjecutaSQLTransaccion("UPDATE DetalleAlbaranEntrada SET NPedido='" & SqlStr(NPedido) & "' WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Tran)
                End If
            End If
        End If
        If Resultado = "" Then
            ' Amounts go through Str, which always writes a dot as the decimal separator whatever
            ' the culture, and are quoted for the server to convert. NOperario is inserted
            ' unquoted. An empty VAT or retention code is written as NULL, as is CPago for cash
            ' payment.
            Resultado = EjecutaSQLTransaccion("INSERT INTO PedidosEntrada(NPedido,NPedidoProveedor,NProveedor,NOperario," &
                                     "FechaPedido,FechaEntrega,Estado,Observaciones,Valorado,IvaXLinea, Archivado,BaseImponible,TipoIva,ImporteIva,Total," &
                                     "CPago,FPago,Importe,Descuento,DtoPPago,TipoRetencion,ImporteRetencion,ImporteRecargo) " &
                                     "VALUES ('" & SqlStr(NPedido) & "','" & SqlStr(NPedidoProveedor) & "','" & SqlStr(NProveedor) & "'," & NOperario & ",'" & SqlFecha(Fecha) & "','" & SqlFecha(FechaEntrega) & "'," &
                                     "'" & SqlStr(Estado) & "','" & SqlStr(Observaciones) & "','" & IIf(Valorado, "1", "0") & "','" & IIf(IvaXLinea = True, "1", "0") & "','" & IIf(Archivado, "1", "0") & "','" & Str(BaseImponible) & "'," &
                                      IIf(NTipoIva = "", "null", "'" & SqlStr(NTipoIva) & "'") & ",'" & Str(ImporteIva) & "','" & Str(Total) & "'," &
                                      "" & IIf(TipoFormaPago = TiposFormasPago.FormaPago, "'" & SqlStr(NFormaPago) & "'", "null") & ",'" & TipoFormaPago & "','" & Str(Importe) & "','" & IIf(Descuento, "1", "0") & "','" & Str(DescuentoProntoPago) & "'," &
                                      IIf(NTipoRetencion = "", "null", "'" & SqlStr(NTipoRetencion) & "'") & ",'" & Str(ImporteRetencion) & "','" & Str(ImporteRecargo) & "')", Tran)
        End If
        If Resultado = "" Then
            ' One insert per due row, with the numeric class stored as NClase. The loop stops at
            ' the first failed statement.
            For Each Fila As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                If Resultado = "" Then
                    Resultado = EjecutaSQLTransaccion("INSERT INTO VencimientosPedidosEntrada (NPedido,Numero,Fecha,Clase,Total)" &
                                             " VALUES ('" & SqlStr(NPedido) & "','" & Fila.Numero & "','" & SqlFecha(Fila.Fecha, True) & "','" & Fila.NClase & "','" & Str(Fila.Total) & "')", Tran)
                End If

                If Resultado <> "" Then
                    Exit For
                End If
            Next
        End If
        If Resultado = "" Then
            ' Zero quantities, served and shipped quantities and a zero amount are stored as NULL,
            ' while zero Precio and Dto are stored as '0'. Empty Color and Talla become NULL,
            ' which the ISNULL-based matching elsewhere treats as ''.
            For Each Fila As dsAplicacion.DetallePedidoEntradaRow In dtDetallePedido.Rows
                If Resultado = "" Then
                    Resultado = EjecutaSQLTransaccion("INSERT INTO DetallePedidoEntrada " &
                                                      "(NPedido,NConcepto,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente, " &
                                                      " ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,Cantidad,CantidadServida," &
                                                      "NMedida,CantidadMedida,Precio,Dto,TipoIva,Importe,CantidadEmbarcada) " &
                                                      "VALUES ('" & SqlStr(NPedido) & "','" & Fila.NConcepto & "','" & SqlStr(Fila.Referencia) & "','" & SqlStr(Fila.CodBarras) & "','" & SqlStr(Fila.CodBarras2) & "','" & SqlStr(Fila.ReferenciaCliente) & "','" & SqlStr(Fila.CodBarrasCliente) & "'," &
                                                      "'" & SqlStr(Fila.ReferenciaProveedor) & "','" & SqlStr(Fila.CodBarrasProveedor) & "','" & Fila.NArticulo & "','" & SqlStr(Fila.Concepto) & "'," & IIf(Fila.Color = "", "null", "'" & SqlStr(Fila.Color) & "'") & "," & IIf(Fila.Talla = "", "null", "'" & SqlStr(Fila.Talla) & "'") & "," &
                                                      "" & IIf(Fila.Cantidad = 0, "null", "'" & Str(Fila.Cantidad) & "'") & "," & IIf(Fila.CantidadServida = 0, "null", "'" & Str(Fila.CantidadServida) & "'") & ",'" & SqlStr(Fila.NMedida) & "','" & Str(Fila.CantidadMedida) & "'," & IIf(Fila.Precio = 0, "'0'", "'" & Str(Fila.Precio) & "'") & "," & IIf(Fila.Dto = 0, "'0'", "'" & Str(Fila.Dto) & "'") & ",'" & SqlStr(Fila.NTipoIva) & "'," & IIf(Fila.Importe = 0, "null", "'" & Str(Fila.Importe) & "'") & "," &
                                                      "" & IIf(Fila.CantidadEmbarcada = 0, "null", "'" & Str(Fila.CantidadEmbarcada) & "'") & ")", Tran)
                End If

                If Resultado <> "" Then
                    Exit For
                End If
            Next
        End If
        If Resultado = "" Then
            ' This loop has no Exit For. The Resultado guard skips the remaining inserts after a
            ' failure.
            For Each Fila As dsAplicacion.IvaRow In dtIva.Rows
                If Resultado = "" Then
                    Resultado = EjecutaSQLTransaccion("INSERT INTO IvaPedidosEntrada (NPedido,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total)" &
                                                      " VALUES ('" & SqlStr(NPedido) & "','" & SqlStr(Fila.NTipoIva) & "','" & Str(Fila.BaseImponible) & "','" & Str(Fila.CuotaIva) & "','" & Str(Fila.CuotaRecargo) & "','" & Str(Fila.Total) & "')", Tran)
                End If
            Next
        End If

        Catch ex As Exception
            ' Any exception raised by the statements is turned into the error text, so it follows
            ' the same no-commit path as a failed statement.
            Resultado = ex.Message
        End Try

        If Resultado = "" Then
            ' Nothing is committed unless every delete, update and insert returned an empty
            ' result.
            Tran.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            MensajeError = "Error creando el pedido. No se ha realizado ningún cambio en la base de datos" & vbNewLine & "Detalle del error: " & Resultado
            Return False
        End If

        ' Si el pedido se ha generado sin errores, entonces se actualizan las cantidades servidas
        If Resultado = "" Then
            ' Runs after the commit and outside the transaction. It recalculates delivered
            ' quantities and state for this code, then preparation quantities, through the other
            ' two classes.
            Dim DtPedidos As New dsAplicacion.PedidosDataTable
            DtPedidos.AddPedidosRow(NPedido)
            clsAlbaranEntrada.ActualizarCantidadesServidasPedidos(DtPedidos)
            clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(DtPedidos)
            ' From now on this object refers to the saved record, so a second Guardar replaces it
            ' instead of duplicating it.
            NPedidoModificando = NPedido

            Return True
        Else
        End If
    End Function

    ''' <summary>
    ''' Rebuilds dtVencimientos from FechaEntrega, the supplier's payment days and excluded month,
    ''' and the payment method's Tipo (number of instalments mode), Dias (day offsets) and Clase.
    ''' Any due date that lands in MesNoPago is pushed forward one month.
    ''' </summary>
    Public Sub GenerarVencimientos()
        Dim DtProveedor As New DataTable, FechaBase As DateTime = FechaEntrega

        Call ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & SqlStr(NProveedor) & "'", DtProveedor)

        Dim DiaPago1, DiaPago2, DiaPago3, MesNoPago As Integer

        ' Without a matching supplier the method returns before clearing dtVencimientos, so the
        ' previous rows remain.
        If DtProveedor.Rows.Count > 0 Then
            DiaPago1 = ExtraeCampo(DtProveedor.Rows(0).Item("DiaPago1"), 0)
            DiaPago2 = ExtraeCampo(DtProveedor.Rows(0).Item("DiaPago2"), 0)
            DiaPago3 = ExtraeCampo(DtProveedor.Rows(0).Item("DiaPago3"), 0)
            MesNoPago = ExtraeCampo(DtProveedor.Rows(0).Item("mesNoPago"), 0)
        Else
            Exit Sub
        End If

        '******************************************************************************************************
        'Calculamos el vencimiento o los vencimientos con los datos
        '******************************************************************************************************
        Dim DtFormasPago As New DataTable, Fila As DataRow
        Dim Dias As String, NumVencimientos As Integer, Clase As ClasesVencimientos, Nombre As String

        ' Cleared here. If no payment method is found and the order is not cash, it stays empty
        ' and TotalVencimientos is not recalculated.
        dtVencimientos = New dsAplicacion.VencimientosDataTable

        ConsultaSQL("SELECT Tipo, Dias,Clase as NClase FROM FormasPago " &
                    " WHERE CPago = '" & SqlStr(NFormaPago) & "' ", DtFormasPago)

        If DtFormasPago.Rows.Count > 0 Or TipoFormaPago = 0 Then
            If DtFormasPago.Rows.Count > 0 Then
                Fila = DtFormasPago.Rows(0)
                NumVencimientos = ExtraeCampo(Fila("Tipo"), 0)
                Dias = ExtraeCampo(Fila("Dias"), "")
                Clase = ExtraeCampo(Fila("NClase"), ClasesVencimientos.Contado)
                Nombre = clsAlbaranEntrada.NombreClaseVencimiento(Clase)
            End If

            ' Cash payment gives a single row for the full Total on the delivery date, class 3
            ' (Contado), whatever the payment method says.
            If TipoFormaPago = 0 Then
                dtVencimientos.AddVencimientosRow(1, FechaBase, Total, clsAlbaranEntrada.NombreClaseVencimiento(clsAlbaranEntrada.ClasesVencimientos.Contado), 3, TotalDivisa, "")
            Else
                ' Tipo 0 gives one due row on the delivery date. Tipo 1 gives one row after Dias
                ' days. Tipo 2 gives one row per comma-separated offset in Dias.
                Select Case NumVencimientos
                    Case 0
                        If FechaBase.Month = MesNoPago Then
                            FechaBase = FechaBase.AddMonths(1)
                        End If

                        dtVencimientos.AddVencimientosRow(1, FechaBase.Date, Total, Nombre, Clase, TotalDivisa, "")
                    Case 1
                        ' With no fixed payment days the due date is simply the delivery date plus
                        ' Dias, then moved out of MesNoPago if needed.
                        If DiaPago1 = 0 Then
                            Dim FechaPago As DateTime
                            FechaPago = FechaBase.AddDays(CInt(TextoNumerico(Dias)))

                            If FechaPago.Month = MesNoPago Then
                                FechaPago = FechaPago.AddMonths(1)
                            End If

                            dtVencimientos.AddVencimientosRow(1, FechaPago.Date, Total, Nombre, Clase, TotalDivisa, "")
                        Else
                            ' The date is moved to the first fixed payment day on or after it. For
                            ' example, with DiaPago1=10 and DiaPago2=25, a date on the 12th
                            ' becomes the 25th of the same month. A date on the 28th with
                            ' DiaPago3=0 falls to the last branch and becomes the 10th of the next
                            ' month. A zero DiaPago2 or DiaPago3 never matches because no day is 0
                            ' or less.
                            FechaBase = FechaBase.AddDays(CInt(TextoNumerico(Dias)))

                            If FechaBase.Day <= CInt(TextoNumerico(DiaPago1)) Then
                                ' Skips months too short for the payment day. With DiaPago1=31, a
                                ' 30-day month is passed over until a month with 31 days.
                                Do Until DateTime.DaysInMonth(FechaBase.Year, FechaBase.Month) >= DiaPago1
                                    FechaBase = FechaBase.AddMonths(1)
                                Loop

                                ' The date is rebuilt from a day/month/year string that VB
                                ' converts implicitly using the current culture, so it relies on a
                                ' culture that reads the day first.
                                FechaBase = DiaPago1 & "/" & FechaBase.Month & "/" & FechaBase.Year
                            ElseIf FechaBase.Day <= CInt(TextoNumerico(DiaPago2)) Then
                                Do Until DateTime.DaysInMonth(FechaBase.Year, FechaBase.Month) >= DiaPago2
                                    FechaBase = FechaBase.AddMonths(1)
                                Loop

                                FechaBase = DiaPago2 & "/" & FechaBase.Month & "/" & FechaBase.Year
                            ElseIf FechaBase.Day <= CInt(TextoNumerico(DiaPago3)) Then
                                Do Until DateTime.DaysInMonth(FechaBase.Year, FechaBase.Month) >= DiaPago3
                                    FechaBase = FechaBase.AddMonths(1)
                                Loop

                                FechaBase = DiaPago3 & "/" & FechaBase.Month & "/" & FechaBase.Year
                            Else
                                FechaBase = FechaBase.AddMonths(1)

                                Do Until DateTime.DaysInMonth(FechaBase.Year, FechaBase.Month) >= DiaPago1
                                    FechaBase = FechaBase.AddMonths(1)
                                Loop

                                FechaBase = DiaPago1 & "/" & FechaBase.Month & "/" & FechaBase.Year
                            End If

                            If FechaBase.Month = MesNoPago Then
                                FechaBase = FechaBase.AddMonths(1)
                            End If

                            dtVencimientos.AddVencimientosRow(1, FechaBase.Date, Total, Nombre, Clase, TotalDivisa, "")
                        End If
                    ' Dias holds offsets such as "30,60,90". The first loop counts them and the
                    ' second parses and books each one.
                    Case 2
                        If DiaPago1 = 0 Then
                            Dim Indice As Integer = 1, Posicion As Integer = 0, Contador As Integer = 0, ImporteTotal As Decimal = 0, TotalDiv As Decimal = 0, FechaPago As DateTime

                            'Calcula el nº de vencimientos
                            For i As Integer = 1 To Len(Dias)
                                ' Indice ends as the number of commas plus one. For "30,60,90" it
                                ' is 3.
                                If Mid(Dias, i, 1) = "," Then
                                    Indice = Indice + 1
                                End If
                            Next

                            ' Digits are gathered by string concatenation and converted back to
                            ' Integer. For "30,60", Posicion goes 0&"3"=3, then 3&"0"=30, and at
                            ' the comma the due date is FechaBase+30 days. The final character has
                            ' no trailing comma, so it is appended before the date is computed.
                            For i As Integer = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Or Len(Dias) = i Then
                                    If Len(Dias) = i Then
                                        Posicion = Posicion & CInt(Mid(Dias, i, 1))
                                    End If

                                    FechaPago = FechaBase.AddDays(Posicion)

                                    ' The last instalment takes Total minus the rows already
                                    ' added, so the rounding remainder lands there. With Total 100
                                    ' and three offsets, the rows are 33.33, 33.33 and
                                    ' 34.34-less-one-cent, that is 33.34.
                                    If Contador >= Indice - 1 Then
                                        ImporteTotal = Total
                                        TotalDiv = TotalDivisa

                                        For Each FilaVenc As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                                            ImporteTotal = ImporteTotal - FilaVenc.Total
                                            TotalDiv = TotalDiv - FilaVenc.TotalDivisa
                                        Next
                                    End If

                                    If Contador < Indice - 1 Then
                                        If FechaPago.Month = MesNoPago Then
                                            FechaPago = FechaPago.AddMonths(1)
                                        End If

                                        dtVencimientos.AddVencimientosRow(Contador + 1, FechaPago.Date, Round(Total / Indice, 2), Nombre, Clase, Round(TotalDivisa / Indice, 2), "")
                                    Else
                                        If FechaPago.Month = MesNoPago Then
                                            FechaPago = FechaPago.AddMonths(1)
                                        End If

                                        dtVencimientos.AddVencimientosRow(Contador + 1, FechaPago.Date, ImporteTotal, Nombre, Clase, TotalDiv, "")
                                    End If

                                    'Reiniciamos las variables
                                    Posicion = 0
                                    ' Posicion is reset and the instalment counter advances after
                                    ' each booked offset.
                                    Contador = Contador + 1
                                Else
                                    Posicion = Posicion & CInt(Mid(Dias, i, 1))
                                End If
                            Next
                        Else
                            ' Same parsing and splitting as the branch above, but each offset date
                            ' is then snapped to a fixed payment day exactly as in the single-due
                            ' case.
                            Dim Indice As Integer = 1, Posicion As Integer = 0, Contador As Integer = 0, ImporteTotal As Decimal = 0, TotalDiv As Decimal = 0, FechaPago As DateTime

                            'Calcula el nº de vencimientos
                            For i As Integer = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Then
                                    Indice = Indice + 1
                                End If
                            Next

                            For i As Integer = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Or Len(Dias) = i Then
                                    If Len(Dias) = i Then
                                        Posicion = Posicion & CInt(Mid(Dias, i, 1))
                                    End If

                                    FechaPago = FechaBase.AddDays(Posicion)

                                    If FechaPago.Day <= DiaPago1 Then
                                        Do Until DateTime.DaysInMonth(FechaPago.Year, FechaPago.Month) >= DiaPago1
                                            FechaPago = FechaPago.AddMonths(1)
                                        Loop

                                        FechaPago = DiaPago1 & "/" & FechaPago.Month & "/" & FechaPago.Year
                                    ElseIf FechaPago.Day <= DiaPago2 Then
                                        Do Until DateTime.DaysInMonth(FechaPago.Year, FechaPago.Month) >= DiaPago2
                                            FechaPago = FechaPago.AddMonths(1)
                                        Loop

                                        FechaPago = DiaPago2 & "/" & FechaPago.Month & "/" & FechaPago.Year
                                    ElseIf FechaPago.Day <= DiaPago3 Then
                                        Do Until DateTime.DaysInMonth(FechaPago.Year, FechaPago.Month) >= DiaPago3
                                            FechaPago = FechaPago.AddMonths(1)
                                        Loop

                                        FechaPago = DiaPago3 & "/" & FechaPago.Month & "/" & FechaPago.Year
                                    Else
                                        FechaPago = FechaPago.AddMonths(1)

                                        Do Until DateTime.DaysInMonth(FechaPago.Year, FechaPago.Month) >= DiaPago1
                                            FechaPago = FechaPago.AddMonths(1)
                                        Loop

                                        FechaPago = DiaPago1 & "/" & FechaPago.Month & "/" & FechaPago.Year
                                    End If

                                    ' The remainder for the last instalment is computed exactly as
                                    ' in the branch without payment days.
                                    If Contador >= Indice - 1 Then
                                        ImporteTotal = Total
                                        TotalDiv = TotalDivisa

                                        For Each FilaVenc As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                                            ImporteTotal = ImporteTotal - FilaVenc.Total
                                            TotalDiv = TotalDiv - FilaVenc.TotalDivisa
                                        Next
                                    End If

                                    If Contador < Indice - 1 Then
                                        If FechaPago.Month = MesNoPago Then
                                            FechaPago = FechaPago.AddMonths(1)
                                        End If

                                        dtVencimientos.AddVencimientosRow(Contador + 1, FechaPago.Date, Round(Total / Indice, 2), Nombre, Clase, Round(TotalDivisa / Indice, 2), "")
                                    Else
                                        If FechaPago.Month = MesNoPago Then
                                            FechaPago = FechaPago.AddMonths(1)
                                        End If

                                        dtVencimientos.AddVencimientosRow(Contador + 1, FechaPago.Date, ImporteTotal, Nombre, Clase, TotalDiv, "")
                                    End If

                                    'Reiniciamos las variables
                                    Posicion = 0
                                    Contador = Contador + 1
                                Else
                                    Posicion = Posicion & CInt(Mid(Dias, i, 1))
                                End If
                            Next
                        End If
                End Select
            End If
            ' Keeps TotalVencimientos in step with the rebuilt rows, so Guardar's next Total
            ' comparison sees them as matching.
            CalcularTotalVencimientos()
        End If
    End Sub

    ''' <summary>
    ''' Sums the due rows rounded half away from zero to two decimals. An empty table gives 0.
    ''' </summary>
    Public Sub CalcularTotalVencimientos()
        If dtVencimientos.Rows.Count > 0 Then
            TotalVencimientos = Math.Round(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0), 2, MidpointRounding.AwayFromZero)
        Else
            TotalVencimientos = 0
        End If
    End Sub

    ''' <summary>
    ''' Line amounts must be refreshed first, because CalcularTotales only sums the stored Importe
    ''' of each line.
    ''' </summary>
    Public Sub CalcularImportes()
        For Each TemRow As dsAplicacion.DetallePedidoEntradaRow In dtDetallePedido.Rows
            Call CalcularImporteFila(TemRow, Valorado, Descuento, TipoCalculoDescuentoComercial)
        Next

        CalcularTotales()
    End Sub

    ''' <summary>
    ''' Next code in the form series + two-digit year + five-digit counter. The maximum existing
    ''' code with that prefix is found, and characters 4 to 8 are taken as the counter, which
    ''' assumes a one-character series. For series "A" and a highest code ending in 00041, the
    ''' result ends in 00042. With no match the counter is 00001. MAX always returns one row, so
    ''' Rows(0) exists.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal FechaPedido As DateTime) As String
        Dim Dt As New DataTable

        Call ConsultaSQL("SELECT MAX(NPedido) as Maximo " & _
                         "FROM PedidosEntrada " & _
                         "WHERE NPedido LIKE '" & SqlStr(Serie) & FechaPedido.ToString("yy") & "%'", Dt)

        If ExtraeCampo(Dt.Rows(0).Item(0)) = "" Then
            Return Serie & FechaPedido.ToString("yy") & "00001"
        Else
            Return Serie & FechaPedido.ToString("yy") & Format(Mid(ExtraeCampo(Dt.Rows(0).Item(0)), 4, 5) + 1, "00000")
        End If
    End Function

    ''' <summary>
    ''' Importe = Precio × Cantidad × (1 − Dto/100), left unrounded. For example, price 10, quantity
    ''' 3 and discount 10 give 30 − 3 = 27. The discount counts only when both Valorado and
    ''' Descuento are true, and a zero quantity or price forces 0.
    ''' </summary>
    Public Shared Sub CalcularImporteFila(ByRef Row As dsAplicacion.DetallePedidoEntradaRow, _
                                          ByVal Valorado As Boolean, ByVal Descuento As Boolean, ByVal TipoCalculoDescuento As TiposCalculoDescuentoComercial)
        Dim Dto As Decimal = IIf(Valorado And Descuento, Row.Dto, 0)

        If Row.Cantidad = 0 Or _
           Row.Precio = 0 Then
            Row.Importe = 0
        Else
            Row.Importe = (Row.Precio * (Row.Cantidad)) - ((Row.Precio * (Row.Cantidad) * Dto) / 100)
        End If
    End Sub

    ''' <summary>
    ''' Sums the line amounts and groups the non-zero ones by VAT type into a fresh dtIva. Each
    ''' group gets the prompt-payment discount and its VAT and surcharge at the rates from TiposIva.
    ''' The header totals and retention are then derived from those groups.
    ''' </summary>
    Private Sub CalcularTotales()
        Dim Dt As New DataTable

        Importe = 0
        dtIva = New dsAplicacion.IvaDataTable

        Dim DvIva As New DataView(dtIva)
        For Each FilaDetalle As dsAplicacion.DetallePedidoEntradaRow In dtDetallePedido.Rows
            Importe += FilaDetalle.Importe

            ' Lines with no VAT type take the header's type and name, and this change is written
            ' into the detail rows themselves.
            If FilaDetalle.NTipoIva = "" Then
                FilaDetalle.NTipoIva = NTipoIva
                FilaDetalle.NombreTipoIva = NombreTipoIva
            End If

            ' Zero-amount lines add nothing to Importe and create no VAT group.
            If FilaDetalle.Importe <> 0 Then
                DvIva.RowFilter = "NTipoIva='" & FilaDetalle.NTipoIva & "'"

                If DvIva.Count > 0 Then
                    'Ya hay una fila del mismo tipo de iva
                    DvIva(0)("BaseImponible") = ExtraeCampo(DvIva(0)("BaseImponible"), 0) + FilaDetalle.Importe
                Else
                    'No existe una, la creamos
                    dtIva.AddIvaRow(FilaDetalle.NTipoIva, "", FilaDetalle.Importe, 0, 0, 0)
                End If
            End If
        Next

        Dim SumaIva As Decimal = 0, SumaRecargo As Decimal = 0, DtTiposIva As New DataTable
        Dim ValorIva, ValorRecargo As Decimal


        For Each TemIva As dsAplicacion.IvaRow In dtIva.Rows
            ' The prompt-payment discount is applied per group and rounded. For example, a base of
            ' 200 with DtoPPago 2 becomes 196.00.
            TemIva.BaseImponible = Math.Round(TemIva.BaseImponible - (TemIva.BaseImponible * DescuentoProntoPago / 100), 2, MidpointRounding.AwayFromZero)

            ' A VAT type missing from TiposIva leaves its group with zero quotas, a zero Total and
            ' an empty name, and it adds nothing to the sums.
            Call ConsultaSQL("SELECT NIva,Nombre,Valor,valorRecargo FROM TiposIva WHERE NIva='" & SqlStr(TemIva.NTipoIva) & "'", DtTiposIva)

            If DtTiposIva.Rows.Count > 0 Then
                ValorIva = ExtraeCampo(DtTiposIva.Rows(0).Item("Valor"), 0)
                ValorRecargo = ExtraeCampo(DtTiposIva.Rows(0).Item("ValorRecargo"), 0)


                TemIva.NombreTipoIva = ExtraeCampo(DtTiposIva.Rows(0).Item("Nombre"), "")
                ' Each quota is rounded separately. A base of 196.00 at a 21 rate gives 41.16.
                TemIva.CuotaIva = Math.Round(TemIva.BaseImponible * (ValorIva / 100), 2, MidpointRounding.AwayFromZero)
                TemIva.CuotaRecargo = Math.Round(TemIva.BaseImponible * (ValorRecargo / 100), 2, MidpointRounding.AwayFromZero)
                TemIva.Total = Math.Round(TemIva.BaseImponible + TemIva.CuotaIva + TemIva.CuotaRecargo, 2, MidpointRounding.AwayFromZero)
                ' The same rounded figures as CuotaIva and CuotaRecargo, so ImporteIva always
                ' equals the sum of the group quotas.
                SumaIva = SumaIva + Math.Round(TemIva.BaseImponible * (ValorIva / 100), 2, MidpointRounding.AwayFromZero)
                SumaRecargo = SumaRecargo + Math.Round(TemIva.BaseImponible * (ValorRecargo / 100), 2, MidpointRounding.AwayFromZero)
            End If
        Next

        ImporteIva = SumaIva
        ImporteRecargo = SumaRecargo

        'Calculamos los nuevos importes
        Importe = Math.Round(Importe, 2, MidpointRounding.AwayFromZero)
        ' The header base discounts the rounded overall sum, so it can differ by a cent or so from
        ' the sum of the per-group bases, which were rounded one by one.
        BaseImponible = Math.Round(Importe - (Importe * DescuentoProntoPago / 100), 2, MidpointRounding.AwayFromZero)

        Dt = New DataTable
        Dim NValor As Decimal

        ' The retention rate is looked up by name, not by NTipoRetencion. No match means a zero
        ' rate.
        Call ConsultaSQL("SELECT Valor FROM TiposRetencion WHERE Nombre='" & SqlStr(NombreTipoRetencion) & "'", Dt)

        If Dt.Rows.Count > 0 Then
            NValor = ExtraeCampo(Dt.Rows(0).Item("Valor"), 0)
        Else
            NValor = 0
        End If

        ' For example, a base of 196.00 with a 15 retention rate gives 29.40 retention. Total is
        ' then 196.00 + ImporteIva + ImporteRecargo − 29.40.
        ImporteRetencion = Math.Round(NValor * BaseImponible / 100, 2, MidpointRounding.AwayFromZero)
        Total = Math.Round(BaseImponible + ImporteIva + ImporteRecargo - ImporteRetencion, 2, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Builds a quoted IN list from the non-empty order codes. The first UPDATE sets each line's
    ''' CantidadServida to the sum of delivery-note quantities matching order, origin, article,
    ''' size, colour and measure, with nulls compared as ''. A line with no matching delivery gets
    ''' NULL. The second UPDATE sets each order's state from its pending quantities.
    ''' </summary>
    Public Shared Sub ActualizarCantidadesServidasPedidos(ByVal dtPedidos As DataTable)
        ' Actualiza las cantidades servidas de los artículos de los pedidos pasados por parámetros
        Dim Pedidos As String = "", Primero As Boolean = True
        If dtPedidos.Rows.Count > 0 Then
            For Each FilaPedido As DataRow In dtPedidos.Rows
                If ExtraeCampo(FilaPedido.Item("NPedido")) <> "" Then
                    If Primero = True Then
                        Primero = False
                        Pedidos = Pedidos & "'" & SqlStr(ExtraeCampo(FilaPedido.Item("NPedido"))) & "'"
                    Else
                        Pedidos = Pedidos & ",'" & SqlStr(ExtraeCampo(FilaPedido.Item("NPedido"))) & "'"
                    End If
                End If
            Next

            If Pedidos <> "" Then
                Dim StrSql As String
                StrSql = "UPDATE DetallePedidoEntrada SET CantidadServida=(SELECT CantidadServida FROM " & _
                            "(SELECT DetallePedidoEntrada.NPedido,DetallePedidoEntrada.Origen,DetallePedidoEntrada.NArticulo," & _
                            "ISNULL(DetallePedidoEntrada.Talla,'') as Talla,ISNULL(DetallePedidoEntrada.Color,'') as Color,ISNULL(DetallePedidoEntrada.NMedida,'') as NMedida," & _
                            "T1.CantidadServida " & _
                            "FROM DetallePedidoEntrada INNER JOIN (SELECT SUM(DetalleAlbaranEntrada.Cantidad) as CantidadServida,DetalleAlbaranEntrada.NPedido," & _
                            "DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,'') as Talla,ISNULL(DetalleAlbaranEntrada.Color,'') as Color," & _
                            "ISNULL(DetalleAlbaranEntrada.NMedida,'') as NMedida FROM DetalleAlbaranEntrada " & _
                            "GROUP BY DetalleAlbaranEntrada.NPedido,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,''),ISNULL(DetalleAlbaranEntrada.Color,''),ISNULL(DetalleAlbaranEntrada.NMedida,'')) as T1 " & _
                            "ON DetallePedidoEntrada.NPedido=T1.NPedido and DetallePedidoEntrada.Origen=T1.Origen and DetallePedidoEntrada.NArticulo=T1.NArticulo and ISNULL(DetallePedidoEntrada.Talla,'')=T1.Talla  and ISNULL(DetallePedidoEntrada.Color,'')=T1.Color and ISNULL(DetallePedidoEntrada.NMedida,'')=T1.NMedida " & _
                            "WHERE T1.NPedido IN(" & Pedidos & ") ) as T2 " & _
                            "WHERE T2.NPedido=DetallePedidoEntrada.NPedido AND T2.Origen=DetallePedidoEntrada.Origen AND T2.NArticulo=DetallePedidoEntrada.NArticulo AND T2.Talla=ISNULL(DetallePedidoEntrada.Talla,'') " & _
                            "AND T2.Color=ISNULL(DetallePedidoEntrada.Color,'') AND T2.NMedida=ISNULL(DetallePedidoEntrada.NMedida,'')) WHERE DetallePedidoEntrada.NPedido IN(" & Pedidos & ")"
                EjecutaSQL(StrSql, True)

                ' Pending quantity per line is clamped at 0, so over-delivery does not offset
                ' other lines. Pending 0 gives SERVIDO, pending at or above the ordered total
                ' gives PENDIENTE, and anything else gives SERVIDO PARC. An order with no matching
                ' delivery lines gets NULL, which CargarTablaPedidos shows as PENDIENTE.
                StrSql = "UPDATE PedidosEntrada SET Estado=(SELECT CASE WHEN CantidadPendiente=0 THEN 'SERVIDO' WHEN CantidadPendiente >=CantidadTotal THEN 'PENDIENTE' ELSE 'SERVIDO PARC' END as Estado FROM " & _
                            "(SELECT DetallePedidoEntrada.NPedido, SUM(DetallePedidoEntrada.Cantidad) AS CantidadTotal, " & _
                            "SUM(CASE WHEN (DetallePedidoEntrada.Cantidad - T1.CantidadServida) < 0 THEN 0 ELSE (DetallePedidoEntrada.Cantidad - T1.CantidadServida) END) as CantidadPendiente FROM DetallePedidoEntrada " & _
                            "INNER JOIN (SELECT SUM(DetalleAlbaranEntrada.Cantidad) as CantidadServida,DetalleAlbaranEntrada.NPedido," & _
                            "DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,'') as Talla,ISNULL(DetalleAlbaranEntrada.Color,'') as Color," & _
                            "ISNULL(DetalleAlbaranEntrada.NMedida,'') as NMedida FROM DetalleAlbaranEntrada " & _
                            "GROUP BY DetalleAlbaranEntrada.NPedido,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,ISNULL(DetalleAlbaranEntrada.Talla,''),ISNULL(DetalleAlbaranEntrada.Color,''),ISNULL(DetalleAlbaranEntrada.NMedida,'')) as T1 " & _
                            "ON DetallePedidoEntrada.NPedido=T1.NPedido AND DetallePedidoEntrada.Origen=T1.Origen AND DetallePedidoEntrada.NArticulo=T1.NArticulo" & _
                            " AND ISNULL(DetallePedidoEntrada.Talla,'')=T1.Talla AND ISNULL(DetallePedidoEntrada.Color,'')=T1.Color AND ISNULL(DetallePedidoEntrada.NMedida,'')=T1.NMedida " & _
                            "WHERE T1.NPedido IN(" & Pedidos & ") GROUP BY DetallePedidoEntrada.NPedido) AS T2 WHERE T2.NPedido=PedidosEntrada.NPedido) WHERE PedidosEntrada.NPedido IN(" & Pedidos & ")"
                EjecutaSQL(StrSql, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Defaults for a new order. The global current operator and default per-line VAT setting are
    ''' used, along with the VAT type and retention flagged Predefinido='1' (empty if none), and
    ''' empty detail, due and VAT tables.
    ''' </summary>
    Private Sub InicializarVariables()
        Dim DtSerie As DataTable = CargarTablaSeries()

        ' CargarTablaSeries always returns at least one row, so Rows(0) exists.
        SeriePedido = ExtraeCampo(DtSerie.Rows(0).Item("Serie"), "A")
        ' A code is proposed immediately, but Guardar re-checks it because another order may take
        ' it before saving.
        NPedido = AsignarCodigo(SeriePedido, Now)
        NPedidoModificando = ""
        NProveedor = ""
        NombreProveedor = ""
        Fecha = Now
        FechaEntrega = Now
        Observaciones = ""
        NPedidoProveedor = ""
        NOperario = NOperarioActual
        Valorado = False
        IvaXLinea = IvaXLineaVentasDef
        Descuento = False
        Estado = "PENDIENTE"
        ' Coger el tipo de iva por defecto (Predefinido=1)
        Dim DtIva As New DataTable
        ConsultaSQL("SELECT NIVA as NTipoIva,Nombre as NombreTipoIva FROM TiposIva WHERE Predefinido='1'", DtIva)

        If DtIva.Rows.Count > 0 Then
            NTipoIva = ExtraeCampo(DtIva.Rows(0).Item("NTipoIva"), "")
            NombreTipoIva = ExtraeCampo(DtIva.Rows(0).Item("NombreTipoIva"), "")
        Else
            NTipoIva = ""
            NombreTipoIva = ""
        End If

        ' Coger el tipo de retención por defecto (Predefinido=1)
        Dim DtRet As New DataTable
        ConsultaSQL("SELECT NRetencion as NTipoRetencion,Nombre as NombreTipoRetencion FROM TiposRetencion WHERE Predefinido='1'", DtRet)

        If DtRet.Rows.Count > 0 Then
            NTipoRetencion = ExtraeCampo(DtRet.Rows(0).Item("NTipoRetencion"), "")
            NombreTipoRetencion = ExtraeCampo(DtRet.Rows(0).Item("NombreTipoRetencion"), "")
        Else
            NTipoRetencion = ""
            NombreTipoRetencion = ""
        End If

        Importe = 0
        DescuentoProntoPago = 0
        BaseImponible = 0
        ImporteIva = 0
        Total = 0
        NFormaPago = ""
        NombreFormaPago = ""
        TipoFormaPago = 0
        ImporteRetencion = 0
        ImporteRecargo = 0
        TotalVencimientos = 0
        Archivado = False

        dtDetallePedido = New dsAplicacion.DetallePedidoEntradaDataTable
        dtVencimientos = New dsAplicacion.VencimientosDataTable
        Me.dtIva = New dsAplicacion.IvaDataTable
    End Sub

    ''' <summary>
    ''' Series in alphabetical order. When none are defined, an "A" row is added to the returned
    ''' table only, not to the database.
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable
        Dim DtResultado As New DataTable

        Call ConsultaSQL("SELECT Serie FROM SeriesPedidosEntrada ORDER BY Serie", DtResultado)

        If DtResultado.Rows.Count <= 0 Then
            'Si no hay ninguna serie creamos la A por defecto
            Dim NewRow As DataRow = DtResultado.NewRow

            NewRow.Item("Serie") = "A"
            DtResultado.Rows.Add(NewRow)
        End If

        Return DtResultado
    End Function

    ''' <summary>
    ''' True when any header with this exact code exists.
    ''' </summary>
    Public Shared Function ExistePedido(ByVal NPedido As String) As Boolean
        Dim DtAlbaran As New DataTable

        Call ConsultaSQL("SELECT NPedido FROM PedidosEntrada WHERE NPedido='" & SqlStr(NPedido) & "'", DtAlbaran)

        If DtAlbaran.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes the header, lines, due rows and VAT rows as four separate statements, without the
    ''' transaction Guardar uses. Delivery-note lines pointing at the order are left untouched.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NPedido As String)
        EjecutaSQL("DELETE FROM PedidosEntrada WHERE NPedido='" & SqlStr(NPedido) & "'", True)
        EjecutaSQL("DELETE FROM DetallePedidoEntrada WHERE NPedido='" & SqlStr(NPedido) & "'", True)
        EjecutaSQL("DELETE FROM VencimientosPedidosEntrada WHERE NPedido='" & SqlStr(NPedido) & "'", True)
        EjecutaSQL("DELETE FROM IvaPedidosEntrada WHERE NPedido='" & SqlStr(NPedido) & "'", True)
    End Sub

    ''' <summary>
    ''' Filtro is appended after "Where 1=1", so it must be empty or begin with AND/OR. The series
    ''' join adds no columns. ColorFila receives an ARGB integer for the grid.
    ''' </summary>
    Public Shared Function CargarTablaPedidos(ByVal Filtro As String) As DataTable
        ' Devuelve la tabla principal de pedidos con el filtro pasado por parámetros
        Dim DT As New DataTable
        Call ConsultaSQL("SELECT PedidosEntrada.*,Proveedores.Nombre AS Proveedor, " & _
                                " " & BasePrincipal & "..Operarios.Nombre AS Operario, TiposIVA.Nombre AS IVA, null as ColorFila " & _
                                " FROM  PedidosEntrada " & _
                                " LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON PedidosEntrada.NOperario =  " & BasePrincipal & "..Operarios.NOperario " & _
                                " LEFT OUTER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor " & _
                                " LEFT OUTER JOIN TiposIVA ON PedidosEntrada.TipoIVA = TiposIVA.NIVA " & _
                                " LEFT OUTER JOIN SeriesPedidosEntrada ON substring(PedidosEntrada.NPedido,1,1) = SeriesPedidosEntrada.Serie " & _
                                " Where 1=1 " & Filtro & _
                                " order by PedidosEntrada.NPedido", DT)

        For Each row As DataRow In DT.Rows
            ' Archived orders always show blue and ARCHIVADO, whatever their stored state.
            If ExtraeCampo(row("Archivado"), False) Then
                row("ColorFila") = System.Drawing.Color.FromArgb(148, 184, 250).ToArgb     ' Azul
                row("Estado") = "ARCHIVADO"
            Else
                Select Case ExtraeCampo(row("Estado"))
                    Case "SERVIDO PARC"
                        row("ColorFila") = System.Drawing.Color.FromArgb(252, 250, 148).ToArgb     ' Amarillo
                        row("Estado") = "SERVIDO PARC"
                    Case "SERVIDO"
                        row("ColorFila") = System.Drawing.Color.FromArgb(176, 255, 184).ToArgb     ' Verde
                        row("Estado") = "SERVIDO"
                    ' Null or unknown states are shown as PENDIENTE.
                    Case Else   ' PENDIENTE
                        row("ColorFila") = System.Drawing.Color.FromArgb(247, 137, 134).ToArgb     ' Rojo
                        row("Estado") = "PENDIENTE"
                End Select
            End If
        Next

        Return DT
    End Function

    ''' <summary>
    ''' Copies a sales-order line into this purchase order. If a line with the same article, size,
    ''' colour and measure exists, only its quantity grows. Otherwise a new line is added with the
    ''' sales line's price, discount, VAT and amount. Importe is copied, not recomputed, until
    ''' CalcularImportes runs.
    ''' </summary>
    Public Sub AgregarFilaDeseSalida(ByVal filaSalida As dsAplicacion.DetallePedidoSalidaRow)
        ' Dado que un mismo artículo no puede existir dos veces en el detalle del pedido
        ' si ya existe el artículo en el DT del detalle del pedido se suman las cantidades.
        Dim DvDetalle As New DataView(dtDetallePedido, "NArticulo='" & filaSalida.NArticulo.ToString & _
                                      "' AND Talla='" & Replace(filaSalida.Talla, "'", "''") & _
                                      "' AND Color='" & Replace(filaSalida.Color, "'", "''") & _
                                      "' AND NMedida='" & filaSalida.NMedida & "'", _
                                      "", DataViewRowState.CurrentRows)

        If DvDetalle.Count > 0 Then
            For Each filaDT As DataRowView In DvDetalle
                ' The amount of the merged line is not updated here.
                filaDT("Cantidad") += filaSalida.Cantidad
            Next
        Else
            Dim DtsDetalle As DataSet = New DataSet

            ' Cogemos el mayor NConcepto que ya exista para poder añadir la nueva línea
            Dim DvConcepto As New DataView(dtDetallePedido, "", "NConcepto desc", DataViewRowState.CurrentRows)
            Dim max As Integer
            If DvConcepto.Count > 0 Then
                ' Reads column 0 of the top row, which is the highest NConcepto only while
                ' NConcepto is the table's first column. An empty table starts at 0.
                max = DvConcepto(0)(0) + 1
            Else
                max = 0
            End If

            Dim FilaNueva As dsAplicacion.DetallePedidoEntradaRow = dtDetallePedido.NewRow

            FilaNueva.Cantidad = filaSalida.Cantidad
            FilaNueva.CantidadEmbarcada = 0
            FilaNueva.CantidadServida = 0
            FilaNueva.CantidadMedida = filaSalida.CantidadMedida
            FilaNueva.CodBarras = filaSalida.CodBarras
            FilaNueva.CodBarras2 = filaSalida.CodBarras2
            FilaNueva.CodBarrasCliente = filaSalida.CodBarrasCliente
            FilaNueva.CodBarrasProveedor = filaSalida.CodBarrasProveedor
            FilaNueva.Color = filaSalida.Color
            FilaNueva.CompraVenta = True
            FilaNueva.Concepto = filaSalida.Concepto
            FilaNueva.Dto = filaSalida.Dto
            FilaNueva.Importe = filaSalida.Importe
            FilaNueva.NArticulo = filaSalida.NArticulo
            FilaNueva.NConcepto = max
            FilaNueva.NMedida = filaSalida.NMedida
            FilaNueva.NombreTipoIva = filaSalida.NombreTipoIva
            FilaNueva.NTipoIva = filaSalida.NTipoIva
            FilaNueva.Precio = filaSalida.Precio
            FilaNueva.Referencia = filaSalida.Referencia
            FilaNueva.ReferenciaCliente = filaSalida.ReferenciaCliente
            FilaNueva.ReferenciaProveedor = filaSalida.ReferenciaProveedor
            FilaNueva.Talla = filaSalida.Talla

            dtDetallePedido.Rows.Add(FilaNueva)
        End If
    End Sub

    ''' <summary>
    ''' Adds a stock-shortage article with the same merge-by-article rule. For a new line the
    ''' discount is zero and Importe is Precio × Cantidad × CantidadMedida: for example, 2.50 × 4 ×
    ''' 3 = 30.
    ''' </summary>
    Public Sub AgregarFilaNecesidadesStockArticulo(ByVal Fila As dsAplicacion.ArticulosNecesidadesRow)
        ' Dado que un mismo artículo no puede existir dos veces en el detalle del pedido
        ' si ya existe el artículo en el DT del detalle del pedido se suman las cantidades.
        Dim DvDetalle As New DataView(dtDetallePedido, "NArticulo='" & Fila.NArticulo.ToString & _
                                      "' AND Talla='" & Replace(Fila.Talla, "'", "''") & _
                                      "' AND Color='" & Replace(Fila.Color, "'", "''") & _
                                      "' AND NMedida='" & Fila.NMedida & "'", _
                                      "", DataViewRowState.CurrentRows)

        If DvDetalle.Count > 0 Then
            For Each filaDT As DataRowView In DvDetalle
                filaDT("Cantidad") += Fila.Cantidad
            Next
        Else
            Dim DtsDetalle As DataSet = New DataSet

            ' Cogemos el mayor NConcepto que ya exista para poder añadir la nueva línea
            Dim DvConcepto As New DataView(dtDetallePedido, "", "NConcepto desc", DataViewRowState.CurrentRows)
            Dim max As Integer
            If DvConcepto.Count > 0 Then
                max = DvConcepto(0)(0) + 1
            Else
                max = 0
            End If

            Dim FilaNueva As dsAplicacion.DetallePedidoEntradaRow = dtDetallePedido.NewRow

            FilaNueva.Cantidad = Fila.Cantidad
            FilaNueva.CantidadEmbarcada = 0
            FilaNueva.CantidadServida = 0
            FilaNueva.CantidadMedida = Fila.CantidadMedida
            FilaNueva.CodBarras = Fila.CodBarras
            FilaNueva.CodBarras2 = Fila.CodBarras2
            FilaNueva.CodBarrasCliente = Fila.CodBarrasCliente
            FilaNueva.CodBarrasProveedor = Fila.CodBarrasProveedor
            FilaNueva.Color = Fila.Color
            FilaNueva.CompraVenta = True
            FilaNueva.Concepto = Fila.NombreArticulo
            FilaNueva.Dto = 0


            FilaNueva.Importe = Fila.Precio * Fila.Cantidad * Fila.CantidadMedida

            FilaNueva.NArticulo = Fila.NArticulo
            FilaNueva.NConcepto = max
            FilaNueva.NMedida = Fila.NMedida

            ' The article's own VAT is used only when editing an already saved order with per-line
            ' VAT. Otherwise the header VAT is applied.
            If NPedidoModificando <> "" And IvaXLinea Then
                FilaNueva.NTipoIva = Fila.NTipoIva
                FilaNueva.NombreTipoIva = Fila.NombreTipoIva
            Else
                FilaNueva.NTipoIva = NTipoIva
                FilaNueva.NombreTipoIva = NombreTipoIva
            End If

            FilaNueva.Precio = Fila.Precio
            FilaNueva.Referencia = Fila.Referencia
            FilaNueva.ReferenciaCliente = Fila.ReferenciaCliente
            FilaNueva.ReferenciaProveedor = Fila.ReferenciaProveedor
            FilaNueva.Talla = Fila.Talla

            dtDetallePedido.Rows.Add(FilaNueva)
        End If
    End Sub

    ''' <summary>
    ''' Copies the supplier's default payment method, payment type and VAT into the header. Nothing
    ''' changes if NProveedor is empty or not found, and the retention and line VAT are left as they
    ''' are.
    ''' </summary>
    Public Sub AsignarFormasDePagoYIVADefecto()
        ' Coge la forma de pago por defecto del proveedor
        If NProveedor <> "" Then
            Dim DsProveedor As New DataSet

            Call ConsultaSQL("SELECT NProveedor as Codigo, Proveedores.Nombre," & _
                                "TiposIVA.NIVA as TipoIva, TiposIVA.Nombre AS NombreIVA, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Proveedores.FPago " & _
                                " FROM Proveedores " & _
                               "LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago " & _
                               "LEFT OUTER JOIN TiposIVA ON  Proveedores.NIVA = TiposIVA.NIVA " & _
                               " WHERE NProveedor = '" & Replace(Trim(NProveedor), "'", "''") & "'", DsProveedor)

            If DsProveedor.Tables(0).Rows.Count > 0 Then
                NFormaPago = ExtraeCampo(DsProveedor.Tables(0).Rows(0).Item("CPago"), "")
                NombreFormaPago = ExtraeCampo(DsProveedor.Tables(0).Rows(0).Item("FormaPago"), "")
                TipoFormaPago = TextoNumerico(ExtraeCampo(DsProveedor.Tables(0).Rows(0).Item("FPago"), "0"))

                NTipoIva = ExtraeCampo(DsProveedor.Tables(0).Rows(0).Item("TipoIva"), "")
                NombreTipoIva = ExtraeCampo(DsProveedor.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the origin label to its TipoOrigen number. Any text other than "Mat. Prima", including
    ''' empty, gives Articulo (1). The function has no declared return type, so it returns Object.
    ''' </summary>
    Public Shared Function NumeroOrigenArticulo(ByVal NombreOrigen As String)
        Select Case NombreOrigen
            Case "Mat. Prima"
                Return clsPedidoEntrada.TipoOrigen.MateriaPrima
            Case Else
                Return clsPedidoEntrada.TipoOrigen.Articulo
        End Select
    End Function

    ''' <summary>
    ''' Looks up the VAT code by its display name. It returns "" when no type has that name.
    ''' </summary>
    Public Shared Function NumeroTipoIva(ByVal NombreTipoIva As String) As String
        Dim Dt As New DataTable

        Call ConsultaSQL("SELECT NIVA FROM TiposIVA WHERE Nombre='" & SqlStr(NombreTipoIva) & "'", Dt)

        If Dt.Rows.Count > 0 Then
            Return ExtraeCampo(Dt.Rows(0).Item("NIVA"), "")
        Else
            Return ""
        End If
    End Function
End Class
