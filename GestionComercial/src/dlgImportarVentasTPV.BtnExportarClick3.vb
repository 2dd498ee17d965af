' Turns one day's point-of-sale tickets into invoices. It first reads the terminal code, the
' highest ticket number already recorded for the chosen date and series, and the default VAT rate,
' then loads that day's tickets sorted by customer. Consecutive tickets of the same customer share
' one invoice: each ticket adds a caption line, a blank line, one detail line per item and a
' closing blank line, while net amounts and VAT build up in at most three rate buckets. When the
' customer changes, and once more after the loop, the built-up invoice is written as a header,
' per-rate VAT rows and a paid due-date row, and the invoice number moves on. Every write goes
' through one SqlCommand inside one transaction, committed at the end and rolled back on any
' error.
Imports System.Data.SqlClient

Partial Public Class dlgImportarVentasTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole export in one pass. Lookups run first, outside the transaction. Then all
    ''' writes happen on one connection and one transaction, while the progress bar and label are
    ''' refreshed after each ticket.
    ''' </summary>
    Private Sub btnExportar_Click3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cmd As SqlCommand
        Dim rs As DataSet = New DataSet
        Dim rsTickets As DataSet = New DataSet
        Dim rsIVAPredefinido As DataSet
        Dim rsTipoIVA As DataSet
        Dim TiposArray(0 To 1) As DataColumn
        Dim Tran As SqlTransaction
        Dim Texto As String
        Dim IndexTicket As Integer = 0
        Dim FacturaLinea As Integer = 0
        Dim CodigoTPV As String
        Dim ContCont As Integer
        Dim TipoIVASucursal As String
        Dim TipoIVAStr As String
        Dim DescDto As String
        Dim NumFacturaFinal As String
        Dim NumFacturaActual As String
        Dim NumeroDeTicket As String
        Dim CodCliente As String
        Dim CodClienteAnt As String
        Dim CIF As String
        Dim NombreCliente As String
        Dim Total As Double
        Dim PorcentajeDtoPie As Double
        Dim TipoIVA1 As String
        Dim TipoIVA2 As String
        Dim TipoIVA3 As String
        Dim NIva1 As String
        Dim NIva2 As String
        Dim NIva3 As String
        Dim BaseImponible1 As Double
        Dim BaseImponible2 As Double
        Dim BaseImponible3 As Double
        Dim CuotaIva1 As Double
        Dim CuotaIva2 As Double
        Dim CuotaIva3 As Double
        Dim TotalBases As Double
        Dim CantidadAcumulada As Double
        Dim CuotaIVACab As Double
        Dim TotalCab As Double
        Dim TotalFacturaFinal As Double
        Dim TicketActual As DataRow
        Dim CantidadTotal As Double
        Dim TipoIVAActual As String
        Dim BaseTotal As Double
        Dim CuotaDto As Double
        Dim BaseTotalBases As Double
        Dim ImporteLinea As Double
        Dim DescripcionCuenta As String

        GuardarRegistro()
        GuardarRegistroSQL()

        Call ConsultaSQLTPV("SELECT Codigo FROM Terminal", rs)

        If rs.Tables(0).Rows.Count > 0 Then
            ' Only the first Terminal row is read. With no rows the code falls back to 01. The
            ' code is matched later against characters 4-5 of each ticket number, so it must be
            ' the two-character form used there.
            CodigoTPV = ExtraeCampo(rs.Tables(0).Rows(0)("Codigo"), "01", "dd/MM/yy")
        Else
            CodigoTPV = "01"
        End If

        ' The highest ticket number already written to TICKETS for this date and series. TICKETS
        ' gets one row per exported ticket further down, so running the export again for the same
        ' day skips the tickets already turned into invoices.
        Call ConsultaSQL("SELECT MAX(NUMERO) FROM TICKETS WHERE Fecha='" & dtFecha.Text & "' AND SERIE='" & Replace(cmbSerie.Text, "'", "''") & "'", rs)

        If rs.Tables(0).Rows.Count > 0 Then
            ' ContCont is later padded to six digits and compared as text with the last six
            ' characters of each ticket number. A value of 123 becomes "000123", so only tickets
            ' ending above 000123 are fetched.
            ContCont = ExtraeCampo(rs.Tables(0).Rows(0)(0), 0, "dd/MM/yy")
        Else
            ContCont = 0
        End If

        Call ConsultaSQLTPV("SELECT Valor FROM TiposIva WHERE Defecto=1", rs)

        If rs.Tables(0).Rows.Count > 0 Then
            ' The branch default rate. It is placed straight into the line query's isnull, so
            ' items with no matching article are taxed at this rate. When no default row exists,
            ' 16 is used.
            TipoIVASucursal = ExtraeCampo(rs.Tables(0).Rows(0)("Valor"), 16, "dd/MM/yy")
        Else
            TipoIVASucursal = "16"
        End If

        ' Starting invoice number: the series prefix followed by whatever AsignarCodigoFactura
        ' returns. The per-invoice increment further down reads it back as two characters and then
        ' a four-digit counter after the prefix.
        NumFacturaFinal = cbSerieFacturas.Text & AsignarCodigoFactura()

        ' Fetches only tickets whose number starts with T, has the chosen date's year in characters 2-3
        ' and the terminal code in 4-5, and was charged on the chosen day. Sorting by customer is
        ' what makes the grouping work: an invoice is closed whenever the customer differs from
        ' the previous row's.
        Call ConsultaSQLTPV("SELECT Cabticket.*,Clientes.CIF,Clientes.Nombre,Clientes.Direccion,Clientes.CPostal,Clientes.Poblacion,Clientes.Provincia,Clientes.Pais FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente=Clientes.NCliente WHERE RIGHT(NTicket,6) > '" & CStr(ContCont).PadLeft(6, "0"c) & "' AND (SUBSTRING(NTicket, 1, 1)='T') " & _
                "and (SUBSTRING(NTicket, 2, 2) = '" & Format(dtFecha.Value, "yy") & "') AND (SUBSTRING(NTicket, 4, 2) = '" & CodigoTPV & "') AND FechaCobro between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & " 23:59:59' ORDER BY ncLIENTE, NTicket", rs)

        rsIVAPredefinido = New DataSet
        Call ConsultaSQL("Select * from TiposIva Where Predefinido='True'", rsIVAPredefinido)

        If rsIVAPredefinido.Tables(0).Rows.Count > 0 Then
            ' Both values take the predefined rate's NIva. DescDto becomes the fallback VAT
            ' description for any line whose rate has no row in rsTipoIVA.
            TipoIVAStr = ExtraeCampo(rsIVAPredefinido.Tables(0).Rows(0)("NIva"), "", "dd/MM/yy")
            DescDto = ExtraeCampo(rsIVAPredefinido.Tables(0).Rows(0)("NIva"), "", "dd/MM/yy")
        Else
            TipoIVAStr = ""
            DescDto = ""
        End If

        rsTipoIVA = New DataSet
        ' Only rates without surcharge are loaded. These rows serve as the lookup table from a
        ' numeric rate to its NIva description.
        Call ConsultaSQL("Select * from TiposIva Where ValorRecargo=0", rsTipoIVA)

        TiposArray(0) = rsTipoIVA.Tables(0).Columns("Valor")
        ' Keying the table on Valor is what lets Rows.Find search by rate further down. Setting
        ' the key throws if two loaded rows share the same Valor.
        rsTipoIVA.Tables(0).PrimaryKey = TiposArray

        ' The connection is opened before the Try. A failure here never reaches the rollback or
        ' the Finally close.
        Conexion.Open()

        Try

        cmd = New SqlCommand

        cmd.Connection = Conexion

        ' Tran must come back set from here, because every command below is bound to it and the
        ' Catch rolls it back. The Catch checks for Nothing in case the failure happened before a
        ' transaction existed.
        IniciaTransaccion(Conexion, Tran)

        cmd.Transaction = Tran

        barra.Value = 0
        ' The bar counts tickets, not lines, so its maximum is the number of header rows fetched.
        barra.Maximum = rs.Tables(0).Rows.Count

        lblProgreso.Text = "Exportando Tickets: ticket " & IndexTicket & " de " & rs.Tables(0).Rows.Count

        Application.DoEvents()

        ' NumFacturaActual works as an "invoice open" flag. It stays empty until a ticket with
        ' lines has been written, and only then does a customer change or the end of the loop
        ' write a header.
        NumFacturaActual = ""
        CodClienteAnt = ""
        NIva1 = ""
        NIva2 = ""
        NIva3 = ""
        TipoIVA1 = ""
        TipoIVA2 = ""
        TipoIVA3 = ""

        CuotaIva1 = 0
        CuotaIva2 = 0
        CuotaIva3 = 0
        BaseImponible1 = 0
        BaseImponible2 = 0
        BaseImponible3 = 0
        CantidadAcumulada = 0
        TotalBases = 0

        FacturaLinea = 0

        ' One pass per ticket header. Everything accumulated here (buckets, totals, FacturaLinea)
        ' belongs to the invoice of the current customer run.
        For Each Ticket As DataRow In rs.Tables(0).Rows

            NumeroDeTicket = ExtraeCampo(Ticket("NTicket"), "", "dd/MM/yy")

            CodCliente = ExtraeCampo(Ticket("Cliente"), 9999, "dd/MM/yy")

            ' An empty customer becomes 9999. Otherwise CInt drops leading zeros, so "000012" and
            ' "12" both become "12" and compare equal with CodClienteAnt; headers pad it back to
            ' six digits, e.g. "12" to "000012".
            If CodCliente = "" Then
                CodCliente = "9999"
            Else
                CodCliente = CStr(CInt(CodCliente))
            End If

            ' Because rows come sorted by customer, a different customer means the previous
            ' customer's invoice is complete and can be written before this ticket starts a new
            ' one.
            If CodCliente <> CodClienteAnt Then

                If NumFacturaActual <> "" Then

                    ' Header totals come from the buckets. TotalBases holds every line's net
                    ' amount, and the three VAT amounts are added on top.
                    CuotaIVACab = CuotaIva1 + CuotaIva2 + CuotaIva3
                    TotalCab = TotalBases + CuotaIVACab

                    ' Amounts are turned into text in the current culture, dots are removed and
                    ' commas become dots, so 1234,56 becomes 1234.56. This relies on the culture
                    ' using a comma as the decimal separator. The date goes in as dtFecha.Value
                    ' text.
                    Texto = "INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NComercial,PorcentajeComercial," & _
                    "Observaciones,ImprimirObservaciones,Importe,Descuento,DtoPPago,PorcDto,DtoTotal,Valor,Descuento2," & _
                    "BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) VALUES (@NFactura,'" & dtFecha.Value & "','" & CodClienteAnt.PadLeft(6, "0"c) & "','','','0','','0','" & Replace(Replace(TotalBases, ".", ""), ",", ".") & "','1','0','0','0','0','0','" & _
                    Replace(Replace(TotalBases, ".", ""), ",", ".") & "','1','','" & Replace(Replace(CuotaIVACab, ".", ""), ",", ".") & "',null,'0','" & Replace(Replace(TotalCab, ".", ""), ",", ".") & "','0','','')"

                    cmd.CommandText = Texto
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                    cmd.ExecuteNonQuery()

                    ' Only buckets that collected a non-zero net amount get an IvaFactura row. An
                    ' unused bucket, or one holding only unbilled lines, adds nothing.
                    If BaseImponible1 <> 0 Then

                        TotalFacturaFinal = BaseImponible1 + CuotaIva1

                        Texto = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES (@NFactura,@TipoIva,'" & Replace(BaseImponible1, ",", ".") & "','" & Replace(CuotaIva1, ",", ".") & "','0','" & Replace(TotalFacturaFinal, ",", ".") & "')"

                        cmd.CommandText = Texto
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                        cmd.Parameters.AddWithValue("@TipoIva", NIva1)
                        cmd.ExecuteNonQuery()

                    End If

                    If BaseImponible2 <> 0 Then

                        TotalFacturaFinal = BaseImponible2 + CuotaIva2

                        Texto = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES (@NFactura,@TipoIva,'" & Replace(BaseImponible2, ",", ".") & "','" & Replace(CuotaIva2, ",", ".") & "','0','" & Replace(TotalFacturaFinal, ",", ".") & "')"

                        cmd.CommandText = Texto
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                        cmd.Parameters.AddWithValue("@TipoIva", NIva2)
                        cmd.ExecuteNonQuery()

                    End If

                    If BaseImponible3 <> 0 Then

                        TotalFacturaFinal = BaseImponible3 + CuotaIva3

                        Texto = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES (@NFactura,@TipoIva,'" & Replace(BaseImponible3, ",", ".") & "','" & Replace(CuotaIva3, ",", ".") & "','0','" & Replace(TotalFacturaFinal, ",", ".") & "')"

                        cmd.CommandText = Texto
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                        cmd.Parameters.AddWithValue("@TipoIva", NIva3)
                        cmd.ExecuteNonQuery()

                    End If

                    ' One due-date entry per invoice, already marked as paid for the full total,
                    ' since tickets reach this point already charged.
                    Texto = "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Clase,Total,Cobrado,CantidadCobrada) VALUES (@NFactura,'0','" & dtFecha.Text & "','3','" & Replace(TotalCab, ",", ".") & "','1','" & Replace(TotalCab, ",", ".") & "')"

                    cmd.CommandText = Texto
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                    cmd.ExecuteNonQuery()

                    ' The number is read as the series, two characters, then a
                    ' four-digit counter, e.g. "A230041" becomes "A230042". This must run after
                    ' the header, VAT rows and due date above, which use the old number. A counter
                    ' above 9999 no longer fits the four positions read back here.
                    NumFacturaFinal = cbSerieFacturas.Text & Mid(NumFacturaFinal, Len(cbSerieFacturas.Text) + 1, 2) & Format(CDbl(Mid(NumFacturaFinal, Len(cbSerieFacturas.Text) + 3, 4)) + 1, "0000")

                    ' Clearing every accumulator, the open flag and FacturaLinea makes the next
                    ' invoice start empty and number its lines from 0 again. Without it, amounts
                    ' would carry over to the next customer.
                    NumFacturaActual = ""
                    NIva1 = ""
                    NIva2 = ""
                    NIva3 = ""
                    TipoIVA1 = ""
                    TipoIVA2 = ""
                    TipoIVA3 = ""
                    CuotaIva1 = 0
                    CuotaIva2 = 0
                    CuotaIva3 = 0
                    BaseImponible1 = 0
                    BaseImponible2 = 0
                    BaseImponible3 = 0
                    CantidadAcumulada = 0
                    TotalBases = 0
                    FacturaLinea = 0

                End If

                CIF = ExtraeCampo(Ticket("CIF"), "", "dd/MM/yy")

                NombreCliente = ExtraeCampo(Ticket("Nombre"), "", "dd/MM/yy")

                ' A walk-in sale (customer 9999 with no matching client record) is given the
                ' counter-sale name.
                If NombreCliente = "" And CodCliente = "9999" Then NombreCliente = "VENTA CONTADO MOSTRADOR"

                Total = ExtraeCampo(Ticket("Total"), 0, "dd/MM/yy")

                If ExtraeCampo(Ticket("TotalSinDescuento"), 0, "dd/MM/yy") <> 0 Then
                    ' Footer discount as a percentage of the undiscounted total. For
                    ' TotalSinDescuento 50 and Total 45 it gives (50-45)*100/50 = 10. A zero
                    ' undiscounted total skips the division and counts as no discount.
                    PorcentajeDtoPie = ((ExtraeCampo(Ticket("TotalSinDescuento"), 0, "dd/MM/yy") - ExtraeCampo(Ticket("Total"), 0, "dd/MM/yy")) * 100) / ExtraeCampo(Ticket("TotalSinDescuento"), 0, "dd/MM/yy")
                Else
                    PorcentajeDtoPie = 0
                End If

                ' A caption line with zero amounts. It records the ticket number, the date and, if
                ' any, the rounded discount, so each ticket's items sit under a readable heading
                ' in the invoice.
                Texto = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto," & _
                    "DtoNeto,ImporteNeto,TipoIva) VALUES (@NFactura," & _
                    "'" & FacturaLinea & "','1',null,@Concepto,'0','0','0','0','0','0','0',null)"

                cmd.CommandText = Texto
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                cmd.Parameters.AddWithValue("@Concepto", CStr(" Ticket Nº " & NumeroDeTicket & " Fecha: " & _
                    dtFecha.Text & " " & IIf(PorcentajeDtoPie <> 0, " Dto. " & Math.Round(PorcentajeDtoPie, 2) & "%", "") & " "))
                cmd.ExecuteNonQuery()

                FacturaLinea = FacturaLinea + 1

                ' A blank line with zero amounts that separates the caption from the item lines.
                Texto = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto," & _
                    "DtoNeto,ImporteNeto,TipoIva) VALUES (@NFactura,'" & FacturaLinea & "','1',null,'','0','0','0','0','0','0','0',null)"

                cmd.CommandText = Texto
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                cmd.ExecuteNonQuery()

                FacturaLinea = FacturaLinea + 1

                ' Fetches this ticket's item lines. When the article has no Impuestos, or there is
                ' no article at all, isnull applies the branch default rate, so Impuestos is
                ' always filled with a number.
                Call ConsultaSQLTPV("SELECT Tickets.*,isnull(Articulos.Impuestos," & TipoIVASucursal & ") AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos," & TipoIVASucursal & ")/100)) as BaseImponible, Articulos.CodigoBarras,Articulos.Reffab" & _
                    " FROM Tickets LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo WHERE NTicket='" & Replace(NumeroDeTicket, "'", "''") & "'", rsTickets)


                If rsTickets.Tables(0).Rows.Count > 0 Then

                    ' Each item line adds to the invoice's buckets and gets its own detail row.
                    ' FacturaLinea goes on from the caption lines.
                    For Each TicketActual In rsTickets.Tables(0).Rows

                        CantidadTotal = ExtraeCampo(TicketActual("Cantidad"), 0, "dd/MM/yy")

                        If Mid(NumeroDeTicket, 1, 1) = "D" Then CantidadTotal = CantidadTotal * -1

                        TipoIVAActual = ExtraeCampo(TicketActual("Impuestos"), TipoIVASucursal, "dd/MM/yy")

                        ' PVP includes VAT, so BaseTotal is the gross amount for the line before
                        ' the footer discount.
                        BaseTotal = ExtraeCampo(TicketActual("PVP"), 0, "dd/MM/yy") * CantidadTotal

                        Dim ArticuloEncontrado As DataRow

                        Dim Campos(0 To 0) As Object
                        ' The rate text is turned into a Double so it matches the numeric Valor
                        ' key. For example "21" finds the row whose Valor is 21. A rate missing
                        ' from the table gets DescDto.
                        Campos(0) = CDbl(TipoIVAActual)

                        ArticuloEncontrado = rsTipoIVA.Tables(0).Rows.Find(Campos)

                        If Not ArticuloEncontrado Is Nothing Then
                            DescripcionCuenta = ExtraeCampo(ArticuloEncontrado("NIva"), DescDto, "dd/MM/yy")
                        Else
                            DescripcionCuenta = DescDto
                        End If

                        ' Applies the footer discount, then removes VAT. For PVP 12.10, quantity
                        ' 2, a 10% discount and a 21% rate: 24.20 * 0.9 = 21.78, and 21.78 / 1.21
                        ' = 18.00 net. The next line gives 18.00 * 0.21 = 3.78 VAT.
                        CuotaDto = BaseTotal * (1 - (PorcentajeDtoPie / 100)) / (1 + (TipoIVAActual / 100))

                        BaseTotalBases = CuotaDto * (TipoIVAActual / 100)

                        ' Lines flagged as not to be charged keep their quantity and description
                        ' on the invoice but add nothing to any total.
                        If Not ExtraeCampo(TicketActual("Cobrar"), True, "dd/MM/yy") Then
                            CuotaDto = 0
                            BaseTotal = 0
                            BaseTotalBases = 0
                        End If

                        ' Fills up to three rate buckets in order of first appearance: a line
                        ' joins the bucket already holding its rate, or the first empty one. A
                        ' fourth distinct rate in one invoice matches no bucket, so its net
                        ' reaches TotalBases and the detail line but no IvaFactura row. Each
                        ' bucket keeps the description of the last line that joined it.
                        If TipoIVA1 = "" Or TipoIVA1 = TipoIVAActual Then
                            TipoIVA1 = TipoIVAActual
                            BaseImponible1 = BaseImponible1 + CuotaDto
                            CuotaIva1 = CuotaIva1 + BaseTotalBases
                            NIva1 = DescripcionCuenta
                        Else
                            If TipoIVA2 = "" Or TipoIVA2 = TipoIVAActual Then
                                TipoIVA2 = TipoIVAActual
                                BaseImponible2 = BaseImponible2 + CuotaDto
                                CuotaIva2 = CuotaIva2 + BaseTotalBases
                                NIva2 = DescripcionCuenta
                            Else
                                If TipoIVA3 = "" Or TipoIVA3 = TipoIVAActual Then
                                    TipoIVA3 = TipoIVAActual
                                    BaseImponible3 = BaseImponible3 + CuotaDto
                                    CuotaIva3 = CuotaIva3 + BaseTotalBases
                                    NIva3 = DescripcionCuenta
                                End If
                            End If
                        End If

                        CantidadAcumulada = CantidadAcumulada + CantidadTotal

                        ' TotalBases is what the header uses as its taxable amount. Each line adds
                        ' its net amount to it whatever bucket it landed in.
                        TotalBases = TotalBases + CuotaDto

                        If CantidadTotal <> 0 Then
                            ' The unit price is derived from the net amount, so Precio times
                            ' Cantidad gives Importe again. For 18.00 over 2 units that is 9.00.
                            ' Zero quantity sets it to 0 to avoid dividing by zero.
                            ImporteLinea = CuotaDto / CantidadTotal
                        Else
                            ImporteLinea = 0
                        End If

                        ' Str always writes a dot as the decimal separator and a leading space for
                        ' values that are not negative, e.g. Str(9.5) gives " 9.5".
                        Texto = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto," & _
                        "DtoNeto,ImporteNeto,TipoIva) VALUES (@NFactura,'" & _
                        FacturaLinea & "','1',@Referencia,@Concepto,'" & Str(CantidadTotal) & "','" & Str(ImporteLinea) & _
                            "','0','" & Str(CuotaDto) & "','0','0','0',@TipoIva)"

                        cmd.CommandText = Texto
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                        cmd.Parameters.AddWithValue("@Referencia", CStr(ExtraeCampo(TicketActual("refFab"), "", "dd/MM/yy")))
                        cmd.Parameters.AddWithValue("@Concepto", CStr(ExtraeCampo(TicketActual("Concepto"), "", "dd/MM/yy")))
                        cmd.Parameters.AddWithValue("@TipoIva", DescripcionCuenta)
                        cmd.ExecuteNonQuery()

                        FacturaLinea = FacturaLinea + 1

                    Next

                    ' A closing blank line after the ticket's items, so the next ticket's caption
                    ' is set apart.
                    Texto = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto," & _
                    "DtoNeto,ImporteNeto,TipoIva) VALUES (@NFactura,'" & _
                        FacturaLinea & "','1',null,'','0','0','0','0','0','0','0',null)"

                    cmd.CommandText = Texto
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                    cmd.ExecuteNonQuery()

                    FacturaLinea = FacturaLinea + 1

                    ' Characters 8-13 of the ticket number become NUMERO. For a 13-character
                    ' ticket number these are the same digits as RIGHT(NTicket,6) in the ticket
                    ' query, which is what ties this row to the MAX(NUMERO) resume point read at
                    ' the start.
                    Texto = "INSERT INTO TICKETS(Fecha,SERIE,NUMERO,Factura) VALUES ('" & dtFecha.Text & "',@Serie,'" & CInt(Mid(NumeroDeTicket, 8, 6)) & "',@NFactura)"

                    cmd.CommandText = Texto
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Serie", cmbSerie.Text)
                    cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                    cmd.ExecuteNonQuery()

                    ' Marks the invoice as open so the next customer change, or the end of the
                    ' loop, writes its header. If a ticket has no item lines this stays unset, and
                    ' only its two caption lines are written.
                    NumFacturaActual = NumFacturaFinal

                End If

            Else

                ' Same customer as the previous ticket: its lines are added to the invoice still
                ' open under NumFacturaFinal. The NConcepto count and the VAT buckets carry on,
                ' and no header is written in between.
                CIF = ExtraeCampo(Ticket("CIF"), "", "dd/MM/yy")

                NombreCliente = ExtraeCampo(Ticket("Nombre"), "", "dd/MM/yy")

                If NombreCliente = "" And CodCliente = "9999" Then NombreCliente = "VENTA CONTADO MOSTRADOR"

                Total = ExtraeCampo(Ticket("Total"), 0, "dd/MM/yy")

                If ExtraeCampo(Ticket("TotalSinDescuento"), 0, "dd/MM/yy") <> 0 Then
                    PorcentajeDtoPie = ((ExtraeCampo(Ticket("TotalSinDescuento"), 0, "dd/MM/yy") - ExtraeCampo(Ticket("Total"), 0, "dd/MM/yy")) * 100) / ExtraeCampo(Ticket("TotalSinDescuento"), 0, "dd/MM/yy")
                Else
                    PorcentajeDtoPie = 0
                End If


                Texto = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto," & _
                    "DtoNeto,ImporteNeto,TipoIva) VALUES (@NFactura," & _
                    "'" & FacturaLinea & "','1',null,@Concepto,'0','0','0','0','0','0','0',null)"

                ' The increment comes after Texto is built, so the row still gets the number from
                ' before the increment. The result is the same numbering as in the new-customer
                ' path.
                FacturaLinea = FacturaLinea + 1

                cmd.CommandText = Texto
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                cmd.Parameters.AddWithValue("@Concepto", CStr(" Ticket Nº " & NumeroDeTicket & " Fecha: " & _
                    dtFecha.Text & IIf(PorcentajeDtoPie <> 0, " Dto. " & Math.Round(PorcentajeDtoPie, 2) & "%", "") & " "))
                cmd.ExecuteNonQuery()

                Texto = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto," & _
                     "DtoNeto,ImporteNeto,TipoIva) VALUES (@NFactura,'" & _
                         FacturaLinea & "','1',null,'','0','0','0','0','0','0','0',null)"

                FacturaLinea = FacturaLinea + 1

                cmd.CommandText = Texto
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                cmd.ExecuteNonQuery()

                Call ConsultaSQLTPV("SELECT Tickets.*,isnull(Articulos.Impuestos," & TipoIVASucursal & ") AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos," & TipoIVASucursal & ")/100)) as BaseImponible, Articulos.CodigoBarras,Articulos.Reffab" & _
                    " FROM Tickets LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo WHERE NTicket='" & Replace(NumeroDeTicket, "'", "''") & "'", rsTickets)

                If rsTickets.Tables(0).Rows.Count > 0 Then

                    For Each TicketActual In rsTickets.Tables(0).Rows

                        CantidadTotal = ExtraeCampo(TicketActual("Cantidad"), 0, "dd/MM/yy")

                        If Mid(NumeroDeTicket, 1, 1) = "D" Then CantidadTotal = CantidadTotal * -1

                        TipoIVAActual = ExtraeCampo(TicketActual("Impuestos"), TipoIVASucursal, "dd/MM/yy")

                        BaseTotal = ExtraeCampo(TicketActual("PVP"), 0, "dd/MM/yy") * CantidadTotal

                        Dim ArticuloEncontrado As DataRow
                        Dim Campos(0 To 0) As Object
                        Campos(0) = CDbl(TipoIVAActual)
                        ArticuloEncontrado = rsTipoIVA.Tables(0).Rows.Find(Campos)

                        If Not ArticuloEncontrado Is Nothing Then
                            DescripcionCuenta = ExtraeCampo(ArticuloEncontrado("NIva"), DescDto, "dd/MM/yy")
                        Else
                            DescripcionCuenta = DescDto
                        End If

                        CuotaDto = BaseTotal * (1 - (PorcentajeDtoPie / 100)) / (1 + (TipoIVAActual / 100))

                        BaseTotalBases = CuotaDto * (TipoIVAActual / 100)

                        ' Same rule as for a new customer: unbilled lines are still written, but
                        ' with zero amounts.
                        If Not ExtraeCampo(TicketActual("Cobrar"), True, "dd/MM/yy") Then
                            CuotaDto = 0
                            BaseTotal = 0
                            BaseTotalBases = 0
                        End If

                        If TipoIVA1 = "" Or TipoIVA1 = TipoIVAActual Then
                            TipoIVA1 = TipoIVAActual
                            BaseImponible1 = BaseImponible1 + CuotaDto
                            CuotaIva1 = CuotaIva1 + BaseTotalBases
                            NIva1 = DescripcionCuenta
                        Else
                            If TipoIVA2 = "" Or TipoIVA2 = TipoIVAActual Then
                                TipoIVA2 = TipoIVAActual
                                BaseImponible2 = BaseImponible2 + CuotaDto
                                CuotaIva2 = CuotaIva2 + BaseTotalBases
                                NIva2 = DescripcionCuenta
                            Else
                                If TipoIVA3 = "" Or TipoIVA3 = TipoIVAActual Then
                                    TipoIVA3 = TipoIVAActual
                                    BaseImponible3 = BaseImponible3 + CuotaDto
                                    CuotaIva3 = CuotaIva3 + BaseTotalBases
                                    NIva3 = DescripcionCuenta
                                End If
                            End If
                        End If

                        CantidadAcumulada = CantidadAcumulada + CantidadTotal

                        TotalBases = TotalBases + CuotaDto

                        If CantidadTotal <> 0 Then
                            ImporteLinea = CuotaDto / CantidadTotal
                        Else
                            ImporteLinea = 0
                        End If

                        ' Here the output of Str for price and amount also has commas swapped for
                        ' dots before going into the SQL text.
                        Texto = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto," & _
                           "DtoNeto,ImporteNeto,TipoIva) VALUES (@NFactura,'" & _
                                  FacturaLinea & "','1',@Referencia,@Concepto,'" & Str(CantidadTotal) & "','" & Replace(Str(ImporteLinea), ",", ".") & _
                            "','0','" & Replace(Str(CuotaDto), ",", ".") & "','0','0','0',@TipoIva)"

                        cmd.CommandText = Texto
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                        cmd.Parameters.AddWithValue("@Referencia", CStr(ExtraeCampo(TicketActual("refFab"), "", "dd/MM/yy")))
                        cmd.Parameters.AddWithValue("@Concepto", CStr(ExtraeCampo(TicketActual("Concepto"), "", "dd/MM/yy")))
                        cmd.Parameters.AddWithValue("@TipoIva", DescripcionCuenta)
                        cmd.ExecuteNonQuery()

                        FacturaLinea = FacturaLinea + 1

                    Next

                    Texto = "INSERT INTO DetalleFactura (NFactura,NConcepto,Tipo,Referencia,Concepto,Cantidad,Precio,Dto,Importe,Neto," & _
                    "DtoNeto,ImporteNeto,TipoIva) VALUES (@NFactura,'" & _
                    FacturaLinea & "','1',null,'','0','0','0','0','0','0','0',null)"

                    cmd.CommandText = Texto
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                    cmd.ExecuteNonQuery()

                    FacturaLinea = FacturaLinea + 1

                    ' Records this ticket against the open invoice, which moves the resume point
                    ' read by MAX(NUMERO) on the next run.
                    Texto = "INSERT INTO TICKETS(Fecha,SERIE,NUMERO,Factura) VALUES ('" & dtFecha.Text & "',@Serie,'" & CInt(Mid(NumeroDeTicket, 8, 6)) & "',@NFactura)"

                    cmd.CommandText = Texto
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Serie", cmbSerie.Text)
                    cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                    cmd.ExecuteNonQuery()

                    NumFacturaActual = NumFacturaFinal

                End If

            End If

            IndexTicket = IndexTicket + 1

            barra.Value = IndexTicket

            ' Updated only after the ticket is fully written, so the next row is compared with the
            ' customer just processed.
            CodClienteAnt = CodCliente

            lblProgreso.Text = "Exportando Tickets: ticket " & IndexTicket & " de " & rs.Tables(0).Rows.Count

            ' Lets the form repaint the bar and label during a long export. The work itself stays
            ' on the UI thread.
            Application.DoEvents()

        Next

        ' No customer change comes after the last run, so its invoice is closed here. At this
        ' point CodCliente equals the last processed customer, the same value CodClienteAnt would
        ' hold.
        If NumFacturaActual <> "" Then

            CuotaIVACab = CuotaIva1 + CuotaIva2 + CuotaIva3
            TotalCab = TotalBases + CuotaIVACab

            Texto = "INSERT INTO Facturas (NFactura,Fecha,NCliente,NOrden,NComercial,PorcentajeComercial," & _
                "Observaciones,ImprimirObservaciones,Importe,Descuento,DtoPPago,PorcDto,DtoTotal,Valor,Descuento2," & _
                "BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,NRetencion,ImporteRetencion,Total,FPago,CPago,NCuenta) VALUES (@NFactura,'" & dtFecha.Value & "','" & CodCliente.PadLeft(6, "0"c) & "','','','0','','0','" & Replace(Replace(TotalBases, ".", ""), ",", ".") & "','1','0','0','0','0','0','" & Replace(Replace(TotalBases, ".", ""), ",", ".") & "','1','','" & _
                Replace(Replace(CuotaIVACab, ".", ""), ",", ".") & "',null,'0','" & Replace(Replace(TotalCab, ".", ""), ",", ".") & "','0','','')"

            cmd.CommandText = Texto
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
            cmd.ExecuteNonQuery()

            If BaseImponible1 <> 0 Then

                TotalFacturaFinal = BaseImponible1 + CuotaIva1

                Texto = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES (@NFactura,@TipoIva,'" & Replace(BaseImponible1, ",", ".") & "','" & Replace(CuotaIva1, ",", ".") & "','0','" & Replace(TotalFacturaFinal, ",", ".") & "')"

                cmd.CommandText = Texto
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                cmd.Parameters.AddWithValue("@TipoIva", NIva1)
                cmd.ExecuteNonQuery()

            End If

            If BaseImponible2 <> 0 Then

                TotalFacturaFinal = BaseImponible2 + CuotaIva2

                Texto = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES (@NFactura,@TipoIva,'" & Replace(BaseImponible2, ",", ".") & "','" & Replace(CuotaIva2, ",", ".") & "','0','" & Replace(TotalFacturaFinal, ",", ".") & "')"

                cmd.CommandText = Texto
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                cmd.Parameters.AddWithValue("@TipoIva", NIva2)
                cmd.ExecuteNonQuery()

            End If

            If BaseImponible3 <> 0 Then

                TotalFacturaFinal = BaseImponible3 + CuotaIva3

                Texto = "INSERT INTO IvaFactura (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES (@NFactura,@TipoIva,'" & Replace(BaseImponible3, ",", ".") & "','" & Replace(CuotaIva3, ",", ".") & "','0','" & Replace(TotalFacturaFinal, ",", ".") & "')"

                cmd.CommandText = Texto
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
                cmd.Parameters.AddWithValue("@TipoIva", NIva3)
                cmd.ExecuteNonQuery()

            End If

            ' Unlike the due-date row written on a customer change, this one is numbered 1 and
            ' also fills FechaCobro with the export date.
            Texto = "INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,FechaCobro,Clase,Total,Cobrado,CantidadCobrada) VALUES (@NFactura,'1','" & dtFecha.Text & "','" & dtFecha.Text & "','3','" & Replace(TotalCab, ",", ".") & "','1','" & Replace(TotalCab, ",", ".") & "')"

            cmd.CommandText = Texto
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@NFactura", NumFacturaFinal)
            cmd.ExecuteNonQuery()


        End If

        ' Nothing is committed until every ticket is written. Any exception rolls back all the
        ' invoices of this run and is rethrown, so the success message below does not appear.
        Tran.Commit()

        Catch
            If Not Tran Is Nothing Then Tran.Rollback()
            Throw
        Finally
            ' Closes the connection on success and on failure, once the commit or rollback is
            ' done.
            Conexion.Close()
        End Try

        ' Reached only after a successful commit. It clears the progress display and tells the
        ' user the export finished.
        lblProgreso.Text = ""

        MsgBox("Los Tickets han sido exportados correctamente", MsgBoxStyle.Information)

        barra.Value = 0

    End Sub

End Class
