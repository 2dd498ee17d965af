Imports System.Data.Odbc
Partial Public Class Contabilidad

    ''' <summary>
    ''' Permite generar un fichero contable con la información de facturas emitidas.
    ''' </summary>
    ''' <param name="Archivo">Flujo del archivo por donde transcurre la información volcada al fichero.</param>
    ''' <param name="NAsiento">Número de asiento contable.</param>
    ''' <param name="Fecha">Fecha del asiento contable.</param>
    ''' <param name="Subcuenta">Subcuenta contable donde se carga la transacción.</param>
    ''' <param name="Contrapartida">Descripción de la contrapartida del asiento.</param>
    ''' <param name="Comentario">Comentario descriptivo de la transacción.</param>
    ''' <param name="NFactura">Número de factura asociado a la operación.</param>
    ''' <param name="ValorIVA">Importe del IVA asociado a la transacción.</param>
    ''' <param name="ValorRecargo">Importe del recargo de equivalencia asociado a la transacción</param>
    ''' <param name="Documento">Documento (CIF o NIF) que interviene en la operación.</param>
    ''' <param name="Serie">Serie de la factura.</param>
    ''' <param name="Debe">Valor del debe del asiento.</param>
    ''' <param name="Haber">Valor del haber del asiento.</param>
    ''' <param name="BaseImponibleIva">Base imponible del IVA.</param>
    Private Sub ApunteContaplus(ByVal Archivo As IO.StreamWriter, ByVal NAsiento As Integer, ByVal Fecha As DateTime, ByVal Subcuenta As String, ByVal Contrapartida As String, ByVal Comentario As String, ByVal NFactura As String, ByVal ValorIva As Decimal, ByVal ValorRecargo As Decimal, ByVal Documento As String, ByVal Serie As String, ByVal Debe As Decimal, ByVal Haber As Decimal, ByVal BaseImponibleIva As Decimal)

        ' Each field must fill its exact width or every later column shifts. Only Comentario,
        ' NFactura and Documento are cut by Mid, so Subcuenta and Contrapartida must fit in 12
        ' characters, Serie in one, rates in 5 and amounts in 16. Format uses the current culture,
        ' and Replace turns a decimal comma into the dot the layout expects. Worked examples: a
        ' rate of 4 becomes " 4.00", and invoice "123" becomes "00000123". A Documento over 10
        ' characters keeps its first 10.
        Archivo.WriteLine(CStr(NAsiento).PadLeft(6, " ") & _
                             Fecha.ToString("yyyyMMdd") & _
                             Subcuenta.PadRight(12, " ") & _
                             Contrapartida.PadRight(12, " ") & _
                             "".PadLeft(16, " ") & _
                             Mid(Comentario.PadRight(25, " "), 1, 25) & _
                             "            0.00" & _
                             Mid(NFactura, 1, 8).PadLeft(8, "0") & _
                             "            0.00" & _
                             Replace(Format(ValorIva, "0.00"), ",", ".").PadLeft(5, " ") & _
                             Replace(Format(ValorRecargo, "0.00"), ",", ".").PadLeft(5, " ") & _
                             Mid(Documento.PadLeft(10, " "), 1, 10) & _
                             RellenaCar("", 3, " ") & _
                             RellenaCar("", 6, " ") & _
                             "      00     0        0.000000            0.00            0.00 " & _
                             Serie.PadLeft(1, " ") & _
                             "                     0.002" & _
                             Replace(Format(Debe, "0.00"), ",", ".").PadLeft(16, " ") & _
                             Replace(Format(Haber, "0.00"), ",", ".").PadLeft(16, " ") & _
                             Replace(Format(BaseImponibleIva, "0.00"), ",", ".").PadLeft(16, " ") & _
                             "F                  0            0.00            0.00F        ")
    End Sub

End Class
