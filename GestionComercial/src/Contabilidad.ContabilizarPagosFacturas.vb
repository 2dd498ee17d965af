' Exports the selected payments of incoming-invoice due dates as accounting entries to a
' fixed-width text file, then marks those due dates as posted. The checked ListView rows pick the
' due dates, and one query fetches each one with its supplier and entity data. Every due date then
' passes account checks and becomes two mirrored lines sharing one entry number. Only after the
' whole file is written are the rows updated. The method returns an empty string on success, or a
' Spanish message on the first failure.
Partial Public Class Contabilidad
#Region "Contabilzacion Vencimientos"
    ''' <summary>
    ''' Each checked item's Text is an invoice number and SubItems(4) is the due-date number. Cuenta
    ''' is the subaccount used for Clase 3, and DigitosSubCuenta is the required length of a
    ''' supplier's accounting code.
    ''' </summary>
    Public Function ContabilizarPagosFacturas(ByVal TablaI As ListView, ByVal Ruta As String, ByVal Cuenta As String, ByVal DigitosSubCuenta As Integer, ByVal dsBancos As DataSet) As String
        Dim Cadena As String
        Dim dr As DataRow
        Dim dsAux As New DataSet
        Dim SubCuenta As String
        Dim Entidad As String
        Dim Cliente As String
        Dim Fecha As Date
        Dim i As Integer
        ' Entry number, shared by both lines of a payment and advanced once per query row, so it
        ' runs 1, 2, 3… in query order.
        Dim Asiento As Integer = 1
        Dim Efecto As Boolean
        Dim Factura As String
        Dim Documento As String
        Dim ProveedorF As String
        Dim ProveedorC As String
        Dim CodContable As String
        Dim ConceptoG As String
        Dim ConceptoC As String
        ' The file is opened for overwrite before any check runs. An empty selection or a failed
        ' validation therefore still leaves the earlier content replaced.
        Dim Fichero As New IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        Try
        Dim Clase As Integer
        Dim NumEfectos As Integer
        Dim Total As Double
        Dim Mensaje As String

        ' Builds one "(NFactura AND Numero) OR " term per checked item, doubling single quotes in
        ' both values.
        For i = 0 To TablaI.Items.Count - 1
            If TablaI.Items(i).Checked = True Then
                Cadena &= " (VencimientosFacturasEntrada.NFactura='" & Replace(TablaI.Items(i).Text, "'", "''") & "' AND VencimientosFacturasEntrada.Numero='" & Replace(TablaI.Items(i).SubItems(4).Text, "'", "''") & "') OR "
            End If
        Next

        ' Drops the trailing "OR ".
        If Cadena = "" Then Return "No hay vencimientos seleccionados."
        Cadena = Mid(Cadena, 1, Cadena.Length - 3)
        ' The parentheses keep the OR chain grouped behind the "1=1 AND" prefix of the WHERE
        ' clause.
        Cadena = " (" & Cadena & ") "
        ' The LEFT OUTER JOIN keeps due dates that have no matching entity; for those rows,
        ' SubCuenta and Entidad come back null.
        ConsultaSQL("SELECT VencimientosFacturasEntrada.NFactura, VencimientosFacturasEntrada.Total, FacturasEntrada.NProveedor,FacturasEntrada.FacturaProveedor, VencimientosFacturasEntrada.FechaCobro AS Fecha,Proveedores.Nombre as Proveedor, Proveedores.CodContable,  VencimientosFacturasEntrada.Clase, VencimientosFacturasEntrada.NEntidad, VencimientosFacturasEntrada.Documento, Entidades.Subcuenta,Entidades.Nombre as Entidad " & _
        "FROM VencimientosFacturasEntrada INNER JOIN FacturasEntrada ON VencimientosFacturasEntrada.NFactura = FacturasEntrada.NFactura INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN Entidades ON VencimientosFacturasEntrada.NEntidad = Entidades.Codigo " & _
        "WHERE 1=1 AND " & Cadena, dsAux)
        For Each dr In dsAux.Tables(0).Rows
            Clase = ExtraeCampo(dr("Clase"), "", "dd/MM/yy")
            Factura = ExtraeCampo(dr("NFactura"), "", "dd/MM/yy")
            ProveedorF = ExtraeCampo(dr("FacturaProveedor"), "", "dd/MM/yy")
            ProveedorC = ExtraeCampo(dr("NProveedor"), "", "dd/MM/yy")
            Cliente = QuitaAcentos(ExtraeCampo(dr("Proveedor"), "", "dd/MM/yy"))
            Fecha = ExtraeCampo(dr("Fecha"), "", "dd/MM/yy")
            CodContable = ExtraeCampo(dr("CodContable"), "", "dd/MM/yy")
            ' Rounds the amount to two decimals through a string. For example, 1234.567 becomes
            ' "1234.57", which becomes 1234.57.
            Total = CDbl(Format(CDbl(ExtraeCampo(dr("Total"), 0, "dd/MM/yy")), "0.00"))
            Documento = ExtraeCampo(dr("NEntidad"), "", "dd/MM/yy")
            Entidad = QuitaAcentos(ExtraeCampo(dr("Entidad"), "", "dd/MM/yy"))
            Dim Extra As String = ExtraeCampo(dr("Documento"), "", "dd/MM/yy")
            ' Clase 3 always posts against the caller's Cuenta. Any other class uses the entity's
            ' subcuenta, which may stay empty when the row has no entity name either.
            Select Case Clase
                Case 3
                    SubCuenta = Cuenta
                Case Else
                    SubCuenta = ExtraeCampo(dr("SubCuenta"), "", "dd/MM/yy")
                    If SubCuenta = "" And Entidad <> "" Then
                        Mensaje = "Debe introducir la subcuenta para la entidad " & Documento
                        Fichero.Close()
                        Return Mensaje
                    End If
            End Select
            If CodContable = "" Then
                Mensaje = "Debe introducir el código contable para el proveedor " & ProveedorC
                Fichero.Close()
                Return Mensaje
            End If
            ' For example, with DigitosSubCuenta = 10, the code "4000001" has 7 characters and
            ' stops the export.
            If CodContable.Length <> DigitosSubCuenta Then
                Mensaje = "El número de dígitos para el código contable del proveedor " & ProveedorC & " debe ser " & DigitosSubCuenta
                Fichero.Close()
                Return Mensaje
            End If
            ' Both concepts hold the same text: the supplier's invoice number and the
            ' accent-stripped supplier name, padded to 25 characters.
            ConceptoC = RellenaCar2("PAGO FRA. " & ProveedorF & " " & Cliente, 25, " ")
            ConceptoG = RellenaCar2("PAGO FRA. " & ProveedorF & " " & Cliente, 25, " ")
            ' First line of the pair: CodContable then SubCuenta. The amount, with any decimal
            ' comma turned into a point, goes in the first of the two amount columns.
            Fichero.WriteLine(RellenaCar(CStr(Asiento), 6, " ") & _
                              Format(Fecha, "yyyyMMdd") & RellenaCar2(CodContable, 12, " ") & _
                              RellenaCar2(SubCuenta, 12, " ") & _
                              RellenaCar("", 16, " ") & RellenaCar2(ConceptoG, 25, " ") & _
                              "            0.00                    0.00 0.00 0.00" & _
                              RellenaCar(Factura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & _
                              "      00     0        0.000000            0.00            0.00                       0.002" & _
            RellenaCar(Replace(Format(Total, "0.00"), ",", "."), 16, " ") & "            0.00            0.00F                  0            0.00            0.00F                0            0.00            0.00F        EF     0")

            ' Mirror line: the accounts are swapped and the amount moves one column right, after a
            ' fixed "0.00".
            Fichero.WriteLine(RellenaCar(CStr(Asiento), 6, " ") & _
                              Format(Fecha, "yyyyMMdd") & _
                              RellenaCar2(SubCuenta, 12, " ") & _
                              RellenaCar2(CodContable, 12, " ") & _
                              RellenaCar("", 16, " ") & RellenaCar2(ConceptoC, 25, " ") & _
                              "            0.00                    0.00 0.00 0.00" & _
                              RellenaCar(Factura, 10, " ") & RellenaCar("", 3, " ") & RellenaCar("", 6, " ") & _
                              "      00     0        0.000000            0.00            0.00                       0.002" & _
                              "            0.00" & _
            RellenaCar(Replace(Format(Total, "0.00"), ",", "."), 16, " ") & "            0.00F                  0            0.00            0.00F                0            0.00            0.00F        EF     0")

            Asiento += 1
        Next


        ' Updates start only after every row has been written, so any earlier validation return
        ' leaves all due dates unposted.
        For i = 0 To TablaI.Items.Count - 1
            Efecto = TablaI.Items(i).Checked
            If Efecto = True Then
                Factura = TablaI.Items(i).Text
                ' Implicit conversion of the due-date text to Integer; non-numeric text throws
                ' outside the inner Try, and the exception reaches the caller.
                NumEfectos = TablaI.Items(i).SubItems(4).Text
                Try
                    EjecutaSQL("UPDATE VencimientosFacturasEntrada SET Contabilizado=1 WHERE NFactura='" & Replace(Factura, "'", "''") & "' AND Numero='" & NumEfectos & "'", True, Nothing, Nothing)
                Catch ex As Exception
                    ' Rows updated before the failing one stay marked as posted, while the caller
                    ' receives this message.
                    Mensaje = "Error contabilizando el vencimiento " & NumEfectos & " de la factura '" & Factura & "'." & vbCrLf & ex.Message
                    Fichero.Close()
                    Return Mensaje
                End Try
            End If
        Next

        Fichero.Flush()
        Fichero.Close()

        ' The empty string is the success signal; every failure path returns non-empty text
        ' instead.
        Mensaje = ""

        Return Mensaje
        Finally
            Fichero.Close()
        End Try
    End Function
#End Region

End Class
