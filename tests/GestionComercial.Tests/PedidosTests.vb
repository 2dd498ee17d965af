Imports System.Windows.Forms
Imports GestionComercial

' Sales orders: an order made from a quote as frmControlPresupuestos / dlgPedido make it (clsPedidoSalida built
' from the quotes' table), saved, read back and printed; the quote is left "PASADO A PEDIDO".
Public Class PedidosTests

    Public Sub New()
        DatosVentasPruebas.Preparar()
        NuevoCliente("C900")
        NuevoArticulo(8901)
        NuevoArticulo(8902)
    End Sub

    ''' <summary>A saved quote of two lines (10 x 12.50 at 10% discount, 4 x 25) passed to an order and saved; SinRetencion
    ''' gives the quote no retention, as dlgPresupuesto does for the retention combo's "&lt;NINGUNO&gt;" row.</summary>
    Public Shared Function PedidoDesdePresupuesto(ByVal NCliente As String, ByVal NArticulo1 As Integer, ByVal NArticulo2 As Integer,
                                                  Optional ByVal SinRetencion As Boolean = False) As clsPedidoSalida
        Dim Presupuesto = NuevoPresupuesto(NCliente)
        If SinRetencion Then Presupuesto.NTipoRetencion = ""
        LineaPresupuesto(Presupuesto, NArticulo1, 10, 12.5D, 10)
        LineaPresupuesto(Presupuesto, NArticulo2, 4, 25D)
        Dim Mensaje As String = ""
        Assert.True(Presupuesto.Guardar(Mensaje), Mensaje)

        Dim Presupuestos As New dsAplicacion.PresupuestosDataTable
        Presupuestos.AddPresupuestosRow(Presupuesto.NPresupuesto)
        Dim Pedido As New clsPedidoSalida(Presupuestos)
        Assert.True(Pedido.Guardar(Mensaje), Mensaje)
        Return Pedido
    End Function

    <Fact>
    Public Sub UnPresupuestoPasaAPedidoConSusLineasYTotalesYSeImprime()
        Dim Pedido = PedidoDesdePresupuesto("C900", 8901, 8902)
        Dim NPresupuesto = Pedido.NPresupuestoOrigen
        Assert.Equal("PASADO A PEDIDO", CStr(Valor("SELECT Estado FROM Presupuestos WHERE NPresupuesto='" & NPresupuesto & "'")))
        Assert.Equal(Pedido.NPedido, CStr(Valor("SELECT NPedido FROM Presupuestos WHERE NPresupuesto='" & NPresupuesto & "'")))

        Dim Leido As New clsPedidoSalida(Pedido.NPedido)
        Assert.Equal("C900", Leido.NCliente)
        ' The quote's two lines between a heading line "PRESUPUESTO Nº ..." and a closing blank line.
        Dim Articulos = Leido.dtDetallePedido.Where(Function(f) f.NArticulo > 0).ToList()
        Assert.Equal(2, Articulos.Count)
        Assert.Contains(Leido.dtDetallePedido, Function(f) f.Concepto.StartsWith("PRESUPUESTO Nº " & NPresupuesto))
        Assert.Equal(212.5D, Leido.BaseImponible)
        Assert.Equal(44.63D, Leido.ImporteIva)
        Assert.Equal(257.13D, Leido.Total)
        Assert.Equal(1, Leido.dtVencimientos.Rows.Count)

        Dim Antes = PresupuestosTests.Impresiones()
        clsPedidoSalida.Imprimir(Pedido.NPedido, True, True, "")
        Dim Nuevas = PresupuestosTests.Impresiones().Except(Antes).ToList()
        Assert.Single(Nuevas)
        Dim Texto = IO.File.ReadAllText(Nuevas(0))
        Assert.Contains(Pedido.NPedido, Texto)
        Assert.Contains("257,13", Texto)
    End Sub

    ''' <summary>Pedidos > Imprimir, Listado Cuadrante with "Impresión Resumida": "Impresión Sin Valorar" ticked prints the
    ''' summary without prices, unticked the valued one.</summary>
    <Fact>
    Public Sub ElResumenDeLosPedidosSeleccionadosSaleValoradoOSinValorarComoSePide()
        Dim Pedido = PedidoDesdePresupuesto("C900", 8901, 8902)
        Try
            For Each SinValorar As Boolean In {True, False}
                Dim Antes = PresupuestosTests.Impresiones()
                clsPedidoSalida.ImprimirTablaCruzadaR(New ArrayList From {Pedido.NPedido}, True, Resumen:=True, SinValorar:=SinValorar)
                Dim Nuevas = PresupuestosTests.Impresiones().Except(Antes).ToList()
                Assert.Single(Nuevas)
                Assert.StartsWith(If(SinValorar, "PedidoTablaCruzadaResumenVariosSinValorar-", "PedidoTablaCruzadaResumenVarios-"), IO.Path.GetFileName(Nuevas(0)))
            Next
        Finally
            clsPedidoSalida.Eliminar(Pedido.NPedido)
            clsPresupuesto.Eliminar(Pedido.NPresupuestoOrigen)
        End Try
    End Sub

    ''' <summary>Pedidos > Imprimir, Listado Cuadrante with "Impresión Resumida": the summary's heading lists the selected
    ''' orders' numbers whole, without the last comma (it cut the last digit of the last order too).</summary>
    <Fact>
    Public Sub ElResumenDeLosPedidosSeleccionadosNombraSusPedidosEnteros()
        Dim Pedido = PedidoDesdePresupuesto("C900", 8901, 8902)
        Try
            Dim Antes = PresupuestosTests.Impresiones()
            clsPedidoSalida.ImprimirTablaCruzadaR(New ArrayList From {Pedido.NPedido}, True, Resumen:=True)
            Dim Texto = IO.File.ReadAllText(PresupuestosTests.Impresiones().Except(Antes).Single())
            Assert.Matches("\| Pedidos: " & Pedido.NPedido & "(\r|\n|$)", Texto)
        Finally
            clsPedidoSalida.Eliminar(Pedido.NPedido)
            clsPresupuesto.Eliminar(Pedido.NPresupuestoOrigen)
        End Try
    End Sub

    ''' <summary>Pedidos > Imprimir, Listado Cuadrante with "Impresión Resumida" and no order selected prints nothing (the empty
    ''' order list threw from its trim, which ended the program).</summary>
    <Fact>
    Public Sub ElResumenSinPedidosSeleccionadosNoImprimeNada()
        Dim Antes = PresupuestosTests.Impresiones()
        clsPedidoSalida.ImprimirTablaCruzadaR(New ArrayList, True, Resumen:=True)
        Assert.Empty(PresupuestosTests.Impresiones().Except(Antes))
    End Sub

    ''' <summary>The warehouse terminal's order viewer (dlgVerPedidoSalidaTermAlm) of an order delivered a week after it was
    ''' taken shows the order date as the order date (it showed the delivery date twice).</summary>
    <Fact>
    Public Sub ElVisorDelPedidoDelTerminalMuestraLaFechaDelPedido()
        Dim Pedido = PedidoDesdePresupuesto("C900", 8901, 8902)
        Try
            ModuloComun.EjecutaSQL("UPDATE Pedidos SET FechaEntrega=@F WHERE NPedido=@N", False,
                                   {New SqlClient.SqlParameter("@F", Pedido.FechaPedido.Date.AddDays(7)), New SqlClient.SqlParameter("@N", Pedido.NPedido)})
            Using d = Abrir(New dlgVerPedidoSalidaTermAlm With {.NPedido = Pedido.NPedido})
                Assert.Equal(CStr(Pedido.FechaPedido.Date), Miembro(Of Label)(d, "lbFechaPedido").Text)
                Assert.Equal(CStr(Pedido.FechaPedido.Date.AddDays(7)), Miembro(Of Label)(d, "lbFechaEntrega").Text)
            End Using
        Finally
            clsPedidoSalida.Eliminar(Pedido.NPedido)
            clsPresupuesto.Eliminar(Pedido.NPresupuestoOrigen)
        End Try
    End Sub

    ''' <summary>
    ''' A quote and its order with no retention (the combo's "&lt;NINGUNO&gt;" row) are stored with TipoRetencion NULL, and with
    ''' the predefined one with its code '01'; each reopens in its window as frmControlPresupuestos / frmControlPedidos open it,
    ''' showing its retention again (NULL read as Nothing made the combo throw, and Mono, which ends an unhandled error with
    ''' Application.Exit, asked whether to close the program; '01' stored in an int column came back as 1, which no row has).
    ''' </summary>
    <Theory>
    <InlineData(True, "", "<NINGUNO>")>
    <InlineData(False, "01", "SIN RETENCION")>
    Public Sub UnPresupuestoYSuPedidoSeReabrenEnSusVentanasConSuRetencion(ByVal SinRetencion As Boolean, ByVal Codigo As String, ByVal Retencion As String)
        Dim Pedido = PedidoDesdePresupuesto("C900", 8901, 8902, SinRetencion)
        Assert.Equal(Codigo, CStr(ModuloComun.ExtraeCampo(Valor("SELECT TipoRetencion FROM Presupuestos WHERE NPresupuesto='" & Pedido.NPresupuestoOrigen & "'"), "")))
        Assert.Equal(Codigo, CStr(ModuloComun.ExtraeCampo(Valor("SELECT TipoRetencion FROM Pedidos WHERE NPedido='" & Pedido.NPedido & "'"), "")))
        EnVentanaPrincipal(Sub(Ventana)
                               clsPresupuesto.AbrirFormDetallePresupuesto(Pedido.NPresupuestoOrigen)
                               clsPedidoSalida.AbrirFormDetallePedido(Pedido.NPedido)
                               Application.DoEvents()
                               Assert.Equal(Retencion, Ventana.MdiChildren.OfType(Of dlgPresupuesto).Single().cbTipoRetencion.Text)
                               Assert.Equal(Retencion, Ventana.MdiChildren.OfType(Of dlgPedido).Single().cbTipoRetencion.Text)
                           End Sub)
    End Sub
    ''' <summary>An order from the handheld (which sends no retention) for a customer with IRPF 15%: the order takes the
    ''' customer's retention with its name, so 15% of the 30.00 is retained (the name stayed the predefined "SIN RETENCION",
    ''' and the order stored type '02' with nothing retained).</summary>
    <Fact>
    Public Sub UnPedidoDeLaPDALlevaLaRetencionDelCliente()
        NuevoCliente("C943")
        ModuloComun.EjecutaSQL("UPDATE Clientes SET NRetencion='02' WHERE NCliente='C943'")
        Dim Pedido As New clsPedidoSalida(CorreoTests.PedidoDeTerminal("PDA000943", "C943"), "A")
        Assert.Equal("02", Pedido.NTipoRetencion)
        Assert.Equal("IRPF 15%", Pedido.NombreTipoRetencion)
        Assert.Equal(30D, Pedido.BaseImponible)
        Assert.Equal(4.5D, Pedido.ImporteRetencion)
    End Sub

    <Fact>
    Public Sub UnPedidoDeUnClienteQueNoExisteNoSeGuarda()
        Dim Pedido As New clsPedidoSalida
        Pedido.NCliente = "NOEXISTE"
        Pedido.NombreCliente = "Nadie"
        Dim Mensaje As String = ""
        Assert.False(Pedido.Guardar(Mensaje))
        Assert.Equal("Debe elegir un cliente para este pedido", Mensaje)
        Assert.Null(Valor("SELECT NPedido FROM Pedidos WHERE NPedido='" & Pedido.NPedido & "'"))
    End Sub

    <Fact>
    Public Sub ElRiesgoMaximoDelClienteCuentaLoPendienteDeServir()
        NuevoCliente("C901", RiesgoMaximo:=300)
        Dim Pedido = PedidoDesdePresupuesto("C901", 8901, 8902)
        ' The unserved lines with their VAT: 212.50 * 1.21.
        Dim Riesgo = clsCliente.CalcularRiesgoCliente("C901")
        Assert.Equal(257.125D, Math.Round(CDec(Riesgo.Pedidos), 3))
        Assert.False(Riesgo.ExisteRiesgo)
        ' A new order of 100 goes over the 300 allowed; without the permission it is refused (no message asked for).
        Assert.True(clsCliente.ExisteRiesgoCliente("C901", False, clsCliente.TiposDocumentosCliente.Pedido, 100, False))
        Assert.False(clsCliente.ExisteRiesgoCliente("C901", False, clsCliente.TiposDocumentosCliente.Pedido, 10, False))
    End Sub

    <Fact>
    Public Sub LaComisionSeCalculaSobreElImporteConProntoPago()
        Dim Tabla As New dsAplicacion.DetallePedidoSalidaDataTable
        Dim Fila = FilaVacia(Of dsAplicacion.DetallePedidoSalidaRow)(Tabla)
        Fila.Importe = 200
        Fila.PorcentajeComision = 5
        clsPedidoSalida.CalcularValorComisionFila(Fila, 2)
        Assert.Equal(9.8D, Fila.ValorComision)              ' 196 * 5%
        Fila.ValorComision = 19.6D
        clsPedidoSalida.CalcularPorcentajeComisionFila(Fila, 2)
        Assert.Equal(10D, Fila.PorcentajeComision)
    End Sub

    <Fact>
    Public Sub LoPendienteDeServirDeUnArticuloSaleHastaQueSeAlbarana()
        NuevoCliente("C902")
        NuevoArticulo(8903)
        NuevoArticulo(8904)
        AlbaranesTests.Existencias(8903, 50)
        AlbaranesTests.Existencias(8904, 50)
        Dim Pedido = PedidoDesdePresupuesto("C902", 8903, 8904)
        Dim Pendiente = clsPedidoSalida.CargarTablaCantidadesPendientesArticulo("8903", "NINGUNA", "NINGUNO")
        Assert.Equal(1, Pendiente.Rows.Count)
        Assert.Equal(10D, CDec(Pendiente.Rows(0)("CantidadPendienteServir")))
        AlbaranesTests.AlbaranDesdePedido(Pedido.NPedido)
        Assert.Equal(0, clsPedidoSalida.CargarTablaCantidadesPendientesArticulo("8903", "NINGUNA", "NINGUNO").Rows.Count)
    End Sub

    ''' <summary>The orders window's served amount of a delivered order counts its line discount (CASE Descuento WHEN '1').</summary>
    <Fact>
    Public Sub LoServidoDeUnPedidoAlbaranadoLlevaSuDescuento()
        NuevoArticulo(8905)
        NuevoArticulo(8906)
        AlbaranesTests.Existencias(8905, 20)
        AlbaranesTests.Existencias(8906, 20)
        Dim Pedido = PedidoDesdePresupuesto("C900", 8905, 8906)
        AlbaranesTests.AlbaranDesdePedido(Pedido.NPedido)
        Dim Fila = clsPedidoSalida.CargarTablaPedidos(" AND Pedidos.NPedido='" & Pedido.NPedido & "'").Rows(0)
        ' 10 x 12.50 at 10% + 4 x 25.
        Assert.Equal(212.5D, CDec(Fila("ImporteServido")))
    End Sub

    ''' <summary>A new order with its customer, cancelled, then closed: the window closes (Cancelar empties the conversion
    ''' factor, and a close under Mono validates every field).</summary>
    <Fact>
    Public Sub UnPedidoNuevoCanceladoSeCierra()
        NuevoCliente("000903")
        ' The demo's limit of five orders, which other tests reach, would refuse the new order.
        Dim Demo As Boolean = ModuloComun.versionDemo
        ModuloComun.versionDemo = False
        Try
            Using Aviso As New Avisos(DialogResult.OK), Ventana = Abrir(New dlgPedido)
                Escribir(Ventana, "txtNCliente", "903")
                Llamar(Ventana, "txtNCliente_KeyDown", Ventana, New KeyEventArgs(Keys.Enter))
                Assert.Equal("Cliente 000903", Miembro(Of TextBox)(Ventana, "txtCliente").Text)
                Miembro(Of ToolStripButton)(Ventana, "btnCancelar").PerformClick()
                Assert.Equal("", Miembro(Of TextBox)(Ventana, "txtFactorConversion").Text)
                Miembro(Of ToolStripButton)(Ventana, "btnCerrar").PerformClick()
                Application.DoEvents()
                Assert.True(Ventana.IsDisposed, "dlgPedido sigue abierto: " & String.Join(" / ", Aviso.Textos))
                Assert.DoesNotContain("Debe especificar el factor de conversión de la divisa especificada", Aviso.Textos)
            End Using
        Finally
            ModuloComun.versionDemo = Demo
        End Try
    End Sub

    ''' <summary>The sales grids' CellEndEdit on the new row with no value yet runs again later (sender Nothing), so the typed article is looked up.</summary>
    <Fact>
    Public Sub ElFinDeEdicionDeLaFilaNuevaSinValorSeRepiteCuandoLlegaElValor()
        Using Rejilla As New DataGridView
            Rejilla.Columns.Add("cArticulo", "Artículo")
            Dim Manejador As IntPtr = Rejilla.Handle
            Dim Vistos As New List(Of Object)
            Dim Fin As Action(Of Object, DataGridViewCellEventArgs) = Sub(s, ev) Vistos.Add(If(s, "Nothing"))
            Dim e As New DataGridViewCellEventArgs(0, 0)
            Assert.True(Rejilla.Rows(0).IsNewRow)
            Assert.True(ModuloComun.RepetirFinEdicionFilaNueva(Rejilla, Rejilla, e, Fin))
            Assert.Empty(Vistos)
            Application.DoEvents()
            Assert.Equal({CObj("Nothing")}, Vistos.ToArray())
            Assert.False(ModuloComun.RepetirFinEdicionFilaNueva(Nothing, Rejilla, e, Fin))
            Rejilla.Rows.Insert(0, "TORN")
            Assert.False(ModuloComun.RepetirFinEdicionFilaNueva(Rejilla, Rejilla, e, Fin))
        End Using
    End Sub

    ''' <summary>dlgFpago opened to choose a payment method (dlgPedido's button): a row modified and undone, then chosen,
    ''' gives back its code and description.</summary>
    <Fact>
    Public Sub LaFormaDePagoElegidaTrasDeshacerDevuelveSuCodigo()
        Using d = Abrir(New dlgFpago With {.Origen = True})
            Miembro(Of ListView)(d, "Tabla").Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "002").Selected = True
            Llamar(d, "Modificar")
            Llamar(d, "Cancelar")
            Llamar(d, "Validar")
            Assert.True(d.Ok)
            Assert.Equal("002", d.FPago)
            Assert.Equal("TRANSFERENCIA 30 DIAS", d.Descripcion)
        End Using
    End Sub

    ''' <summary>The trade-fair window (frmPedidosFeria) with two orders of a terminal, its list sorted by order number so
    ''' that its first row is not the first of the table behind it: Eliminar on that row deletes the order it shows.</summary>
    <Fact>
    Public Sub UnPedidoDeFeriaBorradoEnLaListaOrdenadaEsElDeSuFila()
        Dim Carpeta = CarpetaTemporal("feria")
        For Each n In {"1", "2"}
            Dim Datos As New DataSet
            Dim Pedidos = Datos.Tables.Add("Pedidos")
            For Each Columna In {"NPedido", "Cliente", "FechaPedido", "NCliente"}
                Pedidos.Columns.Add(Columna)
            Next
            Pedidos.Rows.Add(n, "CLIENTE C900", "01/12/2026", "C900")
            Datos.WriteXml(IO.Path.Combine(Carpeta, "Pedido_" & n & ".xml"))
        Next
        ModuloComun.EjecutaSQL("DELETE FROM TerminalesPDARepresentantes WHERE Codigo=951")
        ModuloComun.EjecutaSQL("INSERT INTO TerminalesPDARepresentantes (Codigo, Nombre, RutaSincronizacion, AsuntoPDAOficina) VALUES (951, 'FERIA', '" & Carpeta & "', 'PEDIDOS FERIA')")
        Dim f As New frmPedidosFeria
        ' Closing this window ends the program (End in its FormClosing): the test closes it without that handler.
        Dim AlCerrar = GetType(frmPedidosFeria).GetMethod("frmPedidosFeria_FormClosing", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        RemoveHandler f.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), f, AlCerrar), FormClosingEventHandler)
        Try
            Using Mensajes As New Avisos(DialogResult.Yes)
                Abrir(f)
                Dim Terminales = Miembro(Of DataGridView)(f, "TablaPDAs")
                Terminales.ClearSelection()
                Terminales.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("cNPDATerminales").Value) = "951").Selected = True
                Dim Lista = Miembro(Of DataGridView)(f, "TablaPedidos")
                Dim Primero = CStr(Miembro(Of DataTable)(f, "dtPedidos").Rows(0)("NPedido"))
                Lista.Sort(Lista.Columns("cNPedido"), If(Primero = "1", System.ComponentModel.ListSortDirection.Descending, System.ComponentModel.ListSortDirection.Ascending))
                Dim Mostrado = CStr(Lista.Rows(0).Cells("cNPedido").Value)
                Assert.NotEqual(Primero, Mostrado)
                Llamar(f, "EliminarPedidoPDA", 0)
                Assert.False(IO.File.Exists(IO.Path.Combine(Carpeta, "Pedido_" & Mostrado & ".xml")))
                Assert.True(IO.File.Exists(IO.Path.Combine(Carpeta, "Pedido_" & Primero & ".xml")))
            End Using
        Finally
            f.Close()
            f.Dispose()
            ModuloComun.EjecutaSQL("DELETE FROM TerminalesPDARepresentantes WHERE Codigo=951")
            IO.Directory.Delete(Carpeta, True)
        End Try
    End Sub
End Class
