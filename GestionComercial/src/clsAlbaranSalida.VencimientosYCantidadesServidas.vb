' Builds the payment schedule (dtVencimientos) of an outgoing delivery note from the customer's
' payment days and no-payment month and from the payment method's type and day offsets, then keeps
' TotalVencimientos equal to the sum of that schedule. GenerarVencimientos reads Clientes and
' FormasPago, picks a scheme by the method's Tipo, appends rows and finally calls
' CalcularTotalVencimientos. ActualizarCantidadesServidasPedidos is shared and works apart from
' any instance. It recomputes served quantities and order status in the database for the orders
' referenced by a table of rows.
Imports GestionComercial.ModuloComun
Imports GestionComercial.ModuloControlUsuarios
Imports GestionComercial.ModuloFicheros


Partial Public Class clsAlbaranSalida


    ''' <summary>
    ''' Replaces dtVencimientos and recalculates TotalVencimientos from Fecha, NCliente, NFormaPago,
    ''' TipoFormaPago, Total and TotalDivisa, so those must be set before calling.
    ''' </summary>
    Public Sub GenerarVencimientos()

        ' Customer payment days of the month. A value of 0 for diapago1 selects the plain "add
        ' days" path. A 0 in diapago2 or diapago3 never matches, since a date's Day is at least 1.
        Dim diapago1 As Integer
        Dim diapago2 As Integer
        Dim diapago3 As Integer
        ' Month number in which no due date may fall. Any date landing in it is pushed one month
        ' later, and 0 matches no month.
        Dim MesNoPago As Integer
        Dim dt As New DataTable
        ' Every offset in Dias counts from the document date, not from the previous installment.
        Dim fvenc As Date = Fecha

        ' Single quotes are doubled so the customer code can sit inside the SQL literal.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", dt, -1)

        If dt.Rows.Count > 0 Then
            diapago1 = ExtraeCampo(dt.Rows(0)("DiaPago1"), 0, "dd/MM/yy")
            diapago2 = ExtraeCampo(dt.Rows(0)("DiaPago2"), 0, "dd/MM/yy")
            diapago3 = ExtraeCampo(dt.Rows(0)("DiaPago3"), 0, "dd/MM/yy")
            MesNoPago = ExtraeCampo(dt.Rows(0)("mesNoPago"), 0, "dd/MM/yy")
        Else
            ' Returning here leaves the previous dtVencimientos and TotalVencimientos untouched,
            ' because the table is only replaced below.
            Exit Sub
        End If

        ' From this point the schedule is always rebuilt from an empty table.
        dtVencimientos = New dsAplicacion.VencimientosDataTable

        dt = New DataTable

        ConsultaSQL("SELECT Tipo, Dias,Clase as NClase FROM FormasPago WHERE CPago = '" & Replace(NFormaPago, "'", "''") & "' ", dt, -1)
        If dt.Rows.Count > 0 Or TipoFormaPago = TiposFormasPago.Contado Then

            Dim Dias As String
            Dim Tipo As Integer
            Dim drFP As DataRow
            Dim NClase As ClasesVencimientos
            Dim NombreClase As String


            If dt.Rows.Count > 0 Then
                '==========Calculamos las fechas de los vencimientos

                drFP = dt.Rows(0)

                ' Tipo picks the scheme: 0 gives one due date on the document date, 1 gives one
                ' due date Dias days later, and 2 gives several installments, one per
                ' comma-separated offset in Dias. Any other value adds no rows.
                Tipo = ExtraeCampo(drFP("Tipo"), 0, "dd/MM/yy")
                Dias = ExtraeCampo(drFP("Dias"), "", "dd/MM/yy")
                NClase = ExtraeCampo(drFP("NClase"), ClasesVencimientos.Contado, "dd/MM/yy")
                NombreClase = NombreClaseVencimiento(NClase)

            End If


            If TipoFormaPago = TiposFormasPago.Contado Then
                ' Cash gives a single installment on the document date for the full amounts,
                ' stored with the literal class value 3. The no-payment month is not applied here.
                dtVencimientos.AddVencimientosRow(1, fvenc, Total, NombreClaseVencimiento(ClasesVencimientos.Contado), 3, TotalDivisa, "")
            Else
                Dim FechaVto As Date


                Select Case Tipo
                    Case 0
                        ' The no-payment month shift uses AddMonths, which keeps the day or clamps
                        ' it to the end of a shorter month.
                        If fvenc.Month = MesNoPago Then
                            fvenc = fvenc.AddMonths(1)
                        End If

                        dtVencimientos.AddVencimientosRow(1, fvenc.Date, Total, NombreClase, NClase, TotalDivisa, "")

                    Case 1
                        ' Without fixed payment days the due date is simply Fecha plus Dias.
                        If diapago1 = 0 Then
                            FechaVto = fvenc.AddDays(CInt(TextoNumerico(Dias, "0", -1, False)))
                            If FechaVto.Month = MesNoPago Then
                                FechaVto = FechaVto.AddMonths(1)
                            End If
                            dtVencimientos.AddVencimientosRow(1, FechaVto.Date, Total, NombreClase, NClase, TotalDivisa, "")
                        Else

                            ' The date is first moved by Dias, then snapped forward to the first
                            ' customer payment day not earlier than it in the same month. For
                            ' example, 10/03 plus 30 gives 09/04; with payment days 5 and 20 this
                            ' becomes 20/04, or 20/05 if April is the no-payment month.
                            fvenc = fvenc.AddDays(CInt(TextoNumerico(Dias, "0", -1, False)))
                            If fvenc.Day <= CInt(TextoNumerico(CStr(diapago1), "0", -1, False)) Then
                                ' Skips months that are too short for the payment day, so day 31
                                ' falling in April moves to May before the date is rebuilt.
                                Do Until System.DateTime.DaysInMonth(fvenc.Year, fvenc.Month) >= diapago1
                                    fvenc = fvenc.AddMonths(1)
                                Loop
                                ' The due date is rebuilt from a day/month/year string, which VB
                                ' converts implicitly to a Date.
                                fvenc = diapago1 & "/" & fvenc.Month & "/" & fvenc.Year
                            ElseIf fvenc.Day <= CInt(TextoNumerico(CStr(diapago2), "0", -1, False)) Then
                                Do Until System.DateTime.DaysInMonth(fvenc.Year, fvenc.Month) >= diapago2
                                    fvenc = fvenc.AddMonths(1)
                                Loop
                                fvenc = diapago2 & "/" & fvenc.Month & "/" & fvenc.Year
                            ElseIf fvenc.Day <= CInt(TextoNumerico(CStr(diapago3), "0", -1, False)) Then
                                Do Until System.DateTime.DaysInMonth(fvenc.Year, fvenc.Month) >= diapago3
                                    fvenc = fvenc.AddMonths(1)
                                Loop
                                fvenc = diapago3 & "/" & fvenc.Month & "/" & fvenc.Year
                            Else
                                ' Past the last matching payment day, the due date becomes the
                                ' first payment day of the following month.
                                fvenc = fvenc.AddMonths(1)
                                Do Until System.DateTime.DaysInMonth(fvenc.Year, fvenc.Month) >= diapago1
                                    fvenc = fvenc.AddMonths(1)
                                Loop
                                fvenc = diapago1 & "/" & fvenc.Month & "/" & fvenc.Year
                            End If

                            ' The no-payment month is checked after snapping, so the final date
                            ' may no longer sit on the payment day if AddMonths has to clamp it.
                            If fvenc.Month = MesNoPago Then
                                fvenc = fvenc.AddMonths(1)
                            End If
                            dtVencimientos.AddVencimientosRow(1, fvenc.Date, Total, NombreClase, NClase, TotalDivisa, "")


                        End If

                    ' Dias holds offsets such as "30,60,90", and each one produces an installment
                    ' dated Fecha plus that offset.
                    Case 2
                        ' dias naturales

                        If diapago1 = 0 Then
                            'Quiere decir que se calculan automáticamente
                            Dim NVenc As Integer
                            Dim NumVenc As Integer
                            Dim dblImporteVto As Decimal
                            Dim dblImporteVtoDivisa As Decimal
                            Dim PosComa As Integer

                            NVenc = 1
                            PosComa = 0
                            NumVenc = 0
                            dblImporteVto = 0
                            dblImporteVtoDivisa = 0
                            ' The installment count is the number of commas plus one, so
                            ' "30,60,90" gives NVenc = 3. An empty Dias adds no rows.
                            For I As Integer = 1 To Len(Dias)
                                If Mid(Dias, I, 1) = "," Then
                                    NVenc += 1
                                End If
                            Next I

                            ' Characters are walked one by one. Digits accumulate in PosComa, and
                            ' a comma or the last character closes the current offset and emits
                            ' its installment.
                            For I As Integer = 1 To Len(Dias)
                                If Mid(Dias, I, 1) = "," Or Len(Dias) = I Then
                                    If Len(Dias) = I Then
                                        ' The last offset has no trailing comma, so its final
                                        ' digit is appended before the installment is emitted.
                                        PosComa = PosComa & CInt(Mid(Dias, I, 1))
                                    End If

                                    FechaVto = fvenc.AddDays(PosComa)
                                    ' For the last installment, the amounts are Total and
                                    ' TotalDivisa minus everything already added. Rounding
                                    ' differences therefore land on that row, and the schedule
                                    ' always adds up to the document total.
                                    If NumVenc >= NVenc - 1 Then
                                        dblImporteVto = Total
                                        dblImporteVtoDivisa = TotalDivisa
                                        For Each drV As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                                            dblImporteVto -= drV.Total
                                            dblImporteVtoDivisa -= drV.TotalDivisa
                                        Next
                                    End If

                                    If NumVenc < NVenc - 1 Then
                                        If FechaVto.Month = MesNoPago Then
                                            FechaVto = FechaVto.AddMonths(1)
                                        End If
                                        ' Earlier installments get the total divided evenly and
                                        ' rounded to 2 decimals. With Total 100 and three offsets
                                        ' this gives 33.33 and 33.33, and the last one gets 33.34.
                                        dtVencimientos.AddVencimientosRow(NumVenc + 1, FechaVto.Date, Math.Round(Total / NVenc, 2), NombreClase, NClase, Math.Round((TotalDivisa / NVenc), 2), "")
                                    Else
                                        If FechaVto.Month = MesNoPago Then
                                            FechaVto = FechaVto.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(NumVenc + 1, FechaVto.Date, dblImporteVto, NombreClase, NClase, dblImporteVtoDivisa, "")
                                    End If

                                    ' Resets the offset for the next segment, while NumVenc
                                    ' advances to number the next installment.
                                    PosComa = 0
                                    NumVenc += 1
                                Else
                                    ' Concatenating the digit to PosComa as text and storing it
                                    ' back as Integer builds the number digit by digit: 6 and then
                                    ' 0 give "60", which is 60. Dias is therefore expected to
                                    ' contain only digits and commas.
                                    PosComa = PosComa & CInt(Mid(Dias, I, 1))
                                End If
                            Next
                        Else
                            'Quiere decir que se calculan por dia de pago
                            Dim NVenc As Integer
                            Dim NumVenc As Integer
                            Dim dblImporteVto As Decimal
                            Dim dblImporteVtoDivisa As Decimal
                            Dim PosComa As Integer

                            NVenc = 1
                            PosComa = 0
                            NumVenc = 0
                            dblImporteVto = 0
                            dblImporteVtoDivisa = 0
                            For I As Integer = 1 To Len(Dias)
                                If Mid(Dias, I, 1) = "," Then
                                    NVenc += 1
                                End If
                            Next I

                            ' Parses Dias and splits the amounts exactly like the branch above,
                            ' but each installment's date is also snapped to a customer payment
                            ' day.
                            For I As Integer = 1 To Len(Dias)
                                If Mid(Dias, I, 1) = "," Or Len(Dias) = I Then
                                    If Len(Dias) = I Then
                                        PosComa = PosComa & CInt(Mid(Dias, I, 1))
                                    End If

                                    FechaVto = fvenc.AddDays(PosComa)

                                    ' Uses the same snapping as Tipo 1. An installment falling
                                    ' after diapago3, or after diapago1 when the others are 0,
                                    ' moves to diapago1 of the next month.
                                    If FechaVto.Day <= diapago1 Then
                                        Do Until System.DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) >= diapago1
                                            FechaVto = FechaVto.AddMonths(1)
                                        Loop
                                        FechaVto = diapago1 & "/" & FechaVto.Month & "/" & FechaVto.Year
                                    ElseIf FechaVto.Day <= diapago2 Then
                                        Do Until System.DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) >= diapago2
                                            FechaVto = FechaVto.AddMonths(1)
                                        Loop
                                        FechaVto = diapago2 & "/" & FechaVto.Month & "/" & FechaVto.Year
                                    ElseIf FechaVto.Day <= diapago3 Then
                                        Do Until System.DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) >= diapago3
                                            FechaVto = FechaVto.AddMonths(1)
                                        Loop
                                        FechaVto = diapago3 & "/" & FechaVto.Month & "/" & FechaVto.Year
                                    Else
                                        FechaVto = FechaVto.AddMonths(1)
                                        Do Until System.DateTime.DaysInMonth(FechaVto.Year, FechaVto.Month) >= diapago1
                                            FechaVto = FechaVto.AddMonths(1)
                                        Loop
                                        FechaVto = diapago1 & "/" & FechaVto.Month & "/" & FechaVto.Year
                                    End If

                                    ' The remainder is computed before the snapping affects
                                    ' nothing else, so the last row still absorbs the rounding
                                    ' difference.
                                    If NumVenc >= NVenc - 1 Then
                                        dblImporteVto = Total
                                        dblImporteVtoDivisa = TotalDivisa
                                        For Each drV As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                                            dblImporteVto -= drV.Total
                                            dblImporteVtoDivisa -= drV.TotalDivisa
                                        Next
                                    End If

                                    If NumVenc < NVenc - 1 Then
                                        If FechaVto.Month = MesNoPago Then
                                            FechaVto = FechaVto.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(NumVenc + 1, FechaVto.Date, Math.Round(Total / NVenc, 2), NombreClase, NClase, Math.Round((TotalDivisa / NVenc), 2), "")
                                    Else
                                        If FechaVto.Month = MesNoPago Then
                                            FechaVto = FechaVto.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(NumVenc + 1, FechaVto.Date, dblImporteVto, NombreClase, NClase, dblImporteVtoDivisa, "")
                                    End If

                                    PosComa = 0
                                    NumVenc += 1
                                Else
                                    PosComa = PosComa & CInt(Mid(Dias, I, 1))
                                End If
                            Next

                        End If
                End Select

            End If

            ' Both branches refresh the total, so TotalVencimientos matches the rebuilt table,
            ' even when that table is empty.
            CalcularTotalVencimientos()
        Else
            CalcularTotalVencimientos()
        End If

    End Sub
    ''' <summary>
    ''' Keeps TotalVencimientos equal to the sum of the Total column of dtVencimientos, and sets it
    ''' to 0 when the table is empty.
    ''' </summary>
    Public Sub CalcularTotalVencimientos()
        If dtVencimientos.Rows.Count > 0 Then
            ' SUM is evaluated on the in-memory table and rounded half away from zero to 2
            ' decimals, so 0.125 becomes 0.13.
            TotalVencimientos = Math.Round(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
        Else
            TotalVencimientos = 0
        End If
    End Sub

    ''' <summary>
    ''' Recomputes, in the database, each order line's served quantity and each order's status for
    ''' every NPedido present in dtPedidos. Rows without an order number are ignored.
    ''' </summary>
    Public Shared Sub ActualizarCantidadesServidasPedidos(ByVal dtPedidos As DataTable)
        If dtPedidos.Rows.Count > 0 Then
            Dim StrNPedidos As String = ""
            Dim es_el_primero As Boolean = True

            ' Builds a quoted, comma-separated IN list such as 'P1','P2' with embedded quotes
            ' doubled. Repeated numbers stay in the list, and SQL IN tolerates them.
            For Each drP As DataRow In dtPedidos.Rows
                If ExtraeCampo(drP("NPedido"), "", "dd/MM/yy") <> "" Then
                    If es_el_primero Then
                        es_el_primero = False
                        StrNPedidos &= "'" & Replace(CStr(ExtraeCampo(drP("NPedido"), "", "dd/MM/yy")), "'", "''") & "'"
                    Else
                        StrNPedidos &= ",'" & Replace(CStr(ExtraeCampo(drP("NPedido"), "", "dd/MM/yy")), "'", "''") & "'"
                    End If
                End If
            Next

            ' When no row had an order number, nothing is sent to the database.
            If StrNPedidos <> "" Then

                ' The same connection is passed to both statements.
                Dim Conn As New SqlClient.SqlConnection(CadenaConexion)

                ' Each order line gets the sum of DetalleAlbaran.Cantidad for the same order,
                ' article, size, colour and measure, with NULLs compared as ''. The outer join
                ' plus ISNULL gives 0 to lines that no delivery line matches.
                EjecutaSQL("UPDATE ArticulosPedidos SET CantidadServida=(SELECT CantidadServida FROM (" + _
                           "SELECT ArticulosPedidos.NPedido,ArticulosPedidos.NArticulo,ISNULL(ArticulosPedidos.Talla,'') as Talla,ISNULL(ArticulosPedidos.Color,'') as Color,ISNULL(ArticulosPedidos.NMedida,'') as NMedida,SUM(ISNULL(T1.CantidadServida,0)) as CantidadServida " + _
                            "FROM ArticulosPedidos LEFT OUTER JOIN " + _
                                "(SELECT SUM(DetalleAlbaran.Cantidad) as CantidadServida,DetalleAlbaran.NPedido,DetalleAlbaran.NArticulo,ISNULL(DetalleAlbaran.Talla,'') as Talla,ISNULL(DetalleAlbaran.Color,'') as Color,ISNULL(DetalleAlbaran.NMedida,'') as NMedida " + _
                                "FROM DetalleAlbaran GROUP BY DetalleAlbaran.NPedido,DetalleAlbaran.NArticulo,ISNULL(DetalleAlbaran.Talla,''),ISNULL(DetalleAlbaran.Color,''),ISNULL(DetalleAlbaran.NMedida,'')) as T1 " + _
                            "ON ArticulosPedidos.NPedido=T1.NPedido and ArticulosPedidos.NArticulo=T1.NArticulo and ISNULL(ArticulosPedidos.Talla,'')=T1.Talla  and ISNULL(ArticulosPedidos.Color,'')=T1.Color and ISNULL(ArticulosPedidos.NMedida,'')=T1.NMedida " + _
                            "GROUP BY ArticulosPedidos.NPedido,ArticulosPedidos.NArticulo,ISNULL(ArticulosPedidos.Talla,''),ISNULL(ArticulosPedidos.Color,''),ISNULL(ArticulosPedidos.NMedida,'') ) as T2 " + _
                            "WHERE T2.NPedido=ArticulosPedidos.NPedido AND T2.NArticulo=ArticulosPedidos.NArticulo AND T2.Talla=ISNULL(ArticulosPedidos.Talla,'') AND T2.Color=ISNULL(ArticulosPedidos.Color,'') AND T2.NMedida=ISNULL(ArticulosPedidos.NMedida,'')) " + _
                            "WHERE NPedido IN(" & StrNPedidos & ")", Conn, True, True, 180)

                ' Status comes from the delivery lines, not from the column written above. Per
                ' line, the pending quantity is ordered minus served, clamped to 0 once the line
                ' is fully served, with the sign checks applied to negative quantities as well.
                ' For example, lines of 10 and 5 with 10 and 2 served give pending 3 against a
                ' total of 15, so the order becomes SERVIDO PARC. Pending 0 gives SERVIDO, and
                ' pending equal to the total gives PENDIENTE.
                EjecutaSQL("UPDATE Pedidos SET Estado=(SELECT CASE WHEN CantidadPendiente=0 THEN 'SERVIDO' " + _
                                                                      "WHEN (CantidadPendiente >= CantidadTotal AND CantidadTotal >= 0) OR (CantidadPendiente <= CantidadTotal AND CantidadTotal < 0)  THEN 'PENDIENTE' " + _
                                                                      "ELSE 'SERVIDO PARC' END as Estado " + _
                                       "FROM (SELECT ArticulosPedidos.NPedido, SUM(ArticulosPedidos.Cantidad) AS CantidadTotal, " + _
                                                   "SUM(CASE WHEN ((ArticulosPedidos.Cantidad - ISNULL(T1.CantidadServida,0)) <= 0 AND ArticulosPedidos.Cantidad >= 0) OR ((ArticulosPedidos.Cantidad - ISNULL(T1.CantidadServida,0)) >= 0 AND ArticulosPedidos.Cantidad < 0) THEN 0 ELSE (ArticulosPedidos.Cantidad - ISNULL(T1.CantidadServida,0)) END) as CantidadPendiente " + _
                                             "FROM ArticulosPedidos LEFT OUTER JOIN " + _
                                                   "(SELECT SUM(DetalleAlbaran.Cantidad) as CantidadServida,DetalleAlbaran.NPedido,DetalleAlbaran.NArticulo,ISNULL(DetalleAlbaran.Talla,'') as Talla,ISNULL(DetalleAlbaran.Color,'') as Color,ISNULL(DetalleAlbaran.NMedida,'') as NMedida " + _
                                                   "FROM DetalleAlbaran GROUP BY DetalleAlbaran.NPedido,DetalleAlbaran.NArticulo,ISNULL(DetalleAlbaran.Talla,''),ISNULL(DetalleAlbaran.Color,''),ISNULL(DetalleAlbaran.NMedida,'')) as T1 " + _
                                             "ON ArticulosPedidos.NPedido=T1.NPedido AND ArticulosPedidos.NArticulo=T1.NArticulo AND ISNULL(ArticulosPedidos.Talla,'')=T1.Talla AND ISNULL(ArticulosPedidos.Color,'')=T1.Color AND ISNULL(ArticulosPedidos.NMedida,'')=T1.NMedida GROUP BY ArticulosPedidos.NPedido) AS T2 " + _
                                       "WHERE T2.NPedido=Pedidos.NPedido) WHERE NPedido IN(" & StrNPedidos & ")", Conn, True, True, 180)

            End If
        End If
    End Sub
End Class
