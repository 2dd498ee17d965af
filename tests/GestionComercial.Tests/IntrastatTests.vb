Imports System.IO
Imports GestionComercial

' Intrastat: clsIntrastat builds the declaration lines of the month's invoices to other EU countries (as
' dlgGenerarArchivoIntrastatFacturasEmitidas calls it) and writes the semicolon-separated file.
Public Class IntrastatTests

    Public Sub New()
        BaseDatosPruebas.Preparar()
        DatosFacturasPruebas.Cliente("002201", "Maison Paris", "4300002201", "003")
        DatosFacturasPruebas.Cliente("002202", "Lisboa Lda", "4300002202", "002")
        DatosFacturasPruebas.Articulo(92201, "POL-01", "Polo", "61091000", 0.25D)
        DatosFacturasPruebas.Articulo(92202, "SIN-01", "Sin codigo", "", 0.5D)
        ' February 2031: two invoices to France, one to Portugal, one inside Spain (not declared).
        DatosFacturasPruebas.Factura("Z312201", "002201", "003", New Date(2031, 2, 3), 92201, "POL-01", "61091000", 40, 5D)
        DatosFacturasPruebas.Factura("Z312202", "002201", "003", New Date(2031, 2, 20), 92201, "POL-01", "61091000", 20, 5D)
        DatosFacturasPruebas.Factura("Z312203", "002202", "002", New Date(2031, 2, 21), 92201, "POL-01", "61091000", 8, 2.5D)
        DatosFacturasPruebas.Factura("Z312204", "002201", "001", New Date(2031, 2, 22), 92201, "POL-01", "61091000", 1, 1D)
        ' March 2031: a line whose article has no Intrastat code.
        DatosFacturasPruebas.Factura("Z312205", "002201", "003", New Date(2031, 3, 5), 92202, "SIN-01", "", 2, 3D)
    End Sub

    <Fact>
    Public Sub ElArchivoDelMesAgrupaPorPaisYMercancia()
        Dim Mensaje As String = Nothing
        Dim Tabla = clsIntrastat.GenerarTablaIntrastatFacturacionEmitida("001", "28", 2, 2031, Mensaje)
        Assert.Equal("", Mensaje)
        Assert.Equal(2, Tabla.Rows.Count)
        Dim Ruta = Path.Combine(Path.GetTempPath(), "intrastat_" & Guid.NewGuid().ToString("N") & ".txt")
        Assert.True(clsIntrastat.GenerarArchivoIntrastat(Ruta, Tabla, Mensaje))
        Dim Lineas = File.ReadAllLines(Ruta, System.Text.Encoding.Default)
        Assert.Equal(2, Lineas.Length)
        Dim N = Function(d As Decimal, f As String) d.ToString(f)
        ' France: 60 units of 0.25 kg, 300.00 invoiced; Portugal: 8 units, 20.00.
        Assert.Contains("FR;28;EXW;11;3;;61091000;;1;" & N(15D, "0.000") & ";" & N(60D, "0.000") & ";" & N(300D, "0.00") & ";", Lineas)
        Assert.Contains("PT;28;EXW;11;3;;61091000;;1;" & N(2D, "0.000") & ";" & N(8D, "0.000") & ";" & N(20D, "0.00") & ";", Lineas)
        For Each l In Lineas
            Assert.Equal(12, l.Split(";"c).Length - 1)
        Next
    End Sub

    <Fact>
    Public Sub UnArticuloSinCodigoIntrastatSeSenala()
        Dim Mensaje As String = Nothing
        Dim Tabla = clsIntrastat.GenerarTablaIntrastatFacturacionEmitida("001", "28", 3, 2031, Mensaje)
        Assert.Null(Tabla)
        Assert.Contains("Referencia: SIN-01 Factura: Z312205", Mensaje)
    End Sub

    ''' <summary>A line of a size and colour whose unit weight was never given is pointed out like an article
    ''' without weight, instead of going into the file without its mass.</summary>
    <Fact>
    Public Sub UnaLineaSinPesoUnitarioSeSenala()
        DatosFacturasPruebas.Factura("Z312241", "002201", "003", New Date(2031, 5, 6), 92201, "POL-01", "61091000", 10, 5D, "XL", "ROJO")
        Dim Mensaje As String = Nothing
        Dim Tabla = clsIntrastat.GenerarTablaIntrastatFacturacionEmitida("001", "28", 5, 2031, Mensaje)
        Assert.Null(Tabla)
        Assert.Contains("Artículos sin peso indicado: POL-01", Mensaje)
    End Sub

    ''' <summary>dlgModosTransporteIntrastat lets the code of a mode be changed: a code another mode has is refused,
    ''' and both modes stay as they were.</summary>
    <Fact>
    Public Sub UnModoDeTransporteNoTomaElCodigoDeOtro()
        Try
            For Each Codigo In {"X", "Y"}
                Dim Nuevo As New clsModoTransporteIntrastat With {.NModoTransporte = Codigo, .Nombre = "Prueba " & Codigo}
                Assert.True(Nuevo.Guardar())
            Next
            Dim Modo As New clsModoTransporteIntrastat("Y")
            Modo.NModoTransporte = "X"
            Modo.Nombre = "Prueba Y cambiada"
            Assert.False(Modo.Guardar())
            Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM ModosTransporteIntrastat WHERE NModoTransporte='X'")))
            Assert.Equal("Prueba Y", CStr(Valor("SELECT Nombre FROM ModosTransporteIntrastat WHERE NModoTransporte='Y'")))
        Finally
            clsModoTransporteIntrastat.Eliminar("X")
            clsModoTransporteIntrastat.Eliminar("Y")
        End Try
    End Sub

    ''' <summary>dlgIncotermIntrastat saves as default a term that was deleted meanwhile: the save is refused, and the
    ''' term that was the default stays so.</summary>
    <Fact>
    Public Sub UnIncotermBorradoNoSeGuardaNiQuitaElPorDefecto()
        Try
            Assert.True(New clsIncotermIntrastat With {.NIncoterm = "ZZA", .Nombre = "PRUEBA ZZA", .Defecto = True}.Guardar())
            Assert.True(New clsIncotermIntrastat With {.NIncoterm = "ZZB", .Nombre = "PRUEBA ZZB"}.Guardar())
            Dim Incoterm As New clsIncotermIntrastat("ZZB")
            clsIncotermIntrastat.Eliminar("ZZB")
            Incoterm.Defecto = True
            Assert.False(Incoterm.Guardar())
            Assert.Equal("ZZA", clsIncotermIntrastat.NIncotermDefecto())
        Finally
            clsIncotermIntrastat.Eliminar("ZZA")
            clsIncotermIntrastat.Eliminar("ZZB")
        End Try
    End Sub

    <Fact>
    Public Sub UnMesSinFacturasDaUnArchivoVacio()
        Dim Mensaje As String = Nothing
        Dim Tabla = clsIntrastat.GenerarTablaIntrastatFacturacionEmitida("001", "28", 4, 2031, Mensaje)
        Assert.Equal("", Mensaje)
        Assert.Equal(0, Tabla.Rows.Count)
        Dim Ruta = Path.Combine(Path.GetTempPath(), "intrastat_" & Guid.NewGuid().ToString("N") & ".txt")
        Assert.True(clsIntrastat.GenerarArchivoIntrastat(Ruta, Tabla, Mensaje))
        Assert.Equal(0, New FileInfo(Ruta).Length)
    End Sub
End Class
