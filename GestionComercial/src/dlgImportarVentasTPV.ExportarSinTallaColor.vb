' Imports the day's point-of-sale tickets into delivery notes (albaranes), subtracting stock for
' each ticket line. ExportarSinTallaColor reads the highest ticket number already recorded for the
' chosen date and series and loads only later tickets. It then looks up the selected VAT type, the
' cash-sale customer and the VAT and color tables. All inserts run through one connection and one
' transaction, so a failure on any ticket rolls back the whole batch. Each ticket produces a
' heading line, one line per item, then the Albaranes, IvaAlbaran, VencimientosAlbaranes and
' TICKETS rows, after which the note number advances. EscaparSQL doubles single quotes in text
' values placed into the SQL strings.
Imports System.Data.SqlClient

Partial Public Class dlgImportarVentasTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Aborts with a message before writing anything if no VAT type is selected or no cash-sale
    ''' customer exists; after that, any exception undoes every insert of the run.
    ''' </summary>
    Private Sub ExportarSinTallaColor()
        Dim sConsulta, sSQL As String
        Dim sqlTrans As SqlTransaction
        Dim dsDocumentoTPV As New DataSet
        Dim dsTicketDetalle As DataSet

        Dim FechaTicket As String

        Dim CodCliente, NombreCliente As String
        Dim IvaCliente As String
        Dim nTicket As String
        Dim nAlbaran As String
        Dim TipoIva As DataRow

        Dim Nif, NCliente As String
        Dim Direccion, CPostal, Poblacion, Provincia, Pais, CPais As String

        Dim Total, SubTotal, TotalSiva, BaseImp, PorcIva, DescuentoTotal, porcDto, PorcIvaRecargo, TotalRecargo As Double
        Dim NParte As String, i, j As Integer
        Dim MiComando As SqlCommand
        Dim MiConexion As SqlConnection
        Dim SubtotalPieFactura, SubtotalRecargo As Double
        Dim dsTICKET As New DataSet

        Dim fila() As Object
        Dim dcImpuestos As DataColumn()
        Dim dcColores As DataColumn()
        Dim dsImpuestos, dsColores As DataSet
        Dim fecha As String
        Dim rt As DataRow

        Dim archivado As String

        Dim Ubicacion As String
        Dim Alm As String
        Dim Tie As String
        Dim Alb As String
        Dim Mod01, Mod02, ModCol, ModTalla As String
        Dim NumerodeLinea As Integer

        Dim DtoTicket As Double
        Dim PorcIvaTipo As Double

        Dim descripcion, observ, color As String

        Dim totalicket As Double = 0
        Dim baseimpo As Double = 0
        Dim DtoTotal As Double
        Dim BaseImponible As Double


        Dim rs As DataRow
        Dim totRecargo As Double = 0
        Dim TotLinea As Double
        Dim codigoSerie As String
        Dim CodigoCliente As String

        Dim nTicketEntero As Integer = 0
        Dim nTicketEnterador As Integer = 0

        GuardarRegistro()
        GuardarRegistroSQL()

        'Descargamos los datos
        ModuloComun.ConsultaSQLTPV("SELECT Codigo FROM Terminal", dsDocumentoTPV)
        If dsDocumentoTPV.Tables(0).Rows.Count > 0 Then
            ' The terminal code is compared with characters 4 and 5 of each NTicket, falling back
            ' to "01" when the Terminal table is empty.
            codigoSerie = ExtraeCampo(dsDocumentoTPV.Tables(0).Rows(0).Item("Codigo"), "01", "dd/MM/yy")
        Else
            codigoSerie = "01"
        End If

        'Obtenemos el maximo nº de ticket
        ModuloComun.ConsultaSQL("SELECT MAX(NUMERO) FROM TICKETS WHERE Fecha='" & EscaparSQL(dtFecha.Text) & "' AND SERIE='" & EscaparSQL(cmbSerie.Text) & "'", dsDocumentoTPV)
        If dsDocumentoTPV.Tables(0).Rows.Count > 0 Then
            ' This number becomes the lower bound of the ticket query, so tickets already linked
            ' to a note in TICKETS for this date and series are not imported again.
            nTicketEntero = ExtraeCampo(dsDocumentoTPV.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy")
        Else
            nTicketEntero = 0
        End If

        ' NTicket is read as 'T', two-digit year, terminal code, and a numeric tail whose last six
        ' characters are compared as text. For example, nTicketEntero 42 gives '000042', so only
        ' tickets sorting above it are taken. Ordering by NTicket keeps note numbers in ticket
        ' order.
        sConsulta = "SELECT Cabticket.*,Clientes.CIF,Clientes.Nombre,Clientes.Direccion,Clientes.CPostal, " & _
                 " Clientes.Poblacion,Clientes.Provincia,Clientes.Pais FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente= " & _
                 " Clientes.NCliente WHERE RIGHT(NTicket,6) > '" & CType(nTicketEntero, String).PadLeft(6, "0") & "' AND (SUBSTRING(NTicket, 1, 1)  ='T') and (SUBSTRING(NTicket, 2, 2) = '" & Format(dtFecha.Value, "yy") & "') AND (SUBSTRING(NTicket, 4, 2) = '" & EscaparSQL(codigoSerie) & "') " & _
                " AND Fecha_Hora between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & "  23:59:59' ORDER BY NTicket"

        ModuloComun.ConsultaSQLTPV(sConsulta, dsDocumentoTPV)

        dsTicketDetalle = New DataSet
        ModuloComun.ConsultaSQL("Select * from TiposIva Where Nombre='" & EscaparSQL(cbTipoIVA.Text) & "'", dsTicketDetalle)

        ' Recogemos el iva para la busqueda en la tabla de TiposIva
        If dsTicketDetalle.Tables(0).Rows.Count > 0 Then
            ' PorcIvaTipo keeps the selected rate, because PorcIva is overwritten by each line's
            ' rate and must be restored per ticket.
            IvaCliente = ExtraeCampo(dsTicketDetalle.Tables(0).Rows(0)("NIva"), "", "dd/MM/yy")
            PorcIva = ExtraeCampo(dsTicketDetalle.Tables(0).Rows(0)("Valor"), 0, "dd/MM/yy")
            PorcIvaRecargo = ExtraeCampo(dsTicketDetalle.Tables(0).Rows(0)("ValorRecargo"), 0, "dd/MM/yy")
            PorcIvaTipo = PorcIva
        Else
            MsgBox("Seleccione un tipo de iva para poder continuar", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The first customer flagged for cash sales replaces any ticket whose Cliente is empty.
        ModuloComun.ConsultaSQL("Select NCliente,NOmbre From Clientes Where VentasContado='True'", dsTicketDetalle)
        If dsTicketDetalle.Tables(0).Rows.Count > 0 Then
            CodCliente = ExtraeCampo(dsTicketDetalle.Tables(0).Rows(0)("NCliente"), "", "dd/MM/yy")
            NombreCliente = ExtraeCampo(dsTicketDetalle.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
        Else
            MsgBox("Debe indicar un cliente como cliente de ventas contado para poder continuar.")
            Exit Sub
        End If

        ModuloComun.ConsultaSQL("Select NIva,IsNUll(Valor,'0') As Valor,IsNUll(ValorRecargo,'0')  As ValorRecargo From TiposIva", dsImpuestos)

        ' The key is the rate plus the surcharge value, so Rows.Find at the line lookup finds the
        ' VAT code for a given rate with surcharge 0.
        ReDim dcImpuestos(2)
        dcImpuestos(0) = dsImpuestos.Tables(0).Columns("Valor")
        dcImpuestos(1) = dsImpuestos.Tables(0).Columns("ValorRecargo")
        dsImpuestos.Tables(0).PrimaryKey = dcImpuestos
        ReDim fila(1)
        TipoIva = Nothing

        '---- Extraemos almacén, Tienda y Albarán Seleccionados---------

        If Not lbUbicacion.Text = "ALMACENES SELECCIONADOS" Then
            ' The label is expected as "<prefix>- Alm-Tie-Alb-ModCol". For example, "X- 1-2-3-4"
            ' gives Alm 1, Tie 2, Alb 3, ModCol 4. Fewer than four dash parts throws here, outside
            ' the transaction. With the default label text, all four stay Nothing when passed to
            ' the stock call.
            Ubicacion = lbUbicacion.Text.Replace(lbUbicacion.Text.Split("-")(0) & "- ", "")

            Alm = Ubicacion.Split("-")(0)
            Tie = Ubicacion.Split("-")(1)
            Alb = Ubicacion.Split("-")(2)
            ModCol = Ubicacion.Split("-")(3)

        End If

        dsColores = New DataSet
        ModuloComun.ConsultaSQL("Select NGrupoColores,Color AS Color from Colores ", dsColores)
        ReDim dcColores(2)
        dcColores(0) = dsColores.Tables(0).Columns("NGrupoColores")
        dcColores(1) = dsColores.Tables(0).Columns("Color")
        dsColores.Tables(0).PrimaryKey = dcColores

        ' Later increments assume that the series prefix is followed by two characters and a
        ' five-digit counter.
        nAlbaran = cbSerieFacturas.Text & AsignarCodigoAlbaran()
        FechaTicket = ""
        MiComando = New SqlCommand
        ' Only MiComando runs under the transaction. The ModuloComun reads inside the loop receive
        ' no transaction object.
        MiConexion = New SqlConnection(CadenaConex)

        ' The connection is opened before Try, so a failed open needs no rollback and never
        ' reaches the Finally close.
        MiConexion.Open()
        Try
        MiComando.Connection = MiConexion
        ' sqlTrans is filled here; the Catch checks it for Nothing in case starting the
        ' transaction itself failed.
        IniciaTransaccion(MiConexion, sqlTrans)

        MiComando.Transaction = sqlTrans

        barra.Value = 0
        barra.Maximum = dsDocumentoTPV.Tables(0).Rows.Count

        lblProgreso.Text = "Exportando Tickets: ticket " & CType(nTicketEnterador, String) & " de " & dsDocumentoTPV.Tables(0).Rows.Count
        ' Lets the form repaint the progress bar and label while the loop runs.
        Application.DoEvents()

        archivado = ""
        BaseImponible = 0
        DtoTotal = 0
        NumerodeLinea = 0

        For Each rs In dsDocumentoTPV.Tables(0).Rows
            nTicket = ExtraeCampo(rs("NTicket"), "", "dd/MM/yy")
            CodigoCliente = ExtraeCampo(rs("Cliente"), CodCliente, "dd/MM/yy")
            ' An empty customer falls back to the cash customer; any other value must convert to
            ' Integer or the whole import rolls back.
            If CodigoCliente = "" Then CodigoCliente = CodCliente Else CodigoCliente = CType(CodigoCliente, Integer)

            ' Pads to six digits, so customer 57 is stored as "000057".
            CodigoCliente = Format(CType(CodigoCliente, Integer), "000000")


            fecha = ExtraeCampo(rs("Fecha_Hora"), "", "dd/MM/yy")

            Nif = ExtraeCampo(rs("CIF"), "", "dd/MM/yy")
            NCliente = ExtraeCampo(rs("Nombre"), "", "dd/MM/yy")
            If NCliente = "" And CodigoCliente = CodCliente Then NCliente = "VENTA CONTADO MOSTRADOR"

            Direccion = ExtraeCampo(rs("Direccion"), "", "dd/MM/yy")
            CPostal = ExtraeCampo(rs("CPostal"), "", "dd/MM/yy")
            Poblacion = ExtraeCampo(rs("Poblacion"), "", "dd/MM/yy")
            Provincia = ExtraeCampo(rs("Provincia"), "", "dd/MM/yy")
            Pais = ExtraeCampo(rs("Pais"), "", "dd/MM/yy")
            CPais = IIf(Pais.ToUpper = "ESPAÑA", "34", "")

            'reseteamos valores
            PorcIva = PorcIvaTipo
            totalicket = 0
            totRecargo = 0
            BaseImponible = 0
            NumerodeLinea = 1

            Total = ExtraeCampo(rs("TotalSinDescuento"), 0, "dd/MM/yy")
            TotalSiva = ExtraeCampo(rs("Total"), 0, "dd/MM/yy")
            DescuentoTotal = ExtraeCampo(rs("Descuento"), 0, "dd/MM/yy")

            ' The base is taken from the taxed total and the selected rate: 121 at 21% gives 121 /
            ' 1.21 = 100. A rate of 0 leaves the base equal to the total, and 100 forces it to 0.
            If PorcIva = 0 Then
                baseimpo = Math.Round(TotalSiva, 2)
            Else
                If PorcIva = 100 Then
                    baseimpo = 0
                Else
                    baseimpo = Math.Round(TotalSiva, 2) / (1 + (Math.Round(PorcIva, 2) / 100))
                End If
            End If

            baseimpo = Math.Round(baseimpo, 2)
            Total = Math.Round(Total, 2)
            TotalSiva = Math.Round(TotalSiva, 2)

            ' With the example above this is 121 - 100 = 21, the VAT amount written as ImporteIva
            ' and CuotaIva.
            DtoTicket = TotalSiva - baseimpo


            NParte = CInt(TextoNumerico(ExtraeCampo(rs("Vendedor"), "1", "dd/MM/yy"), "1", -1, False))

            ' The first line of each note is a text-only concept naming the ticket and date.
            sSQL = "INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,Concepto) VALUES ('" & EscaparSQL(nAlbaran) & "','" & NumerodeLinea & "',' Ticket Nº " & EscaparSQL(nTicket) & " Fecha: " & EscaparSQL(dtFecha.Text) & "')"
            MiComando.CommandText = sSQL
            MiComando.ExecuteNonQuery()
            NumerodeLinea += 1

            '-------------CARGAMOS TICKET DETALLE-------------------------
            ModuloComun.ConsultaSQLTPV("SELECT Tickets.*,Articulos.Observaciones, isnull(Tickets.ValorIva,0) AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos,0)/100)) as BaseImponible, Articulos.CodigoBarras,Articulos.Descripcion,Articulos.RefFab" &
                                      " FROM Tickets  LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo WHERE NTicket='" & EscaparSQL(nTicket) & "'", dsTICKET)
            ' BaseImponible in the detail query is the price without the article's tax; Impuestos
            ' is the rate stored on the ticket line.
            If dsTICKET.Tables(0).Rows.Count > 0 Then

                For Each rt In dsTICKET.Tables(0).Rows
                    SubtotalPieFactura = ExtraeCampo(rt("Cantidad"), 0, "dd/MM/yy")
                    ' Tickets starting with "D" have their quantities negated, which turns the
                    ' amounts and the stock movement negative.
                    If Mid(nTicket, 1, 1) = "D" Then
                        SubtotalPieFactura = SubtotalPieFactura * (-1)
                    End If
                    ' The unit base is rounded to 4 places before and after multiplying. For
                    ' example, 8.26446 becomes 8.2645, and times 3 gives 24.7935. SubtotalRecargo
                    ' keeps the rounded unit base and is written as Precio.
                    SubTotal = Math.Round(Math.Round(ExtraeCampo(rt("BaseImponible"), 0, "dd/MM/yy"), 4, MidpointRounding.AwayFromZero) * SubtotalPieFactura, 4, MidpointRounding.AwayFromZero)
                    SubtotalRecargo = Math.Round(ExtraeCampo(rt("BaseImponible"), 0, "dd/MM/yy"), 4, MidpointRounding.AwayFromZero)
                    BaseImp = ExtraeCampo(rt("Impuestos"), 0, "dd/MM/yy")
                    TotLinea = ExtraeCampo(rt("PVP"), 0, "dd/MM/yy") * SubtotalPieFactura
                    ' Lines not to be charged keep their quantity, so stock is still moved, but
                    ' their amount becomes 0.
                    If Not ExtraeCampo(rt("Cobrar"), True, "dd/MM/yy") Then
                        SubTotal = 0
                        TotLinea = 0
                    End If
                    fila(0) = BaseImp
                    fila(1) = 0
                    TipoIva = dsImpuestos.Tables(0).Rows.Find(fila)

                    ' PorcIva is overwritten by each line's rate. It is set back to the selected
                    ' rate at the start of the next ticket.
                    PorcIva = BaseImp

                    totalicket += SubtotalPieFactura
                    totRecargo += SubTotal
                    ' A rate found in TiposIva sets the two-digit code, so NIva 3 becomes "03".
                    ' Otherwise the previous line's code, or the selected type's code, is kept.
                    If Not TipoIva Is Nothing Then IvaCliente = Format(CInt(ExtraeCampo(TipoIva("NIva"), 0, "dd/MM/yy")), "00")


                    totalicket += SubtotalPieFactura
                    totRecargo += SubTotal

                    '------ Nueva forma de meter Colores y Tallas
                    color = ""
                    observ = ""
                    ' Observaciones is split at "~": the text before it goes to color and the text
                    ' after it to observ. Appending "~" guarantees a second part, so "ROJO ~ XL"
                    ' gives "ROJO" and "XL", and "ROJO" alone gives an empty observ.
                    If ExtraeCampo(rt("Observaciones"), "", "dd/MM/yy") <> "" Then
                        color = CStr(ExtraeCampo(rt("Observaciones"), "", "dd/MM/yy")).Split("~")(0).Trim
                        observ = (CStr(ExtraeCampo(rt("Observaciones"), "", "dd/MM/yy")) & "~").Split("~")(1).Trim

                    End If


                    ' NArticulo is the bar code as an integer padded to four digits ("0000" when
                    ' blank). observ goes to the Color column and color to Talla, with NINGUNO and
                    ' NINGUNA for empty values. Str writes numbers with a '.' decimal point
                    ' regardless of culture.
                    sSQL = "INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,Referencia,NPedido,NArticulo,Concepto,TipoIva,Color,Talla,Cantidad,Precio,Importe) VALUES " & _
                           "('" & EscaparSQL(nAlbaran) & "','" & NumerodeLinea & "','" & EscaparSQL(ExtraeCampo(rt("RefFab"), "", "dd/MM/yy")) & "','','" & Format(CInt(IIf(CStr(ExtraeCampo(rt("CodigoBarras"), 0, "dd/MM/yy")).Trim = "", "0", ExtraeCampo(rt("CodigoBarras"), 0, "dd/MM/yy"))), "0000") & "','" & EscaparSQL(ExtraeCampo(rt("Concepto"), "", "dd/MM/yy")) & "','" & EscaparSQL(IvaCliente) & "'," & IIf(observ = "", "'NINGUNO'", "'" & EscaparSQL(observ) & "'") & "," & IIf(color = "", "'NINGUNA'", "'" & EscaparSQL(color) & "'") & _
                           "," & Str(SubtotalPieFactura) & "," & Str(SubtotalRecargo) & "," & Str(SubTotal) & ")"

                    ' After the line is stored, the stock operation is called with the same
                    ' article code, color values, location parts, quantity, note number and line
                    ' number.
                    MiComando.CommandText = sSQL
                    MiComando.ExecuteNonQuery()

                    'Operación  con el Stock 
                    clsDatosArticulo.OperacionStock(Format(CInt(IIf(CStr(ExtraeCampo(rt("CodigoBarras"), 0, "dd/MM/yy")).Trim = "", "0", ExtraeCampo(rt("CodigoBarras"), 0, "dd/MM/yy"))), "0000"),
                                                 IIf(color = "", "NINGUNA", color),
                                                 IIf(observ = "", "NINGUNO", observ),
                                                 Alm,
                                                 Tie,
                                                 Alb,
                                                 ModCol,
                                                 SubtotalPieFactura,
                                                 clsDatosArticulo.OperacionesStock.Restar,
                                                 clsDatosArticulo.TiposDocumentos.ImportarVentasTPV,
                                                 nAlbaran,
                                                 NumerodeLinea,
                                                 Now,
                                                 NOperarioActual,
                                                 True,
                                                 Nothing,
                                                 "")

                    ' The note's base is the sum of line subtotals rounded to 2 places, not the
                    ' baseimpo derived from the ticket total.
                    BaseImponible += Math.Round(SubTotal, 2)
                    NumerodeLinea += 1

                Next

            End If


            porcDto = Math.Round((1 - baseimpo / Total) * 100, 2)

            ' The header is written after its lines. It takes the summed base, DtoTicket as the
            ' VAT amount, the taxed ticket total as Total and Importe, and the ticket discount.
            sSQL = "INSERT INTO Albaranes (NAlbaran,NCliente,Cliente,Ubicacion,NOperario,Fecha,Valorado,NTransportista,Archivado,DireccionEntrega,BaseImponible,TipoIva,ImporteIva,IvaXLinea,Total,CPago,FPago,Importe," & _
                   "Descuento,Descuento2,DtoPPago,TipoRetencion,ImporteRetencion,ImporteRecargo,NRepresentante) VALUES ('" & EscaparSQL(nAlbaran) & "','" & CodigoCliente & "','" & EscaparSQL(NCliente) & "','" & EscaparSQL(Ubicacion) & "','','" & EscaparSQL(fecha) & "','True',null,'False','','" & Str(BaseImponible) & "','" & EscaparSQL(IvaCliente) & "','" & Str(DtoTicket) & "','True','" & Str(TotalSiva) & "',null,'0','" & Str(TotalSiva) & "','" & Str(DescuentoTotal) & "','0'," & _
                   "'0',null,'0','0','')"



            MiComando.CommandText = sSQL
            MiComando.ExecuteNonQuery()


            'Actualizamos la tabla de Iva Albaran
            sSQL = "INSERT INTO IvaAlbaran (NAlbaran,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & EscaparSQL(nAlbaran) & "','" & EscaparSQL(IvaCliente) & "','" & Str(BaseImponible) & "','" & Str(DtoTicket) & "','0','" & Str(TotalSiva) & "')"
            MiComando.CommandText = sSQL
            MiComando.ExecuteNonQuery()

            ' One due date on the ticket's date covers the full total.
            sSQL = "INSERT INTO VencimientosAlbaranes (NAlbaran,Numero,Fecha,Clase,Total) VALUES ('" & EscaparSQL(nAlbaran) & "','1','" & EscaparSQL(fecha) & "','0','" & Str(TotalSiva) & "')"
            MiComando.CommandText = sSQL
            MiComando.ExecuteNonQuery()

            'Actualizamos la tabla reales para poder meter el nº de albaran
            sSQL = "INSERT INTO TICKETS(Fecha,SERIE,NUMERO,Albaran) VALUES ('" & EscaparSQL(fecha) & "','" & EscaparSQL(cmbSerie.Text) & "','" & CType(Mid(nTicket, 8, 6), Integer) & "','" & EscaparSQL(nAlbaran) & "')"
            MiComando.CommandText = sSQL
            MiComando.ExecuteNonQuery()

            nTicketEnterador += 1
            barra.Value = nTicketEnterador
            '-------------------- FIN CARGAMOS TICKET DETALLE -----------------------------

            nAlbaran = cbSerieFacturas.Text & Mid(nAlbaran, Len(cbSerieFacturas.Text) + 1, 2) & Format(CDbl(Mid(nAlbaran, Len(cbSerieFacturas.Text) + 3, 5)) + 1, "00000")
            lblProgreso.Text = "Exportando Tickets: ticket " & CType(nTicketEnterador, String) & " de " & dsDocumentoTPV.Tables(0).Rows.Count
            Application.DoEvents()

        Next

        ' Commits only after every ticket has been written, so a partial import never persists.
        sqlTrans.Commit()
        Catch
            ' Rollback followed by a bare Throw preserves the original exception and skips the
            ' success message.
            If Not sqlTrans Is Nothing Then sqlTrans.Rollback()
            Throw
        Finally
            MiConexion.Close()
        End Try
        ' Reached only on success, since the Catch rethrows.
        lblProgreso.Text = ""
        MsgBox("Los Tickets han sido exportados correctamente", MsgBoxStyle.Information)
        barra.Value = 0


    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string; otherwise each quote is doubled, so O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function EscaparSQL(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return CStr(Valor).Replace("'", "''")
    End Function

End Class
