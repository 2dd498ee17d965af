Imports GestionComercial.ModuloComun
Imports GestionComercial.Module1
Imports System.Data.SqlClient

Partial Public Class clsPedidoSalida
    ''' <summary>
    ''' Saves the order by deleting any stored copy under NPedidoModificando and inserting
    ''' everything again, all in one transaction. Validation and database failures return False with
    ''' the reason in MensajeError. Unexpected exceptions are rolled back and rethrown rather than
    ''' turned into False. After a commit it may offer the confirmation send. Unless Importado is
    ''' set, it then refreshes served and prepared quantities. Finally NPedidoModificando is set to
    ''' the saved number, so a later call replaces this same record.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "", Optional ByVal Importado As Boolean = False, Optional EnviarConfirmaciones As Boolean = True) As Boolean
        ' Holds the text returned by each EjecutaSQLTransaccion call. An empty value means every
        ' step so far succeeded, and each later statement runs only while it stays empty. On
        ' failure the same text becomes the error detail shown to the caller.
        Dim Consulta As String
        ' Set up by IniciaTransaccion and passed to every write. At the end it is committed, or it
        ' is rolled back in the Catch block.
        Dim Transact As SqlClient.SqlTransaction


        ' This table is used first for the client check. It is replaced before the operator
        ' lookup, so the two queries never share rows.
        Dim Dt As New DataTable

        ' For an order flagged as a new client or representative, the client existence and name
        ' checks are skipped. The flag is still saved in the NuevoCliente column.
        If Not NuevoClienteRepresentante Then 'No NuevoCliente
            '**************Comprobar antes de gudardar el numero de cliente antes de guardar. Si no hay, preguntar.********************
            ConsultaSQL("SELECT NCliente FROM Clientes WHERE NCliente='" & SqlStr(NCliente) & "'", Dt)
            ' No matching row in Clientes means the code on the order does not exist, so nothing
            ' is written and no number is assigned yet.
            If Dt.Rows.Count <= 0 Then
                MensajeError = "Debe elegir un cliente para este pedido"
                Return False
            End If

            ' The name is trimmed, so a name made only of spaces is rejected just like an empty
            ' one.
            If NombreCliente.Trim = "" Then
                MensajeError = "El nombre del cliente no ha sido especificado."
                Return False
            End If
        End If

        'Asigno numero de pedido
        If NPedidoModificando <> NPedido Then
            ' A number is drawn from the series and order date whenever the working number differs
            ' from the one being edited. The old rows are still found by NPedidoModificando, so
            ' they are deleted, and dependent tables are moved to the new number further down.
            NPedido = AsignarCodigo(SeriePedido, FechaPedido)
        End If

        ' A fresh table is used so the rows from the client query do not leak into the operator
        ' check.
        Dt = New DataTable
        ' The operator is looked up in the Operarios table of the database named by BasePrincipal,
        ' using a three-part name. NOperario is only set from NOperarioActual when that row
        ' exists.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & SqlStr(NOperarioActual) & "'", Dt)
        If Dt.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            ' Nothing has been written yet at this point. However, NPedido may already hold a
            ' newly assigned number while NPedidoModificando is unchanged.
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If


        ' The payment-method check applies only to valued orders. Unvalued orders may be saved
        ' without one.
        If Valorado = True Then
            ' Only the FormaPago payment type needs NFormaPago. Other payment types pass here, and
            ' the header then stores null in CPago.
            If TipoFormaPago = TiposFormasPago.FormaPago And NFormaPago = "" Then
                'No puede estar sin forma de pago valorado
                MensajeError = "Debe introducir la forma de pago del pedido"
                Return False
            End If
        End If

        ' An empty IBAN is accepted only when all four older account parts are also empty. Any
        ' leftover part without an IBAN blocks the save. A present IBAN passes whatever the parts
        ' hold.
        If IBANCuentaBancaria = "" And (EntidadCuentaBancaria <> "" Or OficinaCuentaBancaria <> "" Or DCCuentaBancaria <> "" Or CuentaCuentaBancaria <> "") Then
            MensajeError = "La cuenta bancaria del cliente no es correcta."
            Return False
        End If
        'Calcular Vencimientos
        CalcularImportes()

        'Si se ha modificado los vencimientos a mano con el script Vencimientos, mantenerlos sino generarlos automaticamente
        If Total <> TotalVencimientos Then
            ' The due dates are rebuilt only when their sum no longer matches the recalculated
            ' total. For example, hand-made due dates adding up to 103.88 survive a save whose
            ' Total is still 103.88, while any price or quantity change that alters Total replaces
            ' them.
            GenerarVencimientos()
        End If
        ' The imported state is set before the header insert, so it is the value stored. The same
        ' flag later skips the quantity refresh.
        If Importado Then
            Estado = "IMPORTADO"
        End If

        ' The connection is opened outside the Try. If opening fails, the exception reaches the
        ' caller directly, with no rollback attempt and no MensajeError.
        Conexion.Open()
        ' Every statement below runs inside this block. Any exception, including one thrown while
        ' building a statement, is rolled back and rethrown.
        Try
        Consulta = ""
        ' All later statements pass Transact. The deletes, inserts and updates therefore become
        ' visible together at the commit, or not at all.
        IniciaTransaccion(Conexion, Transact)

        'Borramos el registro si existe
        Consulta = EjecutaSQLTransaccion("DELETE FROM Pedidos WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Transact)
        ' The deletes are chained, so the first failure skips the rest. They target the number
        ' being edited, which removes the previous version even when the order is being saved
        ' under a new number.
        If Consulta = "" Then : Consulta = EjecutaSQLTransaccion("DELETE FROM ArticulosPedidos WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Transact) : End If
        If Consulta = "" Then : Consulta = EjecutaSQLTransaccion("DELETE FROM VencimientosPedidos WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Transact) : End If
        If Consulta = "" Then : Consulta = EjecutaSQLTransaccion("DELETE FROM IvaPedido WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Transact) : End If
        If Consulta = "" Then : Consulta = EjecutaSQLTransaccion("DELETE FROM TasasPedido WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Transact) : End If
        ' An empty NPedidoModificando means there is nothing earlier to relink, so the updates
        ' below run only when an existing order is edited.
        If NPedidoModificando <> "" Then
            ' When the order is renumbered, lines in delivery notes and preparation tables still
            ' point to the old number. These updates move them to the new one inside the same
            ' transaction, so those links are not orphaned.
            If NPedido <> NPedidoModificando Then
                ' Each update runs only if every earlier statement succeeded. The three tables are
                ' relinked in a fixed order, and one failure skips the rest.
                If Consulta = "" Then : Consulta = EjecutaSQLTransaccion("UPDATE DetalleAlbaran SET NPedido='" & SqlStr(NPedido) & "' WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Transact) : End If
                If Consulta = "" Then : Consulta = EjecutaSQLTransaccion("UPDATE DetallePreparacionPedidos SET NPedido='" & SqlStr(NPedido) & "' WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Transact) : End If
                If Consulta = "" Then : Consulta = EjecutaSQLTransaccion("UPDATE DetallePreparacionPedidosBultos SET NPedido='" & SqlStr(NPedido) & "' WHERE NPedido='" & SqlStr(NPedidoModificando) & "'", Transact) : End If
            End If
        End If


        'Insert del pedido
        If Consulta = "" Then
            ' The column list and the value list must stay in the same order. Adding a field means
            ' inserting it at the same position in both. Text goes through SqlStr, flags through
            ' SqlBooleano, and decimals through Str, which writes a period as the separator.
            ' NOperario is inserted unquoted. An empty NTipoIva or NTipoRetencion becomes null.
            ' FPago stores the payment type as its numeric value.
            Consulta = EjecutaSQLTransaccion("INSERT INTO Pedidos(" & _
                                                          "NPedido," & _
                                                          "NPedidoCliente," & _
                                                          "NPedidoPDA," & _
                                                          "NCliente," & _
                                                          "NOperario," & _
                                                          "FechaPedido," & _
                                                          "FechaEntrega," & _
                                                          "Estado," & _
                                                          "EstadoPreparacion," & _
                                                          "Observaciones," & _
                                                          "ObservacionesInternas," & _
                                                          "Valorado," & _
                                                          "IvaXLinea," & _
                                                          "NTarifa," & _
                                                          "NGrupoTarifa," & _
                                                          "NDivisa," & _
                                                          "FactorConversionDivisa," & _
                                                          "NTransportista," & _
                                                          "DireccionEntrega, " & _
                                                          "Archivado," & _
                                                          "BaseImponible," & _
                                                          "BaseImponibleDivisa," & _
                                                          "TipoIva," & _
                                                          "ImporteIva," & _
                                                          "Total," & _
                                                          "TotalDivisa," & _
                                                          "CPago," & _
                                                          "FPago," & _
                                                          "Importe," & _
                                                          "ImporteDivisa," & _
                                                          "Descuento," & _
                                                          "Descuento2," & _
                                                          "DtoPPago," & _
                                                          "TipoRetencion," & _
                                                          "ImporteRetencion," & _
                                                          "ImporteRecargo," & _
                                                          "NRepresentante," & _
                                                          "TipoCalculoDescuentoComercial," & _
                                                          "Devolucion," & _
                                                          "NMotivoDevolucionDefecto," & _
                                                          "ObservacionesEnvio," & _
                                                          "Cliente," & _
                                                          "NombreComercialCliente," & _
                                                          "DireccionEnvio," & _
                                                          "CPostal," & _
                                                          "Poblacion," & _
                                                          "Provincia," & _
                                                          "Pais," & _
                                                          "EMail," & _
                                                          "Fax," & _
                                                          "Telefono," & _
                                                          "NIF," & _
                                                          "EnviarCopiaCliente," & _
                                                          "TipoEnvioCopiaCliente," & _
                                                          "EmailEnvioCliente," & _
                                                          "FaxEnvioCliente," & _
                                                          "EnviarCopiaRepresentante," & _
                                                          "ImprimirObservaciones," & _
                                                          "CopiarObservacionesAlAlbaran," & _
                                                          "NCuenta," & _
                                                           "NombreCuenta," & _
                                                          "IBANCuenta," & _
                                                          "EntidadCuenta," & _
                                                          "OficinaCuenta," & _
                                                          "DCCuenta," & _
                                                          "CuentaCuenta," & _
                                                          "NuevoCliente," & _
                                                          "IdPedidoWeb" & _
                                                          ") VALUES ('" & SqlStr(NPedido) & "','" & _
                                                                          SqlStr(NPedidoCliente) & "','" & _
                                                                          SqlStr(NPedidoPDA) & "','" & _
                                                                          SqlStr(NCliente) & "'," & _
                                                                          NOperario & ",'" & _
                                                                          SqlFecha(FechaPedido) & "','" & _
                                                                          SqlFecha(FechaEntrega) & "','" & _
                                                                          SqlStr(Estado) & "','" & _
                                                                          SqlStr(EstadoPreparacion) & "','" & _
                                                                          SqlStr(Observaciones) & "','" & _
                                                                          SqlStr(ObservacionesInternas) & "','" & _
                                                                          SqlBooleano(Valorado) & "','" & _
                                                                          SqlBooleano(IvaXLinea) & "','" & _
                                                                          NTarifa & "','" & _
                                                                          NGrupoTarifa & "','" & _
                                                                          NDivisa & "','" & _
                                                                          Str(FactorConversionDivisa) & "','" & _
                                                                          SqlStr(NTransportista) & "','" & _
                                                                          SqlStr(DireccionEntrega) & "','" & _
                                                                          SqlBooleano(Archivado) & "','" & _
                                                                          Str(BaseImponible) & "','" & _
                                                                          Str(BaseImponibleDivisa) & "'," & _
                                                                          IIf(NTipoIva = "", "null", "'" & SqlStr(NTipoIva) & "'") & ",'" & _
                                                                          Str(ImporteIva) & "','" & _
                                                                          Str(Total) & "'," & _
                                                                          "'" & Str(TotalDivisa) & "'," & _
                                                                          "" & _
                                                                          IIf(TipoFormaPago = TiposFormasPago.FormaPago, "'" & SqlStr(NFormaPago) & "'", "null") & ",'" & _
                                                                          CStr(TipoFormaPago) & "','" & _
                                                                          Str(Importe) & "','" & _
                                                                          Str(ImporteDivisa) & "','" & _
                                                                          SqlBooleano(Descuento) & "','" & _
                                                                          SqlBooleano(Descuento2) & "','" & _
                                                                          Str(DescuentoProntoPago) & "'," & _
                                                                          IIf(NTipoRetencion = "", "null", "'" & SqlStr(NTipoRetencion) & "'") & ",'" & _
                                                                          Str(ImporteRetencion) & "','" & _
                                                                          Str(ImporteRecargo) & "','" & _
                                                                          SqlStr(NRepresentante) & "','" & _
                                                                          CStr(TipoCalculoDescuentoComercial) & "','" & _
                                                                          SqlBooleano(Devolucion) & "','" & _
                                                                          NMotivoDevolucionDefecto & "','" & _
                                                                          SqlStr(ObservacionesEnvio) & "','" & _
                                                                          SqlStr(NombreCliente) & "','" & _
                                                                          SqlStr(NombreComercialCliente) & "','" & _
                                                                          SqlStr(DireccionEnvio) & "','" & _
                                                                          SqlStr(CPostal) & "','" & _
                                                                          SqlStr(Poblacion) & "','" & _
                                                                          SqlStr(Provincia) & "','" & _
                                                                          SqlStr(Pais) & "','" & _
                                                                          SqlStr(Email) & "','" & _
                                                                          SqlStr(Fax) & "','" & _
                                                                          SqlStr(Telefono) & "','" & _
                                                                          SqlStr(NIF) & "','" & _
                                                                          SqlBooleano(EnviarCopiaCliente) & "','" & _
                                                                          TipoEnvioCopiaCliente & "','" & _
                                                                          SqlStr(EmailEnvioCliente) & "','" & _
                                                                          SqlStr(FaxEnvioCliente) & "','" & _
                                                                          SqlBooleano(EnviarCopiaRepresentante) & "','" & _
                                                                          SqlBooleano(ImprimirObservaciones) & "','" & _
                                                                          SqlBooleano(CopiarObservacionesAlAlbaran) & "','" & _
                                                                          SqlStr(NCuentaBancaria) & "','" & _
                                                                          SqlStr(NombreCuentaBancaria) & "','" & _
                                                                          SqlStr(IBANCuentaBancaria) & "','" & _
                                                                          SqlStr(EntidadCuentaBancaria) & "','" & _
                                                                          SqlStr(OficinaCuentaBancaria) & "','" & _
                                                                          SqlStr(DCCuentaBancaria) & "','" & _
                                                                          SqlStr(CuentaCuentaBancaria) & "','" & _
                                                                          SqlBooleano(NuevoClienteRepresentante) & "','" & _
                                                                          SqlStr(IdPedidoWeb) & "')", Transact)
        End If


        'Insert Vencimientos
        For Each Dr As dsAplicacion.VencimientosRow In dtVencimientos.Rows
            ' A due-date row is inserted only while no earlier statement has failed. Its date goes
            ' through SqlFecha with a second argument, unlike the header dates.
            If Consulta = "" Then
                ' Each row stores the number, date, class and both currency totals. These are the
                ' values that GenerarVencimientos or a manual edit left in dtVencimientos.
                Consulta = EjecutaSQLTransaccion("INSERT INTO VencimientosPedidos (" & _
                                                     "NPedido," & _
                                                     "Numero," & _
                                                     "Fecha," & _
                                                     "Clase," & _
                                                     "Total," & _
                                                     "TotalDivisa) VALUES ('" & _
                                                     SqlStr(NPedido) & "','" & _
                                                     Dr.Numero & "','" & _
                                                     SqlFecha(Dr.Fecha, True) & "','" & _
                                                     Dr.NClase & "','" & _
                                                     Str(Dr.Total) & "','" & _
                                                     Str(Dr.TotalDivisa) & "')", Transact)

            End If
            ' Leaving the loop on the first failure avoids looping over the remaining due dates
            ' once nothing more will be run.
            If Consulta <> "" Then Exit For
        Next


        'Detalle del pedido
        For Each Dr As dsAplicacion.DetallePedidoSalidaRow In dtDetallePedido.Rows
            ' Zero quantities, prices, discounts, amounts and commissions are written as null, and
            ' an empty colour or size is also written as null. Code that reads these lines back
            ' must therefore treat null as zero or empty. PrecioTarifa and PrecioOfertaTarifa are
            ' written unquoted.
            If Consulta = "" Then
                Consulta = EjecutaSQLTransaccion("INSERT INTO ArticulosPedidos (" & _
                                                     "NPedido," & _
                                                     "NConcepto," & _
                                                     "Referencia," & _
                                                     "CodBarras," & _
                                                     "CodBarras2," & _
                                                     "ReferenciaCliente," & _
                                                     "CodBarrasCliente," & _
                                                     "ReferenciaProveedor," & _
                                                     "CodBarrasProveedor," & _
                                                     "NArticulo," & _
                                                     "Concepto," & _
                                                     "Color," & _
                                                     "Talla," & _
                                                     "Cantidad," & _
                                                     "CantidadPreparar," & _
                                                     "CantidadReservada," & _
                                                     "CantidadServida," & _
                                                     "NMedida," & _
                                                     "CantidadMedida," & _
                                                     "Precio," & _
                                                     "PrecioDivisa," & _
                                                     "Dto," & _
                                                     "Dto2," & _
                                                     "TipoIva," & _
                                                     "Importe," & _
                                                     "ImporteDivisa," & _
                                                     "ImporteConDto1," & _
                                                     "ImporteConDto1Divisa," & _
                                                     "PorcComision," & _
                                                     "ValorComision," & _
                                                     "NMotivoDevolucion," & _
                                                     "Coste," & _
                                                     "PrecioTarifa," & _
                                                     "PrecioOfertaTarifa," & _
                                                     "OfertaActivaTarifa" & _
                                                     ") VALUES ('" & SqlStr(NPedido) & "','" & _
                                                     Dr.NConcepto & "','" & _
                                                     SqlStr(Dr.Referencia) & "','" & _
                                                     SqlStr(Dr.CodBarras) & "','" & _
                                                     SqlStr(Dr.CodBarras2) & "','" & _
                                                     SqlStr(Dr.ReferenciaCliente) & "','" & _
                                                     SqlStr(Dr.CodBarrasCliente) & "','" & _
                                                     SqlStr(Dr.ReferenciaProveedor) & "','" & _
                                                     SqlStr(Dr.CodBarrasProveedor) & "','" & _
                                                     SqlStr(Dr.NArticulo) & "','" & _
                                                     SqlStr(Dr.Concepto) & "'," & _
                                                     IIf(Dr.Color = "", "null", "'" & SqlStr(Dr.Color) & "'") & "," & _
                                                     IIf(Dr.Talla = "", "null", "'" & SqlStr(Dr.Talla) & "'") & "," & _
                                                     IIf(Dr.Cantidad = 0, "null", "'" & Str(Dr.Cantidad) & "'") & "," & _
                                                     IIf(Dr.CantidadPreparar = 0, "null", "'" & Str(Dr.CantidadPreparar) & "'") & "," & _
                                                     IIf(Dr.CantidadReservada = 0, "null", "'" & Str(Dr.CantidadReservada) & "'") & "," & _
                                                     IIf(Dr.CantidadServida = 0, "null", "'" & Str(Dr.CantidadServida) & "'") & ",'" & _
                                                     Dr.NMedida & "','" & _
                                                     Str(Dr.CantidadMedida) & "'," & _
                                                     IIf(Dr.Precio = 0, "null", "'" & Str(Dr.Precio) & "'") & "," & _
                                                     IIf(Dr.PrecioDivisa = 0, "null", "'" & Str(Dr.PrecioDivisa) & "'") & "," & _
                                                     IIf(Dr.Dto = 0, "null", "'" & Str(Dr.Dto) & "'") & "," & _
                                                     IIf(Dr.Dto2 = 0, "null", "'" & Str(Dr.Dto2) & "'") & ",'" & _
                                                     SqlStr(Dr.NTipoIva) & "'," & _
                                                     IIf(Dr.Importe = 0, "null", "'" & Str(Dr.Importe) & "'") & "," & _
                                                     "" & _
                                                     IIf(Dr.ImporteDivisa = 0, "null", "'" & Str(Dr.ImporteDivisa) & "'") & "," & _
                                                     "" & _
                                                     IIf(Dr.ImporteConDto1 = 0, "null", "'" & Str(Dr.ImporteConDto1) & "'") & "," & _
                                                     "" & _
                                                     IIf(Dr.ImporteConDto1Divisa = 0, "null", "'" & Str(Dr.ImporteConDto1Divisa) & "'") & "," & _
                                                     "" & _
                                                     IIf(Dr.PorcentajeComision = 0, "null", "'" & Str(Dr.PorcentajeComision) & "'") & "," & _
                                                     "" & _
                                                     IIf(Dr.ValorComision = 0, "null", "'" & Str(Dr.ValorComision) & "'") & ",'" & _
                                                     Dr.NMotivoDevolucion & "','" & _
                                                     Str(Dr.Coste) & "'," & _
                                                     Str(Dr.PrecioTarifa) & "," & _
                                                     Str(Dr.PrecioOfertaTarifa) & ",'" & _
                                                     SqlBooleano(Dr.OfertaActivaTarifa) & "')", Transact)
            End If

            ' A failed line insert stops the loop before the quote update below, so the quote is
            ' not marked for an order that will not be committed.
            If Consulta <> "" Then Exit For

            'Marcar los presupuestos como pasados a pedidos.
            If NPresupuestoOrigen <> "" Then
                ' This sits inside the line loop, so the same update runs once for each line. An
                ' order with no lines leaves its source quote unmarked.
                If Consulta = "" Then
                    ' The quote is marked as passed to an order and given this order's number.
                    ' Because it shares the transaction, a later failure undoes the marking too.
                    Consulta = EjecutaSQLTransaccion("UPDATE Presupuestos SET Estado='PASADO A PEDIDO', NPedido ='" & SqlStr(NPedido) & "' WHERE NPresupuesto='" & SqlStr(NPresupuestoOrigen) & "'", Transact)
                End If

            End If
        Next
        'IMPUESTOS-GUARDAR
        If NDivisa > 0 Then
            ' Per-tax rows are stored only when NDivisa is greater than zero. Their old rows were
            ' deleted unconditionally above, so for other orders the IvaPedido table is left
            ' without rows for this number.
            For Each Dr As dsAplicacion.IvaRow In dtIva.Rows
                ' There is no early exit in this loop. After a failure the check simply skips the
                ' insert for every remaining tax row.
                If Consulta = "" Then
                    'Cabecera
                    Consulta = EjecutaSQLTransaccion("INSERT INTO IvaPedido (" & _
                                                         "NPedido," & _
                                                         "TipoIva," & _
                                                         "BaseImponible," & _
                                                         "CuotaIva," & _
                                                         "CuotaRecargo," & _
                                                         "Total" & _
                                                         ") VALUES ('" & SqlStr(NPedido) & "','" & _
                                                         SqlStr(Dr.NTipoIva) & "','" & _
                                                         Str(Dr.BaseImponible) & "','" & _
                                                         Str(Dr.CuotaIva) & "','" & _
                                                         Str(Dr.CuotaRecargo) & "','" & _
                                                         Str(Dr.Total) & "')", Transact)
                End If
            Next
        End If

        'TASAS Y CANONES
        For Each Dr As dsAplicacion.TasasDocumentosRow In dtTasas.Rows
            ' Each fee is stored with its NLinea in the NConcepto column. This is the same pairing
            ' CalcularImporteFila uses to add fees to a line's price.
            If Consulta = "" Then
                'Cabecera
                Consulta = EjecutaSQLTransaccion("INSERT INTO TasasPedido (" & _
                                                     "NPedido," & _
                                                     "NConcepto," & _
                                                     "NArticulo," & _
                                                     "NTasa," & _
                                                     "Precio" & _
                                                     ") VALUES ('" & SqlStr(NPedido) & "','" & _
                                                     Dr.NLinea & "','" & _
                                                     SqlStr(Dr.NArticulo) & "','" & _
                                                     Dr.NTasa & "','" & _
                                                     Str(Dr.Precio) & "')", Transact)
            End If
        Next

        ' The commit happens only when every delete, update and insert returned empty text.
        If Consulta = "" Then
            ' The connection is closed right after the commit. This leaves Transact without a
            ' connection, which the Catch block checks.
            Transact.Commit()
            Conexion.Close()
        Else
            ' The transaction is neither committed nor rolled back explicitly. Closing a SqlClient
            ' connection discards pending transaction work, and the message below relies on that.
            Conexion.Close()
            ' The detail appended is the text from the first failing statement, since no statement
            ' ran after it.
            MensajeError = "Error creando el pedido. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & Consulta
            Return False
        End If
        Catch
            ' The nested Try makes sure the connection is closed even if the rollback itself
            ' throws.
            Try
                ' After a commit or rollback, SqlTransaction.Connection is Nothing. The check
                ' therefore skips the rollback when no transaction was started, or when the
                ' failure happened after the commit.
                If Transact IsNot Nothing AndAlso Transact.Connection IsNot Nothing Then Transact.Rollback()
            Finally
                ' The connection is closed whatever the rollback outcome, so the shared Conexion
                ' can be opened again by the next save.
                Conexion.Close()
            End Try
            ' The original exception is rethrown with its stack. In that case the caller gets an
            ' exception, not False, and MensajeError is left untouched.
            Throw
        End Try

        ' Confirmations are only reached after a successful commit, because both failure paths
        ' have already left the method. The caller can pass False to save without prompting.
        If EnviarConfirmaciones Then
            ' At least one copy flag must be set. Whether a copy goes by email is decided inside
            ' EnviarCopias.
            If EnviarCopiaCliente Or EnviarCopiaRepresentante Then
                Dim DtHistorial As New DataTable
                ' Any existing row in HistorialEnvioPedidos for this number means a confirmation
                ' was already recorded, so saving again does not ask a second time.
                ConsultaSQL("Select * from HistorialEnvioPedidos where npedido='" & SqlStr(NPedido) & "'", DtHistorial)
                If DtHistorial.Rows.Count <= 0 Then
                    ' The result is ignored. Declining the prompt, a missing address, or a failed
                    ' export or send does not change the True that Guardar returns.
                    EnviarCopias()
                End If
            End If
        End If

        If Consulta = "" Then
            ' Imported orders skip the refresh of served and prepared quantities. It runs after
            ' the commit and outside the transaction.
            If Not Importado Then
                ' A one-row Pedidos table carrying only this number is enough for both routines
                ' below to find which order to recompute.
                Dim DtPedidos As New dsAplicacion.PedidosDataTable
                DtPedidos.AddPedidosRow(NPedido)
                ' Served quantities are updated from delivery notes before preparation quantities
                ' are updated, using the same one-row table.
                clsAlbaranSalida.ActualizarCantidadesServidasPedidos(DtPedidos)
                clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(DtPedidos)
            End If
            ' Making the edited number equal to the saved one means the next Guardar deletes and
            ' reinserts this record instead of assigning a new number.
            NPedidoModificando = NPedido
            Return True
        End If
    End Function


End Class
