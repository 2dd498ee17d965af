' Exports the checked sales invoices of a list view to a fixed-width text file of accounting
' entries, then flags those invoices as posted in the database. Each checked invoice becomes one
' numbered entry. Its lines are the customer total, any "Portes" amount, the net sales amounts
' split by the articles' sales subaccounts, one line per IVA rate plus its surcharge, and a
' retention line. The function returns an empty string on success and otherwise a message naming
' the first missing or malformed subaccount. The file is written completely before any invoice is
' flagged.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class Contabilidad

#Region " Metodos Públicos "

    ''' <summary>
    ''' TablaI rows give the invoice number in Text and are selected by Checked. Ruta is the output
    ''' file. CodVenta is the default sales subaccount and CodSuplido the subaccount for the
    ''' invoice's "Portes" amount. dsRetenciones maps retention type names to subaccounts. Every
    ''' customer and IVA subaccount must have exactly DigitosSubCuenta characters.
    ''' </summary>
    Public Function Contabilizar(ByVal TablaI As ListView, ByVal Ruta As String, ByVal CodVenta As String, ByVal CodSuplido As String, ByVal dsIva As DataSet, ByVal dsRetenciones As DataSet, ByVal DigitosSubCuenta As Integer) As String
        Dim ds As New DataSet
        Dim ImporteLinea, Importe, SubTotal, ImporteNFactura, Total, DtoPPago, Descuento2, ImporteDtoPP, ImporteIVA, ImporteRecargo, BaseImponible, ImporteRetencion As Decimal
        Dim Existe As Boolean
        Dim NFactura, NifCliente, NombreCliente, TipoPago As String
        Dim NumFactura, RefFactura As String
        Dim Contador, i As Integer
        Dim Contabilidad, SubCuenta, SubCuentaCliente, SubCuentaRecargo, SubCuentaRetencion, Detalle, CuentaRetencion As String
        Dim Iva, recargo, Ftotal, CuotaIVA, CuotaRecargo, PorcentajeRetencion As Decimal
        Dim dsivas As DataSet
        Dim FechaFactura As Date
        Dim FechaVencimiento, vIva, vRecargo, Suplido, ImporteRetencionUnico As Decimal
        Dim Nombre, Ncliente, NIva, NRecargo, RegimenContable, CTotal, CImporteIVA, CImporteRecargo, CImporteRetencion As String
        ' Entry number shared by all lines of one invoice; it starts at 1 and advances once per
        ' checked invoice.
        Dim NAsientos As Integer = 1
        Dim Serie As String

        Dim sw As System.IO.StreamWriter
        Dim Suplidos As Decimal


        ' Checked before the StreamWriter is created, so a missing sales code leaves any existing
        ' file at Ruta untouched.
        If CodVenta = "" Then
            Contabilizar = "Debe introducir el código contable para ventas"
            Exit Function
        End If

        ' False overwrites rather than appends. With ASCII encoding, .NET writes characters such
        ' as ñ or accented vowels as '?'.
        sw = New System.IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        ' Every Exit Function inside this block still runs Finally. Exceptions not handled here
        ' reach the caller after the writer is closed.
        Try

        'contabilizamos el extracto de ventas
        For i = 0 To TablaI.Items.Count - 1           'usamos la tabla de factura
            Existe = TablaI.Items(i).Checked          'para comprobar que la factura esta marcada
            If Existe Then
                NFactura = TablaI.Items(i).Text        'tomamos el numero de factura
                'OBTENER FECHA, nºcliente y nfactura
                ConsultaSQL("SELECT Facturas.Fecha as Fecha,Facturas.NCliente, Facturas.NFactura FROM Facturas WHERE Facturas.NFactura='" & LiteralSQL(NFactura) & "'", ds)
                ' If no invoice row is found, the customer, number and reference become empty
                ' strings, while FechaFactura keeps the value it already had.
                If ds.Tables(0).Rows.Count > 0 Then
                    FechaFactura = ExtraeCampo(ds.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")
                    Ncliente = ExtraeCampo(ds.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                    NumFactura = ExtraeCampo(ds.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy")
                    RefFactura = NumFactura
                Else
                    Ncliente = ""
                    NumFactura = ""
                    RefFactura = ""
                End If

                'OBTENER CODIGO CONTABLE DEL CLIENTE Y NOMBRE
                ConsultaSQL("SELECT Clientes.CodContable as CuentaContable, Clientes.Nombre as Nombre FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente  WHERE Facturas.NFactura='" & LiteralSQL(NFactura) & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    SubCuentaCliente = ExtraeCampo(ds.Tables(0).Rows(0).Item("CuentaContable"), "", "dd/MM/yy")
                    NombreCliente = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                Else
                    SubCuentaCliente = ""
                    NombreCliente = ""
                End If
                ' The name is cut to 10 characters because it shares the 25-character description
                ' field with "N/FRA. " and the reference.
                If Len(NombreCliente) > 10 Then
                    NombreCliente = Mid(NombreCliente, 1, 10)
                End If
                'comprobamos que hay subcuenta contabilidad
                If SubCuentaCliente = "" Then
                    Contabilizar = "Debe introducir el código contable para el cliente " & Ncliente
                    sw.Close()
                    Exit Function
                End If
                ' The length must match exactly, so with DigitosSubCuenta = 10 both "43000001" and
                ' "430000000001" are rejected.
                If Not SubCuentaCliente.Length = DigitosSubCuenta Then
                    Contabilizar = "El número de dígitos para el código contable del cliente " & Ncliente & " debe ser " & CStr(DigitosSubCuenta)
                    sw.Close()
                    Exit Function
                End If


                'obtenemos el código contable para retenciones
                ConsultaSQL("SELECT TiposRetencion.Valor,TiposRetencion.Nombre FROM Facturas INNER JOIN TiposRetencion ON Facturas.TipoRetencion = TiposRetencion.NRetencion  WHERE Facturas.NFactura='" & LiteralSQL(NFactura) & "'", ds)
                ' The retention type's Nombre is the key used below to find its subaccount in
                ' dsRetenciones. Valor is its percentage, and only a non-zero value produces a
                ' retention line.
                If ds.Tables(0).Rows.Count > 0 Then
                    CuentaRetencion = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    PorcentajeRetencion = ExtraeCampo(ds.Tables(0).Rows(0).Item("Valor"), 0, "dd/MM/yy")

                Else
                    PorcentajeRetencion = 0
                    SubCuentaRetencion = ""
                End If
                SubCuentaRetencion = ""

                ' The first row whose Nombre equals the invoice's retention name supplies the
                ' subaccount. With no match, SubCuentaRetencion stays empty.
                For Each row As DataRow In dsRetenciones.Tables(dsRetenciones.Tables(0).TableName).Rows
                    If CuentaRetencion = ExtraeCampo(row("Nombre"), "", "dd/MM/yy") Then

                        SubCuentaRetencion = ExtraeCampo(row("SubCuenta"), "", "dd/MM/yy")

                        Exit For
                    Else
                        SubCuentaRetencion = ""
                    End If
                Next

                'comprobamos que hay codigo de contabilidad para IVA y Recargo
                If SubCuenta = "" And Not vIva = 0 Then
                    Contabilizar = "Debe introducir el código contable para el valor de tipo de IVA " & CStr(vIva) & "%"
                    sw.Close()
                    Exit Function
                End If

                'obtenemos los datos de totales de la factura
                ConsultaSQL("SELECT Facturas.* FROM Facturas WHERE Facturas.NFactura='" & LiteralSQL(NFactura) & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    ImporteNFactura = ExtraeCampo(ds.Tables(0).Rows(0).Item("Importe"), 0, "dd/MM/yy")
                    Descuento2 = ExtraeCampo(ds.Tables(0).Rows(0).Item("Descuento2"), 0, "dd/MM/yy")
                    ' Format rounds to two decimals, and under Option Strict Off the string
                    ' converts back to Decimal, e.g. 121.456 becomes 121.46.
                    Total = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0).Item("Total"), 0, "dd/MM/yy")), "0.00")
                    ' Descuento2 is stored as a percentage and is turned into an amount here, e.g.
                    ' Importe 200 with 5 gives 10.00.
                    Descuento2 = Format(ImporteNFactura * Descuento2 / 100, "0.00")
                    DtoPPago = ExtraeCampo(ds.Tables(0).Rows(0).Item("DtoPPago"), 0, "dd/MM/yy")
                    ImporteIVA = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0).Item("ImporteIVA"), 0, "dd/MM/yy")), "0.00")
                    ImporteRecargo = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0).Item("ImporteRecargo"), 0, "dd/MM/yy")), "0.00")
                    ImporteRetencion = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0).Item("ImporteRetencion"), 0, "dd/MM/yy")), "0.00")
                    BaseImponible = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0).Item("BaseImponible"), 0, "dd/MM/yy")) - Descuento2, "0.00")
                    Suplidos = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0).Item("Portes"), 0, "dd/MM/yy")), "0.00")
                    ' Net sales amount to spread over the sales lines. For example, Total 121.00,
                    ' IVA 21.00, surcharge 0, retention 15.00 and Portes 10.00 give 121 - 21 - 0 +
                    ' 15 - 10 = 105.00.
                    ImporteNFactura = Total - ImporteIVA - ImporteRecargo + ImporteRetencion - Suplidos
                Else
                    Descuento2 = 0
                    Total = 0
                    BaseImponible = 0
                    ImporteIVA = 0
                    ImporteRecargo = 0
                    ImporteRetencion = 0
                End If


                'COMENZAMOS ESCRIBIR EN EL EXTRACTO---------------

                'Apunte del Cliente
                Serie = Mid(NumFactura, 1, 1)
                ' Customer line: the invoice Total sits in the first 16-character amount column
                ' after "0.002". Sales, Portes and IVA lines put their amount in the second
                ' column. Replace turns a culture comma into the point the file uses, so 121,00 is
                ' written as 121.00.
                sw.WriteLine(RellenaCar(CStr(NAsientos), 6, " ") & Format(FechaFactura, "yyyyMMdd") & RellenaCar2(SubCuentaCliente, 12, " ") & RellenaCar2("", 12, " ") & RellenaCar("", 16, " ") & RellenaCar2("N/FRA. " & RefFactura & " " & NombreCliente, 25, " ") & "            0.00" & RellenaCar(Right(NumFactura, 6), 8, "0") & "            0.00 0.00 0.00" & RellenaCar("", 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & Serie & "                     0.002" & RellenaCar(Replace(Format(Total, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F                  0            0.00            0.00F        EF     0")
                'Apunte de gastos suplidos
                If Not Suplidos = 0 And CodSuplido = "" Then
                    Contabilizar = "Debe introducir el código contable para gastos suplidos"
                    sw.Close()
                    Exit Function
                Else

                    If Not Suplidos = 0 Then
                        ' The Portes line carries the customer subaccount as its counterpart and
                        ' the amount in the second amount column.
                        sw.WriteLine(RellenaCar(CStr(NAsientos), 6, " ") & Format(FechaFactura, "yyyyMMdd") & RellenaCar2(CodSuplido, 12, " ") & RellenaCar2(SubCuentaCliente, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2("N/FRA. " & RefFactura & " " & NombreCliente, 25, " ") & "            0.00" & RellenaCar(Right(NumFactura, 6), 8, "0") & "            0.00 0.00 0.00" & RellenaCar("", 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & Serie & "                     0.002            0.00" & RellenaCar(Replace(Format(Suplidos, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F        EF     0")
                    End If

                End If

                'sacamos el sumatorio de las lineas agrupado por subcuenta de ventas, por si hubiera distintas subcuentas de venta
                ConsultaSQL("SELECT SUM(DetalleFactura.Importe) AS Imp, CASE WHEN isNull(Articulos.SubcuentaVentas,'" & LiteralSQL(CodVenta) & "')='' THEN '" & LiteralSQL(CodVenta) & "' ELSE isNull(Articulos.SubcuentaVentas,'" & LiteralSQL(CodVenta) & "') END AS SubcuentaVentas FROM DetalleFactura LEFT OUTER JOIN Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo Where NFactura='" & LiteralSQL(NFactura) & "' GROUP BY CASE WHEN isNull(Articulos.SubcuentaVentas,'" & LiteralSQL(CodVenta) & "')='' THEN '" & LiteralSQL(CodVenta) & "' ELSE isNull(Articulos.SubcuentaVentas,'" & LiteralSQL(CodVenta) & "') END ", ds)
                Dim Imp, TotalImp As Decimal
                Dim SubCuentaVentas As String
                Dim cont As Integer = 1
                TotalImp = 0
                For Each row As DataRow In ds.Tables(0).Rows
                    Imp = ExtraeCampo(row("Imp"), 0, "dd/MM/yy")
                    SubCuentaVentas = ExtraeCampo(row("SubcuentaVentas"), CodVenta, "dd/MM/yy")
                    ' The prompt-payment discount is applied per group, e.g. 50.00 with DtoPPago 2
                    ' gives 49.00.
                    Imp = Format(CDbl(Imp * (1 - (DtoPPago / 100))), "0.00")
                    ' The last group gets whatever is left of ImporteNFactura, so the sales lines
                    ' always add up to it despite rounding. For example, with 105.00 to spread and
                    ' a first group of 34.30, the last line gets 70.70.
                    If cont = ds.Tables(0).Rows.Count Then
                        Imp = ImporteNFactura - TotalImp
                        sw.WriteLine(RellenaCar(CStr(NAsientos), 6, " ") & Format(FechaFactura, "yyyyMMdd") & RellenaCar2(SubCuentaVentas, 12, " ") & RellenaCar2("", 12, " ") & RellenaCar("", 16, " ") & RellenaCar2("N/FRA. " & RefFactura & " " & NombreCliente, 25, " ") & "            0.00" & RellenaCar(Right(NumFactura, 6), 8, " ") & "            0.00 0.00 0.00" & RellenaCar("", 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & Serie & "                     0.002            0.00" & RellenaCar(Replace(Format(Imp, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F        EF     0")
                    Else
                        ' Only the groups before the last are accumulated, because the last one is
                        ' derived from this running sum.
                        TotalImp = TotalImp + Imp
                        sw.WriteLine(RellenaCar(CStr(NAsientos), 6, " ") & Format(FechaFactura, "yyyyMMdd") & RellenaCar2(SubCuentaVentas, 12, " ") & RellenaCar2("", 12, " ") & RellenaCar("", 16, " ") & RellenaCar2("N/FRA. " & RefFactura & " " & NombreCliente, 25, " ") & "            0.00" & RellenaCar(Right(NumFactura, 6), 8, " ") & "            0.00 0.00 0.00" & RellenaCar("", 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & Serie & "                     0.002            0.00" & RellenaCar(Replace(Format(Imp, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F        EF     0")
                    End If
                    ' cont counts from 1 so that it equals Rows.Count exactly on the final row.
                    cont = cont + 1
                Next


                'Apuntes de IVA
                Dim FBaseImponible As Double = 0
                ' One IvaFactura row per IVA rate on the invoice. The LEFT JOIN leaves the rate's
                ' subaccounts and values null when the IVA type row is missing.
                ConsultaSQL("SELECT IvaFactura.*,  TiposIva.Subcuenta as SubcuentaIva,TiposIva.SubcuentaRecargo  , TiposIva.Valor as ValorIva,TiposIva.ValorRecargo,TiposIVA.Nombre AS Iva FROM IvaFactura LEFT OUTER JOIN TiposIva ON IvaFactura.TipoIva=TiposIva.NIva  WHERE IvaFactura.NFactura='" & LiteralSQL(NFactura) & "'", dsivas)
                For Each row As DataRow In dsivas.Tables(0).Rows
                    'comprobamos que hay codigo de contabilidad para IVA y Recargo
                    vIva = ExtraeCampo(row("ValorIva"), 0, "dd/MM/yy")
                    FBaseImponible = ExtraeCampo(row("BaseImponible"), 0, "dd/MM/yy")
                    SubCuenta = ExtraeCampo(row("SubcuentaIva"), "", "dd/MM/yy")
                    SubCuentaRecargo = ExtraeCampo(row("SubcuentaRecargo"), "", "dd/MM/yy")
                    ImporteIVA = Format(CDbl(ExtraeCampo(row("CuotaIVA"), 0, "dd/MM/yy")), "0.00")
                    Detalle = "N/FRA. " & RefFactura & " " & NombreCliente
                    vRecargo = ExtraeCampo(row("ValorRecargo"), 0, "dd/MM/yy")
                    ImporteRecargo = ExtraeCampo(row("CuotaRecargo"), 0, "dd/MM/yy")

                    ' The checks run before the line is written, so a failing rate leaves earlier
                    ' lines of this invoice in the file and no invoice flagged.
                    If SubCuenta = "" And Not vIva = 0 Then
                        Contabilizar = "Debe introducir el código contable para el valor de tipo de IVA " + ExtraeCampo(row("Iva"), 0, "dd/MM/yy") + " de la factura " & NFactura
                        sw.Close()
                        Exit Function
                    End If
                    If SubCuentaRecargo = "" And Not vRecargo = 0 Then
                        Contabilizar = "Debe introducir el código contable para el recargo del de tipo de IVA " + ExtraeCampo(row("Iva"), 0, "dd/MM/yy") + " de la factura " & NFactura
                        sw.Close()
                        Exit Function
                    End If

                    ' The length rule applies only to non-zero rates; a 0% rate may have any
                    ' subaccount, including an empty one.
                    If Not SubCuenta.Length = DigitosSubCuenta And Not vIva = 0 Then
                        Contabilizar = "El número de dígitos para el código de IVA " & CStr(vIva) & "% debe ser " & CStr(DigitosSubCuenta)
                        sw.Close()
                        Exit Function
                    End If


                    ' Rates use the "00.00" pattern, so 21 is written as "21.00" and 5.2 as
                    ' "05.20". This line also carries the rate's base in a third amount column,
                    ' and the invoice number is repeated in the 10-character field.
                    sw.WriteLine(RellenaCar(CStr(NAsientos), 6, " ") & Format(FechaFactura, "yyyyMMdd") & RellenaCar2(SubCuenta, 12, " ") & RellenaCar2(SubCuentaCliente, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(Detalle, 25, " ") & "            0.00" & RellenaCar(NumFactura, 8, " ") & "            0.00" & Replace(Format(vIva, "00.00"), ",", ".") & Replace(Format(vRecargo, "00.00"), ",", ".") & RellenaCar(NumFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & Serie & "                     0.002            0.00" & RellenaCar(Replace(Format(ImporteIVA, "0.00"), ",", "."), 16, " ") & RellenaCar(Replace(Format(FBaseImponible, "0.00"), ",", "."), 16, " ") & "F                  0            0.00            0.00F        ")

                    ' The surcharge line reuses the same base and detail text but posts to the
                    ' surcharge subaccount with the surcharge rate.
                    If Not vRecargo = 0 Then

                        sw.WriteLine(RellenaCar(CStr(NAsientos), 6, " ") & Format(FechaFactura, "yyyyMMdd") & RellenaCar2(SubCuentaRecargo, 12, " ") & RellenaCar2(SubCuentaCliente, 12, " ") & RellenaCar("", 16, " ") & RellenaCar2(Detalle, 25, " ") & "            0.00" & RellenaCar(NumFactura, 8, " ") & "            0.00" & Replace(Format(vRecargo, "00.00"), ",", ".") & " 0.00" & RellenaCar(NumFactura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & Serie & "                     0.002            0.00" & RellenaCar(Replace(Format(ImporteRecargo, "0.00"), ",", "."), 16, " ") & RellenaCar(Replace(Format(FBaseImponible, "0.00"), ",", "."), 16, " ") & "F          ")

                    End If


                Next

                'Apunte del retención
                If Not PorcentajeRetencion = 0 Then
                    ' The retention amount goes in the same first amount column as the customer
                    ' total, with no counterpart subaccount.
                    sw.WriteLine(RellenaCar(CStr(NAsientos), 6, " ") & Format(FechaFactura, "yyyyMMdd") & RellenaCar2(SubCuentaRetencion, 12, " ") & RellenaCar2("", 12, " ") & RellenaCar("", 16, " ") & RellenaCar2("N/FRA. " & RefFactura & " " & NombreCliente, 25, " ") & "            0.00" & RellenaCar(Right(NumFactura, 6), 8, "0") & "            0.00 0.00 0.00" & RellenaCar("", 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & "      00     0        0.000000            0.00            0.00 " & Serie & "                     0.002" & RellenaCar(Replace(Format(ImporteRetencion, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F                  0            0.00            0.00F        EF     0")
                End If
                NAsientos = NAsientos + 1
            End If
        Next

        'marcamos las facturas seleccionadas como contabilizadas
        For i = 0 To TablaI.Items.Count - 1                    ' actualizamos la marca en la tabla de facturas
            Existe = TablaI.Items(i).Checked
            If Existe Then
                NFactura = TablaI.Items(i).Text
                Try
                    EjecutaSQL("UPDATE Facturas SET Contabilizada=1 WHERE NFactura='" & LiteralSQL(NFactura) & "'", True, Nothing, Nothing)
                Catch ex As Exception
                    Contabilizar = "Error contabilizando la factura Nº '" & NFactura & "'." & vbCrLf & ex.Message
                    sw.Close()
                    Exit Function
                End Try
            End If
        Next

        ' Closing again in Finally has no effect on a writer that is already closed.
        sw.Flush()
        sw.Close()

        ' An empty string is the success signal, and any other value is a message for the user.
        Contabilizar = ""
        Finally
            sw.Close()
        End Try
    End Function

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted T-SQL literal, e.g. D'Or becomes
    ''' D''Or. Nothing becomes an empty string.
    ''' </summary>
    Private Function LiteralSQL(ByVal Valor As String) As String
        If Valor Is Nothing Then Return ""
        Return Valor.Replace("'", "''")
    End Function

#End Region
End Class
