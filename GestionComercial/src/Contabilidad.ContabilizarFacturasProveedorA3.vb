' Reads each purchase invoice checked in a ListView from the database and writes it as fixed-width
' text records to the file at Ruta, for the format this method's name refers to as A3. For each
' invoice it writes a provider header record, then a provider line for the invoice total, then
' expense lines with base, VAT, surcharge and withholding figures. Those expense lines come either
' from the invoice's VAT breakdown or, when the invoice is split by expense line, from its grouped
' detail rows. Validation failures close the file and return a Spanish message, and database
' exceptions close the file and are rethrown. Only after every checked invoice has been written
' does a second pass mark them as Contabilizada=1, and an empty string signals success.
Partial Public Class Contabilidad
    ''' <summary>
    ''' Each checked item's Text is used as the invoice number NFactura, and the file at Ruta is
    ''' overwritten from the start. CodCompra is the subaccount used when an expense type has none,
    ''' and DigitosSubcuenta is the exact length a provider's accounting code must have. The result
    ''' is "" on success or an error message. A returned message still leaves in the file whatever
    ''' records were written before the failure.
    ''' </summary>
    Function ContabilizarFacturasProveedorA3(ByVal TablaI As System.Windows.Forms.ListView, ByVal Ruta As String, ByVal CodCompra As String, ByVal CodDescuento As String, ByVal CodSuplido As String, ByVal dsIva As DataSet, ByVal DigitosSubcuenta As Integer) As String

        Dim ds As New DataSet
        Dim Registro As Integer = 1
        Dim IdEmp As String
        Dim DescError As String
        Dim TipoRetencionImpreso As String

        'La Id. de la empresa
        ModuloComun.ConsultaSQL("Select idEmpresaA3 from ConfigContabilidad", ds)
        ' Only the first row is read, and RellenaCar is called with width 5 and fill "0". With no
        ' ConfigContabilidad row, IdEmp stays Nothing, which VB concatenates as an empty string,
        ' so every record would start without the company field.
        If ds.Tables(0).Rows.Count > 0 Then IdEmp = RellenaCar(ExtraeCampo(ds.Tables(0).Rows(0)("idEmpresaA3"), "99999", "dd/MM/yy"), 5, "0")

        'Escribo la línea de asiento en el fichero de contabilidad
        Dim sw = New IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        Dim i, J, K As Integer
        Dim Num As String
        Dim Seleccionada As Boolean
        Dim TotalRecargo As Double
        '***********************************************************************************
        '****************************************************************************************************************
        '1 LINEA DE PROVEEDOR *******************************************************************************************
        Dim BaseImp2 As Double
        Dim ValorIva2 As Double
        Dim SubcuentaIva2 As String
        Dim SubcuentaRecargo2 As String
        Dim SubcuentaRetencion2 As String
        Dim DescripcionRetencion2 As String
        Dim valor2 As Double
        Dim ValorRetencion2 As Double
        Dim Fecha As Date
        Dim SubcuentaGasto As String
        Dim GastosPorLinea As Boolean
        Dim DescripcionGasto As String
        Dim CodProveedor As String
        Dim Concepto1 As String
        Dim Concepto2 As String
        Dim Concepto3 As String
        Dim RelFra As String
        Dim Asiento As String
        Dim Pstasal As String
        Dim CuentaProveedor As String
        Dim DescripcionProveedor As String
        Dim Comentario As String
        Dim ComentarioSuplido As String
        Dim NumFacturaPdte As String
        Dim NumFacturaPdte2 As String
        Dim RazonProveedor2 As String
        Dim DescripcionProveedor2 As String
        Dim DireccionProveedor2 As String
        Dim CodPostalProveedor2 As String
        Dim PoblacionProveedor2 As String
        Dim ProvinciaProveedor2 As String
        Dim ImportePartida2 As Double
        Dim TotalFactura As Double
        Dim BaseImponible As Double
        Dim TotalIva As Double
        Dim TotalRetencion As Double
        Dim Dto As Double
        Dim ImporteDescuento As Double
        Dim Concepto As String
        Dim ImporteCalc As Double
        Dim ImporteAcumuladoLineas As Double
        Dim ImporteLinea As Double
        Dim BaseIva As Double
        Dim CuotaIva As Double
        Dim CuotaRecargo As Double
        Dim Subcuenta As String
        Dim SubcuentaTipoIva As String


        'Se recorren todas las facturas seleccionadas
        Try
        ' Unchecked items are skipped entirely: they get no records and are not marked in the
        ' second pass.
        For i = 0 To TablaI.Items.Count - 1
            Seleccionada = TablaI.Items(i).Checked
            If Seleccionada = True Then

                Num = TablaI.Items(i).Text

                ' The same DataSet ds is refilled by every query below, so each block reads
                ' Tables(0) of the most recent query only. Rows(0) is read here without a row
                ' count check. An invoice with no matching provider therefore raises an exception,
                ' which the outer Catch handles by closing the file and rethrowing.
                ModuloComun.ConsultaSQL("SELECT Proveedores.* FROM FacturasEntrada INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor WHERE FacturasEntrada.NFactura='" & Replace(Num, "'", "''") & "'", ds)
                CodProveedor = ExtraeCampo(ds.Tables(0).Rows(0)("NProveedor"), 0, "dd/MM/yy")
                CuentaProveedor = ExtraeCampo(ds.Tables(0).Rows(0)("CodContable"), "", "dd/MM/yy")

                ' Text fields have accents stripped, while the CIF and postal code are taken as
                ' stored.
                DescripcionProveedor2 = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy"))
                RazonProveedor2 = ExtraeCampo(ds.Tables(0).Rows(0)("CIF"), "", "dd/MM/yy")
                PoblacionProveedor2 = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0)("Poblacion"), "", "dd/MM/yy"))
                DireccionProveedor2 = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0)("Direccion"), "", "dd/MM/yy"))
                ProvinciaProveedor2 = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0)("provincia"), "", "dd/MM/yy"))
                CodPostalProveedor2 = ExtraeCampo(ds.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy")

                ' The expense type is read through a LEFT JOIN, so an invoice whose NGasto matches
                ' no TiposGastos row still returns a row. That row has an empty NGasto subaccount,
                ' which the check further down rejects.
                ModuloComun.ConsultaSQL("SELECT  FacturasEntrada.GastosPorLinea,FacturasEntrada.Fecha, FacturasEntrada.NProveedor,TiposGastos.Nombre AS NomGasto, FacturasEntrada.NFactura, TiposGastos.Subcuenta AS NGasto " & _
                                        " FROM  FacturasEntrada LEFT OUTER JOIN " & _
                                        " TiposGastos ON FacturasEntrada.NGasto = TiposGastos.Codigo" & _
                                        " WHERE FacturasEntrada.NFactura='" & Replace(Num, "'", "''") & "'", ds)

                If ds.Tables(0).Rows.Count > 0 Then
                    ' GastosPorLinea decides which of the two expense branches below is used for
                    ' this invoice.
                    GastosPorLinea = ExtraeCampo(ds.Tables(0).Rows(0)("GastosPorLinea"), False, "dd/MM/yy")
                    DescripcionGasto = ExtraeCampo(ds.Tables(0).Rows(0)("NomGasto"), "", "dd/MM/yy")
                    SubcuentaGasto = ExtraeCampo(ds.Tables(0).Rows(0)("NGasto"), "", "dd/MM/yy")
                    Fecha = ExtraeCampo(ds.Tables(0).Rows(0)("Fecha"), "", "dd/MM/yy")
                    CodProveedor = ExtraeCampo(ds.Tables(0).Rows(0)("NProveedor"), "", "dd/MM/yy")
                    NumFacturaPdte = ExtraeCampo(ds.Tables(0).Rows(0)("NFactura"), "", "dd/MM/yy")
                    NumFacturaPdte2 = NumFacturaPdte
                Else
                    GastosPorLinea = False
                    DescripcionGasto = ""
                    SubcuentaGasto = ""
                    CodProveedor = ""
                    NumFacturaPdte = ""
                    NumFacturaPdte2 = ""
                End If


                'Cabecera de asiento

                sw.WriteLine("3" & IdEmp & Format(Fecha, "yyyyMMdd") & "C" & RellenaCar2(CuentaProveedor, 12, "0") & _
                              Mid(DescripcionProveedor2.PadRight(30, " "), 1, 30) & _
                              "N+0000000000.00" & _
                              RellenaCar("", 5, " ") & RazonProveedor2.PadRight(14, " ") & _
                              RellenaCar("", 2, " ") & Mid(QuitaAcentos(DireccionProveedor2).PadRight(30, " "), 1, 30) & _
                              RellenaCar("", 11, " ") & Mid(QuitaAcentos(PoblacionProveedor2).PadRight(20, " "), 1, 20) & _
                              Mid(RellenaCar(QuitaAcentos(CodPostalProveedor2), 5, " "), 1, 5) & _
                              Mid(QuitaAcentos(ProvinciaProveedor2).PadRight(15, " "), 1, 15) & "011" & _
                              RellenaCar("", 75, " ") & "EN")


                'Comprobar que la factura tiene código contable
                If SubcuentaGasto = "" Then
                    ' The check uses the expense type from the invoice header and applies whether
                    ' or not the invoice is split by line.
                    DescError = "Debe introducir el código contable para el tipo de gasto de la factura " & Num
                    sw.Close()
                    Return DescError
                End If


                'Introducir datos del PROVEEDOR 
                ModuloComun.ConsultaSQL("SELECT Proveedores.CodContable as CuentaContable, Proveedores.Nombre as Nombre,FacturasEntrada.* FROM FacturasEntrada INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor  WHERE FacturasEntrada.NFactura='" & Replace(Num, "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    CuentaProveedor = ExtraeCampo(ds.Tables(0).Rows(0)("CuentaContable"), "", "dd/MM/yy")
                    DescripcionProveedor = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy"))
                    Concepto = ExtraeCampo(ds.Tables(0).Rows(0)("FacturaProveedor"), "", "dd/MM/yy")
                Else
                    CuentaProveedor = ""
                    DescripcionProveedor = ""
                    Concepto = ""
                End If
                'Comprobar que el proveedor tiene código contable
                If CuentaProveedor = "" Then
                    ' The provider code is read again here from a join that also returns
                    ' FacturasEntrada columns, and FacturaProveedor from that join becomes
                    ' Concepto.
                    DescError = "Debe introducir el código contable para el proveedor " & CodProveedor
                    sw.Close()
                    Return DescError
                End If
                'Comprobar que la subcuenta del proveedor es la longitud establecida
                If CuentaProveedor.Length <> DigitosSubcuenta Then
                    ' The length must match exactly. With DigitosSubcuenta 9, a code of
                    ' "400000012" passes while "40012" is rejected rather than padded.
                    DescError = "El número de dígitos para el código contable del proveedor " & CodProveedor & " debe ser " & DigitosSubcuenta
                    sw.Close()
                    Return DescError
                End If

                ' TiposRetencion is joined with INNER JOIN, so an invoice whose TipoRetencion
                ' matches no row returns nothing. It then takes the Else branch, with zero VAT and
                ' withholding values and withholding print code "01".
                ModuloComun.ConsultaSQL("SELECT TiposIVA.Valor,TiposIVA.Nombre,TiposIVA.Nombre, TiposIVA.SubCuentaIVASoportado, " & _
                                        " TiposIVA.ValorRecargo,TiposRetencion.Impreso, TiposRetencion.Valor AS ValorRetencion, TiposRetencion.Subcuenta AS SubRetencion " & _
                                        " FROM FacturasEntrada LEFT OUTER JOIN " & _
                                        " TiposIVA ON FacturasEntrada.TipoIVA = TiposIVA.NIVA INNER JOIN " & _
                                        " TiposRetencion ON FacturasEntrada.TipoRetencion = TiposRetencion.NRetencion " & _
                                        " WHERE FacturasEntrada.NFactura='" & Replace(Num, "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    DescripcionRetencion2 = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                    ValorIva2 = ExtraeCampo(ds.Tables(0).Rows(0)("Valor"), 0, "dd/MM/yy")
                    SubcuentaIva2 = ExtraeCampo(ds.Tables(0).Rows(0)("SubCuentaIVASoportado"), "", "dd/MM/yy")
                    valor2 = ExtraeCampo(ds.Tables(0).Rows(0)("ValorRecargo"), 0, "dd/MM/yy")
                    ValorRetencion2 = ExtraeCampo(ds.Tables(0).Rows(0)("ValorRetencion"), 0, "dd/MM/yy")
                    SubcuentaRetencion2 = ExtraeCampo(ds.Tables(0).Rows(0)("SubRetencion"), "", "dd/MM/yy")
                    ' TipoRetencionImpreso is written into every expense line, just before the "S"
                    ' flag.
                    TipoRetencionImpreso = ExtraeCampo(ds.Tables(0).Rows(0)("Impreso"), "01", "dd/MM/yy")
                Else
                    ValorIva2 = 0
                    SubcuentaIva2 = ""
                    valor2 = 0
                    ValorRetencion2 = 0
                    SubcuentaRecargo2 = ""
                    SubcuentaRetencion2 = ""
                    TipoRetencionImpreso = "01"
                End If

                ' Each Format to "0.00" returns a string that is converted back to Double, so
                ' these totals are rounded to two decimals before use; for example, 10.456 becomes
                ' 10.46.
                ModuloComun.ConsultaSQL("SELECT FacturasEntrada.* FROM FacturasEntrada WHERE FacturasEntrada.NFactura='" & Replace(Num, "'", "''") & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    TotalFactura = ExtraeCampo(ds.Tables(0).Rows(0)("Importe"), 0, "dd/MM/yy")
                    ' BaseImp2 is taken from the Total column and is the amount on the provider
                    ' line. BaseImponible is the starting value of the per-line remainder.
                    BaseImp2 = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0)("Total"), 0, "dd/MM/yy")), "0.00")
                    BaseImponible = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0)("BaseImponible"), 0, "dd/MM/yy")), "0.00")
                    TotalIva = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0)("ImporteIVA"), 0, "dd/MM/yy")), "0.00")
                    TotalRetencion = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0)("ImporteRetencion"), 0, "dd/MM/yy")), "0.00")
                    TotalRecargo = Format(CDbl(ExtraeCampo(ds.Tables(0).Rows(0)("ImporteRecargo"), 0, "dd/MM/yy")), "0.00") 'Importe en la línea de Recargo equivalencia
                    ' ImporteCalc holds Importe minus BaseImponible and is used again only in the
                    ' per-line branch, where it is scaled into a factor for the detail query.
                    ImporteCalc = TotalFactura - BaseImponible
                    Dto = ExtraeCampo(ds.Tables(0).Rows(0)("Descuento"), 0, "dd/MM/yy")
                    ImportePartida2 = 0
                    ImporteDescuento = 0
                Else
                    ImporteCalc = 0
                    BaseImp2 = 0
                    BaseImponible = 0
                    TotalIva = 0
                    TotalRetencion = 0
                    TotalRecargo = 0
                    Dto = 0
                    ImportePartida2 = 0
                    ImporteDescuento = 0
                End If

                'Concepto de la cabecera del asiento
                Concepto3 = Mid(NumFacturaPdte, 1, 1)

                'VARIAS LÍNEAS DE NOMBRES DE CONCEPTO
                Comentario = RellenaCar2("FRA. " & Concepto & " " & DescripcionProveedor, 30, " ")
                ' All of these get the same text: "FRA. " plus the supplier's invoice reference
                ' and the provider name, filled to 30 by RellenaCar2. Only Pstasal is written into
                ' the provider line, and Comentario is overwritten per row in the per-line branch.
                Concepto2 = RellenaCar2("FRA. " & Concepto & " " & DescripcionProveedor, 30, " ")
                Concepto1 = RellenaCar2("FRA. " & Concepto & " " & DescripcionProveedor, 30, " ")
                RelFra = RellenaCar2("FRA. " & Concepto & " " & DescripcionProveedor, 30, " ")
                Asiento = RellenaCar2("FRA. " & Concepto & " " & DescripcionProveedor, 30, " ")
                Pstasal = RellenaCar2("FRA. " & Concepto & " " & DescripcionProveedor, 30, " ")


                'Línea de proveedor
                If BaseImp2 > 0 Then
                    ' Provider line for a positive total: type "1" after the date, then the
                    ' provider account, name, invoice number, Pstasal, "+" and the amount. Amounts
                    ' throughout use Format "##.00", commas turned into dots, and RellenaCar to 13
                    ' characters with "0". For 1234.5 the formatted text is "1234.50", and for 0.5
                    ' it is ".50", because "##" prints no leading zero.
                    sw.WriteLine("3" & IdEmp & Format(Fecha, "yyyyMMdd") & _
                                      "1" & _
                                      RellenaCar2(CuentaProveedor, 12, "0") & Mid(RellenaCar2(DescripcionProveedor, 30, " "), 1, 30) & _
                                      "2" & RellenaCar2(NumFacturaPdte, 10, " ") & _
                                      "I" & (RellenaCar2(Pstasal, 30, " ")) & "+" & _
                                      Replace(RellenaCar(Format(BaseImp2, "##.00"), 13, "0"), ",", ".") & _
                                      RellenaCar("", 139, " ") & "EN")

                Else
                    ' For a zero or negative total, type "2" follows the date and the sign is
                    ' taken from the value with the absolute amount, so -50 is written as "-" and
                    ' the padded "50.00". A total of exactly zero gets "+" and ".00".
                    sw.WriteLine("3" & IdEmp & Format(Fecha, "yyyyMMdd") & "2" & RellenaCar2(CuentaProveedor, 12, "0") _
                                     & Mid(RellenaCar2(DescripcionProveedor, 30, " "), 1, 30) & "2" & RellenaCar2(NumFacturaPdte, 10, " ") & "I" & RellenaCar2(Pstasal, 30, " ") & IIf(BaseImp2 < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(BaseImp2), "##.00"), 13, "0"), ",", ".") & RellenaCar("", 139, " ") & "EN")

                End If


                '1 o más LINEAS DE IVA *****************************************************************************************
                If GastosPorLinea = False Then

                    ' Without per-line expenses, one expense record is written per
                    ' IvaFacturaEntrada row, that is per VAT rate recorded for the invoice, all
                    ' charged to the invoice's single expense subaccount. If the invoice has no
                    ' such rows, nothing beyond the header and provider lines is written, and no
                    ' error is returned.
                    ModuloComun.ConsultaSQL("SELECT IvaFacturaEntrada.BaseImponible,IvaFacturaEntrada.CuotaIva,IvaFacturaEntrada.CuotaRecargo," & _
                                            "TiposIva.SubcuentaRecargoSoportado, TiposIVA.Valor as ValorIva,TiposIVA.ValorRecargo,TiposIVA.Nombre as NombreIva," & _
                                            "TiposIVA.Subcuenta,TiposIVA.SubcuentaIvaSoportado " & _
                                            " FROM IvaFacturaEntrada INNER JOIN TiposIVA ON IvaFacturaEntrada.TipoIva = TiposIVA.NIVA " & _
                                            " WHERE IvaFacturaEntrada.NFactura='" & Replace(Num, "'", "''") & "'", ds)
                    ' J counts the rows already written so the last row can be told apart from the
                    ' earlier ones.
                    J = 0
                    If ds.Tables(0).Rows.Count > 0 Then

                        For Each Fila As DataRow In ds.Tables(0).Rows
                            BaseIva = ExtraeCampo(Fila("BaseImponible"), 0, "dd/MM/yy")
                            CuotaIva = ExtraeCampo(Fila("CuotaIva"), 0, "dd/MM/yy")
                            CuotaRecargo = ExtraeCampo(Fila("CuotaRecargo"), 0, "dd/MM/yy")
                            ValorIva2 = ExtraeCampo(Fila("ValorIva"), 0, "dd/MM/yy")
                            SubcuentaIva2 = ExtraeCampo(Fila("SubcuentaIvaSoportado"), "", "dd/MM/yy")
                            SubcuentaTipoIva = ExtraeCampo(Fila("Subcuenta"), "", "dd/MM/yy")
                            SubcuentaRecargo2 = ExtraeCampo(Fila("SubcuentaRecargoSoportado"), "", "dd/MM/yy")
                            valor2 = ExtraeCampo(Fila("valorRecargo"), 0, "dd/MM/yy")
                            ' "&FP" is replaced by the supplier's invoice reference and "&P" by
                            ' the provider name, then the text is fixed to 25 characters. With
                            ' reference "A-17" and provider "PROV", the result is "IVA  A-17 PROV"
                            ' followed by spaces.
                            Concepto1 = "IVA  &FP &P"
                            Concepto1 = Mid(RellenaCar2(Replace(Replace(Concepto1, "&FP", Concepto), "&P", DescripcionProveedor), 25, " "), 1, 25)

                            'Gasto
                            If J < ds.Tables(0).Rows.Count - 1 Then
                                ' Every row except the last is written with flag "M" and zero
                                ' withholding percentage and amount, so the invoice's withholding
                                ' is carried only once.
                                sw.WriteLine("3" & IdEmp & Format(Fecha, "yyyyMMdd") & _
                                             "9" & _
                                             RellenaCar2(SubcuentaGasto, 12, "0") & RellenaCar2(DescripcionGasto, 30, " ") & _
                                             "C" & RellenaCar2(NumFacturaPdte, 10, " ") & _
                                             "M" & RellenaCar2("" & Concepto1, 30, " ") & _
                                             "01" & IIf(BaseIva < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(BaseIva), "##.00"), 13, "0"), ",", ".") & _
                                             Replace(RellenaCar(Format(ValorIva2, "##.00"), 5, "0"), ",", ".") & IIf(CuotaIva < 0, "-", "+") & _
                                             Replace(RellenaCar(Format(Math.Abs(CuotaIva), "##.00"), 13, "0"), ",", ".") & _
                                             Replace(RellenaCar(Format(valor2, "##.00"), 5, "0"), ",", ".") & IIf(CuotaRecargo < 0, "-", "+") & _
                                             Replace(RellenaCar(Format(Math.Abs(CuotaRecargo), "##.00"), 13, "0"), ",", ".") & _
                                             Replace(RellenaCar(Format(CDbl(0), "##.00"), 5, "0"), ",", ".") & "+" & _
                                             Replace(RellenaCar(Format(CDbl(0), "##.00"), 13, "0"), ",", ".") & _
                                             TipoRetencionImpreso & "S" & RellenaCar("", 76, " ") & " EN")

                                '*********************************************************************
                            ElseIf ImportePartida2 <> 0 Then
                                sw.WriteLine("3" & IdEmp & Format(Fecha, "yyyyMMdd") & _
                                         "9" & _
                                         RellenaCar2(SubcuentaGasto, 12, "0") & RellenaCar2(DescripcionGasto, 30, " ") & _
                                         "C" & RellenaCar2(NumFacturaPdte, 10, " ") & _
                                         "M" & RellenaCar2("" & Concepto1, 30, " ") & _
                                         "01" & IIf(BaseIva < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(BaseIva), "##.00"), 13, "0"), ",", ".") & _
                                         Replace(RellenaCar(Format(ValorIva2, "##.00"), 5, "0"), ",", ".") & IIf(CuotaIva < 0, "-", "+") & _
                                         Replace(RellenaCar(Format(Math.Abs(CuotaIva), "##.00"), 13, "0"), ",", ".") & _
                                         Replace(RellenaCar(Format(valor2, "##.00"), 5, "0"), ",", ".") & IIf(CuotaRecargo < 0, "-", "+") & _
                                         Replace(RellenaCar(Format(Math.Abs(CuotaRecargo), "##.00"), 13, "0"), ",", ".") & _
                                         Replace(RellenaCar(Format(ValorRetencion2, "##.00"), 5, "0"), ",", ".") & IIf(TotalRetencion < 0, "-", "+") & _
                                         Replace(RellenaCar(Format(Math.Abs(TotalRetencion), "##.00"), 13, "0"), ",", ".") & _
                                         TipoRetencionImpreso & "S" & RellenaCar("", 76, " ") & " EN")
                            Else
                                ' The last row in this branch is written with flag "U" and carries
                                ' the invoice's withholding percentage and total withholding
                                ' amount. With two VAT rows, the first gets zeros and the second
                                ' gets the withholding.
                                sw.WriteLine("3" & IdEmp & Format(Fecha, "yyyyMMdd") & _
                                                 "9" & RellenaCar2(SubcuentaGasto, 12, "0") & RellenaCar2(DescripcionGasto, 30, " ") & _
                                                 "C" & RellenaCar2(NumFacturaPdte, 10, " ") & "U" & RellenaCar2("" & Concepto1, 30, " ") & _
                                                  "01" & IIf(BaseIva < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(BaseIva), "##.00"), 13, "0"), ",", ".") & _
                                                 Replace(RellenaCar(Format(ValorIva2, "##.00"), 5, "0"), ",", ".") & IIf(CuotaIva < 0, "-", "+") & _
                                                 Replace(RellenaCar(Format(Math.Abs(CuotaIva), "##.00"), 13, "0"), ",", ".") & _
                                                 Replace(RellenaCar(Format(valor2, "##.00"), 5, "0"), ",", ".") & IIf(CuotaRecargo < 0, "-", "+") & _
                                                 Replace(RellenaCar(Format(Math.Abs(CuotaRecargo), "##.00"), 13, "0"), ",", ".") & _
                                                 Replace(RellenaCar(Format(ValorRetencion2, "##.00"), 5, "0"), ",", ".") & IIf(TotalRetencion < 0, "-", "+") & _
                                                 Replace(RellenaCar(Format(Math.Abs(TotalRetencion), "##.00"), 13, "0"), ",", ".") & _
                                                 TipoRetencionImpreso & "S" & RellenaCar("", 76, " ") & " EN")
                            End If
                            ' J is incremented after writing, so during the last row J equals
                            ' Rows.Count - 1.
                            J = J + 1
                        Next

                    End If

                Else 'Si hay GastosPorLinea=true

                    ' In per-line mode, the invoice base is a running remainder. Each row but the
                    ' last subtracts its own amount, and the last row is written with whatever is
                    ' left, so the lines add up to BaseImponible. For a base of 100.00 over three
                    ' groups of 33.33, the first two subtract 33.33 each and the last is written
                    ' as 33.34.
                    ImporteAcumuladoLineas = BaseImponible 'Base imponible de la factura
                    ' ImporteCalc becomes (Importe - BaseImponible) / 100 and enters the query as
                    ' the factor 1 - ImporteCalc on each group's summed amount. For Importe 121
                    ' and BaseImponible 100, the factor is 1 - 0.21 = 0.79.
                    ImporteCalc = ImporteCalc / 100
                    ' The Double is turned into text in the current culture, so a decimal comma is
                    ' replaced by a dot for SQL. Detail rows are grouped by expense subaccount
                    ' (CodCompra when the type's Subcuenta is null or empty), comments and VAT
                    ' type, so each record covers one expense account at one VAT rate. With no
                    ' ORDER BY, which group comes last and absorbs the remainder depends on the
                    ' order the database returns.
                    ModuloComun.ConsultaSQL("SELECT sum(DetalleFacturaEntrada.Importe)*(1-" & Replace(ImporteCalc, ",", ".") & ") as Importe," & _
                                            "TiposGastos.Nombre AS NomGasto, TiposGastos.Comentario, " & _
                                            " TiposGastos.ComentarioSuplido,TiposGastos.SubcuentaSuplido," & _
                                            "CASE ISNULL(TiposGastos.Subcuenta,'') WHEN '' THEN '" & Replace(CodCompra, "'", "''") & "' ELSE ISNULL(TiposGastos.Subcuenta,'') END  as SubcuentaGastos," & _
                                            "DetalleFacturaEntrada.TipoIva, TiposIVA.Valor, TiposIVA.ValorRecargo" & _
                                             " FROM DetalleFacturaEntrada  LEFT OUTER JOIN TiposGastos ON DetalleFacturaEntrada.TipoGasto=TiposGastos.Codigo " & _
                                             " LEFT OUTER JOIN TiposIVA ON TiposIVA.NIVA = DetalleFacturaEntrada.TipoIva " & _
                                             " WHERE DetalleFacturaEntrada.NFactura='" & Replace(Num, "'", "''") & "'" & _
                                             " GROUP BY  TiposGastos.ComentarioSuplido,TiposGastos.Comentario, CASE ISNULL(TiposGastos.Subcuenta,'') " & _
                                             " WHEN '' THEN '" & Replace(CodCompra, "'", "''") & "' ELSE ISNULL(TiposGastos.Subcuenta,'') END,TiposGastos.SubcuentaSuplido,DetalleFacturaEntrada.TipoIva, TiposIVA.Valor, " & _
                                             " TiposIVA.ValorRecargo,TiposGastos.Nombre ", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        ' K walks the grouped rows: the last index takes the first branch, and
                        ' every earlier index takes the second.
                        For K = 0 To ds.Tables(0).Rows.Count - 1
                            'Introducir linea de gasto,iva y recargo
                            If ds.Tables(0).Rows.Count - 1 = K Then
                                'Última línea: se lleva el resto de la base imponible
                                DescripcionGasto = ExtraeCampo(ds.Tables(0).Rows(K)("NomGasto"), "", "dd/MM/yy")
                                ' The last group's own Importe is never read; its base is the
                                ' remainder in ImporteAcumuladoLineas.
                                Subcuenta = ExtraeCampo(ds.Tables(0).Rows(K)("SubcuentaGastos"), "", "dd/MM/yy")
                                CodSuplido = ExtraeCampo(ds.Tables(0).Rows(0)("SubcuentaSuplido"), "", "dd/MM/yy")
                                Comentario = ExtraeCampo(ds.Tables(0).Rows(K)("Comentario"), "", "dd/MM/yy")
                                ComentarioSuplido = ExtraeCampo(ds.Tables(0).Rows(K)("ComentarioSuplido"), "", "dd/MM/yy")
                                Comentario = Mid(RellenaCar2(Replace(Replace(Comentario, "&FP", Concepto), "&P", DescripcionProveedor), 25, " "), 1, 25)
                                ComentarioSuplido = Mid(RellenaCar2(Replace(Replace(ComentarioSuplido, "&FP", Concepto), "&P", DescripcionProveedor), 25, " "), 1, 25)
                                ValorIva2 = ExtraeCampo(ds.Tables(0).Rows(K)("Valor"), 0, "dd/MM/yy")
                                valor2 = ExtraeCampo(ds.Tables(0).Rows(K)("ValorRecargo"), 0, "dd/MM/yy")

                                ' VAT and surcharge for the last group are computed on the
                                ' remainder and rounded to two decimals with halves away from
                                ' zero. For example, 21 percent of 33.34 is 7.0014, written as
                                ' 7.00.
                                TotalIva = Math.Round(ValorIva2 * ImporteAcumuladoLineas / 100, 2, MidpointRounding.AwayFromZero)
                                TotalRecargo = Math.Round(valor2 * ImporteAcumuladoLineas / 100, 2, MidpointRounding.AwayFromZero)

                                ' This repeats the SQL fallback for an empty subaccount, so an
                                ' empty value does not reach the file from this column.
                                If Subcuenta = "" Then Subcuenta = CodCompra

                                ' The line is skipped when the remainder is exactly zero.
                                ' ImporteDescuento is set to 0 for every invoice above, so this
                                ' line's flag comes out "U". This is the only per-line record
                                ' carrying the invoice's withholding percentage and total.
                                If ImporteAcumuladoLineas <> 0 Then sw.WriteLine("3" & IdEmp & Format(Fecha, "yyyyMMdd") & _
                                      "9" & RellenaCar2(Subcuenta, 12, "0") & RellenaCar2(DescripcionGasto, 30, " ") & _
                                       "C" & RellenaCar2(NumFacturaPdte, 10, " ") & IIf(ImporteDescuento = 0, "U", "M") & RellenaCar2("" & Comentario, 30, " ") & _
                                       "01" & IIf(ImporteAcumuladoLineas < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(ImporteAcumuladoLineas), "##.00"), 13, "0"), ",", ".") & _
                                       Replace(RellenaCar(Format(ValorIva2, "##.00"), 5, "0"), ",", ".") & IIf(TotalIva < 0, "-", "+") & _
                                       Replace(RellenaCar(Format(Math.Abs(TotalIva), "##.00"), 13, "0"), ",", ".") & _
                                       Replace(RellenaCar(Format(valor2, "##.00"), 5, "0"), ",", ".") & IIf(TotalRecargo < 0, "-", "+") & _
                                       Replace(RellenaCar(Format(Math.Abs(TotalRecargo), "##.00"), 13, "0"), ",", ".") & _
                                       Replace(RellenaCar(Format(ValorRetencion2, "##.00"), 5, "0"), ",", ".") & IIf(TotalRetencion < 0, "-", "+") & _
                                       Replace(RellenaCar(Format(Math.Abs(TotalRetencion), "##.00"), 13, "0"), ",", ".") & _
                                       TipoRetencionImpreso & "S" & RellenaCar("", 76, " ") & " " & "EN")
                            Else
                                'Gasto
                                ImporteLinea = ExtraeCampo(ds.Tables(0).Rows(K)("Importe"), 0, "dd/MM/yy")
                                ' The subtraction happens before the zero check below, so a
                                ' zero-amount group leaves the remainder unchanged and simply
                                ' writes nothing.
                                ImporteAcumuladoLineas = ImporteAcumuladoLineas - ImporteLinea
                                Subcuenta = ExtraeCampo(ds.Tables(0).Rows(K)("SubcuentaGastos"), "", "dd/MM/yy")
                                CodSuplido = ExtraeCampo(ds.Tables(0).Rows(0)("SubcuentaSuplido"), "", "dd/MM/yy")
                                Comentario = ExtraeCampo(ds.Tables(0).Rows(K)("Comentario"), "", "dd/MM/yy")
                                ComentarioSuplido = ExtraeCampo(ds.Tables(0).Rows(K)("ComentarioSuplido"), "", "dd/MM/yy")
                                Comentario = Mid(RellenaCar2(Replace(Replace(Comentario, "&FP", Concepto), "&P", DescripcionProveedor), 25, " "), 1, 25)
                                ComentarioSuplido = Mid(RellenaCar2(Replace(Replace(ComentarioSuplido, "&FP", Concepto), "&P", DescripcionProveedor), 25, " "), 1, 25)
                                ValorIva2 = ExtraeCampo(ds.Tables(0).Rows(K)("Valor"), 0, "dd/MM/yy")
                                valor2 = ExtraeCampo(ds.Tables(0).Rows(K)("ValorRecargo"), 0, "dd/MM/yy")
                                DescripcionGasto = ExtraeCampo(ds.Tables(0).Rows(K)("NomGasto"), "", "dd/MM/yy")

                                ' Per-group VAT and surcharge use the group's own amount: 21
                                ' percent of 33.33 is 6.9993, rounded to 7.00.
                                TotalIva = Math.Round(ValorIva2 * ImporteLinea / 100, 2, MidpointRounding.AwayFromZero)
                                TotalRecargo = Math.Round(valor2 * ImporteLinea / 100, 2, MidpointRounding.AwayFromZero)

                                If Subcuenta = "" Then Subcuenta = CodCompra

                                If ImporteLinea <> 0 Then
                                    ' Earlier groups are flagged "M" and carry zero withholding,
                                    ' as in the other branch.
                                    sw.WriteLine("3" & IdEmp & Format(Fecha, "yyyyMMdd") & _
                                          "9" & RellenaCar2(Subcuenta, 12, "0") & RellenaCar2(DescripcionGasto, 30, " ") & _
                                           "C" & RellenaCar2(NumFacturaPdte, 10, " ") & "M" & RellenaCar2("" & Comentario, 30, " ") & _
                                           "01" & IIf(ImporteLinea < 0, "-", "+") & Replace(RellenaCar(Format(Math.Abs(ImporteLinea), "##.00"), 13, "0"), ",", ".") & _
                                           Replace(RellenaCar(Format(ValorIva2, "##.00"), 5, "0"), ",", ".") & IIf(TotalIva < 0, "-", "+") & _
                                           Replace(RellenaCar(Format(Math.Abs(TotalIva), "##.00"), 13, "0"), ",", ".") & _
                                           Replace(RellenaCar(Format(valor2, "##.00"), 5, "0"), ",", ".") & IIf(TotalRecargo < 0, "-", "+") & _
                                           Replace(RellenaCar(Format(Math.Abs(TotalRecargo), "##.00"), 13, "0"), ",", ".") & _
                                           Replace(RellenaCar(Format(CDbl("0"), "##.00"), 5, "0"), ",", ".") & "+" & _
                                           Replace(RellenaCar(Format(CDbl("0"), "##.00"), 13, "0"), ",", ".") & _
                                           TipoRetencionImpreso & "S" & RellenaCar("", 76, " ") & " EN")
                                End If
                            End If

                        Next K
                    Else

                        ' A per-line invoice with no detail rows stops the whole run. Invoices
                        ' already written stay in the file, and none are marked.
                        DescError = "La factura" & Num & " no tiene ningún concepto"
                        sw.Close()
                        Return DescError

                    End If
                End If

                Registro = Registro + 1

            End If

        Next
        Catch
            ' Closing before rethrowing releases the file. The second pass is never reached, so no
            ' invoice is marked.
            sw.Close()
            Throw
        End Try
        ' Marking runs only after every checked invoice was written without a returned error, and
        ' it walks the same checked items again.
        For i = 0 To TablaI.Items.Count - 1
            Seleccionada = TablaI.Items(i).Checked
            If Seleccionada = True Then
                Num = TablaI.Items(i).Text
                Try
                    ' Each invoice is updated in its own statement, so a failure part-way leaves
                    ' earlier invoices marked and later ones unmarked.
                    ModuloComun.EjecutaSQL("UPDATE FacturasEntrada SET Contabilizada=1 WHERE NFactura='" & Replace(Num, "'", "''") & "'", True, Nothing, Nothing)
                Catch ex As Exception
                    DescError = "Error contabilizando la factura Nº '" & Num & "'." & vbCrLf & ex.Message
                    ' The file is already complete at this point, and closing it keeps everything
                    ' written.
                    sw.Close()
                    Return DescError
                End Try
            End If

        Next
        sw.Flush()
        sw.Close()
        ' "" is the success value, as opposed to the non-empty error messages returned above.
        Return ""

    End Function
End Class
