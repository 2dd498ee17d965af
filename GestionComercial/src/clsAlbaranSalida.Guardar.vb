Imports System.Data.SqlClient

Partial Public Class clsAlbaranSalida
    ''' <summary>
    ''' Saves the note through a fixed sequence of steps. First it checks the customer, name,
    ''' operator and payment method, then recomputes the amounts and returns the stock held by the
    ''' note as last saved. It then runs one transaction that deletes every row stored under the old
    ''' number and inserts all of the note's rows again. Stock by location and the confirmation
    ''' copies are handled only after the commit. It returns False with MensajeError set at the
    ''' first failed check or statement, and True once the data is written.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "", Optional ByVal EnviarConfirmaciones As Boolean = True) As Boolean
        Dim dtCliente As New DataTable

        ' The customer must exist in Clientes: an unknown or empty NCliente returns no rows and
        ' stops the save before anything is changed.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & NCliente & "'", dtCliente)

        If dtCliente.Rows.Count <= 0 Then
            MensajeError = "Debe elegir un cliente para este albarán"
            Return False
        End If

        If NombreCliente.Trim = "" Then
            MensajeError = "El nombre del cliente no ha sido especificado."
            Return False
        End If

        ' This applies when the number was changed and numbering is not shared. If another note
        ' already uses the new number, NAlbaran is replaced by a fresh code from AsignarCodigo for
        ' the same series and date. With MismaNumeracion set, that existing note is instead
        ' deleted inside the transaction below.
        If NAlbaranModificando <> NAlbaran And Not Aplicacion.MismaNumeracion Then
            dtCliente = New DataTable
            ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & NAlbaran & "'", dtCliente)

            If dtCliente.Rows.Count > 0 Then NAlbaran = AsignarCodigo(SerieAlbaran, Fecha)
        End If

        dtCliente = New DataTable
        ' The current operator is looked up in the Operarios table of the main database named by
        ' BasePrincipal. Only when it is found is it stamped on the note as NOperario; otherwise
        ' the save stops.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & NOperarioActual & "'", dtCliente)
        If dtCliente.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If

        ' A payment method is required only for priced notes whose payment type is FormaPago.
        ' Other notes save with CPago null.
        If Valorado Then
            If TipoFormaPago = TiposFormasPago.FormaPago And NFormaPago = "" Then
                MensajeError = "Debe introducir la forma de pago del albarán"
                Return False
            End If
        End If

        ' Amounts are recomputed first so the header, tax rows and due dates written below agree.
        ' Due dates are regenerated only when their sum no longer matches Total, so edited due
        ' dates survive a save that leaves Total unchanged.
        CalcularImportes()

        If Total <> TotalVencimientos Then GenerarVencimientos()

        ' Stock held under the previously saved number is put back before the rewrite, and the new
        ' lines' stock is subtracted location by location after the commit. If the transaction
        ' fails, the failure branch below takes this stock out again.
        DevolverStockAlbaran(NAlbaranModificando)

        Conexion.Open()
        Dim TextoSQL As String = ""
        Dim Transaccion As SqlTransaction
        ' Each later statement runs only while TextoSQL is still empty. The first error text
        ' therefore skips every remaining statement and leads to the branch that does not commit.
        IniciaTransaccion(Conexion, Transaccion)

        ' Saving replaces rather than updates: every table that holds rows for the note is cleared
        ' under the old number, and the rows are then inserted again under NAlbaran.
        TextoSQL = EjecutaSQLTransaccion("DELETE FROM Albaranes WHERE NAlbaran='" & NAlbaranModificando & "'", Transaccion)
        If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaran WHERE NAlbaran='" & NAlbaranModificando & "'", Transaccion)
        If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM VencimientosAlbaranes WHERE NAlbaran='" & NAlbaranModificando & "'", Transaccion)
        If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM IvaAlbaran WHERE NAlbaran='" & NAlbaranModificando & "'", Transaccion)
        If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranUbicaciones WHERE NAlbaran='" & NAlbaranModificando & "'", Transaccion)
        If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranBultos WHERE NAlbaran='" & NAlbaranModificando & "'", Transaccion)
        If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranArticulosBultos WHERE NAlbaran='" & NAlbaranModificando & "'", Transaccion)
        If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM TasasAlbaran WHERE NAlbaran='" & NAlbaranModificando & "'", Transaccion)

        ' With shared numbering, changing to a number that is already stored overwrites that note.
        ' Its rows in the same tables are deleted within the same transaction.
        If (Aplicacion.MismaNumeracion = True) And (NAlbaranModificando <> NAlbaran) Then
            TextoSQL = EjecutaSQLTransaccion("DELETE FROM Albaranes WHERE NAlbaran='" & NAlbaran & "'", Transaccion)
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaran WHERE NAlbaran='" & NAlbaran & "'", Transaccion)
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM VencimientosAlbaranes WHERE NAlbaran='" & NAlbaran & "'", Transaccion)
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM IvaAlbaran WHERE NAlbaran='" & NAlbaran & "'", Transaccion)
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranUbicaciones WHERE NAlbaran='" & NAlbaran & "'", Transaccion)
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranBultos WHERE NAlbaran='" & NAlbaran & "'", Transaccion)
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranArticulosBultos WHERE NAlbaran='" & NAlbaran & "'", Transaccion)
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("DELETE FROM TasasAlbaran WHERE NAlbaran='" & NAlbaran & "'", Transaccion)
        End If

        ' Str always writes numbers with a period as the decimal separator, whatever the culture.
        ' Empty tax and retention types become SQL null, the payment code is stored only for
        ' FormaPago, and Archivado is always written as False.
        If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("INSERT INTO Albaranes(NAlbaran,NFactura,NCliente,NOperario,Fecha,Observaciones,Bultos,Valorado,IvaXLinea,NTransportista,DireccionEntrega," & _
            " Archivado,BaseImponible,TipoIva,ImporteIva,Total,CPago,FPago,Importe,Descuento,Descuento2,DtoPPago,TipoRetencion,ImporteRetencion,ImporteRecargo,NRepresentante,NPreparacion,TipoCalculoDescuentoComercial,Devolucion,NMotivoDevolucionDefecto," & _
            "ObservacionesEnvio,Cliente,NombreComercialCliente,DireccionEnvio,CPostal,Poblacion,Provincia,Pais,EMail,Fax,Telefono,NIF,EnviarCopiaCliente,TipoEnvioCopiaCliente,EmailEnvioCliente,FaxEnvioCliente,EnviarCopiaRepresentante," & _
            "ImprimirObservaciones,CopiarObservacionesALaFactura,NCuenta,NombreCuenta,IBANCuenta,EntidadCuenta,OficinaCuenta,DCCuenta,CuentaCuenta) VALUES (" & _
            "'" & SqlStr(NAlbaran) & "','" & SqlStr(NFactura) & "','" & SqlStr(NCliente) & "'," & NOperario & ",'" & SqlFecha(Fecha) & "','" & SqlStr(Observaciones) & "','" & CStr(Bultos) & "','" & IIf(Valorado, "1", "0") & "','" & IIf(IvaXLinea, "1", "0") & "','" & SqlStr(NTransportista) & "','" & SqlStr(DireccionEntrega) & "','False','" & Str(BaseImponible) & "'," & IIf(NTipoIva = "", "null", "'" & NTipoIva & "'") & ",'" & Str(ImporteIva) & "','" & Str(Total) & "'," & IIf(TipoFormaPago = TiposFormasPago.FormaPago, "'" & NFormaPago & "'", "null") & ",'" & CInt(TipoFormaPago) & "','" & Str(Importe) & "','" & IIf(Descuento = True, 1, 0) & "','" & IIf(Descuento2 = True, 1, 0) & "','" & Str(DescuentoProntoPago) & "'," & IIf(NTipoRetencion = "", "null", "'" & NTipoRetencion & "'") & ",'" & Str(ImporteRetencion) & "','" & Str(ImporteRecargo) & "','" & SqlStr(NRepresentante) & "','" & SqlStr(NPreparacion) & "','" & CInt(TipoCalculoDescuentoComercial) & "','" & IIf(Devolucion, "1", "0") & "','" & CStr(NMotivoDevolucionDefecto) & "','" & SqlStr(ObservacionesEnvio) & "','" & SqlStr(NombreCliente) & "','" & SqlStr(NombreComercialCliente) & "','" & SqlStr(DireccionEnvio) & "','" & SqlStr(CPostal) & "','" & SqlStr(Poblacion) & "','" & SqlStr(Provincia) & "','" & SqlStr(Pais) & "','" & SqlStr(Email) & "','" & SqlStr(Fax) & "','" & SqlStr(Telefono) & "','" & SqlStr(NIF) & "','" & SqlBooleano(EnviarCopiaCliente) & "','" & TipoEnvioCopiaCliente & "','" & SqlStr(EmailEnvioCliente) & "','" & SqlStr(FaxEnvioCliente) & "','" & SqlBooleano(EnviarCopiaRepresentante) & "','" & SqlBooleano(ImprimirObservaciones) & "','" & SqlBooleano(CopiarObservacionesALaFactura) & "','" & SqlStr(NCuentaBancaria) & "','" & SqlStr(NombreCuentaBancaria) & "','" & SqlStr(IBANCuentaBancaria) & "','" & SqlStr(EntidadCuentaBancaria) & "','" & SqlStr(OficinaCuentaBancaria) & "','" & SqlStr(DCCuentaBancaria) & "','" & SqlStr(CuentaCuentaBancaria) & "')", Transaccion)

        ' The due-date and detail loops leave with Exit For at the first error. The remaining
        ' loops simply skip every row through the TextoSQL check.
        For Each reg As dsAplicacion.VencimientosRow In dtVencimientos.Rows
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("INSERT INTO VencimientosAlbaranes (NAlbaran,Numero,Fecha,Clase,Total) VALUES ('" & NAlbaran & "','" & CStr(reg.Numero) & "','" & SqlFecha(reg.Fecha, True) & "','" & CStr(reg.NClase) & "','" & Str(reg.Total) & "')", Transaccion)
            If TextoSQL <> "" Then Exit For
        Next

        For Each reg As dsAplicacion.DetalleAlbaranSalidaRow In dtDetalleAlbaran.Rows
            ' Zero quantity, price, discounts, amounts and commission values, and an empty colour
            ' or size, are stored as null rather than 0 or an empty string. A line saved with
            ' Cantidad 0 therefore reads back as null.
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,NPedido,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,Cantidad,NMedida,CantidadMedida,Precio,Dto,Dto2,TipoIva,Importe,ImporteConDto1,PorcComision,ValorComision,NMotivoDevolucion,Coste,PrecioTarifa,PrecioOfertaTarifa,OfertaActivaTarifa,NLote) VALUES ('" & NAlbaran & "','" & CStr(reg.NConcepto) & "','" & SqlStr(reg.NPedido) & "','" & SqlStr(reg.Referencia) & "','" & SqlStr(reg.CodBarras) & "','" & SqlStr(reg.CodBarras2) & "','" & SqlStr(reg.ReferenciaCliente) & "','" & SqlStr(reg.CodBarrasCliente) & "','" & SqlStr(reg.ReferenciaProveedor) & "','" & SqlStr(reg.CodBarrasProveedor) & "','" & CStr(reg.NArticulo) & "','" & SqlStr(reg.Concepto) & "'," & _
                IIf(reg.Color = "", "null", "'" & SqlStr(reg.Color) & "'") & "," & _
                IIf(reg.Talla = "", "null", "'" & SqlStr(reg.Talla) & "'") & "," & _
                IIf(reg.Cantidad = 0, "null", "'" & Str(reg.Cantidad) & "'") & ",'" & reg.NMedida & "','" & Str(reg.CantidadMedida) & "'," & _
                IIf(reg.Precio = 0, "null", "'" & Str(reg.Precio) & "'") & "," & _
                IIf(reg.Dto = 0, "null", "'" & Str(reg.Dto) & "'") & "," & _
                IIf(reg.Dto2 = 0, "null", "'" & Str(reg.Dto2) & "'") & ",'" & reg.NTipoIva & "'," & _
                IIf(reg.Importe = 0, "null", "'" & Str(reg.Importe) & "'") & "," & _
                "" & IIf(reg.ImporteConDto1 = 0, "null", "'" & Str(reg.ImporteConDto1) & "'") & "," & _
                "" & IIf(reg.PorcentajeComision = 0, "null", "'" & Str(reg.PorcentajeComision) & "'") & "," & _
                "" & IIf(reg.ValorComision = 0, "null", "'" & Str(reg.ValorComision) & "'") & ",'" & CStr(reg.NMotivoDevolucion) & "','" & Str(reg.Coste) & "'," & Str(reg.PrecioTarifa) & "," & Str(reg.PrecioOfertaTarifa) & ",'" & SqlBooleano(reg.OfertaActivaTarifa) & "','" & SqlStr(reg.NLote) & "')", Transaccion)

            If TextoSQL <> "" Then Exit For
        Next

        For Each reg As dsAplicacion.IvaRow In dtIva.Rows
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("INSERT INTO IvaAlbaran (NAlbaran,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & NAlbaran & "','" & reg.NTipoIva & "','" & Str(reg.BaseImponible) & "','" & Str(reg.CuotaIva) & "','" & Str(reg.CuotaRecargo) & "','" & Str(reg.Total) & "')", Transaccion)
        Next

        For Each reg As dsAplicacion.DetalleBultosAlbaranRow In dtBultos.Rows
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("INSERT INTO DetalleAlbaranBultos (NAlbaran,NBulto,NTipoBulto,Enviado) VALUES ('" & NAlbaran & "'," & _
                      "'" & CStr(reg.NBulto) & "','" & CStr(reg.NTipoBulto) & "','" & IIf(reg.Enviado, "1", "0") & "')", Transaccion)

        Next

        For Each reg As dsAplicacion.DetalleArticulosBultosAlbaranRow In dtDetalleArticulosBultos.Rows
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("INSERT INTO DetalleAlbaranArticulosBultos (NAlbaran,NBulto,NArticulo,Talla,Color,Cantidad,NMedida,CantidadMedida) VALUES ('" & NAlbaran & "','" & CStr(reg.NBulto) & "','" & reg.NArticulo & "','" & reg.Talla & "','" & reg.Color & "','" & Str(reg.Cantidad) & "','" & reg.NMedida & "','" & Str(reg.CantidadMedida) & "')", Transaccion)

        Next

        For Each reg As dsAplicacion.TasasDocumentosRow In dtTasas.Rows
            If TextoSQL = "" Then TextoSQL = EjecutaSQLTransaccion("INSERT INTO TasasAlbaran (NAlbaran,NConcepto,NArticulo,NTasa,Precio) VALUES ('" & NAlbaran & "','" & CStr(reg.NLinea) & "','" & CStr(reg.NArticulo) & "','" & CInt(reg.NTasa) & "','" & Str(reg.Precio) & "')", Transaccion)
        Next

        ' Only an error-free run commits. On failure the connection is closed without Commit,
        ' which rolls back the pending transaction, so the old note's rows remain as they were.
        If TextoSQL = "" Then
            Transaccion.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            ' The old note stays, so the stock returned above is taken out again.
            DevolverStockAlbaran(NAlbaranModificando, clsDatosArticulo.OperacionesStock.Restar)
            MensajeError = "Error creando el albarán. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & TextoSQL
            Return False
        End If

        ' Location stock is processed outside the transaction. For each location row, the detail
        ' line with the same NConcepto supplies the article, size, colour and lot. The amount
        ' subtracted is the location quantity times that line's CantidadMedida: for example, 3
        ' units with CantidadMedida 12 subtract 36. Location rows with no matching line are
        ' skipped.
        Dim dv As New DataView(dtDetalleAlbaran)

        For Each regUbicaciones As dsAplicacion.DetalleUbicacionesRow In dtDetalleUbicaciones.Rows
            dv.RowFilter = "NConcepto='" & CStr(regUbicaciones.NConcepto) & "'"
            If dv.Count > 0 Then

                Dim dr As DataRowView = dv(0)

                clsDatosArticulo.OperacionStock(dr("NArticulo"), dr("Talla"), dr("Color"), regUbicaciones.NAlmacen, regUbicaciones.NPasillo, regUbicaciones.Hilera, regUbicaciones.Altura, regUbicaciones.Cantidad * dr("CantidadMedida"),
                                clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.AlbaranCliente, NAlbaran, regUbicaciones.NConcepto, Fecha, NOperarioActual, True, , dr("NLote"))

                ' The location row is written with a plain EjecutaSQL after the commit, so it is
                ' not part of the transaction that saved the note.
                EjecutaSQL("INSERT INTO DetalleAlbaranUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) " & _
                "VALUES('" & NAlbaran & "','" & CStr(regUbicaciones.NConcepto) & "','" & CStr(regUbicaciones.Indice) & "','" & regUbicaciones.NAlmacen & "','" & CStr(regUbicaciones.NPasillo) & "','" & CStr(regUbicaciones.Hilera) & "','" & CStr(regUbicaciones.Altura) & "','" & Str(regUbicaciones.Cantidad) & "')")

            End If
        Next

        ' Copies are sent only when EnviarConfirmaciones is true, a copy flag is set, and
        ' HistorialEnvioAlbaranes has no entry for this number. A note that has already been sent
        ' is therefore not sent again on later saves.
        If EnviarConfirmaciones = True Then
            If EnviarCopiaCliente Or EnviarCopiaRepresentante Then
                Dim dtHistorial As New DataTable
                ConsultaSQL("Select * from HistorialEnvioAlbaranes where nalbaran='" & NAlbaran & "'", dtHistorial)

                If dtHistorial.Rows.Count <= 0 Then EnviarCopias()
            End If
        End If

        If TextoSQL = "" Then
            Dim dt As New DataTable
            ' Served quantities are updated for every distinct order referenced by the saved
            ' lines. NAlbaranModificando then follows NAlbaran, so the next save deletes and
            ' returns stock under the number actually stored.
            ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaran WHERE NAlbaran='" & NAlbaran & "'", dt)
            ActualizarCantidadesServidasPedidos(dt)

            NAlbaranModificando = NAlbaran

            Return True
        End If

    End Function

End Class
