Imports GestionComercial

' Delivery notes: a delivery note made from an order as frmControlPedidos / frmDetalleAlbaran make it
' (clsAlbaranSalida built from the orders' table, each article line's stock taken from the locations its constructor picks),
' saved, printed; the stock leaves the warehouse and the order is served.
Public Class AlbaranesTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test: it prepares the
    ''' sales data and creates customer C100 and articles 9101 and 9102, which several tests use
    ''' without creating them.
    ''' </summary>
    Public Sub New()
        DatosVentasPruebas.Preparar()
        NuevoCliente("C100")
        NuevoArticulo(9101)
        NuevoArticulo(9102)
    End Sub

    ''' <summary>Puts Cantidad of the article at the default location (01-1-1-1).</summary>
    Public Shared Sub Existencias(ByVal NArticulo As Integer, ByVal Cantidad As Decimal)
        ' Adds the quantity to warehouse 01, aisle 1, row 1, height 1 as a stock adjustment, so
        ' each test starts from a known stock at the one location that StockEnUbicacion and the
        ' delivery notes use.
        clsDatosArticulo.OperacionStock(NArticulo.ToString, "NINGUNA", "NINGUNO", "01", "1", "1", "1", Cantidad, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
    End Sub

    ''' <summary>The order's delivery note as frmControlPedidos makes it: the constructor picks for each article line the
    ''' locations its stock leaves from (dtDetalleUbicaciones); then saved.</summary>
    Public Shared Function AlbaranDesdePedido(ByVal NPedido As String) As clsAlbaranSalida
        ' A one-row orders table holding only the order number is all the constructor gets; it
        ' reads the rest of the order itself.
        Dim Pedidos As New dsAplicacion.PedidosDataTable
        Pedidos.AddPedidosRow(NPedido)
        Dim Albaran As New clsAlbaranSalida(Pedidos)
        Dim Mensaje As String = ""
        ' Guardar returns False and fills Mensaje when the save is refused, so the assertion shows
        ' the refusal text as its failure message.
        Assert.True(Albaran.Guardar(Mensaje), Mensaje)
        Return Albaran
    End Function

    <Fact>
    Public Sub UnPedidoPasaAAlbaranSacaElStockYSeImprime()
        ' 30 units of each article at the default location, so what the note takes out shows as a
        ' plain difference.
        Existencias(9101, 30)
        Existencias(9102, 30)
        Dim Pedido = PedidosTests.PedidoDesdePresupuesto("C100", 9101, 9102)
        Dim Albaran = AlbaranDesdePedido(Pedido.NPedido)

        ' 30 in, 20 left: the note took 10 units of 9101 and, by the next line, 4 of 9102.
        Assert.Equal(20D, StockEnUbicacion(9101))
        Assert.Equal(26D, StockEnUbicacion(9102))
        ' The served quantity on the order line matches the 10 units that left the location, so
        ' the order is marked as served by the same amount.
        Assert.Equal(10D, CDec(Valor("SELECT CantidadServida FROM ArticulosPedidos WHERE NPedido='" & Pedido.NPedido & "' AND NArticulo='9101'")))

        ' Reading the note back by its number checks what Guardar stored, not the object that was
        ' built.
        Dim Leido As New clsAlbaranSalida(Albaran.NAlbaran)
        Assert.Equal("C100", Leido.NCliente)
        ' Lines without an article, such as the order's heading line, are left out by NArticulo >
        ' 0, so only the two article lines count.
        Assert.Equal(2, Leido.dtDetalleAlbaran.Where(Function(f) f.NArticulo > 0).Count())
        ' The two figures fit 21% on the base: 212.5 × 1.21 = 257.125, which rounds up to 257.13.
        Assert.Equal(212.5D, Leido.BaseImponible)
        Assert.Equal(257.13D, Leido.Total)

        ' Print files are listed before and after printing; the set difference gives exactly the
        ' files this print created.
        Dim Antes = PresupuestosTests.Impresiones()
        clsAlbaranSalida.Imprimir(Albaran.NAlbaran, True, True, "")
        Dim Nuevas = PresupuestosTests.Impresiones().Except(Antes).ToList()
        Assert.Single(Nuevas)
        Dim Texto = IO.File.ReadAllText(Nuevas(0))
        Assert.Contains(Albaran.NAlbaran, Texto)
        ' The total appears with a comma as the decimal separator, as the print writes it.
        Assert.Contains("257,13", Texto)
    End Sub
    <Fact>
    Public Sub UnAlbaranEliminadoDevuelveElStockYElPedidoVuelveAQuedarPendiente()
        ' Own articles 9103 and 9104 keep this test's stock apart from the first test's 9101 and
        ' 9102.
        NuevoArticulo(9103)
        NuevoArticulo(9104)
        Existencias(9103, 15)
        Existencias(9104, 15)
        Dim Pedido = PedidosTests.PedidoDesdePresupuesto("C100", 9103, 9104)
        Dim Albaran = AlbaranDesdePedido(Pedido.NPedido)
        ' 15 in, 5 left after the note; 15 in, 11 left for the second article.
        Assert.Equal(5D, StockEnUbicacion(9103))
        Assert.Equal(11D, StockEnUbicacion(9104))

        ' Deleting the note must undo both effects: the stock comes back to the location and the
        ' order line is no longer served.
        clsAlbaranSalida.Eliminar(Albaran.NAlbaran)
        Assert.False(clsAlbaranSalida.ExisteAlbaran(Albaran.NAlbaran))
        Assert.Equal(15D, StockEnUbicacion(9103))
        Assert.Equal(15D, StockEnUbicacion(9104))
        ' If turns a Nothing result from Valor into 0, so a served quantity that reads back as
        ' Nothing also counts as not served.
        Assert.Equal(0D, CDec(If(Valor("SELECT CantidadServida FROM ArticulosPedidos WHERE NPedido='" & Pedido.NPedido & "' AND NArticulo='9103'"), 0D)))
    End Sub

    ''' <summary>An edited note whose save fails (a packed article of colour BEIG D'OR) is kept as it was, and so is the
    ''' stock it took out.</summary>
    <Fact>
    Public Sub UnAlbaranQueNoSePuedeGuardarDejaElStockComoEstaba()
        NuevoArticulo(9106)
        NuevoArticulo(9107)
        Existencias(9106, 15)
        Existencias(9107, 15)
        Dim Pedido = PedidosTests.PedidoDesdePresupuesto("C100", 9106, 9107)
        Dim Albaran = AlbaranDesdePedido(Pedido.NPedido)
        Try
            Dim Editado As New clsAlbaranSalida(Albaran.NAlbaran)
            ' A packed-article row with the colour BEIG D'OR is what makes this save fail; nothing
            ' else in the note is changed.
            Editado.dtDetalleArticulosBultos.AddDetalleArticulosBultosAlbaranRow(1, "9106", "REF9106", "Artículo 9106", "NINGUNA", "BEIG D'OR", 1, "Uni", 1)
            Dim Mensaje As String = ""
            Assert.False(Editado.Guardar(Mensaje))
            ' After the failed save, the stored note still exists and the stock stays where the
            ' first save left it: 15 − 10 = 5 and 15 − 4 = 11.
            Assert.True(clsAlbaranSalida.ExisteAlbaran(Albaran.NAlbaran))
            Assert.Equal(5D, StockEnUbicacion(9106))
            Assert.Equal(11D, StockEnUbicacion(9107))
        Finally
            ' Cleanup runs even when an assertion fails, deleting the note first, then the order,
            ' then the quote the order came from.
            clsAlbaranSalida.Eliminar(Albaran.NAlbaran)
            clsPedidoSalida.Eliminar(Pedido.NPedido)
            clsPresupuesto.Eliminar(Pedido.NPresupuestoOrigen)
        End Try
        ' Only after the note is deleted does 9106 return to its full 15.
        Assert.Equal(15D, StockEnUbicacion(9106))
    End Sub

    <Fact>
    Public Sub UnAlbaranSinClienteNoSeGuardaYLosAlbaranesSeNumeranSeguidos()
        ' A new note with an empty customer must be refused before anything is numbered or stored.
        Dim Albaran As New clsAlbaranSalida
        Albaran.NCliente = ""
        Albaran.NombreCliente = ""
        Dim Mensaje As String = ""
        Assert.False(Albaran.Guardar(Mensaje))
        ' The exact wording of the refusal is checked, not just that the save failed.
        Assert.Equal("Debe elegir un cliente para este albarán", Mensaje)

        Albaran.NCliente = "C100"
        Albaran.NombreCliente = "Cliente C100"
        Albaran.Fecha = Now
        ' The number is taken from the counter before saving, in the form series letter, two year
        ' digits and a five-digit counter.
        Albaran.NAlbaran = clsAlbaranSalida.AsignarCodigo("A", Now)
        Assert.True(Albaran.Guardar(Mensaje), Mensaje)
        ' Substring(3) skips the series letter and the two year digits. For example, a counter of
        ' 00041 means the next number asked for must end in 00042, so the saved note used up its
        ' number.
        Assert.Equal("A" & Now.ToString("yy") & (CInt(Albaran.NAlbaran.Substring(3)) + 1).ToString("00000"), clsAlbaranSalida.AsignarCodigo("A", Now))
    End Sub

    ''' <summary>
    ''' An order in boxes of 6 made into a delivery note with only the stock there is
    ''' (ConfiguracionGeneral.CargarStockDisponibleAlbaranarPedidos): 3 boxes ordered, 12 units in stock, 2 boxes served.
    ''' </summary>
    <Fact>
    Public Sub UnPedidoEnCajasSeAlbaranaEnCajasConElStockQueHay()
        NuevoArticulo(9105)
        Existencias(9105, 12)
        Const NPedido As String = "A9991051"
        ' Earlier rows with this fixed order number are removed first, so a run that stopped
        ' halfway does not break the inserts.
        ModuloComun.EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='" & NPedido & "'")
        ModuloComun.EjecutaSQL("DELETE FROM ArticulosPedidos WHERE NPedido='" & NPedido & "'")
        ' A pending, valued order for C100 is written directly, with no quote behind it, so the
        ' test controls every field of the line.
        ModuloComun.EjecutaSQL("INSERT INTO Pedidos (NPedido,NCliente,Cliente,FechaPedido,FechaEntrega,Estado,Valorado,TipoIva,CPago,FPago,NOperario,Archivado) " &
                               "VALUES (@P,'C100','Cliente C100',@F,@F,'PENDIENTE',1,'01','002','1',1,0)", False,
                               {New SqlClient.SqlParameter("@P", NPedido), New SqlClient.SqlParameter("@F", Today)})
        ' One line of 3 boxes ('Caja') of 6 units at 30 each: 3 × 30 = 90 for both amounts.
        ModuloComun.EjecutaSQL("INSERT INTO ArticulosPedidos (NPedido,NConcepto,NArticulo,Referencia,Concepto,Talla,Color,Cantidad,CantidadServida,CantidadPreparar,NMedida,CantidadMedida,Precio,Importe,ImporteConDto1,TipoIva) " &
                               "VALUES (@P,1,9105,'REF9105','Artículo 9105','NINGUNA','NINGUNO',3,0,0,'Caja',6,30,90,90,'01')", False,
                               {New SqlClient.SqlParameter("@P", NPedido)})
        Dim Pedidos As New dsAplicacion.PedidosDataTable
        Pedidos.AddPedidosRow(NPedido)
        ' The current setting is read before it is changed, so the Finally block can put back
        ' exactly that value.
        Dim Configuracion = Valor("SELECT CargarStockDisponibleAlbaranarPedidos FROM ConfiguracionGeneral")
        ' The application object is kept and restored, so anything changed in it while the note is
        ' built does not reach other tests.
        Dim AplicacionAntes = ModuloComun.Aplicacion
        ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET CargarStockDisponibleAlbaranarPedidos=1")
        Try
            Dim Albaran As New clsAlbaranSalida(Pedidos)
            ' Heading rows have no article; the IsNull check runs first through AndAlso, because
            ' reading a typed column holding DBNull throws.
            Dim Linea = Albaran.dtDetalleAlbaran.Single(Function(f) Not f.IsNull("NArticulo") AndAlso f.NArticulo = 9105)
            ' 12 units in stock ÷ 6 per box = 2 whole boxes served out of the 3 ordered, and the
            ' line stays in boxes of 6.
            Assert.Equal(2D, Linea.Cantidad)
            Assert.Equal(6D, Linea.CantidadMedida)
        Finally
            ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET CargarStockDisponibleAlbaranarPedidos=@V", False,
                                   {New SqlClient.SqlParameter("@V", If(Configuracion, DBNull.Value))})
            ModuloComun.Aplicacion = AplicacionAntes
            ModuloComun.EjecutaSQL("DELETE FROM ArticulosPedidos WHERE NPedido='" & NPedido & "'")
            ModuloComun.EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='" & NPedido & "'")
        End Try
    End Sub

    ''' <summary>A line whose text has an apostrophe (as Catalan or French names have) is saved as typed.</summary>
    <Fact>
    Public Sub UnaLineaConApostrofoSeGuarda()
        Dim Albaran As New clsAlbaranSalida
        Albaran.NCliente = "C100"
        Albaran.NombreCliente = "Cliente C100"
        Albaran.Fecha = Now
        Albaran.NAlbaran = clsAlbaranSalida.AsignarCodigo("A", Now)
        ' The line is built on the note's own detail table and then added to it, with only
        ' Concepto set by the test.
        Dim Linea = FilaVacia(Of dsAplicacion.DetalleAlbaranSalidaRow)(Albaran.dtDetalleAlbaran)
        Linea.Concepto = "Samarreta d'estiu"
        Albaran.dtDetalleAlbaran.AddDetalleAlbaranSalidaRow(Linea)
        Dim Mensaje As String = ""
        Assert.True(Albaran.Guardar(Mensaje), Mensaje)
        Try
            ' The concept is read straight from the DetalleAlbaran table, so the apostrophe is
            ' checked as stored, not as held in memory.
            Assert.Equal("Samarreta d'estiu", CStr(Valor("SELECT Concepto FROM DetalleAlbaran WHERE NAlbaran='" & Albaran.NAlbaran & "'")))
        Finally
            clsAlbaranSalida.Eliminar(Albaran.NAlbaran)
        End Try
    End Sub

    ''' <summary>The free numbers that dlgCambioNAlbaran or dlgCambioNFactura lists (CargarListaHuecos), run on a thread of
    ''' its own so that a list that never ends fails the test instead of holding it.</summary>
    Public Shared Function Huecos(ByVal Dialogo As Windows.Forms.Form) As String()
        ' Any exception on the worker thread is kept here by the lambda, because it would not
        ' reach the test from that thread.
        Dim Fallo As Exception = Nothing
        Dim Hilo As New Threading.Thread(Sub()
                                             Try
                                                 Llamar(Dialogo, "CargarListaHuecos")
                                             Catch ex As Exception
                                                 Fallo = ex
                                             End Try
                                         End Sub)
        Hilo.Start()
        ' If the list has not finished after 30 seconds, the thread is aborted and given 5 more
        ' seconds to stop, and the test then fails with its own message.
        If Not Hilo.Join(30000) Then
            Hilo.Abort()
            Hilo.Join(5000)
            Assert.True(False, "La lista de huecos no acaba")
        End If
        ' A failure caught on the worker is thrown again on the test's thread, so it fails this
        ' test.
        If Fallo IsNot Nothing Then Throw Fallo
        ' The free numbers are the texts of the dialog's Lista items, in the order the dialog
        ' added them.
        Return Miembro(Of Windows.Forms.ListView)(Dialogo, "Lista").Items.Cast(Of Windows.Forms.ListViewItem)().Select(Function(x) x.Text).ToArray()
    End Function

    ''' <summary>A stored number of the series and year that the counting never gives (a zero counter) is passed over: the
    ''' list of free numbers ends and holds the real gap.</summary>
    <Fact>
    Public Sub LaListaDeHuecosPasaPorAltoUnNumeroCero()
        Try
            ' Read as series Q, year digits 90 and counters 00000 and 00002: counter 0 is one
            ' numbering never gives, and 00001 is the only real gap.
            For Each NAlbaran In {"Q9000000", "Q9000002"}
                ModuloComun.EjecutaSQL("INSERT INTO Albaranes (NAlbaran, Fecha) VALUES ('" & NAlbaran & "', '14/12/2026')")
            Next
            ' The dialog is given the higher stored number and series Q, the range whose gaps it
            ' lists.
            Using Dialogo As New dlgCambioNAlbaran With {.NAlbaran = "Q9000002"}
                Dialogo.lbSerie.Text = "Q"
                Assert.Equal({"Q9000001"}, Huecos(Dialogo))
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Albaranes WHERE NAlbaran IN ('Q9000000','Q9000002')")
        End Try
    End Sub

    ''' <summary>A supplier code typed on a delivery note to a supplier (dlgDetalleAlbaranSalidaP) loads that supplier, not
    ''' another whose code ends with it; a short code that ends only one supplier's code still finds it.</summary>
    <Fact>
    Public Sub ElCodigoTecleadoEnUnAlbaranAProveedorCargaEseProveedor()
        Try
            ' 9951 is the end of 89951, and 009952 is the only code ending in 9952. Typing 9951
            ' must load that exact supplier; typing 9952 must still find 009952.
            For Each Codigo In {"89951", "9951", "009952"}
                NuevoProveedor(Codigo)
            Next
            EnVentanaPrincipal(
                Sub(p)
                    Using d = Abrir(New dlgDetalleAlbaranSalidaP)
                        Escribir(d, "txtNProveedor", "9951")
                        ' CargarDatosProveedor is called directly, after the text is written, in
                        ' place of the user leaving the code field.
                        Llamar(d, "CargarDatosProveedor")
                        Assert.Equal("Proveedor 9951", Miembro(Of Windows.Forms.Control)(d, "lblNombre").Text)
                        Escribir(d, "txtNProveedor", "9952")
                        Llamar(d, "CargarDatosProveedor")
                        ' The short code typed is replaced in the box by the full code of the
                        ' supplier it found.
                        Assert.Equal("009952", Miembro(Of Windows.Forms.Control)(d, "txtNProveedor").Text)
                    End Using
                End Sub)
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor IN ('89951','9951','009952')")
        End Try
    End Sub

    ''' <summary>A delivery note to a supplier whose remarks have an apostrophe is saved as typed.</summary>
    <Fact>
    Public Sub UnAlbaranAProveedorConApostrofoEnLasObservacionesSeGuarda()
        Dim NAlbaran As String = ""
        Try
            NuevoProveedor("9953")
            EnVentanaPrincipal(
                Sub(p)
                    Using d = Abrir(New dlgDetalleAlbaranSalidaP)
                        Escribir(d, "txtNProveedor", "9953")
                        Llamar(d, "CargarDatosProveedor")
                        Escribir(d, "txtObservaciones", "Entrega d'estiu")
                        ' The Avisos scope covers only the Guardar call, with OK as the answer it
                        ' is given.
                        Using New Avisos(Windows.Forms.DialogResult.OK)
                            Llamar(d, "Guardar")
                        End Using
                        ' The number is read from the dialog after the save, so the check and the
                        ' Finally cleanup use the number the save gave.
                        NAlbaran = Miembro(Of String)(d, "NAlbaran")
                    End Using
                End Sub)
            Assert.Equal("Entrega d'estiu", CStr(Valor("SELECT Observaciones FROM AlbaranesSalidaP WHERE NAlbaran='" & NAlbaran & "'")))
        Finally
            ' A saved note to a supplier has rows in these four tables, and each is cleared by the
            ' note's number.
            For Each Tabla In {"AlbaranesSalidaP", "DetalleAlbaranSalidaP", "VencimientosAlbaranesSalidaP", "IvaAlbaranSalidaP"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NAlbaran='" & NAlbaran & "'")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='9953'")
        End Try
    End Sub

    ''' <summary>A series of delivery notes to suppliers (dlgSeriesAlbaranSalidaP) that such a note uses is not deleted.</summary>
    <Fact>
    Public Sub UnaSerieDeAlbaranesAProveedorEnUsoNoSeElimina()
        Try
            ' Series Y and a note numbered in it are inserted directly, so the series is in use
            ' before the dialog opens.
            ModuloComun.EjecutaSQL("INSERT INTO SeriesAlbaranesSalidaP (Serie) VALUES ('Y')")
            ModuloComun.EjecutaSQL("INSERT INTO AlbaranesSalidaP (NAlbaran) VALUES ('Y9900001')")
            Using d = Abrir(New dlgSeriesAlbaranSalidaP), Mensajes As New Avisos
                Miembro(Of Windows.Forms.ListView)(d, "Tabla").FindItemWithText("Y").Selected = True
                ' The delete handler runs on the selected row Y, as a click on Eliminar would.
                Llamar(d, "btnEliminar_Click", Nothing, EventArgs.Empty)
            End Using
            ' The series must still be stored after the delete attempt.
            Assert.Equal("Y", Valor("SELECT Serie FROM SeriesAlbaranesSalidaP WHERE Serie='Y'"))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM AlbaranesSalidaP WHERE NAlbaran='Y9900001'")
            ModuloComun.EjecutaSQL("DELETE FROM SeriesAlbaranesSalidaP WHERE Serie='Y'")
        End Try
    End Sub

    <Fact>
    Public Sub ElDiseñoConGuionYLaImpresionValoradaLleganAlImprimirElAlbaran()
        ' Imprimir albarán: a design whose name has a hyphen, the summary and "Sin Valorar" boxes left unticked, Aceptar.
        Try
            ' The design name itself holds a hyphen, the same character that separates name and
            ' number in the combo's text.
            ModuloComun.EjecutaSQL("INSERT INTO DiseñosImpresiones (NDiseño,Nombre,Referencia) VALUES ('947','ALBARAN-CLIENTE','G47')")
            Using d = Abrir(New dlgTipoImpresion)
                ' The text is name, " - ", number; the name must come back whole, so the split
                ' cannot stop at the name's own hyphen.
                d.cbDiseño.Text = "ALBARAN-CLIENTE - 947"
                d.btnAceptar.PerformClick()
                Assert.Equal("947", d.NDiseño)
                Assert.Equal("ALBARAN-CLIENTE", d.NombreDiseño)
                ' The "Sin Valorar" box was left unticked, so the chosen print must be the valued
                ' one.
                Assert.False(d.SinValorar)
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM DiseñosImpresiones WHERE NDiseño='947'")
        End Try
    End Sub

    ''' <summary>Albaranes > Imprimir Albaranes Seleccionadas, Listado Cuadrante with "Impresión Resumida": "Impresión Sin
    ''' Valorar" ticked prints the summary without prices, unticked the valued one.</summary>
    <Fact>
    Public Sub ElResumenDeLosAlbaranesSeleccionadosSaleValoradoOSinValorarComoSePide()
        ' A saved note with no lines is enough, since only the name of the print file it produces
        ' is checked.
        Dim Albaran As New clsAlbaranSalida
        Albaran.NCliente = "C100"
        Albaran.NombreCliente = "Cliente C100"
        Albaran.Fecha = Now
        Albaran.NAlbaran = clsAlbaranSalida.AsignarCodigo("A", Now)
        Dim Mensaje As String = ""
        Assert.True(Albaran.Guardar(Mensaje), Mensaje)
        Try
            ' Both options run against the same note, and each must create exactly one new print
            ' file.
            For Each SinValorar As Boolean In {True, False}
                Dim Antes = PresupuestosTests.Impresiones()
                clsAlbaranSalida.ImprimirTablaCruzada(New ArrayList From {Albaran.NAlbaran}, Resumen:=True, SinValorar:=SinValorar)
                Dim Nuevas = PresupuestosTests.Impresiones().Except(Antes).ToList()
                Assert.Single(Nuevas)
                ' The file name's prefix tells which print was made: the one with "SinValorar" for
                ' the summary without prices, the other for the valued one.
                Assert.StartsWith(If(SinValorar, "AlbaranTablaCruzadaResumenVariosSinValorar-", "AlbaranTablaCruzadaResumenVarios-"), IO.Path.GetFileName(Nuevas(0)))
            Next
        Finally
            clsAlbaranSalida.Eliminar(Albaran.NAlbaran)
        End Try
    End Sub

    ''' <summary>Ventas > Albaranes > Nuevo with the reader set to fields split by '#' (reference first, quantity second): a
    ''' read entered in a line's reference fills the line with the article and the quantity the read holds.</summary>
    <Fact>
    Public Sub UnaLecturaConSeparadorTomaLaCantidadLeida()
        Dim Antes As New DataTable
        ' The reader settings are copied before they change, so each column can be restored to
        ' what it held.
        ModuloComun.ConsultaSQL("SELECT TipoLecturaCodigoBarras,SeparadorLectCB,IndiceRef,IndiceCant,IndiceLote,IndiceCodigo FROM ConfiguracionGeneral", Antes, -1)
        ' With '#' as the separator, reference in field 1 and quantity in field 2, the read
        ' REF9101#5 splits into REF9101 and 5.
        ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET TipoLecturaCodigoBarras=2,SeparadorLectCB='#',IndiceRef=1,IndiceCant=2,IndiceLote=0,IndiceCodigo=0")
        Try
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim Albaran As New frmDetalleAlbaran With {.NAlbaranCargar = ""}
                                   Try
                                       Ventana.AbrirForm(Albaran, "Nuevo Albarán")
                                       ' Pending window messages are processed so the opened form
                                       ' is set up before rows are added.
                                       Windows.Forms.Application.DoEvents()
                                       Dim Fila As Integer = Albaran.dgConceptos.Rows.Add()
                                       Albaran.dgConceptos.Rows(Fila).Cells(Albaran.cReferencia.Name).Value = "REF9101#5"
                                       ' The edit handler is called directly, as the grid calls it
                                       ' when editing of the reference cell ends.
                                       Llamar(Albaran, "dgConceptos_CellEndEdit", Albaran.dgConceptos, New Windows.Forms.DataGridViewCellEventArgs(Albaran.cReferencia.Index, Fila))
                                       Assert.Equal("Artículo 9101", CStr(Albaran.dgConceptos.Rows(Fila).Cells(Albaran.cArticulo.Name).Value))
                                       ' The quantity comes from the read's second field, not from
                                       ' a default of one unit.
                                       Assert.Equal(5D, CDec(Albaran.dgConceptos.Rows(Fila).Cells(Albaran.cCantidad.Name).Value))
                                   Finally
                                       Albaran.Close()
                                   End Try
                               End Sub)
        Finally
            For Each Columna As DataColumn In Antes.Columns
                ' One UPDATE per copied column writes back the value from the snapshot's single
                ' row, as a parameter.
                ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET " & Columna.ColumnName & "=@V", False, {New SqlClient.SqlParameter("@V", Antes.Rows(0)(Columna))})
            Next
        End Try
    End Sub

    ''' <summary>A colour with an apostrophe (BEIG D'OR) is looked up among the note's lines as any other.</summary>
    <Fact>
    Public Sub UnColorConApostrofoSeBuscaEnLasLineasDelAlbaran()
        EnVentanaPrincipal(Sub(Ventana)
                               Dim Albaran As New frmDetalleAlbaran With {.NAlbaranCargar = ""}
                               Try
                                   Ventana.AbrirForm(Albaran, "Nuevo Albarán")
                                   Windows.Forms.Application.DoEvents()
                                   ' A new note has no lines, so the quantity found must be 0;
                                   ' what is tested is that the apostrophe in the colour does not
                                   ' break the lookup.
                                   Assert.Equal(0.0, CDbl(Llamar(Albaran, "ObtenerCantidadArticuloAlbaran", 1, 9101, "NINGUNA", "BEIG D'OR", "")))
                               Finally
                                   Albaran.Close()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>Ventas > Albaranes > Nuevo with the code of a blocked customer, refused by the risk check: the note is left
    ''' without the customer and without his defaults (his 10% discount was still applied), and the user is told he is
    ''' blocked, not that he does not exist.</summary>
    <Fact>
    Public Sub UnClienteRechazadoPorRiesgoNoDejaSusDatosEnElAlbaran()
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='000951'")
        ' The customer has a 10% discount and is blocked; his stored code is six digits, while 951
        ' is what gets typed.
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente,Nombre,Dto,Bloqueado) VALUES ('000951','CLIENTE BLOQUEADO',10,1)")
        ' Every message box is answered No for the whole test, and the texts are kept for the
        ' checks after the form closes.
        Dim Mensajes As New Avisos(Windows.Forms.DialogResult.No)
        Try
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim Albaran As New frmDetalleAlbaran With {.NAlbaranCargar = ""}
                                   Try
                                       Ventana.AbrirForm(Albaran, "Nuevo Albarán")
                                       Windows.Forms.Application.DoEvents()
                                       Escribir(Albaran, "txtNCliente", "951")
                                       ' Enter is sent to the customer box's key handler, which
                                       ' looks up the typed code and runs the risk check.
                                       Llamar(Albaran, "txtNCliente_KeyDown", Albaran, New Windows.Forms.KeyEventArgs(Windows.Forms.Keys.Enter))
                                       Assert.Equal("", Albaran.txtNCliente.Text)
                                       ' The customer's 10% discount must not stay on the note
                                       ' once he has been refused.
                                       Assert.Equal(0D, Miembro(Of clsAlbaranSalida)(Albaran, "Albaran").DescuentoDefectoCliente)
                                       Assert.False(Albaran.chDescuento.Checked)
                                   Finally
                                       Albaran.Close()
                                   End Try
                               End Sub)
            ' The blocked message, and no "does not exist" message, shows that 951 was found as
            ' 000951 and then refused.
            Assert.Contains(Mensajes.Textos, Function(t) t.Contains("bloqueado"))
            Assert.DoesNotContain(Mensajes.Textos, Function(t) t.Contains("No existe el cliente"))
        Finally
            Mensajes.Dispose()
            ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='000951'")
        End Try
    End Sub

    ''' <summary>A delivery note to a supplier saved through clsAlbaranSalidaP takes its line out of the location and lot
    ''' it leaves from; deleted, it puts it back there.</summary>
    <Fact>
    Public Sub UnAlbaranAProveedorGuardadoSacaElStockDeSuLoteYEliminadoLoDevuelve()
        NuevoArticulo(9111, True)
        NuevoProveedor("9955")
        ' 15 units go into lot L1 at 01-1-1-1, the lot and location the note's line will take
        ' from.
        clsDatosArticulo.OperacionStock("9111", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 15, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1, True, Nothing, "L1")
        Dim Albaran As New clsAlbaranSalidaP With {.NProveedor = "9955"}
        Dim Linea = FilaVacia(Of dsAplicacion.DetalleAlbaranEntradaRow)(Albaran.dtDetalleAlbaran)
        Linea.Origen = clsAlbaranSalidaP.TipoOrigen.Articulo
        Linea.NArticulo = 9111
        Linea.Talla = "NINGUNA"
        Linea.Color = "NINGUNO"
        Linea.Cantidad = 10
        Linea.NMedida = "Uni"
        Linea.CantidadMedida = 1
        Linea.NLote = "L1"
        Albaran.dtDetalleAlbaran.AddDetalleAlbaranEntradaRow(Linea)
        ' The line's only location is 01-1-1-1, holding all of the line's 10 units.
        Albaran.dtDetalleUbicaciones.AddDetalleUbicacionesRow(0, 0, "01", "", 1, 1, 1, 10, False)
        Dim Mensaje As String = ""
        Try
            Assert.True(Albaran.Guardar(Mensaje), Mensaje)
            ' 15 in lot L1 − 10 taken = 5 left in that lot at that location.
            Assert.Equal(5D, clsDatosArticulo.StockArticulo("9111", "NINGUNA", "NINGUNO", "01", "1", "1", "1", "L1"))
            clsAlbaranSalidaP.Eliminar(Albaran.NAlbaran)
            ' Deleting the note puts the 10 units back into the same lot and location: 15 again.
            Assert.Equal(15D, clsDatosArticulo.StockArticulo("9111", "NINGUNA", "NINGUNO", "01", "1", "1", "1", "L1"))
        Finally
            ' Cleanup repeats the delete, so the note goes even when an assertion stopped the test
            ' first.
            clsAlbaranSalidaP.Eliminar(Albaran.NAlbaran)
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='9955'")
            For Each Tabla In {"Articulos", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto", "StockUbicacion", "MovimientosArticulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='9111'")
            Next
        End Try
    End Sub

    ''' <summary>Compras > Albaranes Salida Prov., a note that took 3 units from 01-1-1-1 (7 left there) opened and modified:
    ''' its line's locations show that location with the 10 units the note may take, its own 3 given back.</summary>
    <Fact>
    Public Sub LasUbicacionesDeUnAlbaranAProveedorModificadoCuentanLoQueYaSaco()
        NuevoArticulo(9112)
        NuevoProveedor("9956")
        ' Only 7 units are put in, as if the note's 3 had already left; the rows below record the
        ' note without moving stock.
        Existencias(9112, 7)
        Const NAlbaran As String = "Y9900002"
        ModuloComun.EjecutaSQL("INSERT INTO AlbaranesSalidaP (NAlbaran,NProveedor,NOperario,Fecha,Valorado) VALUES ('" & NAlbaran & "','9956',1,@F,0)", False,
                               {New SqlClient.SqlParameter("@F", Today)})
        ModuloComun.EjecutaSQL("INSERT INTO DetalleAlbaranSalidaP (NAlbaran,NConcepto,Origen,Referencia,NArticulo,Concepto,Color,Talla,Cantidad,NMedida,CantidadMedida,NLote) " &
                               "VALUES ('" & NAlbaran & "',0,1,'REF9112',9112,'Artículo 9112','NINGUNO','NINGUNA',3,'Uni',1,'')")
        ' The note's single location row: 3 units from 01-1-1-1.
        ModuloComun.EjecutaSQL("INSERT INTO DetalleAlbaranSalidaPUbicaciones (NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES ('" & NAlbaran & "',0,0,'01',1,1,1,3)")
        Dim Stock As Object = Nothing
        ' Every 100 ms the timer reads the stock cell in the first row of any visible
        ' dlgUbicacionesLineaAlbaran and closes that window, so the click that opens it can
        ' return.
        Dim Reloj As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each d In Windows.Forms.Application.OpenForms.OfType(Of dlgUbicacionesLineaAlbaran)().Where(Function(f) f.Visible).ToArray()
                                       Stock = d.dgUbicaciones.Rows(0).Cells(d.cStock.Index).Value
                                       d.Close()
                                   Next
                               End Sub
        Try
            EnVentanaPrincipal(
                Sub(p)
                    Using d = Abrir(New dlgDetalleAlbaranSalidaP With {.NAlbaran = NAlbaran})
                        d.Modificar()
                        Reloj.Start()
                        Dim Conceptos = Miembro(Of Windows.Forms.DataGridView)(d, "dgConceptos")
                        ' A click on the stock-locations cell of the first line opens that line's
                        ' locations window.
                        Llamar(d, "dgConceptos_CellClick", Conceptos, New Windows.Forms.DataGridViewCellEventArgs(Conceptos.Columns("cUbicacionesStock").Index, 0))
                    End Using
                End Sub)
            ' 7 still there + 3 the note already took = 10, the amount the modified note may take
            ' from that location.
            Assert.Equal(10D, CDec(Stock))
        Finally
            ' The timer is disposed even on failure, so it stops ticking.
            Reloj.Dispose()
            For Each Tabla In {"AlbaranesSalidaP", "DetalleAlbaranSalidaP", "DetalleAlbaranSalidaPUbicaciones"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NAlbaran='" & NAlbaran & "'")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='9956'")
            For Each Tabla In {"Articulos", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto", "StockUbicacion", "MovimientosArticulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='9112'")
            Next
        End Try
    End Sub

    ''' <summary>Compras > Albaranes Salida Prov., a saved note whose line is in a measure named Caixa d'1 opened, modified
    ''' and saved: the save fails and the note stays as it was, and so does the stock it took out.</summary>
    <Fact>
    Public Sub UnAlbaranAProveedorQueNoSePuedeGuardarDejaElStockComoEstaba()
        NuevoArticulo(9115)
        NuevoProveedor("9957")
        Existencias(9115, 15)
        ' The measure's name has an apostrophe, doubled inside the SQL literal.
        ModuloComun.EjecutaSQL("INSERT INTO MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad) VALUES ('9115','NINGUNO','NINGUNA','Caixa d''1',1)")
        Dim Albaran As New clsAlbaranSalidaP With {.NProveedor = "9957", .Valorado = False}
        Dim Linea = FilaVacia(Of dsAplicacion.DetalleAlbaranEntradaRow)(Albaran.dtDetalleAlbaran)
        Linea.Origen = clsAlbaranSalidaP.TipoOrigen.Articulo
        Linea.NArticulo = 9115
        Linea.Talla = "NINGUNA"
        Linea.Color = "NINGUNO"
        Linea.Cantidad = 10
        Linea.NMedida = "Caixa d'1"
        Linea.CantidadMedida = 1
        Albaran.dtDetalleAlbaran.AddDetalleAlbaranEntradaRow(Linea)
        Albaran.dtDetalleUbicaciones.AddDetalleUbicacionesRow(0, 0, "01", "", 1, 1, 1, 10, False)
        Dim Mensaje As String = ""
        Try
            ' The first save must succeed, so the failure below comes only from saving again.
            Assert.True(Albaran.Guardar(Mensaje), Mensaje)
            EnVentanaPrincipal(
                Sub(p)
                    Using d = Abrir(New dlgDetalleAlbaranSalidaP With {.NAlbaran = Albaran.NAlbaran}), Mensajes As New Avisos(Windows.Forms.DialogResult.OK)
                        d.Modificar()
                        Llamar(d, "Guardar")
                        ' The edited note's save must fail, and the user must be shown the error.
                        Assert.Contains(Mensajes.Textos, Function(t) t.Contains("Error creando el albarán"))
                    End Using
                End Sub)
            Assert.True(clsAlbaranSalidaP.ExisteAlbaran(Albaran.NAlbaran))
            ' The note remains, and its 10 units stay out: 15 − 10 = 5.
            Assert.Equal(5D, StockEnUbicacion(9115))
        Finally
            clsAlbaranSalidaP.Eliminar(Albaran.NAlbaran)
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='9957'")
            For Each Tabla In {"Articulos", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto", "StockUbicacion", "MovimientosArticulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='9115'")
            Next
        End Try
    End Sub

    ''' <summary>Ventas > Albaranes, a note made from an order (its lines numbered from 1 under the order's heading) opened
    ''' with outgoing stock blocked: the stock check of its article line does not count that line twice.</summary>
    <Fact>
    Public Sub LaComprobacionDeStockDeUnAlbaranDesdePedidoNoCuentaDosVecesSuLinea()
        NuevoArticulo(9113)
        NuevoArticulo(9114)
        Existencias(9113, 15)
        Existencias(9114, 15)
        Dim Pedido = PedidosTests.PedidoDesdePresupuesto("C100", 9113, 9114)
        Dim Albaran = AlbaranDesdePedido(Pedido.NPedido)
        ' The application's flag is kept, forced on for the check, and put back in Finally.
        Dim Bloquear = ModuloComun.Aplicacion.BloquearSalidasSinStock
        ModuloComun.Aplicacion.BloquearSalidasSinStock = True
        Try
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim Detalle As New frmDetalleAlbaran With {.NAlbaranCargar = Albaran.NAlbaran}
                                   Try
                                       Ventana.AbrirForm(Detalle, "Albarán")
                                       Windows.Forms.Application.DoEvents()
                                       ' The article line is found through the row Tag that holds
                                       ' the article number, not by row position.
                                       Dim Fila = Detalle.dgConceptos.Rows.Cast(Of Windows.Forms.DataGridViewRow)().Single(Function(f) CStr(f.Tag) = "9113").Index
                                       Llamar(Detalle, "ValidarDatosFila", Fila)
                                       ' An empty ErrorText means the stock check found enough
                                       ' stock for the line.
                                       Assert.Equal("", Detalle.dgConceptos.Rows(Fila).ErrorText)
                                   Finally
                                       Detalle.Close()
                                   End Try
                               End Sub)
        Finally
            ModuloComun.Aplicacion.BloquearSalidasSinStock = Bloquear
            clsAlbaranSalida.Eliminar(Albaran.NAlbaran)
            clsPedidoSalida.Eliminar(Pedido.NPedido)
            clsPresupuesto.Eliminar(Pedido.NPresupuestoOrigen)
            ' The articles' rows are removed from every table they touched, including their stock
            ' movements.
            For Each Tabla In {"Articulos", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto", "StockUbicacion", "MovimientosArticulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo IN ('9113','9114')")
            Next
        End Try
    End Sub
End Class
