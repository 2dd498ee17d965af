' Exports the checked supplier invoices of a ListView as fixed-width journal lines to an ASCII
' text file, then flags those invoices as posted in the database. For each checked row it reads
' the invoice, supplier, VAT, retention and expense-type data through ConsultaSQL and checks the
' subaccounts. It then writes a total line, expense lines, VAT and surcharge lines and a retention
' line, all sharing one entry number. A second pass runs the UPDATE statements only after every
' invoice has been written, so a validation error or exception in the first pass leaves every
' invoice unflagged. The result is an empty string on success or a Spanish message describing the
' first problem found.
Partial Public Class Contabilidad
    ''' <summary>
    ''' Returns "" on success and a message otherwise. Validation failures return a message rather
    ''' than throwing, while exceptions in the writing pass are rethrown after the file is closed.
    ''' DigitosSubcuenta is the exact length required of the supplier subaccount and of nonzero-rate
    ''' VAT subaccounts.
    ''' </summary>
    Public Function ContabilizarFacturasProveedor(ByVal TablaI As ListView, ByVal Ruta As String, ByVal CodCompra As String, ByVal CodDescuento As String, ByVal CodSuplido As String, ByVal dsIva As DataSet, ByVal DigitosSubcuenta As Integer) As String

        Dim dsFEntrada As New DataSet
        Dim i As Integer
        Dim Sel As Boolean
        Dim NFactura As String
        Dim NGasto As String
        Dim NProveedor As String
        Dim Concepto As String
        Dim ConceptoSup As String
        Dim ConceptoDto As String
        Dim ConceptoRet As String
        Dim ConceptoRec As String
        Dim ConceptoTotal As String
        Dim ConceptoSuplido As String
        Dim Mensaje As String
        Dim FechaFra As Date
        Dim Compra As Double
        Dim Suplido As Double
        Dim Iva As Double
        Dim Descuento As Double
        Dim SubcuentaIva As String
        Dim SubCtaIva As String
        Dim SubCuentaProveedor As String
        Dim NFra As Integer

        ' NFra is the entry number printed at the start of every line of one invoice. It starts at
        ' 1 and grows by one per written invoice, so the third checked invoice gets 3.
        NFra = 1

        Dim SubRetencion As String
        Dim NomProveedor As String
        Dim FacturaProveedor As String

        Dim NFacturaDef As String
        Dim SerieFactura As String
        Dim DtoIva As String
        Dim Retencion As Double
        Dim ValorRetencion As Double
        Dim JE As String


        ' Append is False, so any existing file at Ruta is overwritten. ASCII encoding writes '?'
        ' for characters outside the ASCII range.
        Dim swEscritura As New IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        Dim BaseImp As Double, TotDesc As Double
        Dim SubcuentaRecargoSoportado As String
        Dim TotalRecargo As Double

        Dim CalculoIva As Double
        Dim TotalIva As Double
        Dim TotalComp As Double
        Dim RecargoIva As Double
        Dim RecargoEqualiz As Double
        Dim MasBaseImp As Double, TotStrImp As Double
        Dim Importe As Double
        Dim SubcuentaGasto As String
        Dim DtDesglose As Data.DataTable
        Dim DDesglose As DataRow, DFIva2 As DataRow


        Dim GastosPorLinea As Boolean
        ' The Try covers only the writing pass. On an exception the writer is closed before
        ' rethrowing, which releases the file, and the flagging loop below never runs.
        Try
        For i = 0 To TablaI.Items.Count - 1
            Sel = TablaI.Items(i).Checked
            ' Unchecked rows are skipped entirely and do not consume an entry number.
            If Sel = True Then
                NFactura = TablaI.Items(i).Text
                ' Quotes in the invoice number are doubled so it stays inside the SQL string
                ' literal; for example, A'7 becomes A''7. The same escaping is used in every query
                ' below. The LEFT OUTER JOIN keeps the invoice row even when its expense type has
                ' no TiposGastos match, leaving the NGasto column null.
                ConsultaSQL("SELECT FacturasEntrada.GastosPorLinea,FacturasEntrada.Fecha, FacturasEntrada.NProveedor, FacturasEntrada.NFactura, TiposGastos.Subcuenta AS NGasto " & " FROM  FacturasEntrada LEFT OUTER JOIN TiposGastos ON FacturasEntrada.NGasto = TiposGastos.Codigo " _
                            & "WHERE FacturasEntrada.NFactura='" & Replace(NFactura, "'", "''") & "'", dsFEntrada)
                If dsFEntrada.Tables(0).Rows.Count > 0 Then
                    GastosPorLinea = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("GastosPorLinea"), False, "dd/MM/yy")
                    NGasto = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("NGasto"), "", "dd/MM/yy")
                    FechaFra = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")
                    NProveedor = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
                    NFacturaDef = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy")
                    JE = NFacturaDef
                Else
                    NGasto = ""
                    NProveedor = ""
                    NFacturaDef = ""
                    JE = ""
                End If
                ' A single expense subaccount is only required when the invoice is not split by
                ' line. Per-line invoices take their subaccounts from the detail table further
                ' down.
                If NGasto = "" And Not GastosPorLinea Then
                    Mensaje = "Debe introducir el código contable para el tipo de gasto de la factura " & NFactura
                    ' Every early return closes the writer first, so lines already written for
                    ' earlier invoices stay in the file while no invoice has been flagged yet.
                    swEscritura.Close()
                    Return Mensaje
                End If

                ' The INNER JOIN yields no row when the supplier is missing from Proveedores,
                ' which ends in the empty-subaccount message below.
                ConsultaSQL("SELECT Proveedores.CodContable as CuentaContable, Proveedores.Nombre as Nombre,FacturasEntrada.* FROM FacturasEntrada INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor " _
                            & " WHERE FacturasEntrada.NFactura='" & Replace(NFactura, "'", "''") & "'", dsFEntrada)
                If dsFEntrada.Tables(0).Rows.Count > 0 Then
                    SubCuentaProveedor = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("CuentaContable"), "", "dd/MM/yy")
                    NomProveedor = QuitaAcentos(ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"))
                    FacturaProveedor = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("FacturaProveedor"), "", "dd/MM/yy")
                Else
                    SubCuentaProveedor = ""
                    NomProveedor = ""
                    FacturaProveedor = ""
                End If

                If SubCuentaProveedor = "" Then
                    Mensaje = "Debe introducir el código contable para el proveedor " & NProveedor
                    swEscritura.Close()
                    Return Mensaje
                End If
                ' The supplier subaccount must have exactly DigitosSubcuenta characters; with 10,
                ' "4000000001" passes and "400001" is rejected.
                If SubCuentaProveedor.Length <> DigitosSubcuenta Then
                    Mensaje = "El número de dígitos para el código contable del proveedor " & NProveedor & " debe ser " & DigitosSubcuenta
                    swEscritura.Close()
                    Return Mensaje
                End If

                ' TiposRetencion is joined with INNER JOIN, so an invoice whose retention type has
                ' no match yields no row, and all VAT and retention values fall back to zero or
                ' empty.
                ConsultaSQL("SELECT TiposIVA.Valor,TiposIVA.Nombre,TiposIVA.Nombre, TiposIVA.SubCuentaIVASoportado, " _
                & " TiposIVA.ValorRecargo, TiposRetencion.Valor AS ValorRetencion, TiposRetencion.Subcuenta AS SubRetencion " _
                & " FROM FacturasEntrada LEFT OUTER JOIN " _
                & " TiposIVA ON FacturasEntrada.TipoIVA = TiposIVA.NIVA INNER JOIN " _
                & " TiposRetencion ON FacturasEntrada.TipoRetencion = TiposRetencion.NRetencion " _
                & " WHERE FacturasEntrada.NFactura='" & Replace(NFactura, "'", "''") & "'", dsFEntrada)
                If dsFEntrada.Tables(0).Rows.Count > 0 Then
                    DtoIva = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    CalculoIva = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy")
                    SubcuentaIva = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("SubCuentaIVASoportado"), "", "dd/MM/yy")
                    RecargoEqualiz = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("ValorRecargo"), 0, "dd/MM/yy")
                    ValorRetencion = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("ValorRetencion"), 0, "dd/MM/yy")
                    SubRetencion = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("SubRetencion"), "", "dd/MM/yy")
                Else
                    CalculoIva = 0
                    SubcuentaIva = ""
                    RecargoEqualiz = 0
                    ValorRetencion = 0
                    SubcuentaRecargoSoportado = ""
                    SubRetencion = ""
                End If

                ' A zero retention rate needs no subaccount; any other rate without one stops the
                ' export.
                If SubRetencion = "" And ValorRetencion <> 0 Then
                    Mensaje = "Debe introducir el código contable para el valor de tipo de retención " & ValorRetencion & "%"
                    swEscritura.Close()
                    Return Mensaje
                End If


                ConsultaSQL("SELECT FacturasEntrada.* " _
                            & "FROM FacturasEntrada WHERE FacturasEntrada.NFactura='" & Replace(NFactura, "'", "''") & "'", dsFEntrada)
                If dsFEntrada.Tables(0).Rows.Count > 0 Then
                    Compra = ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("Importe"), 0, "dd/MM/yy")
                    ' Formatting to "0.00" and converting back with CDbl rounds each amount to two
                    ' decimals; for example, 121.456 becomes 121.46.
                    TotalComp = CDbl(Format(CDbl(ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("Total"), 0, "dd/MM/yy")), "0.00"))
                    BaseImp = CDbl(Format(CDbl(ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("BaseImponible"), 0, "dd/MM/yy")), "0.00"))
                    TotalIva = CDbl(Format(CDbl(ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("ImporteIVA"), 0, "dd/MM/yy")), "0.00"))
                    Retencion = CDbl(Format(CDbl(ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("ImporteRetencion"), 0, "dd/MM/yy")), "0.00"))
                    TotalRecargo = CDbl(Format(CDbl(ExtraeCampo(dsFEntrada.Tables(0).Rows(0).Item("ImporteRecargo"), 0, "dd/MM/yy")), "0.00"))
                    ' Descuento is the gap between the gross amount and the taxable base; for
                    ' example, 100 and 90 give 10.
                    Descuento = Compra - BaseImp
                    MasBaseImp = 0
                    TotStrImp = 0
                Else
                    Descuento = 0
                    TotalComp = 0
                    BaseImp = 0
                    TotalIva = 0
                    Retencion = 0
                    TotalRecargo = 0
                    Suplido = 0
                    MasBaseImp = 0
                    TotStrImp = 0
                End If

                ' The series is the first character of the internal invoice number, so "A00123"
                ' gives "A", and an empty number gives an empty series.
                SerieFactura = Mid(NFacturaDef, 1, 1)

                ' Every concept starts as "FRA. " followed by the supplier's invoice number and
                ' name, sized to 25 positions. The VAT concept is rebuilt for each VAT row below.
                Concepto = RellenaCar2("FRA. " & FacturaProveedor & " " & NomProveedor, 25, " ")
                ConceptoSup = RellenaCar2("FRA. " & FacturaProveedor & " " & NomProveedor, 25, " ")
                ConceptoDto = RellenaCar2("FRA. " & FacturaProveedor & " " & NomProveedor, 25, " ")
                ConceptoRet = RellenaCar2("FRA. " & FacturaProveedor & " " & NomProveedor, 25, " ")
                ConceptoRec = RellenaCar2("FRA. " & FacturaProveedor & " " & NomProveedor, 25, " ")
                ConceptoTotal = RellenaCar2("FRA. " & FacturaProveedor & " " & NomProveedor, 25, " ")

                'TOTAL FRA.
                swEscritura.WriteLine(RellenaCar(CStr(NFra), 6, " ") & Format(FechaFra, "yyyyMMdd") & RellenaCar2(SubCuentaProveedor, 12, " ") & RellenaCar2("", 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(ConceptoTotal, 25, " ") & "            0.00" & RellenaCar(FacturaProveedor, 8, "0") & "            0.00 0.00 0.00" & RellenaCar(NFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & SerieFactura & "                     0.002            0.00" & RellenaCar(Replace(Format(TotalComp, "0.00"), ",", "."), 16, " ") & "            0.00F          ")

                ' Without per-line expenses, one line posts the whole taxable base against NGasto
                ' with the supplier as counterpart.
                If GastosPorLinea = False Then
                    'Facturas, cuenta del gasto a proveedor
                    swEscritura.WriteLine(RellenaCar(CStr(NFra), 6, " ") & Format(FechaFra, "yyyyMMdd") & RellenaCar2(NGasto, 12, " ") & RellenaCar2(SubCuentaProveedor, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(Concepto, 25, " ") & "            0.00" & RellenaCar(FacturaProveedor, 8, " ") & "            0.00 0.00 0.00" & RellenaCar(NFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & SerieFactura & "                     0.002" & RellenaCar(Replace(Format(BaseImp, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F          ")
                Else
                    DtDesglose = New Data.DataTable
                    ' Detail amounts are summed per expense subaccount. Detail lines of 50 and 30
                    ' under one subaccount and 20 under another therefore give two journal lines
                    ' of 80 and 20, each using the same entry number as the total line.
                    ConsultaSQL("SELECT SUM(DetalleFacturaEntrada.Importe) AS Importe, TiposGastos.Subcuenta FROM TiposGastos INNER JOIN " _
                                & " DetalleFacturaEntrada ON TiposGastos.Codigo = DetalleFacturaEntrada.TipoGasto where nfactura='" & Replace(NFactura, "'", "''") & "' GROUP BY TiposGastos.Subcuenta", DtDesglose, -1)
                    For Each DDesglose In DtDesglose.Rows
                        SubcuentaGasto = ExtraeCampo(DDesglose("Subcuenta"), "", "dd/MM/yy")
                        Importe = ExtraeCampo(DDesglose("Importe"), 0, "dd/MM/yy")
                        swEscritura.WriteLine(RellenaCar(CStr(NFra), 6, " ") & Format(FechaFra, "yyyyMMdd") & RellenaCar2(SubcuentaGasto, 12, " ") & RellenaCar2(SubCuentaProveedor, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(Concepto, 25, " ") & "            0.00" & RellenaCar(FacturaProveedor, 8, " ") & "            0.00 0.00 0.00" & RellenaCar(NFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & SerieFactura & "                     0.002" & RellenaCar(Replace(Format(Importe, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F          ")
                    Next
                End If
                ' One VAT line is written per IvaFacturaEntrada row, so an invoice with bases at
                ' two rates gets two VAT lines, each with its own quota, rate and base.
                ConsultaSQL("SELECT IvaFacturaEntrada.BaseImponible,IvaFacturaEntrada.CuotaIva,IvaFacturaEntrada.CuotaRecargo,TiposIva.SubcuentaRecargoSoportado, " _
                            & "TiposIVA.Valor as ValorIva,TiposIVA.ValorRecargo,TiposIVA.Nombre as NombreIva,TiposIVA.Subcuenta,TiposIVA.SubcuentaIvaSoportado " _
                            & " FROM IvaFacturaEntrada INNER JOIN " _
                            & "TiposIVA ON IvaFacturaEntrada.TipoIva = TiposIVA.NIVA " _
                            & " WHERE IvaFacturaEntrada.NFactura='" & Replace(NFactura, "'", "''") & "'", dsFEntrada)
                If dsFEntrada.Tables(0).Rows.Count > 0 Then
                    For Each DFIva2 In dsFEntrada.Tables(0).Rows

                        ' These values overwrite the ones read from the invoice header above; from
                        ' here on, the per-row rate and subaccounts are used.
                        TotDesc = ExtraeCampo(DFIva2("BaseImponible"), 0, "dd/MM/yy")
                        Iva = ExtraeCampo(DFIva2("CuotaIva"), 0, "dd/MM/yy")
                        RecargoIva = ExtraeCampo(DFIva2("CuotaRecargo"), 0, "dd/MM/yy")
                        CalculoIva = ExtraeCampo(DFIva2("ValorIva"), 0, "dd/MM/yy")
                        SubcuentaIva = ExtraeCampo(DFIva2("SubcuentaIvaSoportado"), "", "dd/MM/yy")
                        SubCtaIva = ExtraeCampo(DFIva2("Subcuenta"), "", "dd/MM/yy")
                        SubcuentaRecargoSoportado = ExtraeCampo(DFIva2("SubcuentaRecargoSoportado"), "", "dd/MM/yy")
                        RecargoEqualiz = ExtraeCampo(DFIva2("valorRecargo"), 0, "dd/MM/yy")

                        ' The template becomes "IVA  " plus the supplier's invoice number and
                        ' name, and Mid then cuts the padded text to 25 characters.
                        ConceptoDto = "IVA  &FP &P"
                        ConceptoDto = Mid(RellenaCar2(Replace(Replace(ConceptoDto, "&FP", FacturaProveedor), "&P", NomProveedor), 25, " "), 1, 25)

                        ' An empty VAT subaccount stops the export even for a 0% rate, while the
                        ' length check below is skipped for 0%.
                        If SubcuentaIva = "" Then
                            Mensaje = "Debe introducir el código contable para el valor de tipo de IVA " & CalculoIva & "%"
                            swEscritura.Close()
                            Return Mensaje
                        End If
                        If SubcuentaIva.Length <> DigitosSubcuenta And Not CalculoIva = 0 Then
                            Mensaje = "El número de dígitos para el código de IVA " & CalculoIva & "% debe ser " & DigitosSubcuenta
                            swEscritura.Close()
                            Return Mensaje
                        End If
                        'Facturas, Cuenta del IVA al proveedor
                        swEscritura.WriteLine(RellenaCar(CStr(NFra), 6, " ") & Format(FechaFra, "yyyyMMdd") & RellenaCar2(SubcuentaIva, 12, " ") & RellenaCar2(SubCuentaProveedor, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(ConceptoDto, 25, " ") & "            0.00" & RellenaCar(FacturaProveedor, 8, " ") & "            0.00" & Replace(Format(CalculoIva, "00.00"), ",", ".") & " 0.00" & RellenaCar(NFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & SerieFactura & "                     0.002" & RellenaCar(Replace(Format(Iva, "0.00"), ",", "."), 16, " ") & "            0.00" & RellenaCar(Replace(Format(TotDesc, "0.00"), ",", "."), 16, " ") & "F          ")
                        ' The equivalence surcharge gets its own line only when the row has a
                        ' nonzero surcharge quota. It repeats the VAT rate and base but posts to
                        ' SubcuentaRecargoSoportado, whose length is not checked.
                        If RecargoIva <> 0 Then
                            'SubcuentaIVASoportado para Ventas..., para compras se pone SubcuentaRecargoSoportado
                            swEscritura.WriteLine(RellenaCar(CStr(NFra), 6, " ") & Format(FechaFra, "yyyyMMdd") & RellenaCar2(SubcuentaRecargoSoportado, 12, " ") & RellenaCar2(SubCuentaProveedor, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(ConceptoRec, 25, " ") & "            0.00" & RellenaCar(FacturaProveedor, 8, " ") & "            0.00" & Replace(Format(CalculoIva, "00.00"), ",", ".") & " 0.00" & RellenaCar(NFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & SerieFactura & "                     0.002" & RellenaCar(Replace(Format(RecargoIva, "0.00"), ",", "."), 16, " ") & "            0.00" & RellenaCar(Replace(Format(TotDesc, "0.00"), ",", "."), 16, " ") & "F          ")
                        End If
                    Next
                End If
                ' The retention line has no counterpart subaccount and, like the total line, puts
                ' its amount in the later column.
                If ValorRetencion <> 0 Then
                    swEscritura.WriteLine(RellenaCar(CStr(NFra), 6, " ") & Format(FechaFra, "yyyyMMdd") & RellenaCar2(SubRetencion, 12, " ") & RellenaCar2("", 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(ConceptoRet, 25, " ") & "            0.00" & RellenaCar(FacturaProveedor, 8, " ") & "            0.00 0.00 0.00" & RellenaCar(NFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & SerieFactura & "                     0.002            0.00" & RellenaCar(Replace(Format(Retencion, "0.00"), ",", "."), 16, " ") & "            0.00F          ")
                End If
                If MasBaseImp <> 0 Then
                    swEscritura.WriteLine(RellenaCar(CStr(NFra), 6, " ") & Format(FechaFra, "yyyyMMdd") & RellenaCar2(CodSuplido, 12, " ") & RellenaCar2(SubCuentaProveedor, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(ConceptoSuplido, 25, " ") & "            0.00" & RellenaCar(FacturaProveedor, 8, "0") & "            0.00 0.00 0.00" & RellenaCar(NFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & SerieFactura & "                     0.002" & RellenaCar(Replace(Format(TotStrImp, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F          ")
                End If

                ' NFra is incremented only after all lines of the invoice are written, so the next
                ' checked invoice starts a new entry.
                NFra = NFra + 1
            End If
        Next
        Catch
            swEscritura.Close()
            Throw
        End Try
        ' Invoices are flagged only after the whole file has been written without error.
        For i = 0 To TablaI.Items.Count - 1
            Sel = TablaI.Items(i).Checked
            If Sel = True Then
                NFactura = TablaI.Items(i).Text
                Try


                    ' If an update fails, invoices flagged earlier in this loop remain flagged,
                    ' and the message names the one that failed. The file is already complete at
                    ' that point.
                    EjecutaSQL("UPDATE FacturasEntrada SET Contabilizada=1 WHERE NFactura='" & Replace(NFactura, "'", "''") & "'", True, Nothing, Nothing)

                Catch ex As Exception

                    Mensaje = "Error contabilizando la factura Nº '" & NFactura & "'." & vbCrLf & ex.Message
                    swEscritura.Close()
                    Return Mensaje

                End Try
            End If
        Next
        ' Flush and Close write the buffered lines to disk before the empty success string is
        ' returned.
        swEscritura.Flush()
        swEscritura.Close()
        Mensaje = ""
        Return Mensaje
    End Function
End Class
