' Turns the returned due payments checked in a ListView into a fixed-width ASCII accounting file,
' then marks those returns as posted. ContabilizarDevoluciones builds a WHERE clause from the
' checked rows and loads the matching returns ordered by class, entity and remittance. For each
' row it validates the account settings and the client code, then writes entry lines numbered by
' NC. Class 2 rows are summed per remittance, and each remittance gets one closing line when the
' class or remittance changes, plus one more after the loop. DevolucionesVencimientos is updated
' only after every row is written, so a validation failure leaves this method with no database
' changes made.
Imports System.Text
Imports System.IO

Partial Public Class Contabilidad

    ''' <summary>
    ''' Returns "" on success and a user message otherwise. Each TablaI row gives the invoice number
    ''' in Text and the due number in SubItems(4), and the file at Ruta is overwritten.
    ''' </summary>
    Public Function ContabilizarDevoluciones(TablaI As ListView, Ruta As String) As String
        'Creamos un fichero .txt 
        Dim extra1, extra2, extra3, extra4, extra5, extra6, extra7, extra9, ConceptoRemesa As String
        Dim FIni, FCobro As Date
        Dim FFin, VarC, VarC1, VarD As String
        Dim VarTotal, extra8 As Double
        Dim Varnombre As String
        Dim vartc, VarEntidad, VarRemesa, VarBanco, VarNVto As String
        Dim VarSQL As String
        Dim p1 As Double

        Dim DR As DataRow
        Dim DS As DataSet
        Dim i As Integer


        ' NC is the entry number written at the start of each line. It starts at 0 and the first
        ' row raises it to 1. cantidad holds the current row's Clase, and its -1 start means the
        ' first row never closes a remittance.
        Dim NC As Integer = 0
        Dim cantidad, ultimo As Integer
        cantidad = -1
        Dim renglon As Integer
        VarNVto = ""

        ' Append is False, so an early return still leaves an empty or partial file. The encoding
        ' is ASCII, so any non-ASCII character becomes '?'; this is why names pass through
        ' QuitaAcentos first.
        Dim fichero2 As New System.IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        Try

        Dim RsFacturas As DataSet

        Dim cantidadT As Integer


        For i = 0 To TablaI.Items.Count - 1
            If TablaI.Items(i).Checked = True Then
                ' Single quotes are doubled so that invoice or due numbers containing ' stay
                ' inside their SQL literals.
                VarSQL = VarSQL & " (VencimientosFacturas.NFactura='" & Replace(TablaI.Items(i).Text, "'", "''") & "' AND VencimientosFacturas.Numero='" & Replace(TablaI.Items(i).SubItems(4).Text, "'", "''") & "') OR "
            End If
        Next
        ' VarSQL starts as Nothing, which VB compares equal to "", so with no checked rows the
        ' function returns here and the file is left empty.
        If VarSQL = "" Then Return "No hay vencimientos seleccionados."

        'quitamos el ultimo or 
        VarSQL = Mid(VarSQL, 1, VarSQL.Length - 3)
        ' The Mid above removes the trailing "OR " the loop leaves, turning "...') OR " into
        ' "...') ". The parentheses keep the OR list from binding only to the last term after "1=1
        ' AND".
        VarSQL = " (" & VarSQL & ") "

        ' The ORDER BY on Clase, NEntidad and NRemesa is required: the loop detects the end of a
        ' remittance only by comparing each row with the one before it.
        ConsultaSQL("SELECT Clientes.CodContableDev,Clientes.CuentaNormaBancaria,Entidades.CuentaNormaBancaria as Deuda,Clientes.Nombre As Cliente, DevolucionesVencimientos.Gasto, VencimientosFacturas.Norma,DevolucionesVencimientos.GastoCliente, DevolucionesVencimientos.FechaDevolucion, VencimientosFacturas.NFactura, VencimientosFacturas.FechaCobro, VencimientosFacturas.NRemesa,VencimientosFacturas.BancoEmisor,VencimientosFacturas.Total,Facturas.NCliente, VencimientosFacturas.FechaCobro as Fecha, Clientes.CodContable,VencimientosFacturas.Clase,VencimientosFacturas.NEntidad,VencimientosFacturas.Documento,VencimientosFacturas.NRemesa, Entidades.Subcuenta,Entidades.Nombre as Entidad  FROM  VencimientosFacturas INNER JOIN  Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente INNER JOIN  DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND   VencimientosFacturas.Numero = DevolucionesVencimientos.NVto LEFT OUTER JOIN Entidades ON VencimientosFacturas.NEntidad = Entidades.Codigo WHERE 1=1 AND " & VarSQL & " ORDER BY VencimientosFacturas.Clase, VencimientosFacturas.NEntidad, VencimientosFacturas.NRemesa", DS)

        For Each DR In DS.Tables(0).Rows
            ' The Subcuentas settings are reloaded for every row, but only their first row is
            ' read. With no settings the method stops before writing the current row.
            ConsultaSQL("SELECT * FROM Subcuentas", RsFacturas)
            If RsFacturas.Tables(0).Rows.Count = 0 Then
                'error
                fichero2.Close()
                Return "Debe configurar el número de dígitos contables en el apartado de configuración"
            Else
                'comprobar el número que quieren y los digitos
                cantidadT = ExtraeCampo(RsFacturas.Tables(0).Rows(0).Item("Digitos"))
                VarC = ExtraeCampo(RsFacturas.Tables(0).Rows(0).Item("SubCobros"))
                VarD = ExtraeCampo(RsFacturas.Tables(0).Rows(0).Item("SubDevoluciones"))

                'COMPROBAR CÓDIGO CONTABLE 
                extra2 = "DEV. FRA. &F &C"
                ' The concept templates are reset on every row because the substitutions below
                ' overwrite them. Without the reset, the next row would keep the previous invoice
                ' and client text.
                extra3 = "DEV. FRA. &F &C"
                extra4 = "DEV. FRA. &F &C"

                extra5 = "DEV. FRA. &F &C"
                extra9 = "DEV. FRA. &F &C"

                extra6 = "DEV. FRA. &F &C"
                extra7 = "DEV. FRA. &F &C"
                ConceptoRemesa = "DEV. FRA. &F &C"

                ultimo = cantidad
                cantidad = ExtraeCampo(DR.Item("Clase"))
                VarEntidad = VarRemesa
                VarRemesa = ExtraeCampo(DR.Item("NRemesa"))
                ' Example: three class 2 rows with remittances R1, R1, R2. Row 1 has no class 2
                ' predecessor, so NC becomes 1. Row 2 matches R1, so its total keeps adding up.
                ' Row 3 differs, so the R1 closing line is written under entry 1 and NC becomes 2.
                If ultimo = 2 Then
                    If (cantidad <> ultimo) Or VarEntidad <> VarRemesa Then
                        'metemos la linea del debe de la remesa
                        ConceptoRemesa = Mid(RellenaCar2(Replace(Replace(Replace(Replace(ConceptoRemesa, "&F", FFin), "&C", Varnombre), "&R", VarEntidad), "&TC", IIf(cantidad = 3, "CAJA, EUR", vartc)), 25, " "), 1, 25)
                        ' This closing line runs before the row fields are refreshed, so FIni,
                        ' VarC1, extra1, FFin and Varnombre still hold the previous row's values.
                        ' Its amount is the group total, placed in the second amount column.
                        fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(VarC1, 12, " ") & RellenaCar2(extra1, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(ConceptoRemesa, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar("", 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002            0.00" & RellenaCar(Replace(Format(VarTotal, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F        ")
                        'incrementamos el numero del asiento 
                        NC = NC + 1

                        'iniciamos el importe total
                        VarTotal = 0.0
                    End If
                Else
                    ' Any row whose predecessor is not class 2 opens a new entry and restarts the
                    ' running total.
                    NC = NC + 1
                    VarTotal = 0.0
                End If

                'montamos la línea del debe
                FFin = ExtraeCampo(DR.Item("NFactura"))

                Dim contador3 As String
                contador3 = ExtraeCampo(DR.Item("NCliente"))

                Varnombre = QuitaAcentos(ExtraeCampo(DR.Item("Cliente")))

                FIni = ExtraeCampo(DR.Item("FechaDevolucion"))
                FFin = ExtraeCampo(DR.Item("NFactura"))

                extra1 = ExtraeCampo(DR.Item("CodContableDev"))
                ' Formatting to "0.00" and assigning back to a Double rounds the amount to two
                ' decimals before it joins VarTotal.
                extra8 = Format(CDbl(ExtraeCampo(DR.Item("Total"), 0)), "0.00")
                VarTotal = VarTotal + extra8

                VarNVto = ExtraeCampo(DR.Item("NEntidad"))
                vartc = QuitaAcentos(ExtraeCampo(DR.Item("Entidad")))
                ' For non-remittance rows VarRemesa holds Documento, but class 2 rows overwrite it
                ' with NRemesa. That value becomes VarEntidad on the next row, where it is
                ' compared only when the previous class was 2.
                VarRemesa = ExtraeCampo(DR.Item("Documento"))

                VarBanco = QuitaAcentos(ExtraeCampo(DR.Item("BancoEmisor")))

                p1 = 0

                If cantidad = 2 Then
                    VarRemesa = ExtraeCampo(DR.Item("NRemesa"))
                End If

                ' si lo hemos dado de baja, hay que abonar del banco emisor
                If cantidad = 3 Then
                    'Debe es del Gasto
                    VarC1 = VarC
                Else
                    ' Class 3 uses the configured SubCobros account. Every other class uses the
                    ' subaccount of the row's entity.
                    VarC1 = ExtraeCampo(DR.Item("SubCuenta"))
                End If


                'codigo contable
                If extra1 = "" Then
                    ' These checks run after NC has advanced and possibly after a remittance line
                    ' was written, so the file keeps those lines. No row is marked as posted,
                    ' because the updates come after the loop.
                    fichero2.Close()
                    Return "Debe introducir el código contable para el cliente " & contador3
                End If

                'comprobar que me ha puesto la subcuenta portadora
                If VarD = "" Then
                    fichero2.Close()
                    Return "Debe introducir el código contable para las devoluciones "

                End If

                ' Example: with Digitos 8, a client code "4300001" of 7 characters stops the
                ' export with this message.
                If extra1.Length <> cantidadT Then
                    fichero2.Close()
                    Return "El número de dígitos para el código contable del cliente " & contador3 & " debe ser " & cantidadT
                End If

                extra4 = Mid(RellenaCar2(Replace(Replace(Replace(Replace(extra4, "&F", FFin), "&C", Varnombre), "&R", VarRemesa), "&TC", IIf(cantidad = 3, "CAJA, EUR", vartc)), 25, " "), 1, 25)
                extra2 = Mid(RellenaCar2(Replace(Replace(Replace(Replace(extra2, "&F", FFin), "&C", Varnombre), "&R", VarRemesa), "&TC", IIf(cantidad = 3, "CAJA, EUR", vartc)), 25, " "), 1, 25)
                ' &F becomes the invoice number and &C the client name. &R and &TC would become
                ' the remittance and the entity name, or "CAJA, EUR" for class 3. The result is
                ' cut to 25 characters, and extra3 is the concept written on the row lines.
                extra3 = Mid(RellenaCar2(Replace(Replace(Replace(Replace(extra3, "&F", FFin), "&C", Varnombre), "&R", VarRemesa), "&TC", IIf(cantidad = 3, "CAJA, EUR", vartc)), 25, " "), 1, 25)

                If cantidad = 2 Then
                    extra8 = ExtraeCampo(DR.Item("Total"), 0)
                    ' A class 2 row writes one line: client account first, subaccount second, and
                    ' its own amount in the first amount column. Its counterpart is the remittance
                    ' closing line. For example, 100.00 and 50.00 in R1 give two lines plus one
                    ' 150.00 closing line, all under the same NC.
                    fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(extra1, 12, " ") & RellenaCar2(VarC1, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(extra3, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar(FFin, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002" & RellenaCar(Replace(Format(extra8, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F                  0            0.00            0.00F        ")

                Else
                    If cantidad = 1 Then

                        If FCobro > FIni Then
                            'me sale negativo en el cliente la cuenta de intereses
                            Dim concepto1 As String
                            Dim concepto2 As String
                            'primero le sumamos el gasto del cliente a la cantidad y la mandamos

                            concepto1 = RellenaCar2("Dto.Fra." & FFin & " " & Varnombre, 25, " ")
                            concepto1 = Mid(concepto1, 1, 25)

                            concepto2 = RellenaCar2("Dto.Fra." & FFin & " " & vartc, 25, " ")
                            concepto2 = Mid(concepto2, 1, 25)

                            fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(VarC1, 12, " ") & RellenaCar2(extra1, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(extra3, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar(FFin, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002            0.00" & RellenaCar(Replace(Format(extra8 + p1, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F        ")
                            extra8 = ExtraeCampo(DR.Item("Total"), 0)
                            fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(extra1, 12, " ") & RellenaCar2(VarC1, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(extra3, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar(FFin, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002" & RellenaCar(Replace(Format(extra8, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F                  0            0.00            0.00F        ")
                            NC = NC + 1

                        Else
                            'cogemos el resto de devoluciones normales
                            fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(VarC1, 12, " ") & RellenaCar2(extra1, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(extra3, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar(FFin, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002            0.00" & RellenaCar(Replace(Format(extra8 + p1, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F        ")
                            extra8 = ExtraeCampo(DR.Item("Total"), 0)
                            fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(extra1, 12, " ") & RellenaCar2(VarC1, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(extra3, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar(FFin, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002" & RellenaCar(Replace(Format(extra8, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F                  0            0.00            0.00F        ")

                        End If
                    Else


                        ' Other classes write a pair under the same NC. The first line has the
                        ' subaccount then the client account, with the amount in the second
                        ' column. The second line swaps the accounts and puts the amount in the
                        ' first column.
                        fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(VarC1, 12, " ") & RellenaCar2(extra1, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(extra3, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar(FFin, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002            0.00" &
RellenaCar(Replace(Format(extra8 + p1, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F        ")

                        ' Total is read again here without the earlier rounding. It is printed
                        ' with two decimals, so both lines of the pair show the same figure.
                        extra8 = ExtraeCampo(DR.Item("Total"), 0)
                        fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(extra1, 12, " ") & RellenaCar2(VarC1, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(extra3, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar(FFin, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002" & RellenaCar(Replace(Format(extra8, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F                  0            0.00            0.00F        ")
                    End If

                End If

            End If

        Next

        'contabilizamos la remesa
        If cantidad = 2 Then
            extra4 = Mid(RellenaCar2(Replace(Replace(Replace(extra4, "&F", FFin), "&TC", IIf(cantidad = 3, "CAJA, EUR", vartc)), "&R", VarRemesa), 25, " "), 1, 25)
            ' This closes the last remittance, which no later row could close. It uses the last
            ' row's date and subaccount, leaves the second account blank, and puts the accumulated
            ' VarTotal in the second amount column.
            fichero2.WriteLine(RellenaCar(NC, 6, " ") & Format(FIni, "yyyyMMdd") & RellenaCar2(VarC1, 12, " ") & RellenaCar2("", 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(extra3, 25, " ") & "            0.00                    0.00 0.00 0.00" & RellenaCar("", 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00                       0.002            0.00" & RellenaCar(Replace(Format(VarTotal, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F        ")
        End If

        'Contabilizo el Debe 
        For i = 0 To TablaI.Items.Count - 1
            If TablaI.Items(i).Checked = True Then


                FFin = TablaI.Items(i).Text

                ' Converting SubItems(4).Text to Integer happens outside the inner Try.
                ' Non-numeric text raises an exception out of the function, with the file closed
                ' by Finally.
                renglon = TablaI.Items(i).SubItems(4).Text
                Try
                    ' Each checked due is marked as posted, one statement at a time. On failure,
                    ' the message names that invoice and due, and rows already updated are not
                    ' reverted by this method.
                    EjecutaSQL("UPDATE DevolucionesVencimientos SET Contabilizado=1 WHERE NFactura='" & Replace(FFin, "'", "''") & "' AND NVto='" & renglon & "'", True, Nothing, Nothing)
                Catch ex As Exception
                    fichero2.Close()
                    Return "Error contabilizando la devolución del vencimiento " & renglon & " de la factura '" & FFin & "'." & vbCrLf & ex.Message
                End Try
            End If
        Next

        ' Flush writes the buffered text before the successful close.
        fichero2.Flush()
        fichero2.Close()

        Return ""
        Finally
            ' Finally runs on every return path above, including the early ones. Closing a
            ' StreamWriter that is already closed does not throw.
            fichero2.Close()
        End Try
    End Function

End Class
