' Validates an outgoing invoice and then writes it to the database in one transaction, replacing
' the header, lines, due dates, VAT breakdown and fee rows stored under the number the invoice was
' loaded with. Guardar first checks the customer, the operator, the bank account and the payment
' method, recalculates totals and due dates, and resolves number clashes according to how the
' series is numbered. Only after those checks pass does it open Conexion and run every delete,
' update and insert through EjecutaSQLTransaccion, stopping at the first non-empty error string.
' After a commit it may send copies to the customer or representative, and it sets
' NFacturaModificando to the saved number so the next save replaces these same rows. GuardarB
' simply delegates to Guardar.
Imports System.Data.SqlClient
Imports InfoSoftGlobal
Imports System.Web

Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' Returns True only after a successful commit; on any validation or SQL failure it returns
    ''' False with the reason in MensajeError. EnviarConfirmaciones set to False suppresses sending
    ''' copies after saving.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "", Optional ByVal EnviarConfirmaciones As Boolean = True) As Boolean

        Dim dtCliente As New DataTable
        ' The customer must exist in Clientes by NCliente; the name and bank data checked next
        ' come from this object's own fields, not from the row read here.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & SqlStr(NCliente) & "'", dtCliente, -1)
        If dtCliente.Rows.Count <= 0 Then
            MensajeError = "Debe elegir un cliente para esta factura"
            Return False
        ElseIf NombreCliente.Trim = "" Then
            MensajeError = "El nombre del cliente no ha sido especificado."
            Return False
        ElseIf (IBANCuentaBancaria = "") And (EntidadCuentaBancaria <> "" Or OficinaCuentaBancaria <> "" Or DCCuentaBancaria <> "" Or CuentaCuentaBancaria <> "") Then
            MensajeError = "La cuenta bancaria del cliente no es correcta."
            Return False
        Else
            dtCliente = New DataTable
            ' The operator saved on the invoice is always the current one, NOperarioActual, looked
            ' up through ConsultaSQLPrincipal; whoever saves last becomes the invoice's operator.
            ConsultaSQLPrincipal("Select * from Operarios where NOperario='" & SqlStr(NOperarioActual) & "'", dtCliente)
            If dtCliente.Rows.Count > 0 Then
                NOperario = NOperarioActual
            Else
                MensajeError = "Debe indicar un operario válido para poder guardar"
                Return False
            End If

            ' A payment method code is required only when TipoFormaPago is FormaPago; other types
            ' are written later with a NULL CPago.
            If TipoFormaPago = TiposFormasPago.FormaPago And NFormaPago = "" Then
                MensajeError = "Debe introducir la forma de pago de la factura"
                Return False
            End If

            ' Totals are recalculated before comparing with TotalVencimientos, so due dates are
            ' regenerated whenever a line change has moved Total away from the sum of the current
            ' due dates.
            CalcularImportes()

            'Vamos a comprobar los vencimientos
            If Total <> TotalVencimientos Then GenerarVencimientos()

            ' The first character of the number is passed as the series; for a number such as
            ' "A0012" this is "A".
            If MismaNumeracionAlbaranFactura(Mid(NFactura, 1, 1)) Then
                'Si es el mismo numerador para albaranes y facturas
                If NFacturaModificando <> NFactura Then
                    ' With a shared counter, a clash with an existing number is refused, because
                    ' the number may belong to an invoiced delivery note and cannot be silently
                    ' changed.
                    If ExisteFactura(NFactura) Then
                        MensajeError = "Ya existe una fáctura con el mismo número. Puede que ya exista un albarán facturado con el mismo número."
                        Return False
                    End If
                End If
            Else
                'Numerador de facturas independiente
                'Comprobamos que la fecha sea correcta
                If Not ComprobarFechaFactura(NFactura, Fecha, MensajeError) Then
                    Return False
                Else
                    If NFacturaModificando <> NFactura Then
                        ' Here a clash is not an error: AsignarCodigo gives the invoice a fresh
                        ' number in its series for the same date, so the saved number can differ
                        ' from the one the user saw.
                        If ExisteFactura(NFactura) Then
                            'Si la factura existe regeneramos el número de factura
                            NFactura = AsignarCodigo(SerieFactura, Fecha, False, NFactura)
                        End If
                    End If
                End If
            End If

            ' The connection is opened only after all validation has passed, so early returns
            ' never leave it open.
            Conexion.Open()

            Dim Err As String = ""
            Dim Transaccion As SqlClient.SqlTransaction
            Try
            IniciaTransaccion(Conexion, Transaccion)

            'Se borra por el número con el que se cargó la factura, por si el número ha cambiado
            Err = EjecutaSQLTransaccion("DELETE FROM Facturas WHERE NFactura='" & SqlStr(NFacturaModificando) & "'", Transaccion)
            ' Each statement runs only while Err is still empty, so the first failing statement
            ' stops the rest.
            If Err = "" Then Err = EjecutaSQLTransaccion("DELETE FROM DetalleFactura WHERE NFactura='" & SqlStr(NFacturaModificando) & "'", Transaccion)
            If Err = "" Then Err = EjecutaSQLTransaccion("DELETE FROM VencimientosFacturas WHERE NFactura='" & SqlStr(NFacturaModificando) & "'", Transaccion)
            If Err = "" Then Err = EjecutaSQLTransaccion("DELETE FROM IvaFactura WHERE NFactura='" & SqlStr(NFacturaModificando) & "'", Transaccion)
            If Err = "" Then Err = EjecutaSQLTransaccion("DELETE FROM TasasFactura WHERE NFactura='" & SqlStr(NFacturaModificando) & "'", Transaccion)

            'Guardamos la factura en Albanares pues los hemos ido refacturando durante la edicion
            If NFacturaModificando <> "" And NFactura <> NFacturaModificando Then
                If Err = "" Then Err = EjecutaSQLTransaccion("UPDATE Albaranes SET NFactura='" & SqlStr(NFactura) & "' WHERE NFactura='" & _
                                                    SqlStr(NFacturaModificando) & "'", Transaccion)
            End If

            If Err = "" Then
                ' Booleans are written as '1'/'0' through IIf or as SqlBooleano text, empty
                ' NTipoIva and NTipoRetencion become NULL, Archivado is always written as 'False',
                ' and numbers go through Str, which always uses a period as the decimal separator.
                Err = EjecutaSQLTransaccion(
                "INSERT INTO Facturas(NFactura,NCliente,NOperario,Fecha,Observaciones,ImprimirObservaciones,IvaXLinea, " &
                                          "Archivado,BaseImponible,TipoIva,ImporteIva,Total,CPago,FPago,NCuenta,Importe,Descuento," &
                                          "Descuento2,Contabilizada,DtoPPago,Portes,TipoRetencion,ImporteRetencion,ImporteRecargo,NRepresentante,ImprimirRepresentante,ComisionesLiquidadas,NFacturaRectificada,TipoCalculoDescuentoComercial,Devolucion,NMotivoDevolucionDefecto," &
                                          "Cliente,NombreComercialCliente,DireccionEnvio,DireccionEntrega,CPostal,Poblacion,Provincia,Pais,EMail,Fax,Telefono,NIF,EnviarCopiaCliente,TipoEnvioCopiaCliente,EmailEnvioCliente,FaxEnvioCliente,EnviarCopiaRepresentante," &
                                          "NombreCuenta,IBANCuenta,EntidadCuenta,OficinaCuenta,DCCuenta,CuentaCuenta,NNaturalezaTransaccionIntrastat,NModoTransporteIntrastat,NPuertoIntrastat,NIncotermIntrastat,NRegimenEstadisticoIntrastat,NPaisCliente,IncluirEnIntrastat" &
                                          ") " &
                                          "VALUES ('" & SqlStr(NFactura) & "','" & SqlStr(NCliente) & "'," & NOperario & ",'" & SqlFecha(Fecha, False) & "','" & SqlStr(Observaciones) & "','" &
                                          IIf(ImprimirObservaciones, "1", "0") & "','" & IIf(IvaXLinea, "1", "0") & "','False','" & Str(BaseImponible) & "'," &
                                          IIf(NTipoIva = "", "null", "'" & SqlStr(NTipoIva) & "'") & ",'" & Str(ImporteIva) & "','" & Str(Total) & "'," &
                                           "" & IIf(TipoFormaPago = TiposFormasPago.FormaPago, "'" & SqlStr(NFormaPago) & "'", "null") & ",'" & TipoFormaPago & "','" &
                                          SqlStr(NCuentaBancaria) & "','" & Str(Importe) & "','" & IIf(Descuento, "1", "0") & "','" &
                                          IIf(Descuento2, "1", "0") & "','" & IIf(Contabilizada, "1", "0") & "','" & Str(DescuentoProntoPago) & "','" & Str(GastosSuplidos) & "'," &
                                          IIf(NTipoRetencion = "", "null", "'" & SqlStr(NTipoRetencion) & "'") & ",'" & Str(ImporteRetencion) & "','" & Str(ImporteRecargo) & "','" & SqlStr(NRepresentante) & "','" & SqlBooleano(ImprimirRepresentante) & "','" & IIf(ComisionesLiquidadas, "1", "0") & "','" & SqlStr(NFacturaRectificada) & "','" & TipoCalculoDescuentoComercial & "','" & IIf(Devolucion, "1", "0") & "','" & SqlStr(NMotivoDevolucionDefecto) & "','" &
                                          SqlStr(NombreCliente) & "','" & SqlStr(NombreComercialCliente) & "','" & SqlStr(DireccionEnvio) & "','" & SqlStr(DireccionEntrega) & "','" & SqlStr(CPostal) & "','" & SqlStr(Poblacion) & "','" & SqlStr(Provincia) & "','" & SqlStr(Pais) & "','" & SqlStr(Email) & "','" & SqlStr(Fax) & "','" & SqlStr(Telefono) & "','" & SqlStr(NIF) & "','" & SqlBooleano(EnviarCopiaCliente) & "','" & TipoEnvioCopiaCliente & "','" & SqlStr(EmailEnvioCliente) & "','" &
                                          SqlStr(FaxEnvioCliente) & "','" & SqlBooleano(EnviarCopiaRepresentante) & "','" &
                                           SqlStr(NombreCuentaBancaria) & "','" & SqlStr(IBANCuentaBancaria) & "','" & SqlStr(EntidadCuentaBancaria) & "','" & SqlStr(OficinaCuentaBancaria) & "','" & SqlStr(DCCuentaBancaria) & "','" & SqlStr(CuentaCuentaBancaria) & "','" &
                                          SqlStr(NNaturalezaTransaccionIntrastat) & "','" & SqlStr(NModoTransporteIntrastat) & "','" & SqlStr(NPuertoIntrastat) & "','" & SqlStr(NIncotermIntrastat) & "','" & SqlStr(NRegimenEstadisticoIntrastat) & "','" &
                                          SqlStr(NPaisCliente) & "','" & SqlBooleano(IncluirEnIntrastat) & "')", Transaccion)
            End If

            For Each dr As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                If Err = "" Then
                    ' Due dates are always written as not yet collected, with Cobrado and
                    ' CantidadCobrada at 0.
                    Err = EjecutaSQLTransaccion("INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Clase,Total,Cobrado,CantidadCobrada) " &
                                            "VALUES ('" & SqlStr(NFactura) & "','" & dr.Numero & "','" & SqlFecha(dr.Fecha, True) & "','" & SqlStr(dr.NClase) & "','" & Str(dr.Total) & "','0','0')", Transaccion)
                End If
                ' Leaving the loop on the first failure keeps further inserts from running after
                ' the transaction has already hit an error.
                If Err <> "" Then Exit For
            Next

            ' Despite its name, this holds the last delivery note number already linked, not an
            ' article.
            Dim NArticulo As String = ""

            For Each dr As dsAplicacion.DetalleFacturaSalidaRow In dtDetalleFactura.Rows
                If Err = "" Then Err = EjecutaSQLTransaccion("INSERT INTO DetalleFactura (NFactura,NConcepto,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor," & _
                                          "NArticulo,Concepto,Color,Talla,Cantidad,NMedida,CantidadMedida,Precio,Dto,Dto2,TipoIva,ImporteConDto1,Importe," & _
                                          "PorcComision,ValorComision,NAlbaran,NMotivoDevolucion,Coste,PrecioTarifa,PrecioOfertaTarifa,OfertaActivaTarifa,CodigoIntrastat) " & _
                                          "VALUES ('" & SqlStr(NFactura) & "','" & dr.NConcepto & "','" & SqlStr(dr.Referencia) & "','" & SqlStr(dr.CodBarras) & "','" & SqlStr(dr.CodBarras2) & "','" & SqlStr(dr.ReferenciaCliente) & "','" & SqlStr(dr.CodBarrasCliente) & "','" & SqlStr(dr.ReferenciaProveedor) & "','" & SqlStr(dr.CodBarrasProveedor) & "','" & _
                                          SqlStr(dr.NArticulo) & "','" & SqlStr(dr.Concepto) & "'," & IIf(dr.Color = "", "null", "'" & SqlStr(dr.Color) & "'") & "," & IIf(dr.Talla = "", "null", "'" & SqlStr(dr.Talla) & "'") & "," & _
                                          IIf(dr.Cantidad = 0, "null", "'" & Str(dr.Cantidad) & "'") & ",'" & SqlStr(dr.NMedida) & "','" & Str(dr.CantidadMedida) & "'," & _
                                          IIf(dr.Precio = 0, "null", "'" & Str(dr.Precio) & "'") & "," & _
                                          IIf(dr.Dto = 0, "null", "'" & Str(dr.Dto) & "'") & "," & _
                                          IIf(dr.Dto2 = 0, "null", "'" & Str(dr.Dto2) & "'") & ",'" & SqlStr(dr.NTipoIva) & "'," & _
                                          IIf(dr.ImporteConDto1 = 0, "null", "'" & Str(dr.ImporteConDto1) & "'") & "," & _
                                          "" & IIf(dr.Importe = 0, "null", "'" & Str(dr.Importe) & "'") & "," & _
                                          "" & IIf(dr.PorcentajeComision = 0, "null", "'" & Str(dr.PorcentajeComision) & "'") & "," & _
                                          "" & IIf(dr.ValorComision = 0, "null", "'" & Str(dr.ValorComision) & "'") & ",'" & SqlStr(dr.NAlbaran) & "','" & SqlStr(dr.NMotivoDevolucion) & "'," & _
                                          IIf(dr.CosteArticulo = 0, "null", "'" & Str(dr.CosteArticulo) & "'") & "," & Str(dr.PrecioTarifa) & "," & Str(dr.PrecioOfertaTarifa) & ",'" & SqlBooleano(dr.OfertaActivaTarifa) & "','" & SqlStr(dr.CodigoIntrastat) & "')", Transaccion)

                If Err <> "" Then Exit For

                ' Only a change of delivery note triggers an update, so lines ordered A1, A1, A2
                ' update Albaranes twice; a note that reappears later is updated again with the
                ' same value.
                If dr.NAlbaran <> "" And dr.NAlbaran <> NArticulo Then
                    NArticulo = dr.NAlbaran

                    If Err = "" Then Err = EjecutaSQLTransaccion("UPDATE Albaranes SET NFactura ='" & SqlStr(NFactura) & "' WHERE NAlbaran='" & SqlStr(dr.NAlbaran) & "'", Transaccion)
                    If Err <> "" Then Exit For
                End If
            Next

            ' This loop and the fee loop have no Exit For, so after a failure the remaining rows
            ' are merely skipped by the Err check.
            For Each fIva As dsAplicacion.IvaRow In dtIva.Rows
                If Err = "" Then Err = EjecutaSQLTransaccion("INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & _
                                            "VALUES ('" & SqlStr(NFactura) & "','" & SqlStr(fIva.NTipoIva) & "','" & Str(fIva.BaseImponible) & "','" & Str(fIva.CuotaIva) & "','" & Str(fIva.CuotaRecargo) & "','" & Str(fIva.Total) & "')", Transaccion)

            Next

            For Each dr As dsAplicacion.TasasDocumentosRow In dtTasas.Rows
                ' NTasa is converted with CInt before being written as text.
                If Err = "" Then Err = EjecutaSQLTransaccion("INSERT INTO TasasFactura (NFactura,NConcepto,NArticulo,NTasa,Precio) VALUES ('" & _
                                            SqlStr(NFactura) & "','" & dr.NLinea & "','" & SqlStr(dr.NArticulo) & "','" & CInt(dr.NTasa) & "','" & Str(dr.Precio) & "')", Transaccion)
            Next

            ' The commit is reached only when every statement succeeded.
            If Err = "" Then
                Transaccion.Commit()
                Conexion.Close()
            Else
                Conexion.Close()
                ' Because Commit is not reached on this path, the message tells the user nothing
                ' was saved and appends the first error returned.
                MensajeError = "Error creando la factura. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & Err
                Return False
            End If
            Finally
                ' Close runs here on every exit from the Try, including after the explicit closes
                ' above.
                Conexion.Close()
            End Try

            ' Copies are sent only once per invoice: an existing HistorialEnvioFacturas row for
            ' this number means they were already sent, so saving again does not resend them.
            If EnviarConfirmaciones Then
                If EnviarCopiaCliente Or EnviarCopiaRepresentante Then
                    'Enviar a cliente o a representante
                    Dim dtHistorico As New DataTable
                    ConsultaSQL("Select * from HistorialEnvioFacturas where NFactura='" & SqlStr(NFactura) & "'", dtHistorico, -1)
                    If dtHistorico.Rows.Count <= 0 Then EnviarCopias()
                End If
            End If


            If Err = "" Then
                ' Storing the saved number makes the next save delete and replace these rows, even
                ' when AsignarCodigo changed the number during this call.
                NFacturaModificando = NFactura
                Return True
            End If
        End If

    End Function

    ''' <summary>
    ''' Saves the invoice of a customer with a "B" percentage (Clientes.PorcB) when a SeriePart
    ''' exists. No file shows how a part of the invoice would go to SeriePart, so the invoice is
    ''' saved whole, in its own series, as Guardar does.
    ''' </summary>
    Public Function GuardarB(ByVal PorcB As Double, ByVal SeriePart As String, Optional ByRef MensajeError As String = "") As Boolean
        ' PorcB and SeriePart do not reach Guardar; confirmations are always enabled, and
        ' MensajeError is passed by reference so Guardar's message reaches the caller.
        Return Guardar(MensajeError, True)
    End Function

End Class
