Imports System.Data.SqlClient
Imports GestionComercial

''' <summary>
''' Customers, articles and issued invoices written with plain INSERTs for the accounting, EDI, Intrastat and listing
''' tests (accounting, EDI, Intrastat, listings). Each test uses its own invoice numbers, so the tests can share the one company database.
''' A class, not a module, so its names don't mix with other tests' helpers.
''' </summary>
Public NotInheritable Class DatosFacturasPruebas

    Private Shared Sub Ejecutar(ByVal SQL As String, ByVal ParamArray Valores() As Object)
        Dim Parametros As New List(Of SqlParameter)
        For i As Integer = 0 To Valores.Length - 1
            Parametros.Add(New SqlParameter("@p" & i, If(Valores(i), DBNull.Value)))
        Next
        Assert.Equal(1, ModuloComun.EjecutaSQL(SQL, False, Parametros.ToArray()))
    End Sub

    Public Shared Sub Cliente(ByVal NCliente As String, ByVal Nombre As String, ByVal CodContable As String, ByVal NPais As String, Optional ByVal GLN As String = "")
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='" & NCliente & "'")
        Ejecutar("INSERT INTO Clientes (NCliente, Nombre, NIF, CodContable, NPais, GLN_EDI, Direccion, CPostal, NIVA) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, '01')",
                 NCliente, Nombre, "B1234567" & Right(NCliente, 1), If(CodContable = "", Nothing, CodContable), NPais, GLN, "C/ Mayor 1", "28001")
    End Sub

    Public Shared Sub Articulo(ByVal NArticulo As Integer, ByVal Referencia As String, ByVal Nombre As String, ByVal CodigoIntrastat As String, ByVal PesoUnidad As Decimal)
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=" & NArticulo)
        ModuloComun.EjecutaSQL("DELETE FROM MedidasArticulos WHERE NArticulo='" & NArticulo & "'")
        Ejecutar("INSERT INTO Articulos (NArticulo, Referencia, Nombre, CodigoIntrastat, IncluirEnIntrastat, NIVA) VALUES (@p0, @p1, @p2, @p3, 1, '01')",
                 NArticulo, Referencia, Nombre, CodigoIntrastat)
        Ejecutar("INSERT INTO MedidasArticulos (NArticulo, Talla, Color, NMedida, Cantidad, Peso) VALUES (@p0, '', '', 'UD', 1, @p1)",
                 CStr(NArticulo), PesoUnidad)
    End Sub

    ''' <summary>An invoice of one article line at 21% VAT (NIVA 01): base = Cantidad * Precio. The tests' invoices are of a
    ''' series of their own (Z), so they don't move the numbering of series A that other tests' invoices take. The line's
    ''' size and colour are empty unless given.</summary>
    Public Shared Sub Factura(ByVal NFactura As String, ByVal NCliente As String, ByVal NPais As String, ByVal Fecha As Date,
                       ByVal NArticulo As Integer, ByVal Referencia As String, ByVal CodigoIntrastat As String,
                       ByVal Cantidad As Decimal, ByVal Precio As Decimal, Optional ByVal Talla As String = "", Optional ByVal Color As String = "")
        For Each Tabla In {"Facturas", "DetalleFactura", "IvaFactura", "VencimientosFacturas"}
            ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NFactura='" & NFactura & "'")
        Next
        Dim Series As New DataTable
        ModuloComun.ConsultaSQL("SELECT Serie FROM SeriesFacturas WHERE Serie='" & Left(NFactura, 1) & "'", Series, -1)
        If Series.Rows.Count = 0 Then Ejecutar("INSERT INTO SeriesFacturas (Serie) VALUES (@p0)", Left(NFactura, 1))
        Dim Base As Decimal = Cantidad * Precio
        Dim Cuota As Decimal = Math.Round(Base * 21D / 100D, 2)
        Ejecutar("INSERT INTO Facturas (NFactura, NCliente, Fecha, Importe, BaseImponible, ImporteIVA, ImporteRecargo, ImporteRetencion, Total, DtoPPago, Descuento2, Portes, " &
                 "TipoIVA, Contabilizada, NPaisCliente, IncluirEnIntrastat, NIncotermIntrastat, NNaturalezaTransaccionIntrastat, NModoTransporteIntrastat, NPuertoIntrastat, NRegimenEstadisticoIntrastat, Cliente) " &
                 "VALUES (@p0, @p1, @p2, @p3, @p3, @p4, 0, 0, @p5, 0, 0, 0, '01', 0, @p6, 1, 'EXW', '11', '3', '', '1', @p7)",
                 NFactura, NCliente, Fecha, Base, Cuota, Base + Cuota, NPais, "Cliente " & NCliente)
        Ejecutar("INSERT INTO DetalleFactura (NFactura, NConcepto, NArticulo, Referencia, Concepto, Talla, Color, Cantidad, CantidadMedida, NMedida, Precio, Importe, Dto, Dto2, TipoIva, CodigoIntrastat, CodBarras) " &
                 "VALUES (@p0, '1', @p1, @p2, @p3, @p9, @p10, @p4, 1, 'UD', @p5, @p6, 0, 0, '01', @p7, @p8)",
                 NFactura, CStr(NArticulo), Referencia, "Articulo " & Referencia, Cantidad, Precio, Base, CodigoIntrastat, "8412345678905", Talla, Color)
        Ejecutar("INSERT INTO IvaFactura (NFactura, TipoIva, BaseImponible, CuotaIva, CuotaRecargo, Total) VALUES (@p0, '01', @p1, @p2, 0, @p3)",
                 NFactura, Base, Cuota, Base + Cuota)
        Ejecutar("INSERT INTO VencimientosFacturas (NFactura, Numero, Fecha, Total, Cobrado) VALUES (@p0, 1, @p1, @p2, 0)",
                 NFactura, Fecha.AddDays(30), Base + Cuota)
    End Sub
End Class
