' Builds fixed-width text files for an accounting import from the rows checked in a ListView,
' where each item's text is an invoice number (NFactura). ContabilizarPagosFacturasA3 writes a '3'
' supplier record per checked item, then a debit/credit pair of '4' lines per matching vencimiento
' row, and only after that marks those vencimientos as Contabilizado. It returns an empty string
' on success or an error message. Checks run while lines are being written, so an early return
' leaves the lines already written in the file at Ruta. GenerarSubcuentas2 writes one supplier
' line per checked item to its own file.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class Contabilidad

    ''' <summary>
    ''' Cuenta is the counter-account for vencimientos of Clase 3. DigitosSubCuenta is the exact
    ''' length every supplier CodContable must have. The dsBancos parameter is not read in this
    ''' method.
    ''' </summary>
    Public Function ContabilizarPagosFacturasA3(ByVal TablaI As ListView, ByVal Ruta As String, ByVal Cuenta As String, ByVal DigitosSubCuenta As Integer, ByVal dsBancos As DataSet) As String
        Dim IdEmpresaA3 As String
        Dim Clave As String
        Dim rs As Boolean
        Dim Grupo As Integer
        Dim CadenaDatos As String
        Dim ds As New DataSet
        Dim cm As Integer
        Dim Nombre As String
        Dim Fecha As Date
        Dim Concepto As String
        Dim CodigoContable As String
        Dim Proveedor As String
        Dim Factura As String
        Dim Entidad As String
        Dim NEntidad As String
        Dim NProveedor As String
        Dim CIF As String
        Dim Poblacion As String
        Dim Direccion As String
        Dim Provincia As String
        Dim CPostal As String
        Dim FacturaProveedor As String
        Dim Documento As String
        Dim Subcuenta As String
        Dim Total As Double
        Dim VtoAsALes As Integer
        Dim i As Integer

        ModuloComun.ConsultaSQL("Select idEmpresaA3 from ConfigContabilidad", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' The company code is read from the first row of ConfigContabilidad and padded to 5
            ' characters with '0'. It starts every record line; if the table has no rows it stays
            ' unset.
            IdEmpresaA3 = RellenaCar(ExtraeCampo(ds.Tables(0).Rows(0).Item("idEmpresaA3"), "99999", "dd/MM/yy"), 5, "0")
        End If
        cm = 1
        ' False overwrites any existing file. ASCII output is why names and addresses pass through
        ' QuitaAcentos first.
        Dim xw As New IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        Try
        For i = 0 To TablaI.Items.Count - 1
            If TablaI.Items(i).Checked Then
                ' Each checked row adds one '(NFactura AND Numero) OR' term, with single quotes
                ' doubled so the values stay inside the SQL literals. SubItems(4) must hold the
                ' vencimiento number.
                Clave = Clave & " (VencimientosFacturasEntrada.NFactura='" & Replace(TablaI.Items(i).Text, "'", "''") & "' AND VencimientosFacturasEntrada.Numero='" & Replace(TablaI.Items(i).SubItems(4).Text, "'", "''") & "') OR "
                ' The supplier is found through the invoice and Rows(0) is read, so the invoice
                ' must exist in FacturasEntrada with a joined supplier.
                ModuloComun.ConsultaSQL("SELECT Proveedores.* FROM FacturasEntrada INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor WHERE FacturasEntrada.NFactura='" & Replace(TablaI.Items(i).Text, "'", "''") & "'", ds)
                NProveedor = ExtraeCampo(ds.Tables(0).Rows(0).Item("NProveedor"), 0, "dd/MM/yy")
                CodigoContable = ExtraeCampo(ds.Tables(0).Rows(0).Item("CodContable"), "", "dd/MM/yy")
                Nombre = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"))
                CIF = ExtraeCampo(ds.Tables(0).Rows(0).Item("CIF"), "", "dd/MM/yy")
                Poblacion = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy"))
                Direccion = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0).Item("Direccion"), "", "dd/MM/yy"))
                Provincia = QuitaAcentos(ExtraeCampo(ds.Tables(0).Rows(0).Item("provincia"), "", "dd/MM/yy"))
                CPostal = ExtraeCampo(ds.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
                ' A '3' record is written per checked item, so a supplier with two selected
                ' vencimientos gets two identical records. PadRight followed by Mid forces each
                ' text field to its exact width, for example Nombre to 30 characters, cutting
                ' longer values.
                xw.WriteLine("3" & IdEmpresaA3 & _
           Format(CDate(TablaI.Items(i).SubItems(5).Text), "yyyyMMdd") & _
           "C" & _
           RellenaCar2(CodigoContable, 12, "0") & _
           Mid(Nombre.PadRight(30, " "), 1, 30) & _
           "N+0000000000.00" & _
           RellenaCar("", 5, " ") & _
           Cif.PadRight(14, " ") & _
           RellenaCar("", 2, " ") & _
           Mid(QuitaAcentos(Direccion).PadRight(30, " "), 1, 30) & _
           RellenaCar("", 11, " ") & _
           Mid(QuitaAcentos(Poblacion).PadRight(20, " "), 1, 20) & _
           Mid(RellenaCar(QuitaAcentos(CPostal), 5, " "), 1, 5) & _
           Mid(QuitaAcentos(Provincia).PadRight(15, " "), 1, 15) & _
           "011" & _
           RellenaCar("", 75, " ") & _
           "EN")
            End If
        Next
        'Doy formato a las claves
        If Clave = "" Then
            ' This exit still runs the Finally block, so the writer is closed and the file holds
            ' nothing.
            ContabilizarPagosFacturasA3 = "No hay vencimientos seleccionados."
            Exit Function
        End If
        ' Removing the last 3 characters drops the trailing 'OR ', leaving ') '. The whole list is
        ' then wrapped in one pair of parentheses so it combines correctly with '1=1 AND'.
        Clave = Mid(Clave, 1, Clave.Length - 3)
        Clave = " (" & Clave & ") "
        ' The LEFT OUTER JOIN keeps vencimientos with no entity; their Subcuenta and Entidad come
        ' back empty.
        ModuloComun.ConsultaSQL("SELECT VencimientosFacturasEntrada.NFactura, VencimientosFacturasEntrada.Total, FacturasEntrada.NProveedor,FacturasEntrada.FacturaProveedor, VencimientosFacturasEntrada.FechaCobro AS Fecha,Proveedores.Nombre as Proveedor, Proveedores.CodContable,  VencimientosFacturasEntrada.Clase, VencimientosFacturasEntrada.NEntidad, VencimientosFacturasEntrada.Documento, Entidades.Subcuenta,Entidades.Nombre as Entidad FROM VencimientosFacturasEntrada INNER JOIN FacturasEntrada ON VencimientosFacturasEntrada.NFactura = FacturasEntrada.NFactura INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN Entidades ON VencimientosFacturasEntrada.NEntidad = Entidades.Codigo WHERE 1=1 AND " & Clave, ds)
        For Each lineaVto As DataRow In ds.Tables(0).Rows
            Grupo = ExtraeCampo(lineaVto("Clase"), "", "dd/MM/yy")
            Factura = ExtraeCampo(lineaVto("NFactura"), "", "dd/MM/yy")
            FacturaProveedor = ExtraeCampo(lineaVto("FacturaProveedor"), "", "dd/MM/yy")
            NProveedor = ExtraeCampo(lineaVto("NProveedor"), "", "dd/MM/yy")
            Proveedor = QuitaAcentos(ExtraeCampo(lineaVto("Proveedor"), "", "dd/MM/yy"))
            Fecha = ExtraeCampo(lineaVto("Fecha"), "", "dd/MM/yy")
            CodigoContable = ExtraeCampo(lineaVto("CodContable"), "", "dd/MM/yy")
            ' Format rounds to two decimals before storing back into a Double, so 10.456 becomes
            ' 10.46.
            Total = Format(CDbl(ExtraeCampo(lineaVto("Total"), 0, "dd/MM/yy")), "0.00")
            NEntidad = ExtraeCampo(lineaVto("NEntidad"), "", "dd/MM/yy")
            Entidad = QuitaAcentos(ExtraeCampo(lineaVto("Entidad"), "", "dd/MM/yy"))
            Documento = ExtraeCampo(lineaVto("Documento"), "", "dd/MM/yy")
            ' Clase 3 always posts against the Cuenta argument; any other class uses the entity's
            ' own Subcuenta.
            Select Case Grupo
                Case 3
                    Subcuenta = Cuenta
                Case Else
                    Subcuenta = ExtraeCampo(lineaVto("SubCuenta"), "", "dd/MM/yy")
                    ' This fails only when an entity exists but has no Subcuenta. With no entity
                    ' at all, the empty Subcuenta is used as is.
                    If Subcuenta = "" And Entidad <> "" Then
                        ContabilizarPagosFacturasA3 = "Debe introducir la subcuenta para la entidad " & NEntidad
                        xw.Close()
                        Exit Function
                    End If
            End Select
            If CodigoContable = "" Then
                ContabilizarPagosFacturasA3 = "Debe introducir el código contable para el proveedor " & NProveedor
                xw.Close()
                Exit Function
            End If
            ' The length check is exact: with DigitosSubCuenta = 8, a 7-digit code is rejected
            ' like a 9-digit one.
            If Not CodigoContable.Length = DigitosSubCuenta Then
                ContabilizarPagosFacturasA3 = "El número de dígitos para el código contable del proveedor " & NProveedor & " debe ser " & DigitosSubCuenta
                xw.Close()
                Exit Function
            End If

            ' Concepto and CadenaDatos are built from the same text, padded to 25 characters, and
            ' padded again to 30 inside the lines.
            Concepto = RellenaCar2("PAGO FRA. " & FacturaProveedor & " " & Proveedor, 25, " ")
            CadenaDatos = RellenaCar2("PAGO FRA. " & FacturaProveedor & " " & Proveedor, 25, " ")
            ' This is the debit line ('D') on the supplier account. The amount is a sign followed
            ' by the absolute value: Total -125.5 gives '-', and '125.50' padded to 13 with '0'.
            ' The Replace turns a comma decimal separator from the current culture into a dot.
            xw.WriteLine("4" & IdEmpresaA3 & _
            Format(Fecha, "yyyyMMdd") & _
            "0" & _
            RellenaCar2(CodigoContable, 12, "0") & _
            RellenaCar2(Proveedor, 30, " ") & _
            "D" & _
            RellenaCar2(Factura, 10, " ") & _
            "I" & _
           RellenaCar2(CadenaDatos, 30, " ") & _
           IIf(Total < 0, "-", "+") & _
           Replace(RellenaCar(Format(Math.Abs(Total), "##.00"), 13, "0"), ",", ".") & _
           RellenaCar("", 138, " ") & _
           "SEN")
            ' This is the matching credit line ('H') with the same amount on Subcuenta, labelled
            ' 'CAJA', so each vencimiento yields a balanced pair.
            xw.WriteLine("4" & IdEmpresaA3 & _
            Format(Fecha, "yyyyMMdd") & _
            "0" & _
            RellenaCar2(Subcuenta, 12, "0") & _
            RellenaCar2("CAJA", 30, " ") & _
            "H" & _
            RellenaCar2(Factura, 10, " ") & _
            "U" & _
           RellenaCar2(Concepto, 30, " ") & _
           IIf(Total < 0, "-", "+") & _
           Replace(RellenaCar(Format(Math.Abs(Total), "##.00"), 13, "0"), ",", ".") & _
           RellenaCar("", 138, " ") & _
           "SEN")

            cm = cm + 1
        Next
        'Marco los vencimientos como contabilizados
        For i = 0 To TablaI.Items.Count - 1
            ' The checked rows are marked only after every line was written and validated, so a
            ' validation error leaves no vencimiento flagged.
            rs = TablaI.Items(i).Checked
            If rs Then
                Factura = TablaI.Items(i).Text
                VtoAsALes = CInt(TablaI.Items(i).SubItems(4).Text)
                Try
                    ' Each UPDATE runs separately, so a failure part way leaves the earlier
                    ' vencimientos already marked as Contabilizado.
                    ModuloComun.EjecutaSQL("UPDATE VencimientosFacturasEntrada SET Contabilizado=1 WHERE NFactura='" & Replace(Factura, "'", "''") & "' AND Numero='" & VtoAsALes & "'", True, Nothing, Nothing)
                Catch ex As Exception
                    ' The message includes the vencimiento number and the invoice. The file at
                    ' Ruta still holds every line written so far.
                    ContabilizarPagosFacturasA3 = "Error contabilizando el vencimiento " & VtoAsALes & " de la factura '" & Factura & "'." & vbCrLf & ex.Message
                    xw.Close()
                    Exit Function
                End Try
            End If
        Next
        xw.Flush()
        xw.Close()
        ' The empty string signals success to the caller.
        ContabilizarPagosFacturasA3 = ""
        Finally
            ' The Finally block closes the writer on every exit path, including the early Exit
            ' Function returns.
            xw.Close()
        End Try
    End Function

    ''' <summary>
    ''' Writes one supplier line per checked item, looking the supplier up through the item's
    ''' invoice. A supplier with several checked invoices appears once per invoice.
    ''' </summary>
    Public Function GenerarSubcuentas2(ByVal TablaI As ListView, ByVal Ruta As String) As String
        Dim xx As StreamWriter
        Dim ProveedoresDesglose As New DataSet
        Dim rs As Boolean
        Dim CodigoContable As String
        Dim Nombre As String
        Dim CIF As String
        Dim Provincia As String
        Dim Direccion As String
        Dim CPostal As String
        Dim Factura As String
        Dim NProveedor As String
        Dim Poblacion As String
        Dim i As Integer
        ' The file at Ruta is overwritten in ASCII, matching the accent stripping applied to the
        ' text fields.
        xx = New IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        Try

        For i = 0 To TablaI.Items.Count - 1
            rs = TablaI.Items(i).Checked
            If rs Then

                Factura = TablaI.Items(i).Text
                ' Rows(0) is read, so each checked invoice must resolve to a supplier.
                ModuloComun.ConsultaSQL("SELECT Proveedores.* FROM FacturasEntrada INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor WHERE FacturasEntrada.NFactura='" & Replace(Factura, "'", "''") & "'", ProveedoresDesglose)
                NProveedor = ExtraeCampo(ProveedoresDesglose.Tables(0).Rows(0).Item("NProveedor"), 0, "dd/MM/yy")
                CodigoContable = ExtraeCampo(ProveedoresDesglose.Tables(0).Rows(0).Item("CodContable"), "", "dd/MM/yy")
                Nombre = QuitaAcentos(ExtraeCampo(ProveedoresDesglose.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"))
                CIF = ExtraeCampo(ProveedoresDesglose.Tables(0).Rows(0).Item("CIF"), "", "dd/MM/yy")
                Poblacion = QuitaAcentos(ExtraeCampo(ProveedoresDesglose.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy"))
                Direccion = QuitaAcentos(ExtraeCampo(ProveedoresDesglose.Tables(0).Rows(0).Item("Direccion"), "", "dd/MM/yy"))
                Provincia = QuitaAcentos(ExtraeCampo(ProveedoresDesglose.Tables(0).Rows(0).Item("provincia"), "", "dd/MM/yy"))
                CPostal = ExtraeCampo(ProveedoresDesglose.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
                ' Left cuts each text to its field width before RellenaCar2 pads it, giving fixed
                ' columns: code 12, name 40, CIF 15, address 35, town 25, province 20, postcode 5.
                ' The constant 'F     FF ' ends the line.
                xx.WriteLine(RellenaCar2(CodigoContable, 12, " ") & RellenaCar2(Left(Nombre, 40), 40, " ") & RellenaCar2(CIF, 15, " ") & RellenaCar2(Left(Direccion, 35), 35, " ") & RellenaCar2(Left(Poblacion, 25), 25, " ") & RellenaCar2(Left(Provincia, 20), 20, " ") & RellenaCar2(Left(CPostal, 5), 5, " ") & "F     FF ")
            End If
        Next
        xx.Flush()
        xx.Close()
        Finally
            ' The writer is closed whether the loop finishes or a lookup throws.
            xx.Close()
        End Try
    End Function

End Class
