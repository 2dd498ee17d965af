Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' Builds dtVencimientos from the payment form NFormaPago and the client's pay days DiaPago1 to
    ''' DiaPago3 and excluded month mesNoPago, then refreshes TotalVencimientos. The start date is
    ''' Fecha, or the earliest delivery note date when the client's CalculoVencimientosFechaFactura
    ''' flag is off.
    ''' </summary>
    Public Sub GenerarVencimientos()
        Dim Dias As String
        Dim Clase As ClasesVencimientos
        Dim NombreClase As String
        Dim Tipo As Integer
        Dim tbCliente As New DataTable
        Dim DiaPago1 As Integer, DiaPago2 As Integer, DiaPago3 As Integer
        Dim mesNoPago As Integer

        Dim TablaFormasPago As New DataTable 'Tabla con la informacion de las formas de pago donde saldran los datos

        Dim IndNum As Integer 'Indice bucle
        Dim FechaFactura As Date 'Fecha de la factura
        Dim FechaAAnadir As Date 'Fecha a añadir

        'Inicializar variables
        FechaFactura = Fecha

        'Obtenemos cuando dias de pago tiene el cliente
        ModuloComun.ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", tbCliente, -1)
        If tbCliente.Rows.Count > 0 Then
            DiaPago1 = ModuloComun.ExtraeCampo(tbCliente.Rows(0)("DiaPago1"), 0, "dd/MM/yy")
            DiaPago2 = ModuloComun.ExtraeCampo(tbCliente.Rows(0)("DiaPago2"), 0, "dd/MM/yy")
            DiaPago3 = ModuloComun.ExtraeCampo(tbCliente.Rows(0)("DiaPago3"), 0, "dd/MM/yy")

            mesNoPago = ModuloComun.ExtraeCampo(tbCliente.Rows(0)("mesNoPago"), 0, "dd/MM/yy")

            'Hay que ver para los clientes que se ha marcado el flag C/Pago Fecha Albaran Para Fecha Factura 
            'Se coge los albaranes y la fecha del primer albaran
            If Not ExtraeCampo(tbCliente.Rows(0)("CalculoVencimientosFechaFactura"), True, "dd/MM/yy") Then
                'Coger solo los albaranes
                Dim dv As New DataView(dtDetalleFactura, "NAlbaran <> ''", "NAlbaran", DataViewRowState.CurrentRows)
                ' Distinct delivery note numbers, so each note appears once in the IN list.
                Dim dt As DataTable = dv.ToTable(True, New String() {"NAlbaran"})

                If dt.Rows.Count > 0 Then
                    Dim cadenaAlbaranes As String = ""
                    Dim dtFecha As New DataTable

                    For Each r As DataRow In dt.Rows
                        ' Each number has its quotes doubled and is wrapped in quotes, which gives
                        ' a list such as 'A1', 'A2'.
                        cadenaAlbaranes = cadenaAlbaranes & IIf(cadenaAlbaranes = "", "'", ", '") & Replace(ModuloComun.ExtraeCampo(r("NAlbaran"), "", "dd/MM/yy"), "'", "''") & "'"
                    Next

                    ' ORDER BY Fecha puts the earliest delivery note date in row 0.
                    ModuloComun.ConsultaSQL("SELECT Fecha FROM Albaranes WHERE NAlbaran IN (" & cadenaAlbaranes & ") ORDER BY Fecha", dtFecha, -1)

                    If dtFecha.Rows.Count > 0 Then
                        ' A null delivery note date falls back to the invoice date Fecha.
                        FechaFactura = ExtraeCampo(dtFecha.Rows(0)("Fecha"), Fecha, "dd/MM/yy")
                    End If
                End If
            End If
        Else
            ' When the client is not found, nothing changes. dtVencimientos and TotalVencimientos
            ' keep their previous contents.
            Exit Sub
        End If

        ' From this point the previous due dates are discarded, even if no new ones can be
        ' generated below.
        dtVencimientos = New dsAplicacion.VencimientosDataTable

        'Mostramos las formas de pago
        TablaFormasPago = New DataTable
        ModuloComun.ConsultaSQL("SELECT Tipo, Dias, Clase as NClase FROM FormasPago WHERE CPago = '" & Replace(NFormaPago, "'", "''") & "' ", TablaFormasPago, -1)

        ' When the payment form is not found and the invoice is not Contado, no rows are added and
        ' the table replaced above stays empty.
        If TablaFormasPago.Rows.Count > 0 Or TipoFormaPago = TiposFormasPago.Contado Then
            If TablaFormasPago.Rows.Count > 0 Then
                With TablaFormasPago.Rows(0)
                    Tipo = ModuloComun.ExtraeCampo(.Item("Tipo"), 0, "dd/MM/yy") 'Tipo de fecha de pago (0=Mes, 1=Inmediato, 2=N Efectos, más detalle abajo del procedimiento)
                    Dias = ModuloComun.ExtraeCampo(.Item("Dias"), "", "dd/MM/yy") 'Dias a añadir a la factura para generar el cobro
                    Clase = ModuloComun.ExtraeCampo(.Item("NClase"), ClasesVencimientos.Contado, "dd/MM/yy")
                    NombreClase = clsAlbaranSalida.NombreClaseVencimiento(Clase)
                End With
            End If

            If TipoFormaPago = TiposFormasPago.Contado Then
                ' A Contado invoice always gets a single due date for the whole Total on the start
                ' date. Any Tipo read from FormasPago is ignored.
                dtVencimientos.AddVencimientosRow(1, FechaFactura, Total, clsAlbaranSalida.NombreClaseVencimiento(clsAlbaranSalida.ClasesVencimientos.Contado), 3, TotalDivisa, "") 'Añadimos un nuevo vencimiento
            Else
                Select Case Tipo
                    Case 0
                        '++++++++++++++++++++++++++
                        '+   Fecha al mes cercano +
                        '++++++++++++++++++++++++++
                        'Determina el vencimiento al siguiente mes donde sa le la fecha, dependiendo si tiene
                        'dia elegido en la ficha del cliente para pagar

                        If FechaFactura.Month = mesNoPago Then
                            FechaFactura = FechaFactura.AddMonths(1)
                        End If
                        dtVencimientos.AddVencimientosRow(1, FechaFactura.Date, Total, NombreClase, Clase, TotalDivisa, "") 'Añadimos un nuevo vencimiento
                    Case 1
                        '+++++++++++++++++++
                        '+   Fijo en el mes +
                        '+++++++++++++++++++

                        'Determina el vencimiento a la fecha sumandole tantos dias como diga Dias
                        'Si el cliente tiene asignado un dia de pago lo setea a ese dia
                        If DiaPago1 = 0 Then
                            ' A non-numeric Dias counts as 0 days here.
                            FechaAAnadir = FechaFactura.AddDays(CInt(ModuloComun.TextoNumerico(Dias, "0", -1, False)))
                            If FechaAAnadir.Month = mesNoPago Then
                                FechaAAnadir = FechaAAnadir.AddMonths(1)
                            End If
                            dtVencimientos.AddVencimientosRow(1, FechaAAnadir.Date, Total, NombreClase, Clase, TotalDivisa, "") 'Añadimos un nuevo vencimiento
                        Else
                            FechaFactura = FechaFactura.AddDays(CInt(ModuloComun.TextoNumerico(Dias, "0", -1, False)))
                            ' The due date moves forward to the first client pay day that is not
                            ' before its day of month. With pay days 5, 15 and 25, a date on the
                            ' 20th becomes the 25th. A pay day of 0 never matches, because Day is
                            ' at least 1.
                            If FechaFactura.Day <= CInt(ModuloComun.TextoNumerico(DiaPago1, "0", -1, False)) Then
                                ' This skips months too short for the pay day. With DiaPago1 = 31,
                                ' a date in April moves to May 31.
                                Do While System.DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < DiaPago1
                                    FechaFactura = FechaFactura.AddMonths(1)
                                Loop
                                ' The day/month/year text is converted to Date with the current
                                ' culture's date order. It is read as day first only where that
                                ' culture puts the day first.
                                FechaFactura = DiaPago1 & "/" & FechaFactura.Month & "/" & FechaFactura.Year
                            ElseIf FechaFactura.Day <= CInt(ModuloComun.TextoNumerico(DiaPago2, "0", -1, False)) Then
                                Do While System.DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < DiaPago2
                                    FechaFactura = FechaFactura.AddMonths(1)
                                Loop
                                FechaFactura = DiaPago2 & "/" & FechaFactura.Month & "/" & FechaFactura.Year
                            ElseIf FechaFactura.Day <= CInt(ModuloComun.TextoNumerico(DiaPago3, "0", -1, False)) Then
                                Do While System.DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < DiaPago3
                                    FechaFactura = FechaFactura.AddMonths(1)
                                Loop
                                FechaFactura = DiaPago3 & "/" & FechaFactura.Month & "/" & FechaFactura.Year
                            Else
                                ' The date is past every pay day, so it goes to DiaPago1 of the
                                ' next month. A date on the 28th with pay days 5, 15 and 25
                                ' becomes the 5th of the following month.
                                FechaFactura = FechaFactura.AddMonths(1)
                                Do While System.DateTime.DaysInMonth(FechaFactura.Year, FechaFactura.Month) < DiaPago1
                                    FechaFactura = FechaFactura.AddMonths(1)
                                Loop
                                FechaFactura = DiaPago1 & "/" & FechaFactura.Month & "/" & FechaFactura.Year
                            End If
                            If FechaFactura.Month = mesNoPago Then
                                FechaFactura = FechaFactura.AddMonths(1)
                            End If
                            dtVencimientos.AddVencimientosRow(1, FechaFactura.Date, Total, NombreClase, Clase, TotalDivisa, "") 'Añadimos un nuevo vencimiento
                        End If

                    Case 2
                        '+++++++++++++++++++++++++++++++++++++++++++++++++
                        '+   Fecha según número de efectos y días fijos  +
                        '+++++++++++++++++++++++++++++++++++++++++++++++++
                        'Genera los vencimientos automaticamente según el numero de dias puestos 
                        'ejemplo 30,60,90 se generan tantos vencimientos como dias(separados por comas) tenga

                        If DiaPago1 = 0 Then
                            Dim NumCom As Integer = 1
                            Dim Dia As Integer = 0
                            Dim IndeFechaAux As Integer = 0
                            Dim TotalVenciAcum As Decimal = 0
                            Dim TotalDivisaAcum As Decimal = 0
                            ' Effects are counted as commas plus one, so "30,60,90" gives NumCom =
                            ' 3. An empty Dias gives 1, but the next loop never runs and no rows
                            ' are added.
                            For IndNum = 1 To Len(Dias)
                                If Mid(Dias, IndNum, 1) = "," Then
                                    NumCom += 1 'Cuenta el numero de comas de la cadena de dias(es decir el numero de efectos que va a generar)
                                End If
                            Next
                            For IndNum = 1 To Len(Dias) 'Avanza una posicion dentro de la cadena de dias
                                If Mid(Dias, IndNum, 1) = "," Or Len(Dias) = IndNum Then 'Si el caracter es una coma añade el vencimiento con los dias acumulados
                                    If Len(Dias) = IndNum Then 'Si es el último caracter coge el último número de dias 
                                        ' On the last character the final digit has to be appended
                                        ' before the effect is added, because no comma follows it.
                                        ' Dia & digit joins text and converts it back to Integer,
                                        ' so "90" is read as 0&"9" = 9, then 9&"0" = 90.
                                        Dia = Dia & CInt(Mid(Dias, IndNum, 1))
                                    End If
                                    FechaAAnadir = FechaFactura.AddDays(Dia)
                                    ' This must run before the row is added. The last effect takes
                                    ' Total minus the rows already added, so the rounding
                                    ' remainder lands on it. For example, Total 100 over 3 effects
                                    ' gives 33.33, 33.33 and 34.34 is avoided: the last effect is
                                    ' 33.34.
                                    If IndeFechaAux >= NumCom - 1 Then 'Si es el último vencimiento
                                        TotalVenciAcum = Total  'Se quita el total acumulado de vencimientos ya computados 
                                        TotalDivisaAcum = TotalDivisa 'Se quita la divisa acumulada de vencimientos ya computados 

                                        For Each r As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                                            TotalVenciAcum -= r.Total
                                            TotalDivisaAcum -= r.TotalDivisa
                                        Next
                                    End If
                                    If IndeFechaAux < NumCom - 1 Then 'Si el indice es menor al numero de vencimientos total
                                        If FechaAAnadir.Month = mesNoPago Then

                                            FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        End If
                                        ' Each earlier effect is Total / NumCom rounded to 2
                                        ' decimals. TotalDivisa is split the same way.
                                        dtVencimientos.AddVencimientosRow(IndeFechaAux + 1, FechaAAnadir.Date, Math.Round(Total / NumCom, 2), NombreClase, Clase, Math.Round(TotalDivisa / NumCom, 2), "") 'Añadimos un nuevo vencimiento
                                    Else 'Si es el último vencimiento 
                                        If FechaAAnadir.Month = mesNoPago Then '------------>Si es el mes elegido  
                                            FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(IndeFechaAux + 1, FechaAAnadir.Date, TotalVenciAcum, NombreClase, Clase, TotalDivisaAcum, "") 'Añadimos un nuevo vencimiento
                                    End If
                                    ' Reset so the next effect's digits do not run on after this
                                    ' one's.
                                    Dia = 0
                                    IndeFechaAux = IndeFechaAux + 1
                                Else
                                    ' Days are built one digit at a time by text concatenation, so
                                    ' Dias must hold only digits and commas. Any other character,
                                    ' such as a space, makes CInt throw.
                                    Dia &= CInt(Mid(Dias, IndNum, 1)) 'Si el caracter no es una coma va acumulando el número de dias hasta llegar a una coma
                                End If

                            Next
                        Else
                            Dim NumCom As Integer = 1
                            Dim Dia As Integer = 0
                            Dim IndeFechaAux As Integer = 0
                            Dim TotalVenciAcum As Decimal = 0
                            Dim TotalDivisaAcum As Decimal = 0
                            For IndNum = 1 To Len(Dias)
                                If Mid(Dias, IndNum, 1) = "," Then
                                    NumCom += 1 'Cuenta el numero de comas de la cadena de dias(es decir el numero de efectos que va a generar)
                                End If
                            Next
                            For IndNum = 1 To Len(Dias) 'Avanza una posicion dentro de la cadena de dias
                                If Mid(Dias, IndNum, 1) = "," Or Len(Dias) = IndNum Then 'Si el caracter es una coma añade el vencimiento con los dias acumulados
                                    If Len(Dias) = IndNum Then 'Si es el último caracter coge el último número de dias 
                                        Dia = Dia & CInt(Mid(Dias, IndNum, 1))
                                    End If
                                    FechaAAnadir = FechaFactura.AddDays(Dia)

                                    ' This is the same pay day rule as the single due date,
                                    ' applied to each effect separately, before the mesNoPago
                                    ' shift.
                                    If FechaAAnadir.Day <= DiaPago1 Then
                                        Do While System.DateTime.DaysInMonth(FechaAAnadir.Year, FechaAAnadir.Month) < DiaPago1
                                            FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        Loop
                                        FechaAAnadir = DiaPago1 & "/" & FechaAAnadir.Month & "/" & FechaAAnadir.Year
                                    ElseIf FechaAAnadir.Day <= DiaPago2 Then
                                        Do While System.DateTime.DaysInMonth(FechaAAnadir.Year, FechaAAnadir.Month) < DiaPago2
                                            FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        Loop
                                        FechaAAnadir = DiaPago2 & "/" & FechaAAnadir.Month & "/" & FechaAAnadir.Year
                                    ElseIf FechaAAnadir.Day <= DiaPago3 Then
                                        Do While System.DateTime.DaysInMonth(FechaAAnadir.Year, FechaAAnadir.Month) < DiaPago3
                                            FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        Loop
                                        FechaAAnadir = DiaPago3 & "/" & FechaAAnadir.Month & "/" & FechaAAnadir.Year
                                    Else
                                        FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        Do While System.DateTime.DaysInMonth(FechaAAnadir.Year, FechaAAnadir.Month) < DiaPago1
                                            FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        Loop
                                        FechaAAnadir = DiaPago1 & "/" & FechaAAnadir.Month & "/" & FechaAAnadir.Year
                                    End If
                                    If IndeFechaAux >= NumCom - 1 Then 'Si es el último vencimiento
                                        TotalVenciAcum = Total 'Se quita el total acumulado de vencimientos ya computados 
                                        TotalDivisaAcum = TotalDivisa 'Se quita la divisa acumulada de vencimientos ya computados 
                                        For Each r As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                                            TotalVenciAcum -= r.Total
                                            TotalDivisaAcum -= r.TotalDivisa
                                        Next
                                    End If

                                    If IndeFechaAux < NumCom - 1 Then 'Si el indice es menor al numero de vencimientos total
                                        If FechaAAnadir.Month = mesNoPago Then
                                            FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(IndeFechaAux + 1, FechaAAnadir.Date, Math.Round(Total / NumCom, 2), NombreClase, Clase, Math.Round(TotalDivisa / NumCom, 2), "") 'Añadimos un nuevo vencimiento
                                    Else 'Si es el último vencimiento
                                        If FechaAAnadir.Month = mesNoPago Then
                                            FechaAAnadir = FechaAAnadir.AddMonths(1)
                                        End If
                                        dtVencimientos.AddVencimientosRow(IndeFechaAux + 1, FechaAAnadir.Date, TotalVenciAcum, NombreClase, Clase, TotalDivisaAcum, "") 'Añadimos un nuevo vencimiento
                                    End If
                                    Dia = 0

                                    IndeFechaAux = IndeFechaAux + 1
                                Else
                                    Dia &= CInt(Mid(Dias, IndNum, 1)) 'Si el caracter no es una coma va acumulando el número de dias hasta llegar a una coma
                                End If

                            Next

                        End If
                End Select
            End If

            With Me
                CalcularTotalVencimientos()
            End With

        End If
    End Sub

    ''' <summary>
    ''' Calcula el total de vencimiento de la factura en función de los vencimientos generados
    ''' </summary>
    Public Sub CalcularTotalVencimientos()
        With Me
            If dtVencimientos.Rows.Count > 0 Then
                ' Rows are checked first, because SUM over an empty table returns DBNull. The sum
                ' is rounded to 2 decimals away from zero.
                TotalVencimientos = Math.Round(ModuloComun.ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
            Else
                TotalVencimientos = 0
            End If
        End With

    End Sub
    ''' <summary>
    ''' Resets every field of a new invoice to its defaults and creates fresh, empty detail, due
    ''' date, VAT, history and tax tables.
    ''' </summary>
    Private Sub InicializarVariables()
        Dim tbSerie As DataTable = CargarTablaSeries("")

        ' At least one series row must exist, since Rows(0) is read without checking. A null Serie
        ' falls back to "A".
        SerieFactura = ModuloComun.ExtraeCampo(tbSerie.Rows(0)("Serie"), "A", "dd/MM/yy")
        Fecha = Now

        ' The number is assigned from the series just chosen and today's date, and the current
        ' NFactura is passed in.
        NFactura = AsignarCodigo(SerieFactura, Now, False, NFactura)
        NFacturaModificando = ""
        NCliente = ""
        NombreCliente = ""
        Observaciones = ""
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        IvaXLinea = IvaXLineaVentasDef
        Descuento = False
        Dim tb As New DataTable
        'Tipo de Iva
        ConsultaSQL("SELECT NIVA as NTipoIva,Nombre as NombreTipoIva FROM TiposIva WHERE Predefinido='1'", tb, -1)
        ' When no VAT type is marked predefined, the fields are left empty rather than null.
        If tb.Rows.Count > 0 Then
            NTipoIva = ModuloComun.ExtraeCampo(tb.Rows(0)("NTipoIva"), "", "dd/MM/yy")
            NombreTipoIva = ModuloComun.ExtraeCampo(tb.Rows(0)("NombreTipoIva"), "", "dd/MM/yy")
        Else
            NTipoIva = ""
            NombreTipoIva = ""
        End If
        'Tipo de Retención
        tb = New DataTable
        ConsultaSQL("SELECT NRetencion as NTipoRetencion,Nombre as NombreTipoRetencion FROM TiposRetencion WHERE Predefinido='1'", tb, -1)

        If tb.Rows.Count > 0 Then
            NTipoRetencion = ModuloComun.ExtraeCampo(tb.Rows(0)("NTipoRetencion"), "", "dd/MM/yy")
            NombreTipoRetencion = ModuloComun.ExtraeCampo(tb.Rows(0)("NombreTipoRetencion"), "", "dd/MM/yy")
        Else
            NTipoRetencion = ""
            NombreTipoRetencion = ""
        End If
        Importe = 0
        DescuentoProntoPago = 0
        ImporteDescuentoProntoPago = 0
        BaseImponible = 0
        ImporteIva = 0
        Total = 0
        NFormaPago = ""
        NombreFormaPago = ""
        ' A new invoice starts as Contado, so GenerarVencimientos produces one due date for the
        ' whole total until another payment form is set.
        TipoFormaPago = TiposFormasPago.Contado
        ImporteRetencion = 0
        ImporteRecargo = 0
        TotalVencimientos = 0
        Archivado = False
        NRepresentante = ""
        ImprimirRepresentante = True
        NombreRepresentante = ""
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
        DatosImpresionCliente = ""
        Devolucion = False
        NMotivoDevolucionDefecto = 0
        ReferenciaMotivoDevolucionDefecto = ""
        NombreMotivoDevolucionDefecto = ""
        Contabilizada = False
        NFacturaRectificada = ""
        GastosSuplidos = 0

        NCuentaBancaria = "" 'Codigo de la cuenta bancaria del cliente elegida para el pago de la factura 
        NombreCuentaBancaria = "" 'Nombre de la cuenta bancaria del cliente elegida para el pago de la factura 
        IBANCuentaBancaria = ""
        EntidadCuentaBancaria = "" 'Codigo de la entidad de la cuenta bancaria del cliente elegida para el pago de la factura 
        OficinaCuentaBancaria = "" 'Codigo de la oficina de la cuenta bancaria del cliente elegida para el pago de la factura 
        DCCuentaBancaria = ""
        CuentaCuentaBancaria = "" 'Numero de la cuenta bancaria del cliente elegida para el pago de la factura 

        ImprimirObservaciones = False

        ComisionesLiquidadas = False

        TipoCalculoDescuentoComercial = Aplicacion.TipoCalculoDescuentoComercial

        NNaturalezaTransaccionIntrastat = "" 'Código de naturaleza de la transacción
        NombreNaturalezaTransaccionIntrastat = "" 'Nombre de la naturaleza de la transacción
        NModoTransporteIntrastat = "" 'Código del modo de transporte
        NombreModoTransporteIntrastat = "" 'Nombre del modo de transporte
        NPuertoIntrastat = "" 'Código del puerto
        NombrePuertoIntrastat = "" 'Nombre del puerto
        NIncotermIntrastat = "" 'Código del incoterm
        NombreIncotermIntrastat = "" 'Nombre del incoterm
        NRegimenEstadisticoIntrastat = "" 'Código del régimen estadístico
        NombreRegimenEstadisticoIntrastat = "" 'Nombre del régimen estadístico
        NPaisCliente = ""
        ' Intrastat inclusion defaults to True while every Intrastat code stays empty.
        IncluirEnIntrastat = True

        ' The tables are replaced, not cleared, so any earlier reference to the old tables no
        ' longer sees this invoice's data.
        dtDetalleFactura = New dsAplicacion.DetalleFacturaSalidaDataTable
        dtVencimientos = New dsAplicacion.VencimientosDataTable

        dtIva = New dsAplicacion.IvaDataTable

        dtHistorialEnvios = New dsAplicacion.HistorialEnvioDataTable
        dtTasas = New dsAplicacion.TasasDocumentosDataTable
    End Sub
    ''' <summary>
    ''' Loads the sending history of the current NFactura into dtHistorialEnvios.
    ''' </summary>
    Public Sub RecargarHistorial()
        ' isnull turns missing ACliente and ARepresentante flags into 0, so the columns are never
        ' null.
        ModuloComun.ConsultaSQL("Select NFactura,FechaEnvio as Fecha,isnull(ACliente,0) as ACliente,isnull(ARepresentante,0) as ARepresentante " & _
                                " from HistorialEnvioFacturas where NFactura='" & Replace(NFactura, "'", "''") & "'", dtHistorialEnvios, -1)
    End Sub
End Class
