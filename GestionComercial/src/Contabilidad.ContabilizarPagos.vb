' Turns the checked rows of a ListView into a text file of accounting entries, then flags the
' matching due dates in VencimientosFacturas. ContabilizarPagos reads ConfigContabilidad to decide
' which passes run: receipts (RECEPCION) and negotiations (NEGOCIACION) each produce a mirrored
' pair of lines per due date, and collections (COBRO) are written either grouped by the configured
' columns or split into entries whenever key fields change. Every line goes through
' ApunteContaplus on one StreamWriter, and NumApunte carries on across the passes so entry numbers
' keep rising. Due dates posted in the first two passes are kept in two in-memory tables, so the
' collection pass can pick the account they were moved to. Database flags are set only after all
' entries are written, and the function returns an empty string on success or a message describing
' the first problem found.
Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Imports Controles
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class Contabilidad

#Region "Cobros"
    ''' <summary>
    ''' Reads each ListView row as invoice number in Text, due date number in SubItems(4) and pass
    ''' type in SubItems(9). Ruta is the output file and is overwritten. Cuenta is the account used
    ''' when a collection has no numeric bank entity. CuentaDev takes return expenses.
    ''' DigitosSubCuenta is the exact length every customer account must have. The first table of
    ''' dsBancos is searched by Codigo for SubCuenta and Nombre.
    ''' </summary>
    Function ContabilizarPagos(ByVal TablaI As ListView, ByVal Ruta As String, ByVal Cuenta As String, ByVal CuentaDev As String, ByVal DigitosSubCuenta As Integer, ByVal dsBancos As DataSet) As String


        ' Holds the return value: a message when a check or an update fails, or an empty string
        ' once everything has been written and flagged.
        Dim Err As String
        Dim dsPagos As New DataSet
        Dim TablaConfig As DataTable
        ' Entry number passed to ApunteContaplus. It is shared by all three passes, and 0 means no
        ' entry has been opened yet.
        Dim NumApunte As Integer = 0
        Dim FechaContabilizar As String
        Dim Concepto As String
        Dim Subcuenta As String
        Dim Sel As Boolean
        Dim NumLinea As Integer
        Dim NFactura As String
        Dim CodCliente As String
        Dim FechaCobro As Date
        Dim FechaPasados As Date
        Dim R As DataRow
        Dim RBanco As DataRow
        Dim Documento As String
        Dim DocAnterior As String
        Dim StreamW As StreamWriter
        ' Only 1 and 3 run the receipt pass, and only 2 and 3 run the negotiation pass. Any other
        ' value, including the default 0, runs just the collection pass.
        Dim TipoContabilizacion As Integer = 0
        ' When Agrupar is set and Agrupacion1 is above 0, collections are grouped. Each Agrupacion
        ' value selects a column: 1 FechaCobro, 2 Clase, 3 Documento. A value of 0 adds no column.
        Dim Agrupar As Boolean = False
        Dim Agrupacion1 As Integer = 0
        Dim Agrupacion2 As Integer = 0
        Dim Agrupacion3 As Integer = 0
        Dim Importe As Double
        Dim CuentaCliente As String
        Dim CodContableAdelantos As String
        Dim Mov As DataRowView
        Dim RefDevolucion As Boolean
        Dim GastoDev As Double
        Dim SumarGastoDev As Boolean
        ' Hold (due date number, invoice) pairs posted in this call, so the collection pass sees
        ' receipts and negotiations whose database flags have not been written yet.
        Dim VencimientosContabilizadosR As dsAplicacion.RecepcionNegociacionContabilizadosDataTable
        Dim VencimientosContabilizadosN As dsAplicacion.RecepcionNegociacionContabilizadosDataTable
        Dim TotalPago As Double
        Dim DocCobr As String
        Dim NVto As Integer
        Dim NEntidad As String
        Dim NEntidadAnterior As String
        Dim NBancoEmisor As String
        Dim NBancoEmisorAnterior As String
        Dim Clase As Integer
        Dim ClaseAnterior As Integer
        Dim Nombre As String
        Dim FiltroW As String
        Dim Dv_AgrupR As DataView
        Dim Dv_AgrupN As DataView
        Dim Dv_DevM As DataView
        Dim Dv_Devoluciones As DataView
        Dim Dv_CodContable As DataView
        Dim CodContable As String
        Dim GastosPasados As Boolean
        Dim NuevoVto As Boolean
        Dim camposAgrupacion As String
        Dim TablaAgrupada As DataTable
        Dim cadwhere As String
        Dim Fila As DataRow
        Dim valor As Decimal

        ' Start values for the previous-row tracking. The collection pass resets them again before
        ' it depends on them.
        Clase = -1
        ClaseAnterior = -1
        NEntidad = ""
        NBancoEmisor = ""
        TablaConfig = New DataTable

        ' Only the first configuration row is read. With no rows, every setting keeps its default,
        ' so only an ungrouped collection pass runs.
        ConsultaSQL("SELECT * FROM ConfigContabilidad", TablaConfig, -1)
        If TablaConfig.Rows.Count > 0 Then
            TipoContabilizacion = ExtraeCampo(TablaConfig.Rows(0)("TipoContabCobros"), 0, "dd/MM/yy")
            Agrupar = ExtraeCampo(TablaConfig.Rows(0)("AgruparCobros"), False, "dd/MM/yy")
            Agrupacion1 = ExtraeCampo(TablaConfig.Rows(0)("Agrupacion1Cobros"), 0, "dd/MM/yy")
            Agrupacion2 = ExtraeCampo(TablaConfig.Rows(0)("Agrupacion2Cobros"), 0, "dd/MM/yy")
            Agrupacion3 = ExtraeCampo(TablaConfig.Rows(0)("Agrupacion3Cobros"), 0, "dd/MM/yy")

        End If

        ' Cuenta is checked first because the collection pass falls back to it for the bank
        ' subaccount. This return happens before the output file is opened.
        If Cuenta = "" Then
            Err = "Debe introducir el código contable para el cobro en efectivo"
        Else


            ' Created empty on every call, so matches only come from due dates posted during this
            ' run.
            VencimientosContabilizadosR = New dsAplicacion.RecepcionNegociacionContabilizadosDataTable
            VencimientosContabilizadosN = New dsAplicacion.RecepcionNegociacionContabilizadosDataTable
            ' Opens Ruta with append set to False, so any earlier content is replaced. ASCII
            ' encoding turns characters outside that range into question marks. The buffer size is
            ' 10000 characters.
            StreamW = New StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
            ' The Finally block closes the writer even when an exception escapes. A second Close
            ' after an early return has no further effect on a StreamWriter.
            Try

            'Contabilizar vencimientos recibidos 
            If TipoContabilizacion = 1 Or TipoContabilizacion = 3 Then

                cadwhere = ""
                ' Builds one OR term per checked receipt row. VB's And evaluates both sides, so
                ' SubItems(9) must exist on every row, checked or not.
                For NumLinea = 0 To TablaI.Items.Count - 1
                    If TablaI.Items(NumLinea).Checked And TablaI.Items(NumLinea).SubItems(9).Text = "RECEPCION" Then
                        ' Single quotes inside the invoice and due date text are doubled so they
                        ' stay inside the SQL literals.
                        cadwhere &= " (VencimientosFacturas.NFactura='" & Replace(TablaI.Items(NumLinea).Text, "'", "''") & "' AND VencimientosFacturas.Numero='" & Replace(TablaI.Items(NumLinea).SubItems(4).Text, "'", "''") & "') OR "
                    End If
                Next NumLinea

                If Not cadwhere = "" Then

                    ' Drops the trailing "OR " and wraps the terms. For example, " (A) OR  (B) OR
                    ' " becomes " (A) OR  (B) " and then " ( (A) OR  (B) ) ", which is ANDed after
                    ' the always-true 1=1.
                    cadwhere = Mid(cadwhere, 1, cadwhere.Length - 3)
                    cadwhere = " (" & cadwhere & ") "

                    ' Receipt entries start at number 1. Each row then adds one, so the next pass
                    ' continues from there.
                    NumApunte += 1

                    ' The LEFT JOIN on VtoDev attaches a return record when one exists. Rows come
                    ' back sorted by Clase, NEntidad, NBancoEmisor and Documento.
                    ConsultaSQL("SELECT VencimientosFacturas.Numero,VencimientosFacturas.GastosPasados, VencimientosFacturas.NFactura,VencimientosFacturas.RecibidoTalon,VencimientosFacturas.RecibidoPagare,VencimientosFacturas.FechaRecepcionPagare, VencimientosFacturas.FechaRecepcionTalon, VencimientosFacturas.FechaCobro,Clientes.CodContableAdelantos, VencimientosFacturas.Total,Facturas.NCliente, VencimientosFacturas.Fecha " & " as Fecha, Clientes.CodContable,Clientes.CodContableDev, DevolucionesVencimientos.SumarGasto, DevolucionesVencimientos.Gasto As GastoDev, DevolucionesVencimientos.Numero AS NumDev,VencimientosFacturas.Clase,VencimientosFacturas.NEntidad,VencimientosFacturas.NBancoEmisor,VencimientosFacturas.Documento FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente   LEFT OUTER JOIN DevolucionesVencimientos ON DevolucionesVencimientos.NFactura=VencimientosFacturas.NFactura AND DevolucionesVencimientos.NVto=VencimientosFacturas.VtoDev  WHERE 1=1 AND " & cadwhere & " ORDER BY VencimientosFacturas.Clase, VencimientosFacturas.NEntidad, VencimientosFacturas.NBancoEmisor, VencimientosFacturas.Documento", dsPagos)
                    CodContableAdelantos = ""
                    For Each R In dsPagos.Tables(0).Rows

                        ' A due date counts as a return when the join produced a
                        ' DevolucionesVencimientos number.
                        RefDevolucion = IIf(CStr(ExtraeCampo(R("numDev"), "", "dd/MM/yy")) = "", False, True)
                        ClaseAnterior = Clase
                        Clase = ExtraeCampo(R("Clase"), "", "dd/MM/yy")
                        NEntidad = ExtraeCampo(R("NEntidad"), "", "dd/MM/yy")
                        NBancoEmisor = ExtraeCampo(R("NBancoEmisor"), "", "dd/MM/yy")
                        Documento = ExtraeCampo(R("Documento"), "", "dd/MM/yy")
                        DocCobr = ExtraeCampo(R("Numero"), "0", "dd/MM/yy")
                        FechaContabilizar = ExtraeCampo(R("Fecha"), "", "dd/MM/yy")
                        CodContableAdelantos = ExtraeCampo(R("CodContableAdelantos"), "", "dd/MM/yy")

                        ' Cheques use their receipt date. Anything else uses the promissory note
                        ' receipt date, with today's date passed as the default.
                        If Not ExtraeCampo(R("RecibidoTalon"), False, "dd/MM/yy") Then
                            FechaCobro = ExtraeCampo(R("FechaRecepcionPagare"), Now.Date, "dd/MM/yy")
                        Else
                            FechaCobro = ExtraeCampo(R("FechaRecepcionTalon"), Now.Date, "dd/MM/yy")
                        End If


                        GastosPasados = ExtraeCampo(R("GastosPasados"), True, "dd/MM/yy")


                        NFactura = ExtraeCampo(R("NFactura"), "", "dd/MM/yy")
                        CodCliente = ExtraeCampo(R("NCliente"), "", "dd/MM/yy")
                        NFactura = ExtraeCampo(R("NFactura"), "", "dd/MM/yy")

                        ' Returned due dates post against the customer's returns account instead
                        ' of the normal one.
                        If RefDevolucion Then
                            CodContable = ExtraeCampo(R("CodContableDev"), "", "dd/MM/yy")
                        Else
                            CodContable = ExtraeCampo(R("CodContable"), "", "dd/MM/yy")
                        End If


                        GastoDev = Format(CDbl(ExtraeCampo(R("GastoDev"), 0, "dd/MM/yy")), "0.00")
                        SumarGastoDev = ExtraeCampo(R("SumarGasto"), False, "dd/MM/yy")

                        ' Format to "0.00" and back rounds the amount to two decimals before it is
                        ' added or written.
                        Importe = Format(CDbl(ExtraeCampo(R("Total"), 0, "dd/MM/yy")), "0.00")

                        ' TotalPago is reset before the collection pass uses it, so this running
                        ' sum has no effect on the totals written there.
                        TotalPago += Importe
                        ' Any invalid account stops the whole run. Lines already written stay in
                        ' the file, and no database flag has been set yet.
                        If CodContable = "" Then
                            Err = "Debe introducir el código contable para el cliente " & CodCliente
                            StreamW.Close()
                            Return Err
                        ElseIf CodContable.Length <> DigitosSubCuenta Then
                            Err = "El número de dígitos para el código contable del cliente " & CodCliente & " debe ser " & DigitosSubCuenta
                            StreamW.Close()
                            Return Err
                        End If

                        ' The advances account is the counter account of the receipt entry, so it
                        ' must also be present and of the right length.
                        If CodContableAdelantos = "" Then
                            Err = "Debe introducir el código contable de recepciones para el cliente " & CodCliente
                            StreamW.Close()
                            Return Err
                        ElseIf CodContableAdelantos.Length <> DigitosSubCuenta Then
                            Err = "El número de dígitos para el código contable de recepciones del cliente " & CodCliente & " debe ser " & DigitosSubCuenta
                            StreamW.Close()
                            Return Err
                        End If
                        ' Both branches produce "RCP.<invoice> Vto:<date as dd/MM/yy> <due
                        ' number>". CDate throws if Fecha is empty.
                        If RefDevolucion Then
                            Concepto = "RCP." & NFactura & " Vto:" & Format(CDate(FechaContabilizar), "dd/MM/yy") & " " & DocCobr
                        Else
                            Concepto = "RCP." & NFactura & " Vto:" & Format(CDate(FechaContabilizar), "dd/MM/yy") & " " & DocCobr
                        End If


                        ' The two calls swap account and counter account and put Importe in
                        ' different amount arguments, giving a mirrored pair under one entry
                        ' number. Right(NFactura, 6) passes the last six characters of the
                        ' invoice.
                        ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, CodContableAdelantos, Concepto, Right(NFactura, 6), 0, 0, Documento, "", 0, Importe, 0)

                        ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContableAdelantos, CodContable, Concepto, Right(NFactura, 6), 0, 0, Documento, "", Importe, 0, 0)

                        NumApunte += 1

                        ' Records the due date as received, so the collection pass later picks
                        ' CodContableAdelantos for it. CInt throws if Numero is not an integer.
                        VencimientosContabilizadosR.AddRecepcionNegociacionContabilizadosRow(CInt(DocCobr), NFactura)

                    Next
                End If
            End If


            'Contabilizar vencimientos negociados 
            If TipoContabilizacion = 2 Or TipoContabilizacion = 3 Then

                cadwhere = ""
                For NumLinea = 0 To TablaI.Items.Count - 1


                    ' Same selection as the receipt pass, limited to rows marked NEGOCIACION.
                    If TablaI.Items(NumLinea).Checked And TablaI.Items(NumLinea).SubItems(9).Text = "NEGOCIACION" Then
                        cadwhere &= " (VencimientosFacturas.NFactura='" & Replace(TablaI.Items(NumLinea).Text, "'", "''") & "' AND VencimientosFacturas.Numero='" & Replace(TablaI.Items(NumLinea).SubItems(4).Text, "'", "''") & "') OR "
                    End If

                Next NumLinea


                If Not cadwhere = "" Then

                    cadwhere = Mid(cadwhere, 1, cadwhere.Length - 3)
                    cadwhere = " (" & cadwhere & ") "

                    ' Continues numbering after the receipt entries, or starts at 1 if there were
                    ' none.
                    If NumApunte = 0 Then NumApunte = 1

                    ConsultaSQL("SELECT VencimientosFacturas.Numero,VencimientosFacturas.GastosPasados, VencimientosFacturas.NFactura,VencimientosFacturas.RecibidoTalon,VencimientosFacturas.RecibidoPagare,VencimientosFacturas.FechaRecepcionPagare, VencimientosFacturas.FechaRecepcionTalon, VencimientosFacturas.FechaCobro,VencimientosFacturas.ContabilizadoAdelanto,VencimientosFacturas.FechaVtoPagare,VencimientosFacturas.FechaVtoTalon,Clientes.CodContableAdelantos,Clientes.CuentaNormaBancaria, VencimientosFacturas.Total,Facturas.NCliente, VencimientosFacturas.Fecha " & " as Fecha, Clientes.CodContable,Clientes.CodContableDev, DevolucionesVencimientos.SumarGasto, DevolucionesVencimientos.Gasto As GastoDev, DevolucionesVencimientos.Numero AS NumDev,VencimientosFacturas.Clase,VencimientosFacturas.NEntidad,VencimientosFacturas.NBancoEmisor,VencimientosFacturas.Documento FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente   LEFT OUTER JOIN DevolucionesVencimientos ON DevolucionesVencimientos.NFactura=VencimientosFacturas.NFactura AND DevolucionesVencimientos.NVto=VencimientosFacturas.VtoDev  WHERE 1=1 AND " & cadwhere & " ORDER BY VencimientosFacturas.Clase, VencimientosFacturas.NEntidad, VencimientosFacturas.NBancoEmisor, VencimientosFacturas.Documento", dsPagos)
                    CuentaCliente = ""

                    For Each R In dsPagos.Tables(0).Rows
                        RefDevolucion = IIf(CStr(ExtraeCampo(R("numDev"), "", "dd/MM/yy")) = "", False, True)
                        ClaseAnterior = Clase
                        Clase = ExtraeCampo(R("Clase"), "", "dd/MM/yy")
                        NEntidad = ExtraeCampo(R("NEntidad"), "", "dd/MM/yy")
                        NBancoEmisor = ExtraeCampo(R("NBancoEmisor"), "", "dd/MM/yy")
                        Documento = ExtraeCampo(R("Documento"), "", "dd/MM/yy")
                        DocCobr = ExtraeCampo(R("Numero"), "0", "dd/MM/yy")
                        FechaContabilizar = ExtraeCampo(R("Fecha"), "", "dd/MM/yy")
                        ' The customer's bank remittance account is the counter account of every
                        ' negotiation entry.
                        CuentaCliente = ExtraeCampo(R("CuentaNormaBancaria"), "", "dd/MM/yy")

                        ' Negotiations are dated by the cheque or note due date, not by the date
                        ' it was received.
                        If Not ExtraeCampo(R("RecibidoTalon"), False, "dd/MM/yy") Then
                            FechaCobro = ExtraeCampo(R("FechaVtoPagare"), Now.Date, "dd/MM/yy")
                        Else
                            FechaCobro = ExtraeCampo(R("FechaVtoTalon"), Now.Date, "dd/MM/yy")
                        End If


                        GastosPasados = ExtraeCampo(R("GastosPasados"), True, "dd/MM/yy")


                        NFactura = ExtraeCampo(R("NFactura"), "", "dd/MM/yy")
                        CodCliente = ExtraeCampo(R("NCliente"), "", "dd/MM/yy")
                        NFactura = ExtraeCampo(R("NFactura"), "", "dd/MM/yy")

                        ' A due date already moved to the advances account is negotiated out of
                        ' that account. Otherwise the normal customer account is used.
                        If ExtraeCampo(R("ContabilizadoAdelanto"), False, "dd/MM/yy") Then
                            CodContable = ExtraeCampo(R("CodContableAdelantos"), "", "dd/MM/yy")
                        Else
                            CodContable = ExtraeCampo(R("CodContable"), "", "dd/MM/yy")
                        End If


                        GastoDev = Format(CDbl(ExtraeCampo(R("GastoDev"), 0, "dd/MM/yy")), "0.00")
                        SumarGastoDev = ExtraeCampo(R("SumarGasto"), False, "dd/MM/yy")

                        Importe = Format(CDbl(ExtraeCampo(R("Total"), 0, "dd/MM/yy")), "0.00")

                        TotalPago += Importe
                        If CodContable = "" Then
                            Err = "Debe introducir el código contable para el cliente " & CodCliente
                            StreamW.Close()
                            Return Err
                        ElseIf CodContable.Length <> DigitosSubCuenta Then
                            Err = "El número de dígitos para el código contable del cliente " & CodCliente & " debe ser " & DigitosSubCuenta
                            StreamW.Close()
                            Return Err
                        End If

                        ' Checks CuentaNormaBancaria with the same empty and length rules as the
                        ' customer account.
                        If CuentaCliente = "" Then
                            Err = "Debe introducir el código contable de recepciones para el cliente " & CodCliente
                            StreamW.Close()
                            Return Err
                        ElseIf CuentaCliente.Length <> DigitosSubCuenta Then
                            Err = "El número de dígitos para el código contable de recepciones del cliente " & CodCliente & " debe ser " & DigitosSubCuenta
                            StreamW.Close()
                            Return Err
                        End If

                        ' Both branches produce the "NEG." form of the concept.
                        If RefDevolucion Then
                            Concepto = "NEG." & NFactura & " Vto:" & Format(CDate(FechaContabilizar), "dd/MM/yy") & " " & DocCobr
                        Else
                            Concepto = "NEG." & NFactura & " Vto:" & Format(CDate(FechaContabilizar), "dd/MM/yy") & " " & DocCobr
                        End If

                        ' Mirrored pair as in the receipt pass, with CuentaNormaBancaria in place
                        ' of the advances account.
                        ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, CuentaCliente, Concepto, Right(NFactura, 6), 0, 0, Documento, "", 0, Importe, 0)

                        ApunteContaplus(StreamW, NumApunte, FechaCobro, CuentaCliente, CodContable, Concepto, Right(NFactura, 6), 0, 0, Documento, "", Importe, 0, 0)

                        NumApunte += 1


                        ' Lets the collection pass pick CuentaNormaBancaria for this due date even
                        ' before ContabilizadaNegociacion is stored.
                        VencimientosContabilizadosN.AddRecepcionNegociacionContabilizadosRow(CInt(DocCobr), NFactura)

                    Next

                End If

            End If


            ' The collection pass runs whatever TipoContabilizacion is, as long as some COBRO row
            ' is checked.
            cadwhere = ""
            For NumLinea = 0 To TablaI.Items.Count - 1


                If TablaI.Items(NumLinea).Checked And TablaI.Items(NumLinea).SubItems(9).Text = "COBRO" Then
                    cadwhere &= " (VencimientosFacturas.NFactura='" & Replace(TablaI.Items(NumLinea).Text, "'", "''") & "' AND VencimientosFacturas.Numero='" & Replace(TablaI.Items(NumLinea).SubItems(4).Text, "'", "''") & "') OR "
                End If

            Next NumLinea

            If Not cadwhere = "" Then

                ' Clears the tracking left over from the earlier passes. This matters because the
                ' ungrouped branch compares each row with these previous values and sums
                ' TotalPago.
                Documento = ""
                DocAnterior = ""
                DocCobr = ""
                NEntidad = ""
                NBancoEmisor = ""
                ClaseAnterior = 0
                NBancoEmisorAnterior = ""
                FechaContabilizar = ""
                Importe = 0
                TotalPago = 0
                GastoDev = 0

                ' Keeps numbering after any receipt or negotiation entries.
                If NumApunte = 0 Then NumApunte = 1

                cadwhere = Mid(cadwhere, 1, cadwhere.Length - 3)
                ' Same trimming and wrapping as the receipt pass. The query that follows replaces
                ' non-numeric NEntidad values with an empty string, which later selects the cash
                ' account.
                cadwhere = " (" & cadwhere & ") "

                'Abrir un DataSet con los cobros 
                ConsultaSQL("SELECT VencimientosFacturas.Numero,VencimientosFacturas.GastosPasados,VencimientosFacturas.ContabilizadoAdelanto,VencimientosFacturas.ContabilizadaNegociacion,Clientes.CodContableAdelantos, Clientes.CuentaNormaBancaria,VencimientosFacturas.NFactura, VencimientosFacturas.FechaCobro, VencimientosFacturas.Total,Facturas.NCliente, VencimientosFacturas.Fecha " & " as Fecha, Clientes.CodContable,Clientes.CodContableDev, DevolucionesVencimientos.SumarGasto, DevolucionesVencimientos.Gasto As GastoDev, DevolucionesVencimientos.Numero AS NumDev,VencimientosFacturas.Clase,CASE WHEN ISNUMERIC(ISNULL(VencimientosFacturas.NEntidad,''))='1' THEN VencimientosFacturas.NEntidad ELSE '' END as NEntidad ,VencimientosFacturas.NBancoEmisor,VencimientosFacturas.Documento FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente   LEFT OUTER JOIN DevolucionesVencimientos ON DevolucionesVencimientos.NFactura=VencimientosFacturas.NFactura AND DevolucionesVencimientos.NVto=VencimientosFacturas.VtoDev  WHERE 1=1 AND " & cadwhere & " ORDER BY VencimientosFacturas.Clase, VencimientosFacturas.NEntidad, VencimientosFacturas.NBancoEmisor, VencimientosFacturas.Documento", dsPagos)


                ' Grouped mode writes one entry per distinct combination of entity and configured
                ' columns. Otherwise each row is handled in query order with break detection.
                If Agrupar And Agrupacion1 > 0 Then

                    Dv_CodContable = New DataView(dsPagos.Tables(0))

                    camposAgrupacion = ""
                    Dim ag1 As String = ""
                    Dim ag2 As String = ""
                    Dim ag3 As String = ""

                    'Ordena por las agrupaciones configuradas 
                    Select Case Agrupacion1
                        ' Each configured code appends its column to the sort list and names that
                        ' group level. For example, Agrupacion1=1 and Agrupacion2=2 give
                        ' "FechaCobro,Clase", with ag1 FechaCobro and ag2 Clase.
                        Case 1
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "FechaCobro"
                            ag1 = "FechaCobro"
                        Case 2
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "Clase"
                            ag1 = "Clase"
                        Case 3
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "Documento"
                            ag1 = "Documento"
                    End Select
                    Select Case Agrupacion2
                        Case 1
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "FechaCobro"
                            ag2 = "FechaCobro"
                        Case 2
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "Clase"
                            ag2 = "Clase"
                        Case 3
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "Documento"
                            ag2 = "Documento"
                    End Select
                    Select Case Agrupacion3
                        Case 1
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "FechaCobro"
                            ag3 = "FechaCobro"
                        Case 2
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "Clase"
                            ag3 = "Clase"
                        Case 3
                            camposAgrupacion &= IIf(camposAgrupacion = "", "", ",") & "Documento"
                            ag3 = "Documento"
                    End Select
                    ' Sorting first means the distinct table below lists groups in configured
                    ' order.
                    Dv_CodContable.Sort = camposAgrupacion

                    ' Builds the distinct list of groups, always keyed by NEntidad first. The
                    ' third level is taken only when the second is also configured, both here and
                    ' in the filter below.
                    If Agrupacion2 > 0 And Agrupacion3 > 0 Then
                        TablaAgrupada = Dv_CodContable.ToTable(True, "NEntidad", ag1, ag2, ag3)


                    ElseIf Agrupacion2 > 0 Then
                        TablaAgrupada = Dv_CodContable.ToTable(True, "NEntidad", ag1, ag2)
                    Else
                        TablaAgrupada = Dv_CodContable.ToTable(True, "NEntidad", ag1)
                    End If

                    If TablaAgrupada.Rows.Count > 0 Then

                        ' Each distinct row becomes one entry: one line per due date, then a
                        ' closing line for the bank or cash account.
                        For Each Fila In TablaAgrupada.Rows

                            'Obtener la cuenta del cargo para la subcuenta de la entidad actual 
                            FiltroW = "NEntidad='" & CStr(ExtraeCampo(Fila("NEntidad"), "", "dd/MM/yy")) & "' AND " & ag1 & "='" & CStr(ExtraeCampo(Fila(ag1), "", "dd/MM/yy")) & "'"

                            ' valor sums the full Importe of every due date in the group, and
                            ' Nombre is reset so a group without a matched bank shows "CAJA".
                            valor = 0
                            Nombre = ""
                            ' Adds equality terms for the extra levels, comparing each column with
                            ' the text of the group's value.
                            If Agrupacion2 > 0 Then
                                FiltroW &= IIf(FiltroW = "", "", " AND ") & ag2 & "='" & CStr(ExtraeCampo(Fila(ag2), "", "dd/MM/yy")) & "'"
                                If Agrupacion3 > 0 Then FiltroW &= IIf(FiltroW = "", "", " AND ") & ag3 & "='" & CStr(ExtraeCampo(Fila(ag3), "", "dd/MM/yy")) & "'"
                            End If

                            ' Narrows the view to this group's due dates. Sorting by NEntidad
                            ' replaces the grouping sort, which is no longer needed once the view
                            ' holds a single group.
                            Dv_CodContable.RowFilter = FiltroW
                            Dv_CodContable.Sort = "NEntidad"

                            NEntidad = ExtraeCampo(Fila("NEntidad"), "", "dd/MM/yy")

                            ' A numeric entity is looked up as a bank. A blank entity means cash,
                            ' so it uses Cuenta.
                            If IsNumeric(NEntidad) Then
                                ' Subcuenta is cleared on each mismatch and kept on a match. If no
                                ' bank code matches, the group is posted with an empty subaccount.
                                For Each RBanco In dsBancos.Tables(dsBancos.Tables(0).TableName).Rows
                                    If NEntidad = ExtraeCampo(RBanco("Codigo"), "", "dd/MM/yy") Then
                                        Subcuenta = ExtraeCampo(RBanco("SubCuenta"), "", "dd/MM/yy")
                                        Nombre = ExtraeCampo(RBanco("Nombre"), "", "dd/MM/yy")
                                        Exit For
                                    Else
                                        Subcuenta = ""
                                        Nombre = ""
                                    End If
                                Next
                            Else
                                Subcuenta = Cuenta
                                Nombre = ""
                            End If

                            'Se lanzan los apuntes 
                            For Each Mov In Dv_CodContable
                                ' Same return test as the earlier passes, applied to each due date
                                ' of the group.
                                RefDevolucion = IIf(CStr(ExtraeCampo(Mov("numDev"), "", "dd/MM/yy")) = "", False, True)

                                Clase = ExtraeCampo(Mov("Clase"), "", "dd/MM/yy")
                                NBancoEmisor = ExtraeCampo(Mov("NBancoEmisor"), "", "dd/MM/yy")
                                Documento = ExtraeCampo(Mov("Documento"), "", "dd/MM/yy")
                                DocCobr = ExtraeCampo(Mov("Numero"), "0", "dd/MM/yy")
                                FechaContabilizar = ExtraeCampo(Mov("Fecha"), "", "dd/MM/yy")

                                ' Grouped collections are dated by FechaCobro. The closing line of
                                ' the group reuses the value from the last row.
                                FechaCobro = ExtraeCampo(Mov("FechaCobro"), Now.Date, "dd/MM/yy")

                                GastosPasados = ExtraeCampo(Mov("GastosPasados"), True, "dd/MM/yy")

                                NFactura = ExtraeCampo(Mov("NFactura"), "", "dd/MM/yy")
                                CodCliente = ExtraeCampo(Mov("NCliente"), "", "dd/MM/yy")

                                ' Picks the account the amount currently sits in. Returns use the
                                ' returns account. A receipt, flagged or posted in this run, uses
                                ' the advances account when receipts are enabled. A negotiation
                                ' uses the bank remittance account when negotiations are enabled.
                                ' Anything else uses the normal account.
                                If RefDevolucion Then
                                    CodContable = ExtraeCampo(Mov("CodContableDev"), "", "dd/MM/yy")
                                Else

                                    ' These views over this run's tables find due dates whose
                                    ' flags were not yet in the database when the query ran.
                                    Dv_AgrupR = New DataView(VencimientosContabilizadosR, "NVencimiento='" & DocCobr & "' AND NFactura='" & NFactura & "'", "", DataViewRowState.CurrentRows)
                                    Dv_AgrupN = New DataView(VencimientosContabilizadosN, "NVencimiento='" & DocCobr & "' AND NFactura='" & NFactura & "'", "", DataViewRowState.CurrentRows)

                                    If (ExtraeCampo(Mov("ContabilizadoAdelanto"), False, "dd/MM/yy") Or Dv_AgrupR.Count > 0) And (TipoContabilizacion = 1 Or TipoContabilizacion = 3) Then
                                        CodContable = ExtraeCampo(Mov("CodContableAdelantos"), "", "dd/MM/yy")
                                    ElseIf (ExtraeCampo(Mov("ContabilizadaNegociacion"), False, "dd/MM/yy") Or Dv_AgrupN.Count > 0) And (TipoContabilizacion = 2 Or TipoContabilizacion = 3) Then
                                        CodContable = ExtraeCampo(Mov("CuentaNormaBancaria"), "", "dd/MM/yy")
                                    Else
                                        ' With receipts or negotiations enabled, a cheque or note
                                        ' (Clase 0 or 1) that has been through neither cannot be
                                        ' collected directly, so the run stops.
                                        If (Clase = 0 Or Clase = 1) And (TipoContabilizacion = 1 Or TipoContabilizacion = 2 Or TipoContabilizacion = 3) Then
                                            Err = "Debe contabilizar la recepcion o negociacion del vencimiento " & DocCobr & " de la factura " & NFactura
                                            StreamW.Close()
                                            Return Err
                                        End If
                                        CodContable = ExtraeCampo(Mov("CodContable"), "", "dd/MM/yy")
                                    End If
                                End If

                                GastoDev = Format(CDbl(ExtraeCampo(Mov("GastoDev"), 0, "dd/MM/yy")), "0.00")
                                SumarGastoDev = ExtraeCampo(Mov("SumarGasto"), False, "dd/MM/yy")

                                Importe = Format(CDbl(ExtraeCampo(Mov("Total"), 0, "dd/MM/yy")), "0.00")

                                ' valor adds the whole amount even when a return is split below.
                                ' The split lines still add up to the same total, so the closing
                                ' line matches them.
                                valor += Importe
                                If CodContable = "" Then
                                    Err = "Debe introducir el código contable para el cliente " & CodCliente
                                    StreamW.Close()
                                    Return Err
                                ElseIf CodContable.Length <> DigitosSubCuenta Then
                                    Err = "El número de dígitos para el código contable del cliente " & CodCliente & " debe ser " & DigitosSubCuenta
                                    StreamW.Close()
                                    Return Err
                                End If

                                If RefDevolucion Then
                                    Concepto = "COB.DV." & NFactura & " Vto:" & Format(CDate(FechaContabilizar), "dd/MM/yy") & " " & DocCobr
                                Else
                                    Concepto = "COB." & NFactura & " Vto:" & Format(CDate(FechaContabilizar), "dd/MM/yy") & " " & DocCobr
                                End If


                                ' When the return expense is added in and was not already passed
                                ' on, the amount is split. For example, Importe 100.00 and
                                ' GastoDev 3.50 write 96.50 against the customer account and 3.50
                                ' against CuentaDev. A zero expense writes no second line.
                                If RefDevolucion And SumarGastoDev And GastosPasados = False Then

                                    ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, "", Concepto, "", 0, 0, NFactura, "", 0, Importe - GastoDev, 0)

                                    If Not GastoDev = 0 Then ApunteContaplus(StreamW, NumApunte, FechaCobro, CuentaDev, "", Concepto, "", 0, 0, NFactura, "", 0, GastoDev, 0)
                                Else

                                    ' The normal case: one line for the full amount, with the
                                    ' group's bank or cash subaccount as counter account.
                                    ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, Subcuenta, Concepto, "", 0, 0, NFactura, "", 0, Importe, 0)

                                End If
                            Next

                            'Añadir el apunte del cliente 
                            If Agrupacion1 = 1 Then 'Agrupar por día de vencimiento 
                                ' The closing concept uses FechaCobro, Clase and Documento left by
                                ' the last due date of the group, so "COB. DIA dd/MM" shows that
                                ' row's date followed by the bank name, or "CAJA" when there is no
                                ' bank.
                                Concepto = "COB. DIA " + FechaCobro.ToString("dd/MM") + " " + IIf(Nombre = "", "CAJA", Nombre)
                            ElseIf Agrupacion1 = 2 Then
                                ' Prefixes the class abbreviation. For a Clase outside 0 to 4, the
                                ' last due date's concept is kept and the day text is appended to
                                ' it.
                                Select Case Clase
                                    Case 0
                                        Concepto = "TAL."
                                    Case 1
                                        Concepto = "PAG."
                                    Case 2
                                        Concepto = "REM."
                                    Case 3
                                        Concepto = "CONT."
                                    Case 4
                                        Concepto = "TRNS."
                                End Select
                                Concepto &= "COB.DIA " + FechaCobro.ToString("dd/MM") + " " + IIf(Nombre = "", "CAJA", Nombre)
                            ElseIf Agrupacion1 = 3 Then 'Agrupar por Documento
                                Concepto = "DOC. " & Documento & "COB.DIA " + FechaCobro.ToString("dd/MM") + " " + IIf(Nombre = "", "CAJA", Nombre)
                            End If


                            ' Closing line on the bank or cash subaccount, carrying valor in the
                            ' opposite amount argument to the per-row lines and with no counter
                            ' account. Incrementing afterwards gives each group its own entry
                            ' number.
                            ApunteContaplus(StreamW, NumApunte, FechaCobro, Subcuenta, "", Concepto, "", 0, 0, "", "", valor, 0, 0)
                            NumApunte += 1
                        Next
                    End If

                Else

                    ' Suppresses the break check on the first row, since there is no previous
                    ' group to close.
                    NuevoVto = True

                    For Each R In dsPagos.Tables(0).Rows
                        RefDevolucion = IIf(CStr(ExtraeCampo(R("numDev"), "", "dd/MM/yy")) = "", False, True)

                        ' The previous values are saved before the current row overwrites them.
                        ' The break test below compares the two.
                        ClaseAnterior = Clase
                        Clase = ExtraeCampo(R("Clase"), "", "dd/MM/yy")
                        NEntidadAnterior = NEntidad
                        NBancoEmisorAnterior = NBancoEmisor
                        NEntidad = ExtraeCampo(R("NEntidad"), "", "dd/MM/yy")
                        NBancoEmisor = ExtraeCampo(R("NBancoEmisor"), "", "dd/MM/yy")
                        DocAnterior = Documento
                        Documento = ExtraeCampo(R("Documento"), "", "dd/MM/yy")
                        DocCobr = ExtraeCampo(R("Numero"), "0", "dd/MM/yy")
                        FechaContabilizar = ExtraeCampo(R("Fecha"), "", "dd/MM/yy")


                        ' FechaPasados keeps the previous row's date, so a closing line is dated
                        ' like the group it closes.
                        FechaPasados = FechaCobro

                        FechaCobro = ExtraeCampo(R("FechaCobro"), Now.Date, "dd/MM/yy")


                        ' And binds tighter than Or, so the entry is closed when the date or the
                        ' class changes, when Clase 2 changes entity or document, when Clase 0 or
                        ' 1 changes entity, issuing bank or document (or has no document), and
                        ' always before a Clase 3 or 4 row.
                        If NuevoVto = False And (FechaPasados <> FechaCobro Or Clase <> ClaseAnterior Or NEntidadAnterior <> NEntidad And Clase = 2 Or DocAnterior <> Documento And Clase = 2 Or Clase = 4 Or NEntidadAnterior <> NEntidad And Clase = 0 Or NBancoEmisorAnterior <> NBancoEmisor And Clase = 0 Or (DocAnterior <> Documento Or Documento = "") And Clase = 0 Or NEntidadAnterior <> NEntidad And Clase = 1 Or NBancoEmisorAnterior <> NBancoEmisor And Clase = 1 Or (DocAnterior <> Documento Or Documento = "") And Clase = 1 Or Clase = 3) Then
                            ' Only classes 0 to 3 build up a total that needs a closing line.
                            ' Class 4 entries are closed as they are written.
                            If ClaseAnterior = 0 Or ClaseAnterior = 1 Or ClaseAnterior = 2 Or ClaseAnterior = 3 Then
                                ' Runs before Subcuenta and NFactura are read for the current row,
                                ' so it posts to the previous group's subaccount with the previous
                                ' invoice number. TotalPago holds the whole group's sum.
                                ApunteContaplus(StreamW, NumApunte, FechaPasados, Subcuenta, "", "FRA. " & NFactura & "Vto.: " & Format(FechaCobro, "dd/MM/yy") & " " & DocCobr, Right(NFactura, 6), 0, 0, Documento, "", TotalPago, 0, 0)
                            End If
                            NumApunte += 1
                            ' Starts a new total for the entry that opens with the current row.
                            TotalPago = 0
                        End If

                        NuevoVto = False
                        GastosPasados = ExtraeCampo(R("GastosPasados"), True, "dd/MM/yy")

                        NFactura = ExtraeCampo(R("NFactura"), "", "dd/MM/yy")
                        CodCliente = ExtraeCampo(R("NCliente"), "", "dd/MM/yy")

                        ' Same account selection chain as the grouped branch, with the same stop
                        ' for unprocessed cheques and notes.
                        If RefDevolucion Then
                            CodContable = ExtraeCampo(R("CodContableDev"), "", "dd/MM/yy")
                        Else

                            Dv_Devoluciones = New DataView(VencimientosContabilizadosR, "NVencimiento='" & DocCobr & "' AND NFactura='" & NFactura & "'", "", DataViewRowState.CurrentRows)
                            Dv_DevM = New DataView(VencimientosContabilizadosN, "NVencimiento='" & DocCobr & "' AND NFactura='" & NFactura & "'", "", DataViewRowState.CurrentRows)

                            If (ExtraeCampo(R("ContabilizadoAdelanto"), False, "dd/MM/yy") Or Dv_Devoluciones.Count > 0) And (TipoContabilizacion = 1 Or TipoContabilizacion = 3) Then
                                CodContable = ExtraeCampo(R("CodContableAdelantos"), "", "dd/MM/yy")

                            ElseIf (ExtraeCampo(R("ContabilizadaNegociacion"), False, "dd/MM/yy") Or Dv_DevM.Count > 0) And (TipoContabilizacion = 2 Or TipoContabilizacion = 3) Then
                                CodContable = ExtraeCampo(R("CuentaNormaBancaria"), "", "dd/MM/yy")

                            Else
                                If (Clase = 0 Or Clase = 1) And (TipoContabilizacion = 1 Or TipoContabilizacion = 2 Or TipoContabilizacion = 3) Then
                                    Err = "Debe contabilizar la recepcion o negociacion del vencimiento " & DocCobr & " de la factura " & NFactura
                                    StreamW.Close()
                                    Return Err
                                End If
                                CodContable = ExtraeCampo(R("CodContable"), "", "dd/MM/yy")
                            End If
                        End If

                        GastoDev = Format(CDbl(ExtraeCampo(R("GastoDev"), 0, "dd/MM/yy")), "0.00")
                        SumarGastoDev = ExtraeCampo(R("SumarGasto"), False, "dd/MM/yy")

                        Importe = Format(CDbl(ExtraeCampo(R("Total"), 0, "dd/MM/yy")), "0.00")
                        ' Adds this due date to the open entry's total, which is written at the
                        ' next break or after the loop.
                        TotalPago += Importe

                        ' Bank-related classes look up the entity's subaccount in dsBancos, which
                        ' is left empty if no code matches. Clase 3 and any other value use the
                        ' cash account Cuenta.
                        Select Case Clase
                            Case 0, 1, 2, 4
                                For Each RBanco In dsBancos.Tables(dsBancos.Tables(0).TableName).Rows
                                    If NEntidad = ExtraeCampo(RBanco("Codigo"), "", "dd/MM/yy") Then
                                        Subcuenta = ExtraeCampo(RBanco("SubCuenta"), "", "dd/MM/yy")
                                        Exit For
                                    Else
                                        Subcuenta = ""
                                    End If
                                Next
                            Case Else
                                Subcuenta = Cuenta
                        End Select

                        ' Invalid customer accounts stop the run with lines already written and no
                        ' flags set.
                        If CodContable = "" Then
                            Err = "Debe introducir el código contable para el cliente " & CodCliente
                            StreamW.Close()
                            Return Err
                        ElseIf CodContable.Length <> DigitosSubCuenta Then
                            Err = "El número de dígitos para el código contable del cliente " & CodCliente & " debe ser " & DigitosSubCuenta
                            StreamW.Close()
                            Return Err
                        End If

                        ' "COB.DV." marks a return and "COB." a normal collection. Both append the
                        ' due date formatted as dd/MM/yy and the due number.
                        If RefDevolucion Then
                            Concepto = "COB.DV." & NFactura & " Vto:" & Format(CDate(FechaContabilizar), "dd/MM/yy") & " " & DocCobr
                        Else
                            Concepto = "COB." & NFactura & " Vto:" & Format(CDate(FechaContabilizar), "dd/MM/yy") & " " & DocCobr
                        End If

                        ' For classes 0 to 3 only the customer side is written here. The bank or
                        ' cash side is written once per group as the total, and the number does
                        ' not advance.
                        If Clase = 0 Or Clase = 1 Or Clase = 2 Or Clase = 3 Then
                            If RefDevolucion And SumarGastoDev And GastosPasados = False Then
                                ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, "", Concepto, "", 0, 0, NFactura, "", 0, Importe - GastoDev, 0)

                                If Not GastoDev = 0 Then ApunteContaplus(StreamW, NumApunte, FechaCobro, CuentaDev, "", Concepto, "", 0, 0, NFactura, "", 0, GastoDev, 0)

                            Else

                                ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, Subcuenta, Concepto, "", 0, 0, NFactura, "", 0, Importe, 0)

                            End If
                        ElseIf Clase = 4 Then
                            ' A Clase 4 due date is a complete entry on its own: the bank line for
                            ' Importe, then the customer line or lines, then a new number.
                            ApunteContaplus(StreamW, NumApunte, FechaCobro, Subcuenta, "", Concepto, Right(NFactura, 6), 0, 0, Documento, "", Importe, 0, 0)

                            If RefDevolucion And SumarGastoDev And GastosPasados = False Then
                                ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, Subcuenta, Concepto, "", 0, 0, NFactura, "", 0, Importe - GastoDev, 0)

                                If Not GastoDev = 0 Then ApunteContaplus(StreamW, NumApunte, FechaCobro, CuentaDev, "", Concepto, "", 0, 0, NFactura, "", 0, GastoDev, 0)
                            Else

                                ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, Subcuenta, Concepto, "", 0, 0, NFactura, "", 0, Importe, 0)

                            End If

                            NumApunte += 1
                        Else
                            ' Any other class is posted like Clase 4, as a self-contained entry.
                            ApunteContaplus(StreamW, NumApunte, FechaCobro, Subcuenta, "", Concepto, Right(NFactura, 6), 0, 0, Documento, "", Importe, 0, 0)

                            If RefDevolucion And SumarGastoDev And GastosPasados = False Then
                                ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, Subcuenta, Concepto, "", 0, 0, NFactura, "", 0, Importe - GastoDev, 0)

                                If Not GastoDev = 0 Then ApunteContaplus(StreamW, NumApunte, FechaCobro, CuentaDev, "", Concepto, "", 0, 0, NFactura, "", 0, GastoDev, 0)
                            Else

                                ApunteContaplus(StreamW, NumApunte, FechaCobro, CodContable, Subcuenta, Concepto, "", 0, 0, NFactura, "", 0, Importe, 0)

                            End If
                            NumApunte += 1
                        End If

                    Next

                    ' Closes the last open group, since no later row triggers its break.
                    ' FechaCobro, NFactura and Subcuenta come from the final row.
                    If Clase = 0 Or Clase = 1 Or Clase = 2 Or Clase = 3 Then
                        'Añadir el importe total del vencimiento 
                        ApunteContaplus(StreamW, NumApunte, FechaCobro, Subcuenta, "", "FRA." & NFactura & " Vto:" & Format(FechaCobro, "dd/MM/yy") & " " & DocCobr, Right(NFactura, 6), 0, 0, Documento, "", TotalPago, 0, 0)
                    End If
                End If
            End If

            'Se marcan los vencimientos de Recepcion como pasados 
            For NumLinea = 0 To TablaI.Items.Count - 1

                ' Flags are written only after every entry has been produced, so a validation stop
                ' earlier leaves the database unchanged.
                Sel = TablaI.Items(NumLinea).Checked
                If Sel And TablaI.Items(NumLinea).SubItems(9).Text = "RECEPCION" Then
                    NFactura = TablaI.Items(NumLinea).Text
                    ' CInt throws on non-numeric text. The exception then escapes this loop's Try,
                    ' because that Try only wraps the update, and the outer Finally closes the
                    ' file.
                    NVto = CInt(TablaI.Items(NumLinea).SubItems(4).Text)
                    Try
                        ' Marks the due date as passed to the advances account, matching what the
                        ' collection pass checks on later runs.
                        EjecutaSQL("UPDATE VencimientosFacturas SET ContabilizadoAdelanto=1 WHERE NFactura='" & Replace(NFactura, "'", "''") & "' AND Numero='" & NVto & "'", True, Nothing, Nothing)
                    Catch ex As Exception
                        ' Stops at the first failed update. Updates issued for earlier rows have
                        ' already been sent.
                        Err = "Error contabilizando la recepción del vencimiento " & NVto & " de la factura '" & NFactura & "'." & vbNewLine & ex.Message
                        StreamW.Close()
                        Return Err
                    End Try
                End If

            Next

            'Marcar los vencimientos negociados como contabilizados
            For NumLinea = 0 To TablaI.Items.Count - 1

                Sel = TablaI.Items(NumLinea).Checked
                If Sel And TablaI.Items(NumLinea).SubItems(9).Text = "NEGOCIACION" Then
                    NFactura = TablaI.Items(NumLinea).Text
                    NVto = CInt(TablaI.Items(NumLinea).SubItems(4).Text)
                    Try
                        ' Marks the due date as negotiated, which later runs read through
                        ' ContabilizadaNegociacion.
                        EjecutaSQL("UPDATE VencimientosFacturas SET ContabilizadaNegociacion=1 WHERE NFactura='" & Replace(NFactura, "'", "''") & "' AND Numero='" & NVto & "'", True, Nothing, Nothing)
                    Catch ex As Exception
                        Err = "Error contabilizando la negociación del vencimiento " & NVto & " de la factura '" & NFactura & "'." & vbNewLine & ex.Message
                        StreamW.Close()
                        Return Err
                    End Try
                End If

            Next

            'Marcar los vencimientos cobrados como contabilizados 
            For NumLinea = 0 To TablaI.Items.Count - 1

                Sel = TablaI.Items(NumLinea).Checked
                If Sel And TablaI.Items(NumLinea).SubItems(9).Text = "COBRO" Then
                    NFactura = TablaI.Items(NumLinea).Text
                    NVto = CInt(TablaI.Items(NumLinea).SubItems(4).Text)
                    Try
                        ' Marks the collected due date as posted.
                        EjecutaSQL("UPDATE VencimientosFacturas SET Contabilizado=1 WHERE NFactura='" & Replace(NFactura, "'", "''") & "' AND Numero='" & NVto & "'", True, Nothing, Nothing)
                    Catch ex As Exception
                        Err = "Error contabilizando el vencimiento " & NVto & " de la factura '" & NFactura & "'." & vbNewLine & ex.Message
                        StreamW.Close()
                        Return Err
                    End Try
                End If

            Next
            ' Writes any buffered lines to Ruta before the file is closed.
            StreamW.Flush()
            StreamW.Close()
            ' An empty string tells the caller that every entry was written and every flag was
            ' set.
            Err = ""
            Finally
                ' Also runs after the early returns and the normal path. It closes the writer when
                ' an exception escapes.
                StreamW.Close()
            End Try
        End If

        ' Returns the Cuenta message, an empty string after the Try completes, or nothing further
        ' when an exception escapes.
        Return Err

    End Function
#End Region


End Class
