Imports GestionComercial

''' <summary>
''' Customers and document lines for the sales tests (quotes, orders, delivery notes, invoices): the customer is a plain INSERT into Clientes, the
''' articles come from DatosAlmacenPruebas.NuevoArticulo; a document line is a row of the program's typed table with
''' every column set (empty text, 0, False) before the test fills what it needs.
''' </summary>
Public Module DatosVentasPruebas
    ''' <summary>NIVA 9: 21% VAT without the equivalence surcharge (the seeded NIVA 05 is the one with the 5.2% surcharge).</summary>
    Public Const IvaSinRecargo As String = "9"

    Public Sub Preparar()
        DatosAlmacenPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM TiposIva WHERE NIVA='" & IvaSinRecargo & "'")
        ModuloComun.EjecutaSQL("INSERT INTO TiposIva (NIVA,Nombre,Valor,ValorRecargo,Predefinido) VALUES ('" & IvaSinRecargo & "','IVA 21% SIN RE',21,0,0)")
    End Sub

    Public Sub NuevoCliente(ByVal NCliente As String, Optional ByVal CPago As String = "002", Optional ByVal RiesgoMaximo As Decimal = 0,
                            Optional ByVal DiaPago1 As Integer = 0, Optional ByVal DiaPago2 As Integer = 0, Optional ByVal MesNoPago As Integer = 0)
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='" & NCliente & "'")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente,Nombre,NIF,CPago,FPago,NIVA,RiesgoMaximo,DiaPago1,DiaPago2,MesNoPago,Direccion,CPostal,NPais,NProvincia,NPoblacion) " &
                                               "VALUES (@N,@Nombre,'B11111111',@CPago,'1','01',@Riesgo,@D1,@D2,@Mes,'C/ Mayor 1','28001','001','28','00028')", False,
                                               {New SqlClient.SqlParameter("@N", NCliente), New SqlClient.SqlParameter("@Nombre", "Cliente " & NCliente),
                                                New SqlClient.SqlParameter("@CPago", CPago), New SqlClient.SqlParameter("@Riesgo", RiesgoMaximo),
                                                New SqlClient.SqlParameter("@D1", DiaPago1), New SqlClient.SqlParameter("@D2", DiaPago2),
                                                New SqlClient.SqlParameter("@Mes", MesNoPago)}))
    End Sub

    ''' <summary>A new row of a typed table with every column given a value (so the typed getters never meet a null).</summary>
    Public Function FilaVacia(Of T As DataRow)(ByVal Tabla As DataTable) As T
        Dim Fila As DataRow = Tabla.NewRow()
        For Each Columna As DataColumn In Tabla.Columns
            If Columna.AutoIncrement OrElse Columna.ReadOnly Then Continue For
            Select Case Type.GetTypeCode(Columna.DataType)
                Case TypeCode.String : Fila(Columna) = ""
                Case TypeCode.Boolean : Fila(Columna) = False
                Case TypeCode.DateTime : Fila(Columna) = Now.Date
                Case TypeCode.Object
                Case Else : Fila(Columna) = Convert.ChangeType(0, Columna.DataType)
            End Select
        Next
        Return CType(Fila, T)
    End Function

    ''' <summary>A quote line: article NArticulo, Cantidad at Precio with the two discounts, VAT type NIVA.</summary>
    Public Sub LineaPresupuesto(ByVal Presupuesto As clsPresupuesto, ByVal NArticulo As Integer, ByVal Cantidad As Decimal, ByVal Precio As Decimal,
                                Optional ByVal Dto As Decimal = 0, Optional ByVal Dto2 As Decimal = 0, Optional ByVal NIVA As String = IvaSinRecargo)
        Dim Fila = FilaVacia(Of dsAplicacion.DetallePresupuestoRow)(Presupuesto.dtDetallePresupuesto)
        Fila.NConcepto = Presupuesto.dtDetallePresupuesto.Rows.Count + 1
        Fila.NArticulo = NArticulo
        Fila.Referencia = "REF" & NArticulo
        Fila.Concepto = "Artículo " & NArticulo
        Fila.Talla = "NINGUNA"
        Fila.Color = "NINGUNO"
        Fila.NMedida = "Uni"
        Fila.CantidadMedida = 1
        Fila.Cantidad = Cantidad
        Fila.Precio = Precio
        Fila.Dto = Dto
        Fila.Dto2 = Dto2
        Fila.NTipoIva = NIVA
        Presupuesto.dtDetallePresupuesto.Rows.Add(Fila)
    End Sub

    ''' <summary>A quote of the customer as dlgPresupuesto fills one: valued, payment method of the customer, VAT 21%.</summary>
    Public Function NuevoPresupuesto(ByVal NCliente As String, Optional ByVal CPago As String = "002") As clsPresupuesto
        Dim Presupuesto As New clsPresupuesto
        Presupuesto.NCliente = NCliente
        Presupuesto.NombreCliente = "Cliente " & NCliente
        Presupuesto.Valorado = True
        Presupuesto.Descuento = True
        Presupuesto.Descuento2 = True
        Presupuesto.TipoFormaPago = clsPresupuesto.TiposFormasPago.FormaPago
        Presupuesto.NFormaPago = CPago
        Presupuesto.NTipoIva = IvaSinRecargo
        Presupuesto.NombreTipoIva = "IVA 21% SIN RE"
        Presupuesto.Estado = "PENDIENTE"
        Return Presupuesto
    End Function

End Module

' Quotes: a quote saved through clsPresupuesto (lines, discounts, VAT, totals, due dates), read back, printed
' through the report stand-in, and the rules its totals rest on.
Public Class PresupuestosTests

    Public Sub New()
        DatosVentasPruebas.Preparar()
        NuevoCliente("C800")
        NuevoArticulo(8801)
        NuevoArticulo(8802)
    End Sub

    <Fact>
    Public Sub UnPresupuestoSeGuardaConSusLineasTotalesYVencimientosYSeImprime()
        Dim Presupuesto = NuevoPresupuesto("C800")
        LineaPresupuesto(Presupuesto, 8801, 10, 12.5D, 10)     ' 125.00 - 10% = 112.50
        LineaPresupuesto(Presupuesto, 8802, 4, 25D)            ' 100.00
        Dim Mensaje As String = ""
        Assert.True(Presupuesto.Guardar(Mensaje), Mensaje)

        Dim Leido As New clsPresupuesto(Presupuesto.NPresupuesto)
        Assert.Equal("C800", Leido.NCliente)
        Assert.Equal(2, Leido.dtDetallePresupuesto.Rows.Count)
        Assert.Equal(212.5D, Leido.BaseImponible)
        Assert.Equal(44.63D, Leido.ImporteIva)           ' 21% of 212.50 = 44.625
        Assert.Equal(257.13D, Leido.Total)
        Assert.Equal(257.13D, CDec(Valor("SELECT Total FROM Presupuestos WHERE NPresupuesto='" & Presupuesto.NPresupuesto & "'")))
        ' Payment method 2: transfer at 30 days, one due date for the whole total.
        Assert.Equal(1, Leido.dtVencimientos.Rows.Count)
        Assert.Equal(257.13D, CDec(Leido.dtVencimientos(0).Total))

        Dim Antes = Impresiones()
        clsPresupuesto.Imprimir(Presupuesto.NPresupuesto, True, "")
        Dim Nuevas = Impresiones().Except(Antes).ToList()
        Assert.Single(Nuevas)
        Dim Texto = IO.File.ReadAllText(Nuevas(0))
        Assert.Contains(Presupuesto.NPresupuesto, Texto)
        Assert.Contains("257", Texto)
    End Sub

    <Fact>
    Public Sub LosDosDescuentosSeSumanOSeAplicanEnCascada()
        Dim Presupuesto = NuevoPresupuesto("C800")
        LineaPresupuesto(Presupuesto, 8801, 2, 50D, 10, 10)
        Dim Fila = Presupuesto.dtDetallePresupuesto(0)
        clsPresupuesto.CalcularImporteFila(Fila, True, True, True, clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos, True, 1)
        Assert.Equal(80D, Fila.Importe)                      ' 100 - 20%
        Assert.Equal(90D, Fila.ImporteConDto1)
        clsPresupuesto.CalcularImporteFila(Fila, True, True, True, clsDatosArticulo.TiposCalculoDescuentoComercial.DescuentosEnCascada, True, 1)
        Assert.Equal(81D, Fila.Importe)                      ' 100 - 10% = 90, - 10% = 81
        ' With the second discount switched off on the document only the first one counts.
        clsPresupuesto.CalcularImporteFila(Fila, True, True, False, clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos, True, 1)
        Assert.Equal(90D, Fila.Importe)
    End Sub

    <Fact>
    Public Sub ElProntoPagoElRecargoDeEquivalenciaYLaRetencionEntranEnElTotal()
        Dim Presupuesto = NuevoPresupuesto("C800")
        Presupuesto.NTipoIva = "05"                          ' seeded IVA 21% + R.E. (5.2% surcharge)
        Presupuesto.NTipoRetencion = "02"
        Presupuesto.NombreTipoRetencion = "IRPF 15%"
        Presupuesto.DescuentoProntoPago = 2
        LineaPresupuesto(Presupuesto, 8801, 10, 10D, NIVA:="05")
        LineaPresupuesto(Presupuesto, 8802, 1, 50D, NIVA:=IvaSinRecargo)
        Presupuesto.CalcularImportes()
        Assert.Equal(150D, Presupuesto.Importe)
        Assert.Equal(3D, Presupuesto.ImporteDescuentoProntoPago)
        Assert.Equal(147D, Presupuesto.BaseImponible)
        ' Bases after prompt payment: 98 at 21% + 5.2%, 49 at 21%.
        Assert.Equal(2, Presupuesto.dtIva.Rows.Count)
        Assert.Equal(20.58D + 10.29D, Presupuesto.ImporteIva)
        Assert.Equal(5.1D, Presupuesto.ImporteRecargo)       ' 5.2% of 98 = 5.096
        Assert.Equal(22.05D, Presupuesto.ImporteRetencion)   ' 15% of 147
        Assert.Equal(147D + 30.87D + 5.1D - 22.05D, Presupuesto.Total)
    End Sub

    ''' <summary>A quote whose second line takes back the first (3 x 20 and -3 x 20) and a third of 2 x 10: the VAT base is the
    ''' 20 left (the second line was left out of the base once the running amount came back to 0, giving 80).</summary>
    <Fact>
    Public Sub UnaLineaQueAnulaOtraEntraEnLaBaseDelIva()
        Dim Presupuesto = NuevoPresupuesto("C800")
        LineaPresupuesto(Presupuesto, 8801, 3, 20D)
        LineaPresupuesto(Presupuesto, 8801, -3, 20D)
        LineaPresupuesto(Presupuesto, 8802, 2, 10D)
        Presupuesto.CalcularImportes()
        Assert.Equal(20D, Presupuesto.BaseImponible)
        Assert.Equal(20D, Presupuesto.dtIva(0).BaseImponible)
        Assert.Equal(4.2D, Presupuesto.ImporteIva)
        Assert.Equal(24.2D, Presupuesto.Total)
    End Sub

    ''' <summary>A quote archived in frmControlPresupuestos, read and saved again as dlgPresupuesto saves it, stays archived (it
    ''' was written back as not archived).</summary>
    <Fact>
    Public Sub UnPresupuestoArchivadoSigueArchivadoAlGuardarlo()
        Dim Presupuesto = NuevoPresupuesto("C800")
        LineaPresupuesto(Presupuesto, 8801, 1, 10D)
        Dim Mensaje As String = ""
        Assert.True(Presupuesto.Guardar(Mensaje), Mensaje)
        ModuloComun.EjecutaSQL("UPDATE Presupuestos SET Archivado=1 WHERE NPresupuesto='" & Presupuesto.NPresupuesto & "'")
        Dim Leido As New clsPresupuesto(Presupuesto.NPresupuesto)
        Assert.True(Leido.Guardar(Mensaje), Mensaje)
        Assert.True(CBool(Valor("SELECT Archivado FROM Presupuestos WHERE NPresupuesto='" & Presupuesto.NPresupuesto & "'")))
    End Sub

    <Fact>
    Public Sub SinClienteOSinFormaDePagoNoSeGuarda()
        Dim Presupuesto = NuevoPresupuesto("C800")
        LineaPresupuesto(Presupuesto, 8801, 1, 10D)
        Presupuesto.NombreCliente = ""
        Dim Mensaje As String = ""
        Assert.False(Presupuesto.Guardar(Mensaje))
        Assert.Equal("El nombre del cliente no ha sido especificado.", Mensaje)

        Presupuesto.NombreCliente = "Cliente C800"
        Presupuesto.NFormaPago = ""
        Assert.False(Presupuesto.Guardar(Mensaje))
        Assert.Equal("Debe introducir la forma de pago del presupuesto", Mensaje)
        Assert.Null(Valor("SELECT NPresupuesto FROM Presupuestos WHERE NPresupuesto='" & Presupuesto.NPresupuesto & "'"))
    End Sub

    <Fact>
    Public Sub LosPresupuestosSeNumeranPorSerieYAnio()
        Dim Anio = Now.ToString("yy")
        Dim Primero = NuevoPresupuesto("C800")
        LineaPresupuesto(Primero, 8801, 1, 10D)
        Dim Mensaje As String = ""
        Assert.True(Primero.Guardar(Mensaje), Mensaje)
        Assert.StartsWith("A" & Anio, Primero.NPresupuesto)
        Dim Segundo = NuevoPresupuesto("C800")
        LineaPresupuesto(Segundo, 8802, 1, 10D)
        Assert.True(Segundo.Guardar(Mensaje), Mensaje)
        Assert.Equal(CInt(Primero.NPresupuesto.Substring(3)) + 1, CInt(Segundo.NPresupuesto.Substring(3)))
        Assert.Equal(clsPresupuesto.AsignarCodigo("A", Now), "A" & Anio & (CInt(Segundo.NPresupuesto.Substring(3)) + 1).ToString("00000"))
    End Sub

    ''' <summary>frmControlPresupuestos' operator search button lists the operators: the administrator chosen fills the operator
    ''' filter with his name (the button listed the quotes).</summary>
    <Fact>
    Public Sub ElBuscadorDeOperariosDeLosPresupuestosDaElNombreDelOperario()
        EnVentanaPrincipal(Sub(Ventana)
                               Llamar(Ventana, "AbrirVentana", "frmControlPresupuestos", False, "")
                               Dim f = Ventana.MdiChildren.OfType(Of frmControlPresupuestos)().Single()
                               ElegirEnElBuscador("admin", Sub() Miembro(Of Windows.Forms.Button)(f, "btnBuscarOperario").PerformClick())
                               Assert.Equal("admin", Miembro(Of Windows.Forms.TextBox)(f, "txtOperario").Text)
                           End Sub)
    End Sub

    Public Shared Function Impresiones() As List(Of String)
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "GestionComercial-impresiones")
        If Not IO.Directory.Exists(Carpeta) Then Return New List(Of String)
        Return IO.Directory.GetFiles(Carpeta).ToList()
    End Function
End Class
