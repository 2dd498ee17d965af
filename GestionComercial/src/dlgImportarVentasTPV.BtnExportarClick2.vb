' Turns one day's tickets, read through ConsultaSQLTPV, into invoice rows written through
' Conexion, and puts consecutive tickets of the same client into a single invoice.
' btnExportar_Click2 first reads the terminal code, the highest ticket number already recorded in
' TICKETS for the chosen date and series, the default VAT rate and the sales VAT types. It then
' walks the selected tickets in client order. For each ticket it writes a reference line, a blank
' line, one line per article and a closing blank line to DetalleFactura, and records the ticket in
' TICKETS. When the client changes, it writes the pending invoice's header, one IvaFactura row per
' VAT rate used and a collected due-date row, then moves Define on to the next invoice number. All
' writes share one SqlCommand, whose parameters AsignarParametro manages, and one transaction, so
' a failure leaves none of the day's rows behind.
Partial Public Class dlgImportarVentasTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in one pass: lookups first, then a single transaction in which each ticket row adds
    ''' lines to the invoice number held in Define, and a change of NCliente closes the pending
    ''' invoice. Between client changes an invoice's totals exist only in the local accumulators, so
    ''' any new write that needs them must come before they are reset.
    ''' </summary>
    Private Sub btnExportar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Consulta As String
        Dim db As New DataSet()
        Dim dc As New DataSet()
        Dim ds As DataSet
        Dim oTiposIva As DataSet
        Dim KeyTiposIva(0 To 1) As DataColumn
        Dim oComando As SqlClient.SqlCommand
        Dim Transaccion As SqlClient.SqlTransaction

        Dim UltimoTicket As Integer
        Dim NTiket As String
        Dim Comercial As String
        Dim TIva As String
        Dim Define As String
        Dim TIva_NC As String
        Dim TipoIva As String
        Dim FacturaAnterior As String
        Dim NFactura As String
        Dim NCliente As String
        Dim CCliente As String
        Dim Cliente As String
        Dim Cliente_Tiket As String
        Dim ImporteFactura As Double
        ' Ticket discount percentage, used only in the text of the ticket's reference line; none
        ' of the amounts below apply it.
        Dim Dc2_NC As Double
        ' Counts processed tickets for the progress bar and label; as an Integer local it starts
        ' at zero.
        Dim c As Integer 'Contador 
        ' NConcepto of the next DetalleFactura row in the current invoice; it goes back to zero
        ' only when a new invoice starts, so the lines of several tickets of one client are
        ' numbered consecutively.
        Dim i2 As Integer

        ' Four VAT slots, filled in the order rates appear rather than by the rates in their
        ' names: TIVA* keeps the rate text, TipoIva* the VAT type name written to IvaFactura,
        ' BasG* the net base and ImporteIvaG* the VAT amount.
        Dim TipoIva10, TipoIva16, TipoIva19, TipoIvaOtro As String
        Dim TIVA10, TIVA16, TIVA19, TIVAOtro As String
        Dim BasG10, BasG16, BasG19, BasGOtro As Double
        Dim ImporteIvaG10, ImporteIvaG16, ImporteIvaG19, ImporteIvaGOtro As Double
        ' The G totals close an invoice at a client change; ImporteIva, TotalFactura and TotalIva
        ' hold the same figures for the last invoice after the loop.
        Dim ImporteIvaG, TotalFacturaG, TotalIvaG As Double
        Dim ImporteIva, TotalFactura, TotalIva As Double
        Dim TotalUnidades As Double
        Dim BaseImponible As Double

        Dim fila As DataRow
        Dim fila2 As DataRow

        Dim Cantidad As Double
        Dim Cadena As String
        ' Per-line net amount, gross amount and VAT difference for a new client's first ticket;
        ' BaseDcto10, BaseDcto16 and BaseDcto play the same roles for further tickets of the same
        ' client.
        Dim ImporteDcto10NC, ImporteDcto16NC, ImporteDctoG10NC As Double
        Dim Campos As Object()
        Dim FilaIva As DataRow
        Dim PorcIva As String

        Dim Cantidad2 As Double
        Dim Cadena2 As String
        Dim BaseDcto10, BaseDcto16, BaseDcto As Double
        Dim Campos2 As Object()
        Dim FilaIva2 As DataRow
        Dim PorcIva2 As String

        GuardarRegistro()

        'añadido para usar el codigo de terminal
        ConsultaSQLTPV("SELECT Codigo FROM Terminal", db)
        ' The terminal code gives the two characters compared against positions 4 and 5 of NTicket
        ' in the ticket query; when Terminal returns no row, "01" is used.
        If db.Tables(0).Rows.Count > 0 Then
            Comercial = ExtraeCampo(db.Tables(0).Rows(0)("Codigo"), "01", "dd/MM/yy")
        Else
            Comercial = "01"
        End If
        'añadido

        'Obtenemos el ultimo número de tiket
        ConsultaSQL("SELECT MAX(NUMERO) FROM TICKETS " & _
                    "WHERE Fecha='" & dtFecha.Text & "' AND SERIE='" & TextoSQL(cmbSerie.Text) & "'", db)

        ' This MAX gives the highest ticket number this method has already written to TICKETS for
        ' the date and series, so running the export again for the same day only picks up newer
        ' tickets. An aggregate without GROUP BY always returns one row, so a day with nothing
        ' recorded arrives as a NULL in that row and not through the Else branch.
        If db.Tables(0).Rows.Count > 0 Then
            UltimoTicket = ExtraeCampo(db.Tables(0).Rows(0)(0), 0, "dd/MM/yy")
        Else
            UltimoTicket = 0
        End If


        'Obtenemos el tipo de iva por defecto
        ConsultaSQLTPV("SELECT Valor FROM TiposIva WHERE Defecto=1", db)
        ' This rate becomes the fallback in the article query's isnull, so ticket lines whose
        ' article has no Impuestos, or has no Articulos row at all, are taxed at it; without a
        ' default row it is 16.
        If db.Tables(0).Rows.Count > 0 Then
            TIva = ExtraeCampo(db.Tables(0).Rows(0)("Valor"), 16, "dd/MM/yy")
        Else
            TIva = "16"
        End If

        ' Define is the invoice number being filled: the series text followed by what
        ' AsignarCodigoFactura returns. The increment after each invoice reads two characters
        ' after the series and then a four-digit counter, so series "A" with "240012" gives
        ' "A240012".
        Define = cbSerieFacturas.Text & AsignarCodigoFactura()

        'Seleccionamos los tickets
        ConsultaSQLTPV("SELECT Cabticket.*,Clientes.CIF,Clientes.Nombre,Clientes.Direccion,Clientes.CPostal,Clientes.Poblacion,Clientes.Provincia,Clientes.Pais " & _
                       "FROM CabTicket " & _
                       "LEFT OUTER JOIN Clientes ON CabTicket.Cliente=Clientes.NCliente " & _
                       "WHERE RIGHT(NTicket,6) > '" & CStr(UltimoTicket).PadLeft(6, "0") & "' " & _
                       "AND (SUBSTRING(NTicket, 1, 1) IN ('T','D')) and (SUBSTRING(NTicket, 2, 2) = '" & Format(dtFecha.Value, "yy") & "') " & _
                       "AND (SUBSTRING(NTicket, 4, 2) = '" & TextoSQL(Comercial) & "') AND FechaCobro between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & " 23:59:59' " & _
                       "ORDER BY ncLIENTE, NTicket", db)
        ' The CabTicket query above keeps tickets of type T or D whose characters 2 and 3 are the
        ' two-digit year and 4 and 5 the terminal code. Their last six characters must exceed the
        ' zero-padded last number (123 becomes "000123", so a ticket ending "000124" qualifies by
        ' string comparison), and FechaCobro must fall on the chosen day. Sorting by client number
        ' first is what lets the loop treat each run of equal clients as one invoice.
        ds = New DataSet()
        ConsultaSQL("Select * from TiposIva Where Predefinido='True'", ds)
        ' TipoIva becomes the fallback VAT type name for any rate not found among the sales types;
        ' with no predefined row it stays empty.
        If ds.Tables(0).Rows.Count > 0 Then
            TIva_NC = ExtraeCampo(ds.Tables(0).Rows(0).Item("NIva"), "", "dd/MM/yy")
            TipoIva = ExtraeCampo(ds.Tables(0).Rows(0).Item("NIva"), "", "dd/MM/yy")
        Else
            TIva_NC = ""
            TipoIva = ""
        End If


        oTiposIva = New DataSet()
        ConsultaSQL("Select * from TiposIva Where ventas='True' and ValorRecargo=0", oTiposIva)

        ' Keying the sales VAT types by Valor lets each article line find its type name with
        ' Rows.Find on the numeric rate, e.g. the rate text "16" is converted to 16 and matched
        ' against Valor.
        KeyTiposIva(0) = oTiposIva.Tables(0).Columns("Valor")
        oTiposIva.Tables(0).PrimaryKey = KeyTiposIva

        'Establecemos la conexión
        Conexion.Open()
        ' Everything up to the commit runs inside one transaction on Conexion. The Catch rolls
        ' back and rethrows, so either every invoice, line and TICKETS row of the day is written
        ' or none is, and the Finally closes the connection on both paths.
        Try
        FacturaAnterior = ""
        ' One command object serves every INSERT, and its parameter collection carries over from
        ' statement to statement, which is why parameters are set through AsignarParametro or
        ' cleared before being added again.
        oComando = New SqlClient.SqlCommand
        oComando.Connection = Conexion

        IniciaTransaccion(Conexion, Transaccion)

        oComando.Transaction = Transaccion

        'Barra de estado
        barra.Value = 0
        ' The bar counts CabTicket rows, not article lines; DoEvents lets the label and bar
        ' repaint during the long loop.
        barra.Maximum = db.Tables(0).Rows.Count
        lblProgreso.Text = "Exportando Tickets: ticket " & c & " de " & db.Tables(0).Rows.Count
        Application.DoEvents()

        ' NFactura stays empty until a ticket with article lines has been written, and that empty
        ' value is what stops the first client change from writing a header for an invoice that
        ' doesn't exist yet. With CCliente empty, the first ticket always takes the client-change
        ' branch.
        NFactura = ""
        CCliente = ""
        TipoIva10 = ""
        TipoIva16 = ""
        TipoIva19 = ""
        TIVA10 = ""
        TIVA16 = ""
        TIVA19 = ""
        TipoIvaOtro = ""
        TIVAOtro = ""
        ImporteIvaGOtro = 0
        BasGOtro = 0

        ImporteIvaG10 = 0
        ImporteIvaG16 = 0
        ImporteIvaG19 = 0
        BasG10 = 0
        BasG16 = 0
        BasG19 = 0
        TotalUnidades = 0
        BaseImponible = 0

        i2 = 0

        For Each fila In db.Tables(0).Rows

            NTiket = ExtraeCampo(fila("NTicket"), "", "dd/MM/yy")

            ' Client numbers are normalised so the comparison with CCliente ignores leading zeros:
            ' "000045" becomes "45", and a missing or empty client becomes "9999". CInt throws on
            ' non-numeric text, and the Catch then rolls back the whole export.
            NCliente = ExtraeCampo(fila("Cliente"), 9999, "dd/MM/yy")
            If NCliente = "" Then
                NCliente = "9999"
            Else
                NCliente = CStr(CInt(NCliente))
            End If

            ' A client different from the previous ticket's closes the pending invoice and opens a
            ' new one; because rows arrive sorted by client, each client forms one consecutive
            ' run.
            If NCliente <> CCliente Then
                'NFactura tiene guardado el nº de factura anterior
                If NFactura <> "" Then
                    'Si hay alguna linea en la factura anterior
                    ImporteIvaG = Math.Round(ImporteIvaG10, 2) + Math.Round(ImporteIvaG16, 2) + Math.Round(ImporteIvaG19, 2) + Math.Round(ImporteIvaGOtro, 2)
                    ' Each slot's VAT is rounded before summing, and the total is base plus VAT: a
                    ' base of 20.00 with 3.20 VAT gives 23.20.
                    TotalFacturaG = Math.Round(BaseImponible, 2) + Math.Round(ImporteIvaG, 2)

                    ' Amounts go through two Replace calls: dots are dropped and the comma becomes
                    ' the decimal point, which matches doubles formatted with a comma separator,
                    ' so 1234,5 becomes 1234.5. CCliente is still the client of the invoice being
                    ' closed, padded to six digits, so "45" is stored as "000045"; the base is
                    ' written both as Importe and as BaseImponible.
                    Consulta = "INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NComercial,PorcentajeComercial,Observaciones,ImprimirObservaciones,Importe,Descuento,DtoPPago,PorcDto,DtoTotal,Valor,Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) " & "VALUES (" & "@NFactura,'" & dtFecha.Value & "','" & CCliente.PadLeft(6, "0") & "','','','0','','0','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "','0','0','0','0','0','0','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "','1','','" & Replace(Replace(ImporteIvaG, ".", ""), ",", ".") & "',null,'0','" & Replace(Replace(TotalFacturaG, ".", ""), ",", ".") & "','0','','')"
                    ' Define is still the number of the invoice being closed here; it moves on
                    ' only after the due-date row.
                    AsignarParametro(oComando, "@NFactura", Define)
                    oComando.CommandText = Consulta
                    oComando.ExecuteNonQuery()

                    'INSERTAMOS LOS IMPUESTOS de la factura
                    If BasG10 <> 0 Then
                        ' One IvaFactura row is written per slot with a non-zero base, so a slot
                        ' whose lines cancel out, such as a sale of 20.00 and its return at the
                        ' same rate, writes no row. The row's total is the slot's rounded base
                        ' plus its rounded VAT.
                        TotalIvaG = Math.Round(BasG10, 2) + Math.Round(ImporteIvaG10, 2)
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & "VALUES (@NFactura,@TipoIva,'" & Replace(Math.Round(BasG10, 2), ",", ".") & "','" & Replace(Math.Round(ImporteIvaG10, 2), ",", ".") & "','0','" & Replace(Math.Round(TotalIvaG, 2), ",", ".") & "')"
                        AsignarParametro(oComando, "@NFactura", Define)
                        ' @TipoIva carries the VAT type name found for the slot, not the numeric
                        ' rate.
                        AsignarParametro(oComando, "@TipoIva", TipoIva10)
                        oComando.CommandText = Consulta
                        oComando.ExecuteNonQuery()
                    End If
                    If BasG16 <> 0 Then
                        TotalIvaG = Math.Round(BasG16, 2) + Math.Round(ImporteIvaG16, 2)
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & "VALUES (@NFactura,@TipoIva,'" & Replace(Math.Round(BasG16, 2), ",", ".") & "','" & Replace(Math.Round(ImporteIvaG16, 2), ",", ".") & "','0','" & Replace(Math.Round(TotalIvaG, 2), ",", ".") & "')"
                        AsignarParametro(oComando, "@NFactura", Define)
                        AsignarParametro(oComando, "@TipoIva", TipoIva16)
                        oComando.CommandText = Consulta
                        oComando.ExecuteNonQuery()
                    End If
                    If BasG19 <> 0 Then
                        TotalIvaG = Math.Round(BasG19, 2) + Math.Round(ImporteIvaG19, 2)
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & "VALUES (@NFactura,@TipoIva,'" & Replace(Math.Round(BasG19, 2), ",", ".") & "','" & Replace(Math.Round(ImporteIvaG19, 2), ",", ".") & "','0','" & Replace(Math.Round(TotalIvaG, 2), ",", ".") & "')"
                        AsignarParametro(oComando, "@NFactura", Define)
                        AsignarParametro(oComando, "@TipoIva", TipoIva19)
                        oComando.CommandText = Consulta
                        oComando.ExecuteNonQuery()
                    End If
                    If BasGOtro <> 0 Then
                        TotalIvaG = Math.Round(BasGOtro, 2) + Math.Round(ImporteIvaGOtro, 2)
                        Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & "VALUES (@NFactura,@TipoIva,'" & Replace(Math.Round(BasGOtro, 2), ",", ".") & "','" & Replace(Math.Round(ImporteIvaGOtro, 2), ",", ".") & "','0','" & Replace(Math.Round(TotalIvaG, 2), ",", ".") & "')"
                        AsignarParametro(oComando, "@NFactura", Define)
                        AsignarParametro(oComando, "@TipoIva", TipoIvaOtro)
                        oComando.CommandText = Consulta
                        oComando.ExecuteNonQuery()
                    End If
                    'Añadimos la forma de pago
                    Consulta = "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Clase,Total,Cobrado,CantidadCobrada) " & "VALUES (@NFactura,'0','" & dtFecha.Text & "','3','" & Replace(TotalFacturaG, ",", ".") & "','1','" & Replace(TotalFacturaG, ",", ".") & "')"
                    AsignarParametro(oComando, "@NFactura", Define)
                    oComando.CommandText = Consulta
                    oComando.ExecuteNonQuery()

                    'Cada vez que generamos una factura incrementamos automáticamente la serie de facturación
                    Define = cbSerieFacturas.Text & Mid(Define, Len(cbSerieFacturas.Text) + 1, 2) & Format(CDbl(Mid(Define, Len(cbSerieFacturas.Text) + 3, 4)) + 1, "0000")


                    'Reinicializamos los imports de las facturas
                    NFactura = Define
                    ' Define has just moved on by keeping the series and the two characters after
                    ' it and adding one to the next four digits, so "A240012" becomes "A240013",
                    ' and NFactura now holds that number too. Resetting every slot, every total
                    ' and i2 starts the new client's invoice from zero.
                    TipoIva10 = ""
                    TipoIva16 = ""
                    TipoIva19 = ""
                    TIVA10 = ""
                    TIVA16 = ""
                    TIVA19 = ""
                    ImporteIvaG10 = 0
                    ImporteIvaG16 = 0
                    ImporteIvaG19 = 0
                    BasG10 = 0
                    BasG16 = 0
                    BasG19 = 0
                    TipoIvaOtro = ""
                    TIVAOtro = ""
                    ImporteIvaGOtro = 0
                    BasGOtro = 0
                    TotalUnidades = 0
                    BaseImponible = 0
                    i2 = 0
                End If

                'La primera pass por aquí con el primer cliente
                Cliente_Tiket = ExtraeCampo(fila("CIF"), "", "dd/MM/yy")
                Cliente = ExtraeCampo(fila("Nombre"), "", "dd/MM/yy")

                If Cliente = "" And NCliente = "9999" Then
                    Cliente = "VENTA CONTADO MOSTRADOR"
                End If

                ImporteFactura = ExtraeCampo(fila("Total"), 0, "dd/MM/yy")

                Dc2_NC = ExtraeCampo(fila("Descuento"), 0, "dd/MM/yy")

                'Línea de referencia de la factura en la 1ª línea
                AsignarParametro(oComando, "@NFactura", Define)
                ' The reference line opens each ticket's block in the invoice with the ticket
                ' number, the date and, when there is a discount, its percentage as text; all its
                ' amounts are zero, so it adds nothing to any total.
                AsignarParametro(oComando, "@Concepto", " Ticket Nº " & NTiket & " Fecha: " & dtFecha.Text & IIf(Dc2_NC <> 0, " Descuento " & Dc2_NC & "%", "") & " ")
                ' NConcepto is i2 written as text; the order of lines within an invoice follows
                ' these counters.
                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) " & "VALUES (@NFactura," & "'" & i2 & "','1',null,@Concepto,'0','0','0','0','0','0','0',null)"
                oComando.CommandText = Consulta
                oComando.ExecuteNonQuery()
                '-----------------------------

                i2 = i2 + 1


                ' Empty separator line, with zero amounts, between the reference line and the
                ' articles.
                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) " & _
                            "VALUES (@NFactura,'" & i2 & "','1',null,'','0','0','0','0','0','0','0',null)"
                oComando.CommandText = Consulta
                oComando.ExecuteNonQuery()

                i2 = i2 + 1

                'Buscamos los articulos del ticket
                ConsultaSQLTPV("SELECT Tickets.*,isnull(Articulos.Impuestos," & TIva & ") AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos," & TIva & ")/100)) as BaseImponible, " & _
                               "Articulos.CodigoBarras,Articulos.Reffab FROM Tickets " & _
                               "LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo " & _
                               "WHERE NTicket='" & TextoSQL(NTiket) & "'", dc)
                ' The article query above takes each line of the ticket with its VAT rate, falling
                ' back to TIva, and works out the net unit price in SQL as PVP/(1+rate/100), so a
                ' PVP of 11.60 at 16 gives 10.00. A ticket with no lines gets only its two opening
                ' lines: no closing line, no TICKETS row and no change to NFactura.
                If dc.Tables(0).Rows.Count > 0 Then

                    For Each fila2 In dc.Tables(0).Rows


                        Cantidad = CDbl(ExtraeCampo(fila2("Cantidad"), 0, "dd/MM/yy"))
                        ' Tickets whose number starts with D have their quantities negated, so
                        ' their lines subtract from the invoice: 2 units become -2.
                        If Mid(NTiket, 1, 1) = "D" Then Cantidad = Cantidad * -1
                        Cadena = ExtraeCampo(fila2("Impuestos"), TIva, "dd/MM/yy")
                        ' Net is the rounded unit base times the quantity, gross is the rounded
                        ' PVP times the quantity, and VAT is their difference. For example, 2
                        ' units at PVP 11.60 and base 10.00 give 20.00 net, 23.20 gross and 3.20
                        ' VAT; on a D ticket all three are negative.
                        ImporteDcto10NC = Math.Round(ExtraeCampo(fila2("BaseImponible"), 0, "dd/MM/yy"), 2) * Math.Round(Cantidad, 2)
                        ImporteDcto16NC = Math.Round(ExtraeCampo(fila2("PVP"), 0, "dd/MM/yy"), 2) * Math.Round(Cantidad, 2)
                        ImporteDctoG10NC = Math.Round(ImporteDcto16NC, 2) - Math.Round(ImporteDcto10NC, 2)

                        'Si no se cobra el articulo lo ponemos a 0 para que no se sume
                        If Not ExtraeCampo(fila2("Cobrar"), True, "dd/MM/yy") Then
                            ' An uncharged line still gets its DetalleFactura row with quantity
                            ' and unit price, but with a zero amount, and adds nothing to any slot
                            ' or to BaseImponible.
                            ImporteDcto10NC = 0
                            ImporteDcto16NC = 0
                            ImporteDctoG10NC = 0
                        End If

                        'buscar el nombre del tipo de iva que se aplica
                        Campos = New Object(0) {}
                        ' CDbl throws if the rate text isn't numeric. A rate with no row among the
                        ' sales types without surcharge falls back to the predefined type name in
                        ' TipoIva.
                        Campos(0) = CDbl(Cadena)
                        FilaIva = oTiposIva.Tables(0).Rows.Find(Campos)
                        If Not FilaIva Is Nothing Then
                            PorcIva = ExtraeCampo(FilaIva("NIva"), TipoIva, "dd/MM/yy")
                        Else
                            PorcIva = TipoIva
                        End If
                        '-------------------

                        If TIVA10 = "" Or TIVA10 = Cadena Then
                            ' Slots are filled in order of arrival within each invoice, by
                            ' comparing the rate text. The first distinct rate takes the 10 slot
                            ' whatever its value, and the second takes the 16 slot. If an
                            ' invoice's lines carry 16 and then 4, slot 10 holds 16 and slot 16
                            ' holds 4.
                            TIVA10 = Cadena
                            BasG10 = Math.Round(BasG10, 2) + Math.Round(ImporteDcto10NC, 2)
                            ImporteIvaG10 = Math.Round(ImporteIvaG10, 2) + Math.Round(ImporteDctoG10NC, 2)
                            TipoIva10 = PorcIva
                        Else
                            If TIVA16 = "" Or TIVA16 = Cadena Then
                                TIVA16 = Cadena
                                BasG16 = Math.Round(BasG16, 2) + Math.Round(ImporteDcto10NC, 2)
                                ImporteIvaG16 = Math.Round(ImporteIvaG16, 2) + Math.Round(ImporteDctoG10NC, 2)
                                TipoIva16 = PorcIva
                            Else
                                If TIVA19 = "" Or TIVA19 = Cadena Then
                                    TIVA19 = Cadena
                                    BasG19 = Math.Round(BasG19, 2) + Math.Round(ImporteDcto10NC, 2)
                                    ImporteIvaG19 = Math.Round(ImporteIvaG19, 2) + Math.Round(ImporteDctoG10NC, 2)
                                    TipoIva19 = PorcIva
                                ElseIf TIVAOtro = "" Or TIVAOtro = Cadena Then
                                    TIVAOtro = Cadena
                                    BasGOtro = Math.Round(BasGOtro, 2) + Math.Round(ImporteDcto10NC, 2)
                                    ImporteIvaGOtro = Math.Round(ImporteIvaGOtro, 2) + Math.Round(ImporteDctoG10NC, 2)
                                    TipoIvaOtro = PorcIva
                                End If
                            End If
                        End If

                        ' Totals are rounded to cents at every step, so the invoice base equals
                        ' the sum of the two-decimal line amounts written to DetalleFactura.
                        TotalUnidades = Math.Round(TotalUnidades, 2) + Math.Round(Cantidad, 2)
                        BaseImponible = Math.Round(BaseImponible, 2) + Math.Round(ImporteDcto10NC, 2)

                        ' Clearing removes what earlier statements left, so this insert adds its
                        ' four parameters fresh; the collection is cleared again afterwards, and
                        ' later AsignarParametro calls add back @NFactura and the others as
                        ' needed.
                        oComando.Parameters.Clear()
                        oComando.Parameters.AddWithValue("@Referencia", ExtraeCampo(fila2("refFab"), "", "dd/MM/yy"))
                        oComando.Parameters.AddWithValue("@Concepto", ExtraeCampo(fila2("Concepto"), "", "dd/MM/yy"))
                        oComando.Parameters.AddWithValue("@NFactura", Define)
                        oComando.Parameters.AddWithValue("@TipoIva", PorcIva)
                        ' Str always formats with a dot as the decimal separator, whatever the
                        ' culture, so quantity, unit base and amount can be placed straight into
                        ' the statement; a D ticket's quantity appears as -2 and so on.
                        Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) " & _
                                    "VALUES (@NFactura,'" & i2 & "','1',@Referencia,@Concepto,'" & Str(Cantidad) & "','" & Str(Math.Round(ExtraeCampo(fila2("BaseImponible"), 0, "dd/MM/yy"), 2)) & "','0','" & Str(Math.Round(ImporteDcto10NC, 2)) & "','0','0','0',@TipoIva)"

                        'Realizamos la consulta
                        oComando.CommandText = Consulta
                        oComando.ExecuteNonQuery()
                        oComando.Parameters.Clear()

                        i2 = i2 + 1
                    Next

                    ' Closing blank line after the ticket's articles, keeping i2 in step for the
                    ' next ticket of the same invoice.
                    AsignarParametro(oComando, "@NFactura", Define)
                    Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) " & _
                                "VALUES (@NFactura,'" & i2 & "','1',null,'','0','0','0','0','0','0','0',null)"
                    oComando.CommandText = Consulta
                    oComando.ExecuteNonQuery()

                    i2 = i2 + 1

                    'Insertamos el ticket en la talba tickets
                    AsignarParametro(oComando, "@Serie", cmbSerie.Text)
                    ' TICKETS rows written here are what the MAX query reads on the next run. The
                    ' number stored is the six characters from position 8 of NTicket; for a
                    ' 13-character ticket number these are the same six digits that
                    ' RIGHT(NTicket,6) compares.
                    Consulta = "INSERT INTO TICKETS(Fecha,SERIE,NUMERO,Factura) " & "VALUES ('" & dtFecha.Text & "',@Serie,'" & CInt(Mid(NTiket, 8, 6)) & "',@NFactura)"
                    oComando.CommandText = Consulta
                    oComando.ExecuteNonQuery()


                    'Factura actual para insertar en el detalle de ticket
                    NFactura = Define


                End If
            Else
                ' Same client as the previous ticket: the ticket is added to the open invoice
                ' under the same Define, with i2 carrying on from its last value, and each line is
                ' worked out as in the branch above.
                Cliente_Tiket = ExtraeCampo(fila("CIF"), "", "dd/MM/yy")
                Cliente = ExtraeCampo(fila("Nombre"), "", "dd/MM/yy")

                If Cliente = "" And NCliente = "9999" Then
                    Cliente = "VENTA CONTADO MOSTRADOR"
                End If
                'Total del ticket acumuladimos
                ImporteFactura = ExtraeCampo(fila("Total"), 0, "dd/MM/yy")
                Dc2_NC = ExtraeCampo(fila("Descuento"), 0, "dd/MM/yy")

                AsignarParametro(oComando, "@NFactura", Define)
                AsignarParametro(oComando, "@Concepto", " Ticket Nº " & NTiket & " Fecha: " & dtFecha.Text & IIf(Dc2_NC <> 0, " Descuento " & Dc2_NC & "%", "") & " ")
                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) " & _
                           "VALUES (@NFactura," & "'" & i2 & "','1',null,@Concepto,'0','0','0','0','0','0','0',null)"

                'Realizamos la consulta
                i2 = i2 + 1
                oComando.CommandText = Consulta
                oComando.ExecuteNonQuery()

                Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) " & _
                            "VALUES (@NFactura,'" & i2 & "','1',null,'','0','0','0','0','0','0','0',null)"
                i2 = i2 + 1
                oComando.CommandText = Consulta
                oComando.ExecuteNonQuery()

                'Buscamos los articulos del ticket
                ConsultaSQLTPV("SELECT Tickets.*,isnull(Articulos.Impuestos," & TIva & ") AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos," & TIva & ")/100)) as BaseImponible, " & _
                                "Articulos.CodigoBarras,Articulos.Reffab FROM Tickets " & _
                                "LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo " & _
                                "WHERE NTicket='" & TextoSQL(NTiket) & "'", dc)
                If dc.Tables(0).Rows.Count > 0 Then

                    For Each fila2 In dc.Tables(0).Rows
                        Cantidad2 = CDbl(ExtraeCampo(fila2("Cantidad"), 0, "dd/MM/yy"))
                        If Mid(NTiket, 1, 1) = "D" Then Cantidad2 = Cantidad2 * -1

                        Cadena2 = ExtraeCampo(fila2("Impuestos"), TIva, "dd/MM/yy")

                        ' Here the VAT difference comes from the unrounded products, while the
                        ' other branch rounds each before subtracting; in both, the result is
                        ' rounded to cents when added to a slot.
                        BaseDcto10 = Math.Round(ExtraeCampo(fila2("BaseImponible"), 0, "dd/MM/yy"), 2) * Math.Round(Cantidad2, 2)
                        BaseDcto16 = Math.Round(ExtraeCampo(fila2("PVP"), 0, "dd/MM/yy"), 2) * Math.Round(Cantidad2, 2)
                        BaseDcto = BaseDcto16 - BaseDcto10

                        'Si no se cobra el articulo lo ponemos a 0 para que no se sume
                        If Not ExtraeCampo(fila2("Cobrar"), True, "dd/MM/yy") Then
                            BaseDcto10 = 0
                            BaseDcto16 = 0
                            BaseDcto = 0
                        End If

                        'buscar el nombre del tipo de iva que se aplica
                        Campos2 = New Object(0) {}
                        Campos2(0) = CDbl(Cadena2)
                        FilaIva2 = oTiposIva.Tables(0).Rows.Find(Campos2)
                        If Not FilaIva2 Is Nothing Then
                            PorcIva2 = ExtraeCampo(FilaIva2("NIva"), TipoIva, "dd/MM/yy")
                        Else
                            PorcIva2 = TipoIva
                        End If
                        '-------------------

                        If TIVA10 = "" Or TIVA10 = Cadena2 Then
                            TIVA10 = Cadena2
                            BasG10 = Math.Round(BasG10, 2) + Math.Round(BaseDcto10, 2)
                            ImporteIvaG10 = Math.Round(ImporteIvaG10, 2) + Math.Round(BaseDcto, 2)
                            TipoIva10 = PorcIva2
                        Else
                            If TIVA16 = "" Or TIVA16 = Cadena2 Then
                                TIVA16 = Cadena2
                                BasG16 = Math.Round(BasG16, 2) + Math.Round(BaseDcto10, 2)
                                ImporteIvaG16 = Math.Round(ImporteIvaG16, 2) + Math.Round(BaseDcto, 2)
                                TipoIva16 = PorcIva2
                            Else
                                If TIVA19 = "" Or TIVA19 = Cadena2 Then
                                    TIVA19 = Cadena2
                                    BasG19 = Math.Round(BasG19, 2) + Math.Round(BaseDcto10, 2)
                                    ImporteIvaG19 = Math.Round(ImporteIvaG19, 2) + Math.Round(BaseDcto, 2)
                                    TipoIva19 = PorcIva2
                                ElseIf TIVAOtro = "" Or TIVAOtro = Cadena2 Then
                                    TIVAOtro = Cadena2
                                    BasGOtro = Math.Round(BasGOtro, 2) + Math.Round(BaseDcto10, 2)
                                    ImporteIvaGOtro = Math.Round(ImporteIvaGOtro, 2) + Math.Round(BaseDcto, 2)
                                    TipoIvaOtro = PorcIva2
                                End If
                            End If
                        End If

                        TotalUnidades = TotalUnidades + Cantidad2
                        BaseImponible = Math.Round(BaseImponible, 2) + Math.Round(BaseDcto10, 2)

                        oComando.Parameters.Clear()
                        oComando.Parameters.AddWithValue("@Referencia", ExtraeCampo(fila2("refFab"), "", "dd/MM/yy"))
                        oComando.Parameters.AddWithValue("@Concepto", ExtraeCampo(fila2("Concepto"), "", "dd/MM/yy"))
                        oComando.Parameters.AddWithValue("@NFactura", Define)
                        oComando.Parameters.AddWithValue("@TipoIva", PorcIva2)
                        Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) " & _
                                    "VALUES (@NFactura,'" & i2 & "','1',@Referencia,@Concepto,'" & Str(Cantidad2) & "','" & Str(Math.Round(ExtraeCampo(fila2("BaseImponible"), 0, "dd/MM/yy"), 2)) & "','0','" & Str(Math.Round(BaseDcto10, 2)) & "','0','0','0',@TipoIva)"
                        'Realizamos la consulta
                        oComando.CommandText = Consulta
                        oComando.ExecuteNonQuery()
                        oComando.Parameters.Clear()
                        i2 = i2 + 1
                    Next

                    AsignarParametro(oComando, "@NFactura", Define)
                    Consulta = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto,DtoNeto,ImporteNeto,TipoIva) " & _
                                "VALUES (@NFactura,'" & i2 & "','1',null,'','0','0','0','0','0','0','0',null)"

                    oComando.CommandText = Consulta
                    oComando.ExecuteNonQuery()

                    i2 = i2 + 1

                    'Insertamos el ticket en la talba tickets
                    AsignarParametro(oComando, "@Serie", cmbSerie.Text)
                    Consulta = "INSERT INTO TICKETS(Fecha,SERIE,NUMERO,Factura) " & "VALUES ('" & dtFecha.Text & "',@Serie,'" & CInt(Mid(NTiket, 8, 6)) & "',@NFactura)"
                    oComando.CommandText = Consulta
                    oComando.ExecuteNonQuery()


                    'Factura actual para insertar en el detalle de ticket
                    NFactura = Define
                End If
            End If

            ' c advances for every ticket, including tickets without lines, so the bar reaches its
            ' maximum at the last row.
            c = c + 1
            barra.Value = c

            'Bajamos la primera vez el Cliente
            CCliente = NCliente

            ' CCliente has just taken this ticket's client, which is what the next row is compared
            ' against to detect a change.
            lblProgreso.Text = "Exportando Tickets: ticket " & c & " de " & db.Tables(0).Rows.Count


            Application.DoEvents()

        Next

        'Ultima Factura
        If Define <> "" And NCliente <> "" Then
            'Si hay alguna linea en la factura anterior
            ImporteIva = Math.Round(ImporteIvaG10, 2) + Math.Round(ImporteIvaG16, 2) + Math.Round(ImporteIvaG19, 2) + Math.Round(ImporteIvaGOtro, 2)
            ' Headers are written only at a client change, so the last client's invoice is still
            ' open here. With no tickets selected, NCliente is Nothing, which VB compares as equal
            ' to "", so this block is skipped; otherwise NCliente is the last ticket's client.
            TotalFactura = Math.Round(BaseImponible, 2) + Math.Round(ImporteIva, 2)

            ' Same header format as at a client change, with the same conversion of amounts, for
            ' the invoice number still in Define.
            Consulta = "INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NComercial,PorcentajeComercial,Observaciones,ImprimirObservaciones,Importe,Descuento,DtoPPago,PorcDto,DtoTotal,Valor,Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) " & _
                "VALUES (" & _
                "@NFactura,'" & dtFecha.Value & "','" & NCliente.PadLeft(6, "0") & "','','','0','','0','" & Replace(Replace(BaseImponible, ".", ""), ",", ".") & "','0','0','0','0','0','0','" & _
                Replace(Replace(BaseImponible, ".", ""), ",", ".") & "','1','','" & Replace(Replace(ImporteIva, ".", ""), ",", ".") & "',null,'0','" & Replace(Replace(TotalFactura, ".", ""), ",", ".") & "','0','','')"

            AsignarParametro(oComando, "@NFactura", Define)
            oComando.CommandText = Consulta
            oComando.ExecuteNonQuery()

            'INSERTAMOS LOS IMPUESTOS de la factura
            If BasG10 <> 0 Then
                TotalIva = Math.Round(BasG10, 2) + Math.Round(ImporteIvaG10, 2)
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & _
                            "VALUES (@NFactura,@TipoIva,'" & Replace(Math.Round(BasG10, 2), ",", ".") & "','" & Replace(Math.Round(ImporteIvaG10, 2), ",", ".") & "','0','" & Replace(Math.Round(TotalIva, 2), ",", ".") & "')"
                AsignarParametro(oComando, "@NFactura", Define)
                AsignarParametro(oComando, "@TipoIva", TipoIva10)
                oComando.CommandText = Consulta
                oComando.ExecuteNonQuery()
            End If
            If BasG16 <> 0 Then
                TotalIva = Math.Round(BasG16, 2) + Math.Round(ImporteIvaG16, 2)
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & _
                            "VALUES (@NFactura,@TipoIva,'" & Replace(Math.Round(BasG16, 2), ",", ".") & "','" & Replace(Math.Round(ImporteIvaG16, 2), ",", ".") & "','0','" & Replace(Math.Round(TotalIva, 2), ",", ".") & "')"
                AsignarParametro(oComando, "@NFactura", Define)
                AsignarParametro(oComando, "@TipoIva", TipoIva16)
                oComando.CommandText = Consulta
                oComando.ExecuteNonQuery()
            End If
            If BasG19 <> 0 Then
                TotalIva = Math.Round(BasG19, 2) + Math.Round(ImporteIvaG19, 2)
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & _
                            "VALUES (@NFactura,@TipoIva,'" & Replace(BasG19, ",", ".") & "','" & Replace(ImporteIvaG19, ",", ".") & "','0','" & Replace(Math.Round(TotalIva, 2), ",", ".") & "')"
                AsignarParametro(oComando, "@NFactura", Define)
                AsignarParametro(oComando, "@TipoIva", TipoIva19)
                oComando.CommandText = Consulta
                oComando.ExecuteNonQuery()
            End If
            If BasGOtro <> 0 Then
                TotalIva = Math.Round(BasGOtro, 2) + Math.Round(ImporteIvaGOtro, 2)
                Consulta = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & _
                            "VALUES (@NFactura,@TipoIva,'" & Replace(Math.Round(BasGOtro, 2), ",", ".") & "','" & Replace(Math.Round(ImporteIvaGOtro, 2), ",", ".") & "','0','" & Replace(Math.Round(TotalIva, 2), ",", ".") & "')"
                AsignarParametro(oComando, "@NFactura", Define)
                AsignarParametro(oComando, "@TipoIva", TipoIvaOtro)
                oComando.CommandText = Consulta
                oComando.ExecuteNonQuery()
            End If
            'Añadimos la forma de pago
            Consulta = "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,FechaCobro,Clase,Total,Cobrado,CantidadCobrada) " & _
                       "VALUES (@NFactura,'1','" & dtFecha.Text & "','" & dtFecha.Text & "','3','" & Replace(TotalFactura, ",", ".") & "','1','" & Replace(TotalFactura, ",", ".") & "')"
            AsignarParametro(oComando, "@NFactura", Define)
            oComando.CommandText = Consulta
            oComando.ExecuteNonQuery()


        End If

        ' The commit follows the last invoice, so the day's lines, invoices, VAT rows, due dates
        ' and TICKETS rows become permanent together.
        Transaccion.Commit()
        Catch
            ' Transaccion is tested because the exception may come before IniciaTransaccion has
            ' set it. Throw rethrows the original exception after the rollback, so the success
            ' message and progress reset below are skipped.
            If Not Transaccion Is Nothing Then Transaccion.Rollback()
            Throw
        Finally
            Conexion.Close()
        End Try

        lblProgreso.Text = ""

        ' Reached only when the commit succeeded.
        MsgBox("Los Tickets han sido exportados correctamente", MsgBoxStyle.Information)

        barra.Value = 0

    End Sub

    Private Shared Sub AsignarParametro(ByVal oComando As SqlClient.SqlCommand, ByVal Nombre As String, ByVal Valor As Object)
        If oComando.Parameters.Contains(Nombre) Then
            oComando.Parameters(Nombre).Value = Valor
        Else
            oComando.Parameters.AddWithValue(Nombre, Valor)
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal: it's becomes
    ''' it''s. Applied to the series, the terminal code and the ticket number in the lookup queries.
    ''' </summary>
    Private Shared Function TextoSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

End Class
