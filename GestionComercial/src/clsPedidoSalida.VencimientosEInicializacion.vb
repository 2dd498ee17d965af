' Builds the payment schedule of a sales order from the customer's payment days and non-payment
' month and from the payment method's type and day list. It stores one row per due date in
' dtVencimientos and then sums the rows into TotalVencimientos and TotalVencimientosDivisa through
' CalcularTotalVencimientos. A shared helper recalculates one schedule row's amount in the other
' currency after its first amount changes. A private routine resets every field of a new order,
' drawing its number from AsignarCodigo or AsignarCodigoRepresentante and its default tax types
' from the database. GenerarVencimientos needs NCliente, NFormaPago, TipoFormaPago, FechaEntrega,
' Total and TotalDivisa set beforehand, and once the customer is found it replaces any existing
' schedule.
Imports GestionComercial.dsAplicacion

Partial Public Class clsPedidoSalida

#Region " Procedimientos para Generar los Vencimientos "

    ''' <summary>
    ''' When NCliente matches no customer, the method returns with dtVencimientos and the totals
    ''' untouched. Cash payment yields one row. Otherwise the payment method's Tipo picks the case:
    ''' 0 gives one row on the delivery date, 1 gives one row after Dias days, and 2 gives one row
    ''' per comma-separated entry in Dias. When DiaPago1 is set, cases 1 and 2 move each date onto a
    ''' payment day.
    ''' </summary>
    Public Sub GenerarVencimientos()

        Dim dtClientes As New DataTable
        ' Single quotes in NCliente are doubled so the value stays one SQL string literal; only
        ' the first matching row is read.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", dtClientes)
        If dtClientes.Rows.Count > 0 Then
            ' This local shadows the class member of the same name, so it starts from the delivery
            ' date and the shifts below never change the order's own date.
            Dim FechaPedido As Date = Me.FechaEntrega
            Dim DiaPago1 As Integer = ExtraeCampo(dtClientes.Rows(0).Item("DiaPago1"), 0)
            Dim DiaPago2 As Integer = ExtraeCampo(dtClientes.Rows(0).Item("DiaPago2"), 0)
            Dim DiaPago3 As Integer = ExtraeCampo(dtClientes.Rows(0).Item("DiaPago3"), 0)
            ' Missing values become 0. A DiaPago1 of 0 means no payment days, and a mesNoPago of 0
            ' never equals a Month value of 1 to 12, so no date is then shifted.
            Dim mesNoPago As Integer = ExtraeCampo(dtClientes.Rows(0).Item("mesNoPago"), 0)

            ' Any rows already in the schedule are discarded here.
            Me.dtVencimientos = New dsAplicacion.VencimientosDataTable

            Dim dtFormaPago As New DataTable
            ' Tipo selects the schedule shape, Dias holds the day offset or the comma list of
            ' offsets, and Clase is stored with its display name on every row.
            ConsultaSQL("SELECT Tipo, Dias,Clase as NClase FROM FormasPago WHERE CPago = '" & Replace(NFormaPago, "'", "''") & "' ", dtFormaPago)

            ' Cash orders go ahead even when the payment method is not found; for any other type a
            ' missing method leaves the table empty and the totals are not recalculated.
            If dtFormaPago.Rows.Count > 0 Or TipoFormaPago = TiposFormasPago.Contado Then
                Dim Tipo As Integer
                Dim Dias As String
                Dim Clase As ClasesVencimientos
                Dim NombreClase As String

                If dtFormaPago.Rows.Count > 0 Then
                    Dim dRFormaPago As DataRow = dtFormaPago.Rows(0)

                    Tipo = ExtraeCampo(dRFormaPago.Item("Tipo"), 0)
                    Dias = ExtraeCampo(dRFormaPago.Item("Dias"))
                    Clase = ExtraeCampo(dRFormaPago.Item("NClase"), ClasesVencimientos.Contado)
                    NombreClase = clsAlbaranSalida.NombreClaseVencimiento(Clase)
                End If

                ' Cash gives one row for the whole Total and TotalDivisa on the delivery date,
                ' ignoring payment days and the non-payment month, with class value 3.
                If TipoFormaPago = TiposFormasPago.Contado Then
                    Me.dtVencimientos.AddVencimientosRow(1, FechaPedido, Me.Total, clsAlbaranSalida.NombreClaseVencimiento(clsAlbaranSalida.ClasesVencimientos.Contado), _
                                                         3, Me.TotalDivisa, "")
                Else
                    ' A Tipo outside 0 to 2 adds no rows, and the totals below then come out as
                    ' zero.
                    Select Case Tipo
                        Case 0
                            'Hay que fijarse si el mes de la Fecha del Vto. es diferente a la Fecha del Pedido,
                            'en cuyo caso habrá que incrementar el mes de la Fecha del Vto. en uno más.

                            If FechaPedido.Month = mesNoPago Then
                                ' AddMonths keeps the day number, clamping it to the last day when
                                ' the next month is shorter.
                                FechaPedido = FechaPedido.AddMonths(1)
                            End If

                            Me.dtVencimientos.AddVencimientosRow(1, FechaPedido.Date, Me.Total, NombreClase, Clase, Me.TotalDivisa, "")

                        Case 1
                            'Si están informados los Dias de Pago 1,2,3, no se tiene en cuenta el Vencimiento

                            If DiaPago1 = 0 Then
                                ' Without payment days the due date is simply the delivery date
                                ' plus Dias days, moved a month on if it lands in the non-payment
                                ' month.
                                Dim FechaVencimiento As Date = FechaPedido.AddDays(CInt(TextoNumerico(Dias)))
                                If FechaVencimiento.Month = mesNoPago Then
                                    FechaVencimiento = FechaVencimiento.AddMonths(1)
                                End If
                                Me.dtVencimientos.AddVencimientosRow(1, FechaVencimiento.Date, Me.Total, NombreClase, Clase, Me.TotalDivisa, "")
                            Else
                                FechaPedido = FechaPedido.AddDays(CInt(TextoNumerico(Dias)))
                                ' Example with DiaPago1 10, DiaPago2 25 and DiaPago3 0: an offset
                                ' date on the 4th becomes the 10th of that month, the 12th becomes
                                ' the 25th, and the 27th passes both and becomes the 10th of the
                                ' next month. An unset later day is 0, so its test is false and
                                ' control falls through to the next-month branch.
                                If FechaPedido.Day <= CInt(TextoNumerico(DiaPago1)) Then
                                    ' The loop skips months too short for the payment day, e.g.
                                    ' DiaPago1 31 with a date in a 30-day month moves on to the
                                    ' next month that has 31 days. The date is then rebuilt from a
                                    ' day/month/year string, which relies on the current culture
                                    ' reading dates in that order.
                                    Do While System.DateTime.DaysInMonth(FechaPedido.Year, FechaPedido.Month) < DiaPago1
                                        FechaPedido = FechaPedido.AddMonths(1)
                                    Loop
                                    'El Dia vendrá fijado por el primer Día de Pago
                                    FechaPedido = DiaPago1 & "/" & FechaPedido.Month & "/" & FechaPedido.Year

                                ElseIf FechaPedido.Day <= CInt(TextoNumerico(DiaPago2)) Then
                                    Do While System.DateTime.DaysInMonth(FechaPedido.Year, FechaPedido.Month) < DiaPago2
                                        FechaPedido = FechaPedido.AddMonths(1)
                                    Loop
                                    'El Dia vendrá fijado por el segundo Día de Pago
                                    FechaPedido = DiaPago2 & "/" & FechaPedido.Month & "/" & FechaPedido.Year

                                ElseIf FechaPedido.Day <= CInt(TextoNumerico(DiaPago3)) Then
                                    Do While System.DateTime.DaysInMonth(FechaPedido.Year, FechaPedido.Month) < DiaPago3
                                        FechaPedido = FechaPedido.AddMonths(1)
                                    Loop
                                    'El Dia vendrá fijado por el tercer Día de Pago
                                    FechaPedido = DiaPago3 & "/" & FechaPedido.Month & "/" & FechaPedido.Year
                                Else
                                    'Si hemos superado los días de Pago, añadimos el mes y asignamos el Día de Pago 1
                                    FechaPedido = FechaPedido.AddMonths(1)
                                    ' The date is past every payment day, so it moves to the next
                                    ' month first and takes DiaPago1 there, again skipping months
                                    ' shorter than that day.
                                    Do While System.DateTime.DaysInMonth(FechaPedido.Year, FechaPedido.Month) < DiaPago1
                                        FechaPedido = FechaPedido.AddMonths(1)
                                    Loop
                                    'El Dia vendrá fijado por el primer Día de Pago
                                    FechaPedido = DiaPago1 & "/" & FechaPedido.Month & "/" & FechaPedido.Year
                                End If
                                'Si el Mes coincide con el Mes de No Pago añadiremos un mes más.
                                If FechaPedido.Month = mesNoPago Then
                                    ' The non-payment-month check comes after snapping, so the
                                    ' date moves one month while keeping its payment day where the
                                    ' month allows it.
                                    FechaPedido = FechaPedido.AddMonths(1)
                                End If
                                Me.dtVencimientos.AddVencimientosRow(1, FechaPedido.Date, Me.Total, NombreClase, Clase, Me.TotalDivisa, "")
                            End If

                        Case 2
                            'Si están informados los Dias de Pago 1,2,3, no se tiene en cuenta el Vencimiento

                            If DiaPago1 = 0 Then
                                ' Fila becomes the number of instalments, one more than the commas
                                ' in Dias; Numero gathers the digits of the current offset and
                                ' NumCaracter counts instalments already added.
                                Dim Fila As Integer = 1
                                Dim Numero As Integer = 0
                                Dim NumCaracter As Integer = 0
                                Dim AcumuladoTotal As Decimal = 0
                                Dim AcumuladoTotalDivisa As Decimal = 0
                                ' For example "30,60,90" has two commas, so Fila is 3.
                                For j As Integer = 1 To Len(Dias)
                                    If Mid(Dias, j, 1) = "," Then
                                        Fila = Fila + 1
                                    End If
                                Next
                                ' Digits are appended to Numero through string concatenation and
                                ' converted back to Integer, so "3" then "0" yields 30. Dias is
                                ' expected to hold only digits and commas, since CInt fails on any
                                ' other character.
                                For j As Integer = 1 To Len(Dias)
                                    If Mid(Dias, j, 1) = "," Or Len(Dias) = j Then
                                        If Len(Dias) = j Then
                                            ' The last character ends the final offset without a
                                            ' following comma, so its digit has to be added here
                                            ' before that instalment is written.
                                            Numero = Numero & CInt(Mid(Dias, j, 1))
                                        End If

                                        ' Each offset counts from the delivery date, not from the
                                        ' previous instalment, so "30,60" gives dates 30 and 60
                                        ' days out.
                                        Dim FechaVencimiento As Date = FechaPedido.AddDays(Numero)

                                        'Se dan las mimas circuntacias del tratamiento del Vencimiento Único.

                                        If NumCaracter >= Fila - 1 Then
                                            'Hemos llegado al final de la Iteración.

                                            AcumuladoTotal = Me.Total
                                            ' For the last instalment the amount is Total minus
                                            ' every row already added, so rounding of the earlier
                                            ' shares never leaves the schedule off by a cent:
                                            ' Total 100 in 3 parts gives 33.33, 33.33 and 33.34.
                                            AcumuladoTotalDivisa = Me.TotalDivisa

                                            For Each dRVto As dsAplicacion.VencimientosRow In Me.dtVencimientos.Rows
                                                AcumuladoTotal -= dRVto.Total
                                                AcumuladoTotalDivisa -= dRVto.TotalDivisa
                                            Next
                                        End If

                                        If NumCaracter < Fila - 1 Then
                                            If FechaVencimiento.Month = mesNoPago Then
                                                FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            End If
                                            ' Earlier instalments take an equal share rounded to
                                            ' two decimals with Math.Round's default midpoint
                                            ' rule, which rounds halves to the even digit.
                                            Me.dtVencimientos.AddVencimientosRow(NumCaracter + 1, FechaVencimiento.Date, Math.Round(Me.Total / Fila, 2), NombreClase, _
                                                                                                                                            Clase, Math.Round(Me.TotalDivisa / Fila, 2), "")
                                        Else
                                            If FechaVencimiento.Month = mesNoPago Then
                                                FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            End If
                                            ' Row numbers run from 1 in the order the offsets
                                            ' appear in Dias.
                                            Me.dtVencimientos.AddVencimientosRow(NumCaracter + 1, FechaVencimiento.Date, AcumuladoTotal, NombreClase, Clase, _
                                                                                 AcumuladoTotalDivisa, "")
                                        End If
                                        ' Reset so the next offset starts with no digits.
                                        Numero = 0
                                        NumCaracter = NumCaracter + 1
                                    Else
                                        Numero = Numero & CInt(Mid(Dias, j, 1))
                                    End If
                                Next
                            Else
                                ' Same parsing and amount split as above, but each date is also
                                ' moved onto a payment day, as in case 1.
                                Dim Fila As Integer = 1
                                Dim Numero As Integer = 0
                                Dim NumCaracter As Integer = 0
                                Dim AcumuladoTotal As Decimal = 0
                                Dim AcumuladoTotalDivisa As Decimal = 0
                                For j As Integer = 1 To Len(Dias)
                                    If Mid(Dias, j, 1) = "," Then
                                        Fila = Fila + 1
                                    End If
                                Next
                                For j As Integer = 1 To Len(Dias)
                                    If Mid(Dias, j, 1) = "," Or Len(Dias) = j Then
                                        If Len(Dias) = j Then
                                            Numero = Numero & CInt(Mid(Dias, j, 1))
                                        End If

                                        Dim FechaVencimiento As Date = FechaPedido.AddDays(Numero)

                                        ' Unlike case 1, the payment days are compared here as
                                        ' plain integers. Each instalment is snapped on its own,
                                        ' so two offsets can land on the same payment date.
                                        If FechaVencimiento.Day <= DiaPago1 Then

                                            Do While System.DateTime.DaysInMonth(FechaVencimiento.Year, FechaVencimiento.Month) < DiaPago1
                                                FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            Loop

                                            'El Dia vendrá fijado por el primer Día de Pago
                                            FechaVencimiento = DiaPago1 & "/" & FechaVencimiento.Month & "/" & FechaVencimiento.Year

                                        ElseIf FechaVencimiento.Day <= DiaPago2 Then

                                            Do While System.DateTime.DaysInMonth(FechaVencimiento.Year, FechaVencimiento.Month) < DiaPago2
                                                FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            Loop

                                            'El Dia vendrá fijado por el segundo Día de Pago
                                            FechaVencimiento = DiaPago2 & "/" & FechaVencimiento.Month & "/" & FechaVencimiento.Year

                                        ElseIf FechaVencimiento.Day <= DiaPago3 Then

                                            Do While System.DateTime.DaysInMonth(FechaVencimiento.Year, FechaVencimiento.Month) < DiaPago3
                                                FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            Loop

                                            'El Dia vendrá fijado por el tercer Día de Pago
                                            FechaVencimiento = DiaPago3 & "/" & FechaVencimiento.Month & "/" & FechaVencimiento.Year

                                        Else
                                            'Si hemos superado los días de Pago, añadimos el mes y asignamos el Día de Pago 1
                                            FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            Do While System.DateTime.DaysInMonth(FechaVencimiento.Year, FechaVencimiento.Month) < DiaPago1
                                                FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            Loop
                                            'El Dia vendrá fijado por el primer Día de Pago
                                            FechaVencimiento = DiaPago1 & "/" & FechaVencimiento.Month & "/" & FechaVencimiento.Year
                                        End If

                                        ' The remainder for the last row is taken before that row
                                        ' is added, so the loop sums only the earlier instalments.
                                        If NumCaracter >= Fila - 1 Then
                                            'Hemos llegado al final de la Iteración.

                                            AcumuladoTotal = Me.Total
                                            AcumuladoTotalDivisa = Me.TotalDivisa

                                            For Each dRVto As dsAplicacion.VencimientosRow In Me.dtVencimientos.Rows
                                                AcumuladoTotal -= dRVto.Total
                                                AcumuladoTotalDivisa -= dRVto.TotalDivisa
                                            Next
                                        End If

                                        If NumCaracter < Fila - 1 Then
                                            ' The non-payment month is checked after snapping, as
                                            ' in case 1.
                                            If FechaVencimiento.Month = mesNoPago Then
                                                FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            End If
                                            Me.dtVencimientos.AddVencimientosRow(NumCaracter + 1, FechaVencimiento.Date, Math.Round(Me.Total / Fila, 2), _
                                                                                 NombreClase, Clase, Math.Round(Me.TotalDivisa / Fila, 2), "")
                                        Else
                                            If FechaVencimiento.Month = mesNoPago Then
                                                FechaVencimiento = FechaVencimiento.AddMonths(1)
                                            End If
                                            Me.dtVencimientos.AddVencimientosRow(NumCaracter + 1, FechaVencimiento.Date, AcumuladoTotal, NombreClase, Clase, _
                                                                                 AcumuladoTotalDivisa, "")
                                        End If
                                        Numero = 0
                                        NumCaracter = NumCaracter + 1
                                    Else
                                        Numero = Numero & CInt(Mid(Dias, j, 1))
                                    End If
                                Next
                            End If
                    End Select
                End If

                ' Runs only when a schedule was built, keeping TotalVencimientos in step with the
                ' new rows.
                CalcularTotalVencimientos()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sums both amount columns of the schedule; an empty table sets both totals to 0 directly
    ''' rather than through Compute.
    ''' </summary>
    Public Sub CalcularTotalVencimientos()

        If Me.dtVencimientos.Rows.Count > 0 Then
            ' The sum over all rows is rounded to two decimals, with halves away from zero.
            Me.TotalVencimientos = Math.Round(ExtraeCampo(Me.dtVencimientos.Compute("SUM(Total)", ""), 0), 2, MidpointRounding.AwayFromZero)

            Me.TotalVencimientosDivisa = Math.Round(ExtraeCampo(Me.dtVencimientos.Compute("SUM(TotalDivisa)", ""), 0), 2, MidpointRounding.AwayFromZero)
        Else
            Me.TotalVencimientos = 0
            Me.TotalVencimientosDivisa = 0
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the counterpart amount of one schedule row from the schedule and order totals
    ''' passed in. With VisualizarDivisaEmpresa on, TotalDivisa is derived from Total; otherwise
    ''' Total is derived from TotalDivisa. Fila is a DataRow, so the change lands in the caller's
    ''' row and its table.
    ''' </summary>
    Public Shared Sub CalcularImporteFilaVencimiento(ByRef Fila As dsAplicacion.VencimientosRow, ByVal VisualizarDivisaEmpresa As Boolean, _
                                                     ByVal TotalVencimientos As Decimal, ByVal TotalVencimientosDivisa As Decimal, _
                                                     ByVal TotalPedido As Decimal, ByVal TotalPedidoDivisa As Decimal)

        If VisualizarDivisaEmpresa Then
            If TotalVencimientos = TotalPedido Then
                ' When the schedule's Total matches the order's Total, this row takes whatever
                ' TotalDivisa the other rows leave over, so the divisa column also adds up
                ' exactly. For example, order 220 and schedule 225 with this row at 60 gives 220 -
                ' 165 = 55.
                Fila.TotalDivisa = Math.Round(TotalPedidoDivisa - (TotalVencimientosDivisa - Fila.TotalDivisa), 2, MidpointRounding.AwayFromZero)
            ElseIf TotalVencimientos <> 0 And TotalPedido <> 0 Then
                ' Otherwise the amount is proportional: the row's share of the schedule times the
                ' schedule's share of the order times the order's TotalDivisa, which reduces to
                ' Fila.Total / TotalPedido * TotalPedidoDivisa. For example, row 50, schedule 150,
                ' order 200 and order divisa 220 gives 220 * 0.75 / 3 = 55.
                Dim cTantoPorUnoSobreTotal As Decimal = Fila.Total / TotalVencimientos
                Dim cDatoTantoPorUnoMonedaEmpresa As Decimal = TotalVencimientos / TotalPedido
                Fila.TotalDivisa = Math.Round(TotalPedidoDivisa * cDatoTantoPorUnoMonedaEmpresa * cTantoPorUnoSobreTotal, 2, MidpointRounding.AwayFromZero)
            Else
                ' A zero schedule or order total would divide by zero, so the row's amount is set
                ' to 0 instead.
                Fila.TotalDivisa = 0
            End If
        Else
            ' Mirror image of the branch above, deriving Total from TotalDivisa with the same
            ' exact-match and proportional rules.
            If TotalVencimientosDivisa = TotalPedidoDivisa Then
                Fila.Total = Math.Round(TotalPedido - (TotalVencimientos - Fila.Total), 2, MidpointRounding.AwayFromZero)
            ElseIf TotalVencimientosDivisa <> 0 And TotalPedidoDivisa <> 0 Then
                Dim cTantoPorUnoSobreTotal As Decimal = Fila.TotalDivisa / TotalVencimientosDivisa
                Dim cDatoTantoPorUnoMonedaEmpresa As Decimal = TotalVencimientosDivisa / TotalPedidoDivisa
                Fila.Total = Math.Round(TotalPedido * cDatoTantoPorUnoMonedaEmpresa * cTantoPorUnoSobreTotal, 2, MidpointRounding.AwayFromZero)
            Else
                Fila.Total = 0
            End If
        End If

    End Sub

#End Region

#Region " Procedimientos para Asignación de Código "

    ''' <summary>
    ''' Resets every field to the values of a new, empty order and gives it its number. The detail,
    ''' schedule, shipping history, tax and fee tables are replaced with new empty ones at the end.
    ''' </summary>
    Private Sub InicializarVariables()

        ' Obtenemos la serie predefinida
        Dim dtSeries As DataTable = CargarTablaSeries()
        ' Takes the first row of the series table, so that table is expected to hold at least one
        ' row; "A" is passed as the fallback series.
        SeriePedido = ExtraeCampo(dtSeries.Rows(0).Item("Serie"), "A")

        ' The number is drawn before the other fields are reset. It comes from the series and the
        ' current year, or from the representative's own numbering when VersionRepresentantes is
        ' on.
        If Not VersionRepresentantes Then
            NPedido = AsignarCodigo(SeriePedido, Now)
        Else
            NPedido = AsignarCodigoRepresentante(NRepresentanteActual, Now)
        End If

        NPedidoModificando = ""
        NCliente = ""
        NombreCliente = ""
        ' Both dates carry the current time of day as well; GenerarVencimientos starts its
        ' schedule from FechaEntrega.
        FechaPedido = Now
        FechaEntrega = Now
        Observaciones = ""
        ObservacionesInternas = ""
        NPedidoCliente = ""
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        Valorado = False

        'Iva por Linea
        IvaXLinea = IvaXLineaVentasDef

        ' Tiene que tener una tarifa predeterminada. Incluye a la tarifa 0
        NTarifa = 0

        ' Tiene que tener un grupo predeterminado
        NGrupoTarifa = 0

        ' Divisa por defecto
        NDivisa = Aplicacion.DatosEmpresa.NDivisa
        SimboloDivisa = Aplicacion.DatosEmpresa.SimboloDivisa
        Divisa = Aplicacion.DatosEmpresa.NombreDivisa
        FactorConversionDivisa = 1
        VisualizarDivisaEmpresa = False

        ' tipo de descuento que se calcula en los rappels (descuento comercial)
        Descuento = False

        Estado = "PENDIENTE"
        EstadoPreparacion = "PENDIENTE"


        ' TipoIva/Retencion por defecto
        Dim dtTiposIVA As New DataTable
        ' The first type flagged Predefinido '1' becomes the default, and with none flagged the
        ' IVA type is left blank; retentions below follow the same rule.
        ConsultaSQL("SELECT NIVA as NTipoIva,Nombre as NombreTipoIva FROM TiposIva WHERE Predefinido='1'", dtTiposIVA)
        If dtTiposIVA.Rows.Count > 0 Then
            NTipoIva = ExtraeCampo(dtTiposIVA.Rows(0).Item("NTipoIva"), "")
            NombreTipoIva = ExtraeCampo(dtTiposIVA.Rows(0).Item("NombreTipoIva"), "")
        Else
            NTipoIva = ""
            NombreTipoIva = ""
        End If

        Dim dtTiposRetencion As New DataTable
        ConsultaSQL("SELECT NRetencion as NTipoRetencion,Nombre as NombreTipoRetencion FROM TiposRetencion WHERE Predefinido='1'", dtTiposRetencion)
        If dtTiposRetencion.Rows.Count > 0 Then
            NTipoRetencion = ExtraeCampo(dtTiposRetencion.Rows(0).Item("NTipoRetencion"), "")
            NombreTipoRetencion = ExtraeCampo(dtTiposRetencion.Rows(0).Item("NombreTipoRetencion"), "")
        Else
            NTipoRetencion = ""
            NombreTipoRetencion = ""
        End If

        ' Importes
        Importe = 0
        ImporteDivisa = 0

        DescuentoProntoPago = 0
        ImporteDescuentoProntoPago = 0
        ImporteDescuentoProntoPagoDivisa = 0

        BaseImponible = 0
        BaseImponibleDivisa = 0
        ImporteIva = 0
        Total = 0
        TotalDivisa = 0

        NFormaPago = ""
        NombreFormaPago = ""

        ' With cash as the default, GenerarVencimientos on a new order gives a single cash row
        ' once a customer is set, even before a payment method is chosen.
        TipoFormaPago = clsPedidoSalida.TiposFormasPago.Contado

        ImporteRetencion = 0
        ImporteRecargo = 0
        TotalVencimientos = 0
        TotalVencimientosDivisa = 0

        ' El pedido no está archivado
        Archivado = False

        ' Transportista
        NTransportista = ""
        NombreTransportista = ""

        ' Representante
        NRepresentante = "" ' Por defecto el del cliente
        NombreRepresentante = ""

        ' Datos del cliente
        DescuentoDefectoCliente = 0
        Descuento2DefectoCliente = 0
        SubcuentaCliente = ""
        Email = ""
        Fax = ""
        Telefono = ""
        NIF = ""
        NombreComercialCliente = ""
        DireccionEnvio = ""
        DireccionEntrega = ""
        CPostal = ""
        Poblacion = ""
        Provincia = ""
        Pais = ""

        ' Datos de impresión
        DatosImpresionCliente = ""

        ' Devolución
        Devolucion = False
        NMotivoDevolucionDefecto = 0
        ReferenciaMotivoDevolucionDefecto = ""
        NombreMotivoDevolucionDefecto = ""

        ' Observaciones de envio
        ObservacionesEnvio = ""
        ImprimirObservaciones = True
        CopiarObservacionesAlAlbaran = True 'Con independencia de la opción predefinida en EmpresaConfiguracion, aquí se por defecto se copiarán. Esta opción se habilitará o no,
        'y se podrá modificar si los datos son modificados por el Usuario según la opción que defina en el Parámetro relativo a las Observaciones.

        'Datos Bancarios Cliente
        NCuentaBancaria = ""
        NombreCuentaBancaria = ""
        IBANCuentaBancaria = ""
        EntidadCuentaBancaria = ""
        OficinaCuentaBancaria = ""
        DCCuentaBancaria = ""
        CuentaCuentaBancaria = ""

        ' Indicamos que crearemos un pedido a un cliente normal
        NuevoClienteRepresentante = False

        ' Obtenemos el método de Calculo del Descto. de la empresa
        TipoCalculoDescuentoComercial = Aplicacion.TipoCalculoDescuentoComercial


        ' Fresh tables drop any rows left from the previous order.
        dtDetallePedido = New DsAplicacion.DetallePedidoSalidaDataTable
        dtVencimientos = New DsAplicacion.VencimientosDataTable
        dtHistorialEnvios = New DsAplicacion.HistorialEnvioDataTable
        dtIva = New DsAplicacion.IvaDataTable
        dtTasas = New DsAplicacion.TasasDocumentosDataTable
        dtTasasDivisa = New DsAplicacion.TasasDocumentosDataTable

    End Sub


    ''' <summary>
    ''' Returns the next order number for a series and year. The number is the series, the year's
    ''' last two digits and a five-digit sequence, which starts at 00001 when the query's maximum
    ''' comes back empty.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String

        Dim dtPedidos As New DataTable

        ' MAX compares text, so the fixed five-digit zero padding keeps text order equal to
        ' numeric order; quotes in Serie are doubled.
        ConsultaSQL("SELECT MAX(NPedido) as Maximo FROM Pedidos WHERE NPedido LIKE '" & Replace(Serie, "'", "''") & Fecha.ToString("yy") & "%'", dtPedidos)

        If ExtraeCampo(dtPedidos.Rows(0).Item(0)) = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        End If
        ' Takes the five characters after the series and two-digit year and adds one.
        ' For example, "A2400041" gives "00041", so the next number is "A2400042".
        Return Serie & Fecha.ToString("yy") & Format((CDbl(Mid(ExtraeCampo(dtPedidos.Rows(0).Item(0)), Len(Serie) + 3, 5)) + 1), "00000")

    End Function


#End Region

End Class
