' Writes an A3con fixed-width text file of payment entries for the invoice due dates checked in a
' ListView, then marks those due dates as accounted. A first pass over the checked rows reads each
' invoice's client data, writes one "3" client record per row, and builds an OR filter of
' invoice/due-number pairs. A second pass reads the matching VencimientosFacturas rows in Clase,
' entity, bank and document order and writes "4" entry lines, grouping rows through the
' previous-value variables. It returns "" on success or a message describing the first problem
' found.
Imports System.IO

Partial Public Class Contabilidad

#Region "Exportar A3con Mes/FechaVto"
    'Graba el fichero de pagos para A3con
    Public Function ContabilizarPagosA3(ByVal TablaI As System.Windows.Forms.ListView, _
                                      ByVal Ruta As String, _
                                      ByVal Cuenta As String, _
                                      ByVal DigitosSubCuenta As Integer, _
                                      ByVal dsBancos As DataSet) As String

        Dim CodContable As String = Nothing
        Dim SubCuenta As String = Nothing
        Dim ds As New DataSet
        Dim dsEntidad As New DataSet
        Dim Valor As Double
        Dim Fecha As Date
        Dim NFactura As String
        Dim NumVto As String = Nothing
        Dim VtoPagado As Integer
        Dim Cliente As String
        Dim i As Integer
        Dim j As Integer
        Dim Clase2 As Integer
        Dim Clase As Integer
        Dim Entidad2 As String
        Dim Entidad As String = Nothing
        Dim Banco2 As String
        Dim Banco As String = Nothing
        Dim Doc2 As String
        Dim Doc As String = Nothing
        Dim FactoringAnterior As Boolean
        Dim CobroUnico As Boolean
        Dim FechaVencimiento As String
        Dim NombreCliente As String
        Dim NombreCliente2 As String
        Dim Registros As Integer = 0
        Dim ImporteFac As Double
        Dim CodigoEmpresaA3 As String
        Dim Poblacion As String
        Dim CPostal As String
        Dim Provincia As String
        Dim Direccion As String
        Dim NIF As String
        Dim SQL As String
        Dim dr2 As DataRow
        Dim dr3 As DataRow

        ' A Clase of -1 makes the first row count as a class change, but since Clase2 is then -1
        ' no closing line is written for a group that never existed; it also leaves nothing to
        ' close after the loop when the query returns no rows.
        Clase = -1
        Clase2 = -1
        Entidad = ""
        Banco = ""

        ConsultaSQL("Select idEmpresaA3 from ConfigContabilidad", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            ' The A3 company code comes from the first ConfigContabilidad row and is passed to
            ' RellenaCar with width 5 and fill "0", and it starts every output line.
            CodigoEmpresaA3 = RellenaCar(ExtraeCampo(ds.Tables(0).Rows(0)("idEmpresaA3"), "99999", "dd/MM/yy"), 5, "0")
        End If
        ' Both checks run before the StreamWriter is created, so a rejected call leaves any
        ' existing file at Ruta untouched.
        If Cuenta = "" Then
            Return "Debe introducir el código contable para el cobro en efectivo"
        End If
        If TablaI.CheckedItems.Count = 0 Then
            Return "Debe seleccionar al menos un vencimiento"
        End If
        ' Append is False, so an existing file is overwritten. ASCII encoding writes any non-ASCII
        ' character as "?", which is why the address fields go through QuitaAcentos.
        Dim sw As StreamWriter = New StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        Try
        For i = 0 To TablaI.Items.Count - 1
            If TablaI.Items(i).Checked Then
                'Recupera el código contable del cliente
                ConsultaSQL("SELECT Clientes.*,Poblaciones.Nombre As Poblacion, Provincias.Nombre As Provincia FROM Facturas" & _
                    " LEFT OUTER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente" & _
                    " LEFT OUTER JOIN  Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo" & _
                    " LEFT OUTER JOIN  Provincias ON Poblaciones.NProvincia = Provincias.Codigo AND Clientes.NProvincia = Provincias.Codigo " & _
                    "WHERE Facturas.NFactura='" & Replace(TablaI.Items(i).Text(), "'", "''") + "'", ds)
                ' Only the first row of the invoice/client query is read.
                Cliente = ExtraeCampo(ds.Tables(0).Rows(0)("NCliente"), 0, "dd/MM/yy")
                CodContable = ExtraeCampo(ds.Tables(0).Rows(0)("CodContable"), "", "dd/MM/yy")
                NombreCliente = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                NIF = ExtraeCampo(ds.Tables(0).Rows(0)("NIF"), "", "dd/MM/yy")
                Poblacion = ExtraeCampo(ds.Tables(0).Rows(0)("Poblacion"), "", "dd/MM/yy")
                Direccion = ExtraeCampo(ds.Tables(0).Rows(0)("Direccion"), "", "dd/MM/yy")
                Provincia = ExtraeCampo(ds.Tables(0).Rows(0)("provincia"), "", "dd/MM/yy")
                CPostal = ExtraeCampo(ds.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy")

                ' Each text field uses PadRight followed by Mid, so it is exactly its width. For
                ' example, a 34-character name is cut to 30, and a 10-character town is padded to
                ' 20. The date comes from column 5 of the list row, and the amount is fixed at
                ' "+0000000000.00".
                sw.WriteLine("3" + CodigoEmpresaA3 + Format(CDate(TablaI.Items(i).SubItems(5).Text), "yyyyMMdd") + "C" + RellenaCar2(CodContable, 12, "0") + Mid(NombreCliente.PadRight(30, " "c), 1, 30) + "N+0000000000.00" + RellenaCar("", 5, " ") + Mid(NIF, 1, 14).PadRight(14, " "c) + RellenaCar("", 2, " ") + Mid(QuitaAcentos(Direccion).PadRight(30, " "c), 1, 30) + RellenaCar("", 11, " ") + Mid(QuitaAcentos(Poblacion).PadRight(20, " "c), 1, 20) + Mid(RellenaCar(QuitaAcentos(CPostal), 5, " "), 1, 5) + Mid(QuitaAcentos(Provincia).PadRight(15, " "c), 1, 15) + "011" + RellenaCar("", 75, " ") + "EN")
                ' Each checked row adds "(NFactura='X' AND Numero='Y') OR ", with single quotes
                ' doubled.
                SQL = SQL + " (VencimientosFacturas.NFactura='" & Replace(TablaI.Items(i).Text(), "'", "''") & "' AND VencimientosFacturas.Numero='" & Replace(TablaI.Items(i).SubItems(4).Text(), "'", "''") & "') OR "
            End If
        Next

        ' Removing the last three characters drops the trailing "OR ". For example, "(a) OR (b) OR
        ' " becomes "(a) OR (b) ".
        SQL = Mid(SQL, 1, SQL.Length - 3)
        ' The outer parentheses keep the OR chain together under the "1=1 AND" of the WHERE
        ' clause.
        SQL = " (" + SQL + ") "

        'Ahora saca todos los vencimientos pagados que se deben contabilizar
        ConsultaSQL("SELECT VencimientosFacturas.Numero, VencimientosFacturas.NFactura, VencimientosFacturas.FechaCobro, VencimientosFacturas.Total,Facturas.NCliente, VencimientosFacturas.FechaCobro as Fecha,Clientes.Nombre AS NomCLiente, Clientes.CodContable,VencimientosFacturas.Clase,VencimientosFacturas.NEntidad,VencimientosFacturas.NBancoEmisor,VencimientosFacturas.Documento " & _
                    "FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura " & _
                    "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente " & _
                    "WHERE 1=1 AND " & SQL & " " & _
                    "ORDER BY VencimientosFacturas.Clase, VencimientosFacturas.NEntidad, VencimientosFacturas.NBancoEmisor, VencimientosFacturas.Documento", ds)
        j = 0
        FactoringAnterior = False

        ' The ORDER BY makes rows sharing Clase, NEntidad, NBancoEmisor and Documento adjacent,
        ' which the group-break test below relies on.
        For Each dr2 In ds.Tables(0).Rows

            ' The previous Clase, entity, bank and document are saved before the current row's
            ' values overwrite them, so the break test compares each row with the one before it.
            NombreCliente2 = ExtraeCampo(dr2("NomCliente"), "", "dd/MM/yy")
            Clase2 = Clase
            Clase = ExtraeCampo(dr2("Clase"), "", "dd/MM/yy")
            Entidad2 = Entidad
            Banco2 = Banco
            Entidad = ExtraeCampo(dr2("NEntidad"), "", "dd/MM/yy")
            Banco = ExtraeCampo(dr2("NBancoEmisor"), "", "dd/MM/yy")
            Doc2 = Doc
            Doc = ExtraeCampo(dr2("Documento"), "", "dd/MM/yy")
            FechaVencimiento = ExtraeCampo(dr2("Fecha"), "", "dd/MM/yy")

            'Si cambia el banco o la entidad, graba el pago con la subCuenta de la entidad o Banco
            'Si cambia el documento graba un cobro. Un pago (documento) puede ser un recibo o varios
            'vencimientos. El nuevo documento debe crear nuevo pago.
            '° Si el cambio es de clase graba un pago o un cobro.
            If ((Clase <> Clase2) Or
                ((Entidad2 <> Entidad) And Clase = 2) Or
                ((Doc2 <> Doc) And Clase = 2) Or
                Clase = 4 Or
                ((Entidad2 <> Entidad) And Clase = 0) Or
                ((Banco2 <> Banco) And Clase = 0) Or
                ((Doc2 <> Doc) And Clase = 0) Or
                ((Entidad2 <> Entidad) And Clase = 1) Or
                ((Banco2 <> Banco) And Clase = 1) Or
                ((Doc2 <> Doc) And Clase = 1) Or
                Clase = 3) Then

                'Graba el vencimiento anterior
                If Clase2 = 0 Or Clase2 = 1 Or Clase2 = 2 Or Clase2 = 3 Then
                    ' A group ends on any class change. Classes 3 and 4 end a group on every row,
                    ' class 2 on an entity or document change, and classes 0 and 1 also on a bank
                    ' change. A closing class 0–3 group gets one debit ("D") line on SubCuenta for
                    ' the summed ImporteFac. Fecha, NFactura and NumVto are read below, so here
                    ' they still hold the previous group's last row.
                    sw.WriteLine("4" + CodigoEmpresaA3 + Format(Fecha, "yyyyMMdd") + "0" + RellenaCar2(SubCuenta, 12, "0") + RellenaCar2("CAJA", 30, " ") + "D" + RellenaCar2(NFactura, 10, " ") + "M" + RellenaCar2("FRA. " & NFactura & " Vto.: " & NumVto & " " & Format(Fecha, "dd/MM/yy"), 30, " ") & IIf(ImporteFac < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(ImporteFac), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 138, " ") & "SEN")
                    FactoringAnterior = False
                End If

                ' Resetting ImporteFac starts the new group's debit total at zero. Registros
                ' counts the groups opened.
                Registros += 1
                ImporteFac = 0
            End If

            NumVto = ExtraeCampo(dr2("Numero"), "0", "dd/MM/yy")
            NFactura = ExtraeCampo(dr2("NFactura"), "", "dd/MM/yy")
            Cliente = ExtraeCampo(dr2("NCliente"), "", "dd/MM/yy")
            ' An empty FechaCobro falls back to today's date.
            Fecha = ExtraeCampo(dr2("FechaCobro"), Now.Date, "dd/MM/yy")
            NFactura = ExtraeCampo(dr2("NFactura"), "", "dd/MM/yy")
            CodContable = ExtraeCampo(dr2("CodContable"), "", "dd/MM/yy")

            ' Valor is rounded to two decimals through a string. For example, 100.456 becomes
            ' "100.46" and is added to the group total as 100.46.
            Valor = Format(CDbl(ExtraeCampo(dr2("Total"), 0, "dd/MM/yy")), "0.00")

            ImporteFac += Valor

            Select Case Clase
                Case 0, 1, 2
                    ' The first dsBancos table is scanned for a Codigo equal to the entity, and
                    ' the scan stops at the first match. With no match SubCuenta ends as "", and
                    ' with an empty table it keeps its previous value.
                    For Each dr3 In dsBancos.Tables(dsBancos.Tables(0).TableName).Rows
                        If Entidad = ExtraeCampo(dr3("Codigo"), "", "dd/MM/yy") Then
                            SubCuenta = ExtraeCampo(dr3("SubCuenta"), "", "dd/MM/yy")
                            Exit For
                        Else
                            SubCuenta = ""
                        End If
                    Next
                Case 4
                    For Each dr3 In dsBancos.Tables(dsBancos.Tables(0).TableName).Rows
                        If Entidad = ExtraeCampo(dr3("Codigo"), "", "dd/MM/yy") Then
                            SubCuenta = ExtraeCampo(dr3("SubCuenta"), "", "dd/MM/yy")
                            Exit For
                        Else
                            SubCuenta = ""
                        End If
                    Next
                    'dsEntidad tiene los datos de la entidad financiera o del banco
                    ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(Entidad, "'", "''") & "'", dsEntidad)

                Case Else
                    ' Class 3 and any class outside 0–4 post against the caller's Cuenta.
                    SubCuenta = Cuenta
            End Select

            ' The client account is checked per row, after the previous group's closing line may
            ' already be written. For example, with DigitosSubCuenta 9, a code "4300001" is
            ' rejected, the writer is closed, and no due date is marked as accounted.
            If CodContable = "" Then
                ContabilizarPagosA3 = "Debe introducir el código contable para el cliente " & Cliente
                sw.Close()
                Exit Function
            ElseIf CodContable.Length <> DigitosSubCuenta Then
                ContabilizarPagosA3 = "El número de dígitos para el código contable del cliente " & Cliente & " debe ser " & DigitosSubCuenta
                sw.Close()
                Exit Function
            End If

            If Clase = 0 Or Clase = 1 Or Clase = 2 Or Clase = 3 Then
                ' Classes 0–3 write only the client credit ("H") line per row, and the matching
                ' debit is the group total written at a break or after the loop. FactoringAnterior
                ' puts "I" on a group's first credit and "M" on later ones. The amount field is a
                ' sign plus 13 characters, matching "+0000000000.00". For example, -1234.5 gives
                ' "-" followed by "1234.50" filled with "0" to 13, with any decimal comma turned
                ' into a point.
                sw.WriteLine("4" + CodigoEmpresaA3 + Format(Fecha, "yyyyMMdd") + "0" + RellenaCar2(CodContable, 12, "0") + RellenaCar2(NombreCliente2, 30, " ") + "H" + RellenaCar2(NFactura, 10, " ") & IIf(FactoringAnterior = False, "I", "M") & RellenaCar2("FRA. " & NFactura & " Vto.: " & NumVto & " " & Format(Fecha, "dd/MM/yy"), 30, " ") & IIf(Valor < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(Valor), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 138, " ") & "SEN")
                FactoringAnterior = True
            ElseIf Clase = 4 Then
                ' Class 4 writes a balanced pair on every row: a debit on the entity's SubCuenta
                ' and a credit on the client, both for Valor. The credit line carries "U".
                sw.WriteLine("4" + CodigoEmpresaA3 + Format(Fecha, "yyyyMMdd") + "0" + RellenaCar2(SubCuenta, 12, "0") + RellenaCar2("CAJA", 30, " ") + "D" + RellenaCar2(NFactura, 10, " ") & IIf(FactoringAnterior = False, "I", "M") & RellenaCar2("FRA. " & NFactura & " Vto.: " & NumVto & " " & Format(Fecha, "dd/MM/yy"), 30, " ") & IIf(Valor < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(Valor), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 138, " ") & "SEN")
                sw.WriteLine("4" + CodigoEmpresaA3 + Format(Fecha, "yyyyMMdd") + "0" + RellenaCar2(CodContable, 12, "0") + RellenaCar2(NombreCliente2, 30, " ") + "H" + RellenaCar2(NFactura, 10, " ") + "U" + RellenaCar2("FRA. " & NFactura & " Vto.: " & NumVto & " " & Format(Fecha, "dd/MM/yy"), 30, " ") & IIf(Valor < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(Valor), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 138, " ") & "SEN")
            Else
                ' Classes outside 0–4 write the same debit/credit pair as class 4, but the debit
                ' goes to SubCuenta, which was set from Cuenta.
                sw.WriteLine("4" + CodigoEmpresaA3 + Format(Fecha, "yyyyMMdd") + "0" + RellenaCar2(SubCuenta, 12, "0") + RellenaCar2("CAJA", 30, " ") + "D" + RellenaCar2(NFactura, 10, " ") & IIf(FactoringAnterior = False, "I", "M") & RellenaCar2("FRA. " & NFactura & " Vto.: " & NumVto & " " & Format(Fecha, "dd/MM/yy"), 30, " ") & IIf(Valor < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(Valor), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 138, " ") & "SEN")
                sw.WriteLine("4" + CodigoEmpresaA3 + Format(Fecha, "yyyyMMdd") + "0" + RellenaCar2(CodContable, 12, "0") + RellenaCar2(NombreCliente2, 30, " ") + "H" + RellenaCar2(NFactura, 10, " ") + "U" + RellenaCar2("FRA. " & NFactura & " Vto.: " & NumVto & " " & Format(Fecha, "dd/MM/yy"), 30, " ") + IIf(Valor < 0, "-", "+") + Replace(RellenaCar(Format(Math.Abs(Valor), "##.00"), 13, "0"), ",", ".") + RellenaCar("", 138, " ") + "SEN")
            End If
            ' j counts the rows processed.
            j += 1
        Next


        'Detección de final de llamada y/o queda mismo VTO 
        If Clase = 0 Or Clase = 1 Or Clase = 2 Or Clase = 3 Then
            ' The last class 0–3 group has no following row to trigger its break, so its summed
            ' debit is written here with "U".
            sw.WriteLine("4" + CodigoEmpresaA3 + Format(Fecha, "yyyyMMdd") + "0" + RellenaCar2(SubCuenta, 12, "0") + RellenaCar2("CAJA", 30, " ") + "D" + RellenaCar2(NFactura, 10, " ") + "U" + RellenaCar2("FRA. " & NFactura & " Vto.: " & NumVto & " " & Format(Fecha, "dd/MM/yy"), 30, " ") & IIf(ImporteFac < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(ImporteFac), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 138, " ") & "SEN")
        End If

        'Marca los vencimientos como contabilizados
        For i = 0 To TablaI.Items.Count - 1
            ' Only checked rows are marked, which are the same rows that fed the SQL filter.
            CobroUnico = TablaI.Items(i).Checked
            If CobroUnico Then
                NFactura = TablaI.Items(i).Text()
                ' CInt sits outside the inner Try, so a non-numeric due number leaves the function
                ' as an exception, with the Finally closing the file.
                VtoPagado = CInt(TablaI.Items(i).SubItems(4).Text())
                Try
                    ' Each due date is updated by its own statement, so a failure partway leaves
                    ' the earlier rows already marked Contabilizado=1.
                    EjecutaSQL("UPDATE VencimientosFacturas SET Contabilizado=1 WHERE NFactura='" & Replace(NFactura, "'", "''") & "' AND Numero='" & VtoPagado & "'", True, Nothing, Nothing)
                Catch ex As Exception
                    ContabilizarPagosA3 = "Error contabilizando el vencimiento " & VtoPagado & " de la factura '" & NFactura & "'." & vbCrLf & ex.Message
                    sw.Close()
                    Exit Function
                End Try
            End If
        Next

        ' Flushing before the success return makes sure every buffered line reaches the file.
        sw.Flush()
        sw.Close()
        Return ""
        Finally
            ' The Finally closes the writer on every exit, including exceptions thrown by the
            ' queries.
            sw.Close()
        End Try
    End Function
#End Region

End Class
