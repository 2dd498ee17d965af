Imports GestionComercial

' Invoices and collections: the delivery note invoiced as frmAlbaranes / frmDetalleFactura do it
' (clsFacturaSalida built from the delivery notes' table), its series number, its due dates by payment method, printed.
Public Class FacturasTests

    Public Sub New()
        DatosVentasPruebas.Preparar()
        NuevoCliente("C110", "003")
        NuevoArticulo(9201)
        NuevoArticulo(9202)
    End Sub

    Public Shared Function FacturaDesdeAlbaran(ByVal NAlbaran As String) As clsFacturaSalida
        Dim Albaranes As New dsAplicacion.AlbaranesDataTable
        Albaranes.AddAlbaranesRow(NAlbaran)
        Dim Factura As New clsFacturaSalida(Albaranes)
        Dim Mensaje As String = ""
        Assert.True(Factura.Guardar(Mensaje), Mensaje)
        Return Factura
    End Function

    <Fact>
    Public Sub UnPresupuestoLlegaAFacturaConSusVencimientosYSeImprime()
        AlbaranesTests.Existencias(9201, 10)
        AlbaranesTests.Existencias(9202, 10)
        Dim Presupuesto = NuevoPresupuesto("C110", "003")    ' payment method 003: receipts at 30 and 60 days
        LineaPresupuesto(Presupuesto, 9201, 10, 12.5D, 10)
        LineaPresupuesto(Presupuesto, 9202, 4, 25D)
        Dim Mensaje As String = ""
        Assert.True(Presupuesto.Guardar(Mensaje), Mensaje)
        Dim Presupuestos As New dsAplicacion.PresupuestosDataTable
        Presupuestos.AddPresupuestosRow(Presupuesto.NPresupuesto)
        Dim Pedido As New clsPedidoSalida(Presupuestos)
        Assert.True(Pedido.Guardar(Mensaje), Mensaje)
        Dim Albaran = AlbaranesTests.AlbaranDesdePedido(Pedido.NPedido)
        Dim Factura = FacturaDesdeAlbaran(Albaran.NAlbaran)

        Assert.Equal(Factura.NFactura, CStr(Valor("SELECT NFactura FROM Albaranes WHERE NAlbaran='" & Albaran.NAlbaran & "'")))
        Dim Leida As New clsFacturaSalida(Factura.NFactura)
        Assert.Equal("C110", Leida.NCliente)
        Assert.Equal(212.5D, Leida.BaseImponible)
        Assert.Equal(44.63D, Leida.ImporteIva)
        Assert.Equal(257.13D, Leida.Total)
        ' Two receipts at 30 and 60 days from the invoice date; the last one takes the rounding remainder.
        Assert.Equal(2, Leida.dtVencimientos.Rows.Count)
        Assert.Equal(Leida.Fecha.Date.AddDays(30), Leida.dtVencimientos(0).Fecha.Date)
        Assert.Equal(Leida.Fecha.Date.AddDays(60), Leida.dtVencimientos(1).Fecha.Date)
        Assert.Equal(128.56D, Leida.dtVencimientos(0).Total)      ' 257.13 / 2 rounded half to even
        Assert.Equal(128.57D, Leida.dtVencimientos(1).Total)
        Assert.Equal(257.13D, CDec(Valor("SELECT SUM(Total) FROM VencimientosFacturas WHERE NFactura='" & Factura.NFactura & "'")))

        Dim Antes = PresupuestosTests.Impresiones()
        clsFacturaSalida.Imprimir(Factura.NFactura, 0, 0, "0")
        Dim Nuevas = PresupuestosTests.Impresiones().Except(Antes).ToList()
        Assert.Single(Nuevas)
        Dim Texto = IO.File.ReadAllText(Nuevas(0))
        Assert.Contains(Factura.NFactura, Texto)
        Assert.Contains("257,13", Texto)
    End Sub
    ''' <summary>
    ''' Ventas > Albaranes > Facturar: the invoice window as frmAlbaranes.Facturar opens it, saved with Guardar (F4). After the
    ''' save it shows the invoice read back; one without retention shows the retention combo's empty row again (its NULL
    ''' TipoRetencion was read as Nothing and the combo threw; Mono ends an unhandled error with Application.Exit, so the
    ''' program asked whether to close).
    ''' </summary>
    <Fact>
    Public Sub UnAlbaranSeFacturaDesdeLaVentanaYLaFacturaGuardadaSeMuestra()
        ' A six-digit customer code, as frmClientes gives it: the window's code box keeps digits only.
        NuevoCliente("001101", "003")
        AlbaranesTests.Existencias(9201, 10)
        AlbaranesTests.Existencias(9202, 10)
        Dim Albaran = AlbaranesTests.AlbaranDesdePedido(PedidosTests.PedidoDesdePresupuesto("001101", 9201, 9202, SinRetencion:=True).NPedido)
        Dim Albaranes As New dsAplicacion.AlbaranesDataTable
        Albaranes.AddAlbaranesRow(Albaran.NAlbaran)
        EnVentanaPrincipal(Sub(Ventana)
                               Dim Factura As New frmDetalleFactura With {.NFacturaCargar = "", .dtAlbaranes = Albaranes}
                               Try
                                   Using New Avisos
                                       Ventana.AbrirForm(Factura, "Nueva Factura")
                                       Windows.Forms.Application.DoEvents()
                                       Factura.btnGuardar.PerformClick()
                                       Assert.False(Factura.btnGuardar.Enabled)
                                       Assert.Equal("<NINGUNO>", Factura.cbTipoRetencion.Text)
                                       Dim NFactura = CStr(Valor("SELECT NFactura FROM Albaranes WHERE NAlbaran='" & Albaran.NAlbaran & "'"))
                                       Assert.Equal(257.13D, CDec(Valor("SELECT Total FROM Facturas WHERE NFactura='" & NFactura & "'")))
                                   End Using
                               Finally
                                   ' Closed, so its serial-reader timer stops.
                                   Factura.Close()
                               End Try
                           End Sub)
    End Sub
    ''' <summary>An invoice of the customer for Total on Fecha with payment method CPago, its due dates generated.</summary>
    Private Shared Function Vencimientos(ByVal NCliente As String, ByVal Fecha As Date, ByVal CPago As String, ByVal Total As Decimal) As dsAplicacion.VencimientosDataTable
        Dim Factura As New clsFacturaSalida
        Factura.NCliente = NCliente
        Factura.Fecha = Fecha
        Factura.TipoFormaPago = clsFacturaSalida.TiposFormasPago.FormaPago
        Factura.NFormaPago = CPago
        Factura.Total = Total
        Factura.TotalDivisa = Total
        Factura.GenerarVencimientos()
        Return Factura.dtVencimientos
    End Function

    <Fact>
    Public Sub LosVencimientosSiguenLaFormaDePagoYLosDiasDePagoDelCliente()
        ' Transfer at 30 days: 10/01/2027 + 30 = 09/02/2027.
        NuevoCliente("C111")
        Dim Vtos = Vencimientos("C111", New Date(2027, 1, 10), "002", 100)
        Assert.Equal(1, Vtos.Rows.Count)
        Assert.Equal(New Date(2027, 2, 9), Vtos(0).Fecha)
        Assert.Equal("Transferencia", Vtos(0).NombreClase)
        ' The customer pays on the 5th and the 20th: the 9th moves to the 20th; February is his month without payments.
        NuevoCliente("C112", DiaPago1:=5, DiaPago2:=20)
        Assert.Equal(New Date(2027, 2, 20), Vencimientos("C112", New Date(2027, 1, 10), "002", 100)(0).Fecha)
        NuevoCliente("C113", DiaPago1:=5, DiaPago2:=20, MesNoPago:=2)
        Assert.Equal(New Date(2027, 3, 20), Vencimientos("C113", New Date(2027, 1, 10), "002", 100)(0).Fecha)
        ' Receipts at 30 and 60 days, the total split between them.
        Dim Recibos = Vencimientos("C111", New Date(2027, 1, 10), "003", 100.01D)
        Assert.Equal(2, Recibos.Rows.Count)
        Assert.Equal(New Date(2027, 2, 9), Recibos(0).Fecha)
        Assert.Equal(New Date(2027, 3, 11), Recibos(1).Fecha)
        Assert.Equal(100.01D, Recibos(0).Total + Recibos(1).Total)
        ' Cash: one due date on the invoice date.
        Dim Contado = Vencimientos("C111", New Date(2027, 1, 10), "001", 50)
        Assert.Equal(New Date(2027, 1, 10), Contado(0).Fecha)
        Assert.Equal(50D, Contado(0).Total)
    End Sub

    <Fact>
    Public Sub LasFacturasSeNumeranPorSerieYAnioYSeOfrecenLosHuecos()
        Dim Digitos = ModuloComun.Aplicacion.DigitosNFactura
        Dim Prefijo = "F" & Now.ToString("yy")
        ModuloComun.EjecutaSQL("DELETE FROM Facturas WHERE NFactura LIKE 'F%'")
        For Each n In {1, 2, 4}
            ModuloComun.EjecutaSQL("INSERT INTO Facturas (NFactura,NCliente,Fecha,Total) VALUES ('" & Prefijo & n.ToString.PadLeft(Digitos, "0"c) & "','C110','" & Now.ToString("dd/MM/yyyy") & "',1)")
        Next
        Assert.Equal(Prefijo & "5".PadLeft(Digitos, "0"c), clsFacturaSalida.AsignarCodigo("F", Now, False, ""))
        ' Looking for gaps, the program asks whether to use the first one (answered Yes).
        Using Mensajes As New Avisos(Windows.Forms.DialogResult.Yes)
            Dim Codigo = clsFacturaSalida.AsignarCodigo("F", Now, True, "")
            Assert.Single(Mensajes.Textos)
            Assert.Equal(Prefijo & "3".PadLeft(Digitos, "0"c), Codigo)
            Assert.Contains("huecos", Mensajes.Textos(0))
        End Using
    End Sub

    <Fact>
    Public Sub UnaFacturaSinClienteNoSeGuardaYLoCobradoSaleDeSusVencimientos()
        Dim Factura As New clsFacturaSalida
        Factura.NCliente = "NOEXISTE"
        Dim Mensaje As String = ""
        Assert.False(Factura.Guardar(Mensaje))
        Assert.Equal("Debe elegir un cliente para esta factura", Mensaje)

        DatosFacturasPruebas.Factura("X2600901", "C110", "ES", Now.Date, 9201, "REF9201", "", 2, 50)
        Assert.Equal(0D, clsFacturaSalida.TotalCobrado("X2600901"))
        ' Collected as the collection dialog leaves it: with its date.
        ModuloComun.EjecutaSQL("UPDATE VencimientosFacturas SET Cobrado='1', FechaCobro='" & Format(Now, "dd/MM/yyyy") & "' WHERE NFactura='X2600901'")
        Assert.Equal(121D, clsFacturaSalida.TotalCobrado("X2600901"))
    End Sub

    <Fact>
    Public Sub UnDiseñoDeImpresionSeOfreceYSeEligeAlImprimirFacturas()
        ' A design as dlgDiseñosImpresiones saves it: its invoice template in the grid of document types.
        Dim Diseño As New clsDiseñosImpresion With {.Referencia = "G10", .Nombre = "DISENO GRUPO 10"}
        Dim Documentos As New Windows.Forms.DataGridView
        Documentos.ColumnCount = 7
        Dim Fila = Documentos.Rows(Documentos.Rows.Add(9, "Factura", "factura.rpt", "", "", "", False))
        Fila.Cells(2).Tag = New Byte() {1, 2, 3}
        Documentos.AllowUserToAddRows = False
        Diseño.TablaDocumentos2 = Documentos
        Dim Mensaje As String = ""
        Assert.True(Diseño.Guardar(Mensaje), Mensaje)
        ' Facturas Archivadas > Imprimir Facturas Seleccionadas: the dialog offers the design and gives its number.
        Dim Dialogo As New dlgTipoImpresionFact
        Try
            Dialogo.Show()
            Dim Texto = "DISENO GRUPO 10 - " & Diseño.NDiseño
            Assert.Contains(Texto, Dialogo.cbDiseño.Items.Cast(Of Object).Select(Function(x) CStr(x)))
            Dialogo.cbDiseño.Text = Texto
            Dialogo.btnAceptar.PerformClick()
            Assert.Equal(CStr(Diseño.NDiseño), Dialogo.NDiseño)
        Finally
            Dialogo.Close()
        End Try
    End Sub

    ''' <summary>dlgCambiarRepresentante accepted on the &lt;NINGUNO&gt; entry leaves the invoice without a representative.</summary>
    <Fact>
    Public Sub ElRepresentanteNingunoDejaLaFacturaSinRepresentante()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO Representantes (NRepresentante, Nombre) VALUES ('93', 'REPRESENTANTE 93')")
            ModuloComun.EjecutaSQL("INSERT INTO Facturas (NFactura, NCliente, NRepresentante) VALUES ('Q900001', 'C110', '93')")
            Using Dialogo = Abrir(New dlgCambiarRepresentante With {.NFactura = "Q900001"})
                Assert.Equal("REPRESENTANTE 93 - 93", Dialogo.cbRepresentante.Text)
                Dialogo.cbRepresentante.SelectedIndex = 0
                Dialogo.btnAceptar.PerformClick()
            End Using
            Assert.Equal("", CStr(Valor("SELECT NRepresentante FROM Facturas WHERE NFactura='Q900001'")))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Facturas WHERE NFactura='Q900001'")
            ModuloComun.EjecutaSQL("DELETE FROM Representantes WHERE NRepresentante='93'")
        End Try
    End Sub

    ''' <summary>The free invoice numbers of dlgCambioNFactura end past a stored zero counter of the series and year.</summary>
    <Fact>
    Public Sub LaListaDeHuecosDeFacturasPasaPorAltoUnNumeroCero()
        Dim Numero = Function(n As Integer) "Q90" & CStr(n).PadLeft(ModuloComun.Aplicacion.DigitosNFactura, "0"c)
        Try
            For Each NFactura In {Numero(0), Numero(2)}
                ModuloComun.EjecutaSQL("INSERT INTO Facturas (NFactura, NCliente) VALUES ('" & NFactura & "', 'C110')")
            Next
            Using Dialogo As New dlgCambioNFactura With {.NFactura = Numero(2)}
                Dialogo.lbSerie.Text = "Q"
                Assert.Equal({Numero(1)}, AlbaranesTests.Huecos(Dialogo))
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Facturas WHERE NFactura IN ('" & Numero(0) & "','" & Numero(2) & "')")
        End Try
    End Sub

    ''' <summary>frmLiquidaciones settling by invoices lists each collected due payment of the representative once: a remittance
    ''' receipt by its collection date, a bill (Efecto) by its due date.</summary>
    <Fact>
    Public Sub LaLiquidacionPorFacturasListaUnaVezCadaVencimientoCobrado()
        Dim Tipo = ModuloComun.Aplicacion.TipoLiquidacion
        Try
            ModuloComun.Aplicacion.TipoLiquidacion = clsAplicacion.TiposLiquidaciones.LiquidacionFacturas
            ModuloComun.EjecutaSQL("INSERT INTO Representantes (NRepresentante, Nombre) VALUES ('94', 'REPRESENTANTE 94')")
            ModuloComun.EjecutaSQL("INSERT INTO Facturas (NFactura, NCliente, NRepresentante, Fecha, BaseImponible, Total) VALUES ('Q900101', 'C110', '94', @p0, 100, 121)",
                                   False, {New SqlClient.SqlParameter("@p0", Today)})
            For Each Vencimiento In {New With {.Numero = 1, .Clase = clsFacturaSalida.ClasesVencimientos.Efecto},
                                     New With {.Numero = 2, .Clase = clsFacturaSalida.ClasesVencimientos.Remesa}}
                ModuloComun.EjecutaSQL("INSERT INTO VencimientosFacturas (NFactura, Numero, Fecha, FechaCobro, Total, Cobrado, Clase) VALUES ('Q900101', @p0, @p1, @p1, 60.5, 1, @p2)",
                                       False, {New SqlClient.SqlParameter("@p0", Vencimiento.Numero), New SqlClient.SqlParameter("@p1", Today),
                                               New SqlClient.SqlParameter("@p2", CStr(CInt(Vencimiento.Clase)))})
            Next
            Using Ventana = Abrir(New frmLiquidaciones)
                Ventana.cbRepresentante.SelectedValue = "94"
                Llamar(Ventana, "CargarVencimientosPeriodo", True)
                Dim Listados = Ventana.Tabla.Rows.Cast(Of Windows.Forms.DataGridViewRow)().Where(Function(r) CStr(r.Cells(Ventana.cNFactura.Index).Value) = "Q900101").
                    Select(Function(r) CStr(r.Cells(Ventana.cNVto.Index).Value)).OrderBy(Function(n) n).ToArray()
                Assert.Equal({"1", "2"}, Listados)
            End Using
        Finally
            ModuloComun.Aplicacion.TipoLiquidacion = Tipo
            ModuloComun.EjecutaSQL("DELETE FROM VencimientosFacturas WHERE NFactura='Q900101'")
            ModuloComun.EjecutaSQL("DELETE FROM Facturas WHERE NFactura='Q900101'")
            ModuloComun.EjecutaSQL("DELETE FROM Representantes WHERE NRepresentante='94'")
        End Try
    End Sub
End Class
