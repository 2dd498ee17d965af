' Exports the invoices ticked in a ListView to a fixed-width ASCII text file for A3 accounting
' import, then marks them as posted in the database. For each ticked invoice, ContabilizarA3 runs
' several queries through ModuloComun.ConsultaSQL, reusing one DataSet across them. It writes a
' client record, an invoice record, one sales record per sales subaccount and VAT type, and an
' optional shipping-costs record. Every record starts with "3", the company code and the invoice
' date, and ends with "EN". Contabilizada=1 is set only in a second pass after all records are
' written, so a validation failure in the first pass returns a message before any invoice is
' flagged.
Imports System.Data.SqlClient
Imports System.Windows.Forms.Form
Imports System.Data.OleDb
Imports System.IO
Partial Public Class Contabilidad

#Region "A3CON"

    ''' <summary>
    ''' Returns an empty string on success, or a Spanish message that explains why the export
    ''' stopped. Validation problems come back as text and are not thrown. The file at Ruta is
    ''' overwritten, not appended to. A client's account code must have exactly DigitosSubCuenta
    ''' characters.
    ''' </summary>
    Public Function ContabilizarA3(ByVal TablaI As Windows.Forms.ListView, ByVal Ruta As String, ByVal CodVenta As String, ByVal CodDescuento1 As String, ByVal CodSuplido As String, ByVal dsIva As System.Data.DataSet, ByVal dsRetenciones As System.Data.DataSet, ByVal DigitosSubCuenta As Integer) As String
        Dim IdEmpresaA3 As String
        Dim Dataset As New System.Data.DataSet
        Dim CtaCliente As String, NomCliente As String, NombreCliente As String, CodContableIva As String, CodContableRecargo As String, CodCliente As String
        Dim Dataset4 As System.Data.DataSet
        Dim Numero As String, Ayudante As String, RefFactura As String, NumFacturacion As String, Descripcion As String, TipoRegistro As String
        Dim Fecha As Date
        Dim TipoRetencion As String
        Dim Total As Decimal, TotalSinIva As Decimal, BaseImponible As Decimal, Descuento As Decimal, ImporteDescuento As Decimal, DescuentoRepre As Decimal, Portes As Decimal, ImporteIva As Decimal, ImporteRecargo As Decimal, ImporteRetencion As Decimal, ImporteTotal As Decimal
        Dim PorcentajeRetencion As Decimal, ImporteSuplidos As String, SumaIva As Decimal, Linea As Integer, ValorRecargo As Decimal
        Dim NumAsiento As Integer = 1
        Dim VentasSinIva As Decimal
        Dim Chequeado As Boolean, SubcuentaIva As String, ValorIva As Decimal
        Dim CodContableRetencion As String, ValorSubCliente As Boolean
        ValorSubCliente = True
        'CODIGO DE LA EMPRESA
        ModuloComun.ConsultaSQL("Select idEmpresaA3 from ConfigContabilidad", Dataset)
        ' If ConfigContabilidad has no row, IdEmpresaA3 stays Nothing, and concatenating Nothing
        ' yields no text, so every record would lack the company code.
        If Dataset.Tables(0).Rows.Count > 0 Then IdEmpresaA3 = RellenaCar(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("idEmpresaA3"), "99999", "dd/MM/yy"), 5, "0")

        ' The check runs before the StreamWriter is created, so a missing sales code leaves any
        ' existing file at Ruta untouched.
        If CodVenta = "" Then ContabilizarA3 = "Debe introducir el código contable para ventas" : Exit Function

        ' CodVenta is embedded several times as a string literal in the grouped sales query below,
        ' so its quotes are doubled here once.
        Dim CodVentaSQL As String = Replace(CodVenta, "'", "''")

        ' With append set to False, any earlier file is replaced. Under ASCII encoding, characters
        ' outside ASCII are written as '?', which is why names and addresses go through
        ' QuitaAcentos first.
        Dim Registro As StreamWriter = New StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        ' The Finally block closes the writer even when a query or conversion throws. The early
        ' Exit Function paths close it themselves, and closing a StreamWriter a second time has no
        ' further effect.
        Try

        ' First pass: only ticked items are exported, and each item's text is the invoice number
        ' used in every WHERE clause.
        For Linea = 0 To TablaI.Items.Count - 1
            Chequeado = TablaI.Items(Linea).Checked
            If Chequeado = True Then

                'INFORMACIÓN DEL REGISTRO
                Numero = TablaI.Items(Linea).Text
                Dim NumeroSQL As String = Replace(Numero, "'", "''")
                ' The date, client number and invoice number come from this first lookup.
                ' RefFactura repeats the invoice number for the "N/FRA." descriptions.
                ModuloComun.ConsultaSQL("SELECT Facturas.Fecha as Fecha,Facturas.NCliente, Facturas.NFactura FROM Facturas WHERE Facturas.NFactura='" & NumeroSQL & "'", Dataset)
                If Dataset.Tables(0).Rows.Count > 0 Then
                    Fecha = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")
                    CodCliente = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                    NumFacturacion = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy")
                    RefFactura = NumFacturacion
                Else
                    CodCliente = "" : NumFacturacion = "" : RefFactura = ""
                End If

                'DATOS DEL CLIENTE
                ModuloComun.ConsultaSQL("SELECT Clientes.*,Poblaciones.Nombre As Poblacion, Provincias.Nombre As Provincia FROM Facturas " & _
                                        " LEFT OUTER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente" & _
                                        " LEFT OUTER JOIN  Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo" & _
                                        " LEFT OUTER JOIN  Provincias ON Poblaciones.NProvincia = Provincias.Codigo AND Clientes.NProvincia = Provincias.Codigo" & _
                                        " WHERE Facturas.NFactura='" & NumeroSQL & "'", Dataset)
                ' The query starts from Facturas and uses outer joins, so any existing invoice
                ' yields a row even when its client, town or province is missing. In that case
                ' those columns are null.
                CodCliente = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("NCliente"), 0, "dd/MM/yy")
                CtaCliente = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("CodContable"), "", "dd/MM/yy")
                NomCliente = QuitaAcentos(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"))
                Dim NIF As String = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("NIF"), "", "dd/MM/yy")
                Dim Poblacion As String = QuitaAcentos(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy"))
                Dim Direccion As String = QuitaAcentos(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Direccion"), "", "dd/MM/yy"))
                Dim Provincia As String = QuitaAcentos(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("provincia"), "", "dd/MM/yy"))
                ' These values feed the client record written next (kind "C"). It holds the
                ' account code, name, NIF, address, town, postcode and province, each cut or
                ' padded to a fixed width so that column positions stay constant.
                Dim CPostal As String = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")

                'REGISTRO DATOS PREVIOS
                'Registro en fichero
                Registro.WriteLine("3" & IdEmpresaA3 & Format(Fecha, "yyyyMMdd") & "C" & RellenaCar2(CtaCliente, 12, "0") & Mid(NomCliente.PadRight(30, " "), 1, 30) & "N+0000000000.00" & RellenaCar("", 5, " ") & Mid(NIF, 1, 14).PadRight(14, " ") & RellenaCar("", 2, " ") & Mid(QuitaAcentos(Direccion).PadRight(30, " "), 1, 30) & RellenaCar("", 11, " ") & Mid(QuitaAcentos(Poblacion).PadRight(20, " "), 1, 20) & Mid(RellenaCar(QuitaAcentos(CPostal), 5, " "), 1, 5) & Mid(QuitaAcentos(Provincia).PadRight(15, " "), 1, 15) & "011" & RellenaCar("", 75, " ") & "EN")

                ' The account code and name are read again through an inner join. NombreCliente
                ' goes into the entry descriptions, while NomCliente fills the 30-character name
                ' field.
                ModuloComun.ConsultaSQL("SELECT Clientes.CodContable as CuentaContable, Clientes.Nombre as Nombre FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente " & _
                                        " WHERE Facturas.NFactura='" & NumeroSQL & "'", Dataset)

                If Dataset.Tables(0).Rows.Count > 0 Then
                    CtaCliente = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("CuentaContable"), "", "dd/MM/yy")
                    NombreCliente = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                Else
                    CtaCliente = "" : NombreCliente = ""
                End If

                ' The name is cut to 10 characters for the 30-character description. For example,
                ' "N/FRA. " (7) plus reference "A000123" (7), a space (1) and a 10-letter name
                ' makes 25 characters.
                If Len(NombreCliente) > 10 Then NombreCliente = Mid(NombreCliente, 1, 10)
                ' Exiting here leaves the file holding the records of earlier invoices plus this
                ' invoice's client record. No invoice has been flagged yet.
                If CtaCliente = "" Then ContabilizarA3 = "Debe introducir el código contable para el cliente " & CodCliente : Registro.Close() : Exit Function
                ' The length must match exactly. For example, with DigitosSubCuenta = 10, the code
                ' "4300001" (7 digits) stops the export.
                If Not CtaCliente.Length = DigitosSubCuenta Then ContabilizarA3 = "El número de dígitos para el código contable del cliente " & CodCliente & " debe ser " & DigitosSubCuenta : Registro.Close() : Exit Function

                ' The inner join returns no row when the invoice has no retention type. In that
                ' case the rate is 0 and the field written just before "S" on each sales line
                ' falls back to "01".
                ModuloComun.ConsultaSQL("SELECT TiposRetencion.Impreso,TiposRetencion.Valor,TiposRetencion.Nombre FROM Facturas INNER JOIN TiposRetencion ON Facturas.TipoRetencion = TiposRetencion.NRetencion " & _
                                        " WHERE Facturas.NFactura='" & NumeroSQL & "'", Dataset)

                If Dataset.Tables(0).Rows.Count > 0 Then
                    TipoRetencion = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    PorcentajeRetencion = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy")
                    ImporteSuplidos = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Impreso"), "01", "dd/MM/yy")
                Else
                    PorcentajeRetencion = 0 : CodContableRetencion = "" : ImporteSuplidos = "01"
                End If

                CodContableRetencion = ""
                ' The retention subaccount is found by matching the type's name against the first
                ' table of dsRetenciones. The first match wins, and no match leaves it empty.
                For Each Retencion As DataRow In dsRetenciones.Tables(dsRetenciones.Tables(0).TableName).Rows
                    If TipoRetencion = ExtraeCampo(Retencion.Item("Nombre"), "", "dd/MM/yy") Then CodContableRetencion = ExtraeCampo(Retencion.Item("SubCuenta"), "", "dd/MM/yy") : Exit For
                    CodContableRetencion = ""
                Next


                'INFORMACIÓN DE LOS IMPORTES DE LA FACTURA
                ModuloComun.ConsultaSQL("SELECT Facturas.* FROM Facturas WHERE Facturas.NFactura='" & NumeroSQL & "'", Dataset)
                If Dataset.Tables(0).Rows.Count > 0 Then
                    TotalSinIva = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Importe"), 0, "dd/MM/yy")
                    Descuento = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("DtoPPago"), 0, "dd/MM/yy")
                    ' Rounding through Format "0.00" and converting back uses the current culture
                    ' both ways, so the value survives a comma decimal separator.
                    Total = Format(CDbl(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Total"), 0, "dd/MM/yy")), "0.00")
                    ' The early-payment discount is a percentage of Importe. For example, 1000 × 2
                    ' / 100 gives 20.00.
                    ImporteDescuento = CDec(Format(((TotalSinIva * Descuento) / 100), "0.00"))
                    Portes = ExtraeCampo(Dataset.Tables(0).Rows(0).Item("Portes"), 0, "dd/MM/yy")  'IMPORTE DE LOS PORTES
                    ImporteIva = CDec(Format(CDbl(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("ImporteIVA"), 0, "dd/MM/yy")), "0.00"))
                    ImporteRecargo = CDec(Format(CDbl(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("ImporteRecargo"), 0, "dd/MM/yy")), "0.00"))
                    ImporteRetencion = CDec(Format(CDbl(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("ImporteRetencion"), 0, "dd/MM/yy")), "0.00"))
                    BaseImponible = CDec(Format(CDbl(ExtraeCampo(Dataset.Tables(0).Rows(0).Item("BaseImponible"), 0, "dd/MM/yy")), "0.00"))
                    ' The net amount is rebuilt from the stored totals, with retention added back.
                    ' For example, Total 1060 − IVA 210 − surcharge 0 + retention 150 gives 1000.
                    ' This value only decides the record kind below.
                    TotalSinIva = Total - ImporteIva - ImporteRecargo + ImporteRetencion
                Else
                    ImporteDescuento = 0 : Descuento = 0 : Total = 0 : Portes = 0 : BaseImponible = 0
                    ImporteIva = 0 : ImporteRecargo = 0 : ImporteRetencion = 0
                End If

                TipoRegistro = Mid(NumFacturacion, 1, 1)
                ' A positive net amount writes kind "1", and zero or negative writes kind "2". The
                ' Total field carries its own sign.
                If TotalSinIva > 0 Then
                    ' "##.00" gives the culture's separator, and Replace turns a comma into a dot.
                    ' For example, 1210.5 becomes "1210,50" and then "0000001210.50", matching the
                    ' 13-character amount layout of the client record.
                    Registro.WriteLine("3" & IdEmpresaA3 & Format(Fecha, "yyyyMMdd") & "1" & RellenaCar2(CtaCliente, 12, "0") & Mid(RellenaCar2(NomCliente, 30, " "), 1, 30) & "1" & RellenaCar2(NumFacturacion, 10, " ") & "I" & RellenaCar2("N/FRA. " & RefFactura & " " & QuitaAcentos(NombreCliente), 30, " ") & "+" & Replace(RellenaCar(Format(CDbl(Total), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 139, " ") & "EN")
                Else
                    ' The absolute value is formatted with the sign written separately. For
                    ' example, a Total of −121 is written as "-" followed by "0000000121.00".
                    Registro.WriteLine("3" & IdEmpresaA3 & Format(Fecha, "yyyyMMdd") & "2" & RellenaCar2(CtaCliente, 12, "0") & Mid(RellenaCar2(NomCliente, 30, " "), 1, 30) & "1" & RellenaCar2(NumFacturacion, 10, " ") & "I" & RellenaCar2("N/FRA. " & RefFactura & " " & QuitaAcentos(NombreCliente), 30, " ") & IIf(Total < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(Total)), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 139, " ") & "EN")
                End If


                ' Descuento becomes a fraction (2 becomes 0.02) and is placed in the SQL as
                ' (1-0.02), with a comma separator turned into a dot so that SQL Server can parse
                ' it.
                SumaIva = 0 : Descuento = Descuento / 100
                'REGISTRO DE LAS VENTAS
                ModuloComun.ConsultaSQL("SELECT SUM(DetalleFactura.Importe)*(1-" & Replace(CStr(Descuento), ",", ".") & ")  AS Imp, " & _
                                        "CASE WHEN isNull(Articulos.SubcuentaVentas,'" & CodVentaSQL & "')='' THEN '" & CodVentaSQL & "' " & _
                                             "ELSE isNull(Articulos.SubcuentaVentas,'" & CodVentaSQL & "') END AS SubcuentaVentas," & _
                                            "DetalleFactura.TipoIva, TiposIVA.Valor AS ValorIva, TiposIVA.ValorRecargo " & _
                                        " FROM DetalleFactura " & _
                                        " LEFT OUTER JOIN TiposIVA ON TiposIVA.NIVA = DetalleFactura.TipoIva " & _
                                        " LEFT OUTER JOIN Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo " & _
                                        " Where NFactura='" & NumeroSQL & "'" & _
                                        " GROUP BY CASE WHEN isNull(Articulos.SubcuentaVentas,'" & CodVentaSQL & "')='' THEN '" & CodVentaSQL & "' ELSE isNull(Articulos.SubcuentaVentas,'" & CodVentaSQL & "') END,DetalleFactura.TipoIva, TiposIVA.Valor, TiposIVA.ValorRecargo " & _
                                        "Having isNUll(SUM(DetalleFactura.Importe)*(1-" & Replace(CStr(Descuento), ",", ".") & "),0)<>0", Dataset4)

                ' Each query row is the discounted net sales for one sales subaccount and VAT
                ' type. The article's subaccount is used, or CodVenta when it is null or empty,
                ' and zero groups are dropped. VentasSinIva starts at BaseImponible, and every row
                ' except the last subtracts its rounded amount. The last row therefore takes the
                ' remainder, so the sales lines always add up exactly to BaseImponible despite
                ' per-row rounding.
                VentasSinIva = BaseImponible
                Dim y As Integer = 0, desc As String = ""

                ' When the query returns no rows, no sales line is written for the invoice.
                For Each Fila As DataRow In Dataset4.Tables(0).Rows

                    'TOMO LOS DATOS DE CADA FILA
                    desc = ExtraeCampo(Fila.Item("SubcuentaVentas"), "", "dd/MM/yy")
                    ValorIva = ExtraeCampo(Fila.Item("ValorIva"), 0, "dd/MM/yy")
                    ' AwayFromZero rounds 10.125 to 10.13, whereas the default banker's rounding
                    ' would give 10.12.
                    ImporteTotal = Math.Round(ExtraeCampo(Fila.Item("Imp"), 0, "dd/MM/yy"), 2, MidpointRounding.AwayFromZero)
                    ValorRecargo = ExtraeCampo(Fila.Item("ValorRecargo"), 0, "dd/MM/yy")

                    'CALCULOS
                    ImporteIva = Math.Round((ValorIva * ImporteTotal / 100), 2, MidpointRounding.AwayFromZero)
                    ' For a row that is not the last, IVA and surcharge come from its own rounded
                    ' base. For example, 21% of 33.34 is 7.0014, which rounds to 7.00. The last
                    ' row recomputes them from the remainder.
                    ImporteRecargo = Math.Round((ValorRecargo * ImporteTotal / 100), 2, MidpointRounding.AwayFromZero)
                    Descripcion = QuitaAcentos("N/FRA. " & RefFactura & " " & NombreCliente)

                    'ESCRIBO EN EL FICHERO

                    'SI NO ES LA ULTIMA FILA RESTO A LA BASE INICIAL EL VALOR DE LA FILA
                    If y < Dataset4.Tables(0).Rows.Count - 1 Then
                        ' Example: with BaseImponible 100.00 and rows of 33.34 and 66.665, the
                        ' first row writes 33.34 and the last writes 100.00 − 33.34 = 66.66. Lines
                        ' that are not last carry marker "M" and a zero retention rate and amount.
                        VentasSinIva = VentasSinIva - ImporteTotal

                        'SI LA BASE DE LA FILA NO ES 0 ESCRIBO EN EL FICHERO UNA LINEA PARA LA CUENTA DE VENTAS
                        If Not ImporteTotal = 0 Then Registro.WriteLine("3" & IdEmpresaA3 & Format(Fecha, "yyyyMMdd") & "9" & RellenaCar2(desc, 12, "0") & RellenaCar2("INGRESOS", 30, " ") & "C" & RellenaCar2(NumFacturacion, 10, " ") & "M" & RellenaCar2("" & Descripcion, 30, " ") & "01" & IIf(ImporteTotal < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(ImporteTotal)), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(ValorIva), "##.00"), 5, "0"), ",", ".") & IIf(ImporteIva < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(ImporteIva)), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(ValorRecargo), "##.00"), 5, "0"), ",", ".") & IIf(ImporteRecargo < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(ImporteRecargo)), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(0), "##.00"), 5, "0"), ",", ".") & "+" & Replace(RellenaCar(Format(CDbl(0), "##.00"), 13, "0"), ",", ".") & ImporteSuplidos & "S" & RellenaCar("", 76, " ") & " " & "EN")
                    Else
                        'CALCULOS PARA EL ULTIMO REGISTRO
                        ImporteIva = Math.Round((ValorIva * VentasSinIva / 100), 2, MidpointRounding.AwayFromZero)
                        ' Only the last sales line carries PorcentajeRetencion and
                        ' ImporteRetencion, so the retention appears once per invoice. If the
                        ' remainder is zero, the line and its retention are skipped. The marker is
                        ' "U" only when no shipping line follows, which keeps "U" on the invoice's
                        ' final line.
                        ImporteRecargo = Math.Round((ValorRecargo * VentasSinIva / 100), 2, MidpointRounding.AwayFromZero)
                        'SI LA BASE DE LA FILA NO ES 0 ESCRIBO EN EL FICHERO UNA LINEA PARA LA CUENTA DE VENTAS
                        If Not VentasSinIva = 0 Then Registro.WriteLine("3" & IdEmpresaA3 & Format(Fecha, "yyyyMMdd") & "9" & RellenaCar2(desc, 12, "0") & RellenaCar2("INGRESOS", 30, " ") & "C" & RellenaCar2(NumFacturacion, 10, " ") & IIf(Not Portes = 0, "M", "U") & RellenaCar2("" & Descripcion, 30, " ") & "01" & IIf(VentasSinIva < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(VentasSinIva)), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(ValorIva), "##.00"), 5, "0"), ",", ".") & IIf(ImporteIva < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(ImporteIva)), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(ValorRecargo), "##.00"), 5, "0"), ",", ".") & IIf(ImporteRecargo < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(ImporteRecargo)), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(PorcentajeRetencion), "##.00"), 5, "0"), ",", ".") & IIf(ImporteRetencion < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(ImporteRetencion)), "##.00"), 13, "0"), ",", ".") & ImporteSuplidos & "S" & RellenaCar("", 76, " ") & " " & "EN")
                    End If

                    ' y counts processed rows so that the loop can recognise the last one.
                    y += 1


                Next

                'REGISTRO DE SUPLIDOS
                If Not Portes = 0 And CodSuplido = "" Then ContabilizarA3 = "Debe introducir el código contable para gastos suplidos" : Registro.Close() : Exit Function
                ' The check just above stops the export when there are shipping costs but no
                ' CodSuplido. The shipping line uses that subaccount with every tax rate and
                ' amount set to zero, and it is always marked "U" as the invoice's final line.
                If Not Portes = 0 Then
                    Dim PreDescripcion As String
                    PreDescripcion = QuitaAcentos("N/FRA. " & RefFactura & " " & NombreCliente)

                    Registro.WriteLine("3" & IdEmpresaA3 & Format(Fecha, "yyyyMMdd") & "9" & RellenaCar2(CodSuplido, 12, "0") & RellenaCar2("INGRESOS", 30, " ") & "C" & RellenaCar2(NumFacturacion, 10, " ") & "U" & RellenaCar2("" & PreDescripcion, 30, " ") & "01" & IIf(Portes < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(CDbl(Portes)), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(0), "##.00"), 5, "0"), ",", ".") & "+" & Replace(RellenaCar(Format(CDbl(0), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(0), "##.00"), 5, "0"), ",", ".") & "+" & Replace(RellenaCar(Format(CDbl(0), "##.00"), 13, "0"), ",", ".") & Replace(RellenaCar(Format(CDbl(0), "##.00"), 5, "0"), ",", ".") & "+" & Replace(RellenaCar(Format(CDbl(0), "##.00"), 13, "0"), ",", ".") & ImporteSuplidos & "S" & RellenaCar("", 76, " ") & " " & "EN")
                End If

                NumAsiento += 1
            End If
        Next
        'Ahora contabilizamos las facturas
        For Linea = 0 To TablaI.Items.Count - 1
            ' Second pass: flagging happens only after every invoice's records are written. If an
            ' update fails part-way, invoices earlier in the list are already flagged even though
            ' the message reports an error.
            Chequeado = TablaI.Items(Linea).Checked
            If Chequeado = True Then
                Numero = TablaI.Items(Linea).Text
                Try
                    ModuloComun.EjecutaSQL("UPDATE Facturas SET Contabilizada=1 WHERE NFactura='" & Replace(Numero, "'", "''") & "'", True, Nothing, Nothing)
                Catch ex As Exception
                    ' The database error is returned as part of the message rather than rethrown.
                    ContabilizarA3 = "Error contabilizando la factura Nº '" & Numero & "'." & vbCrLf & ex.Message : Registro.Close() : Exit Function
                End Try
            End If


        Next

        ' The buffered records are flushed before closing so that nothing written in the loops is
        ' lost.
        Registro.Flush()
        Registro.Close()

        ' An empty string tells the caller that the file was written and every ticked invoice was
        ' flagged.
        ContabilizarA3 = ""
        Finally
            Registro.Close()
        End Try
    End Function

#End Region

End Class
