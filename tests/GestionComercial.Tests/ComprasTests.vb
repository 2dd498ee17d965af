Imports GestionComercial
Imports System.Windows.Forms

' Purchases: an order to a supplier (clsPedidoEntrada), the goods received against it (clsAlbaranEntrada, as
' frmIndicarArticulosRecibidos joins them: the order's lines, the location each line goes to, the stock raised there)
' and the supplier's invoice with its due dates (clsFacturaEntrada).
Public Class ComprasTests

    Public Sub New()
        DatosAlmacenPruebas.Preparar()
        NuevoProveedor("000900")
    End Sub

    Private Function NuevoPedido(ByVal NArticulo As Integer, ByVal Cantidad As Decimal, ByVal Precio As Decimal) As clsPedidoEntrada
        Dim Pedido As New clsPedidoEntrada
        Pedido.NProveedor = "000900"
        Pedido.dtDetallePedido.AddDetallePedidoEntradaRow(1, NArticulo, "REF" & NArticulo, "Artículo " & NArticulo, "NINGUNA", "NINGUNO", Cantidad, 0, Precio, 0, 0,
                                                          False, "01", "IVA 21%", 1, "ARTICULO", "", "", "", "", "", "", "Uni", 1, 0)
        Dim Mensaje As String = ""
        Assert.True(Pedido.Guardar(Mensaje), Mensaje)
        Return Pedido
    End Function

    ''' <summary>A receipt of the order's pending lines, each line at the location the program picks for entries.</summary>
    Private Function RecibirPedido(ByVal NPedido As String) As clsAlbaranEntrada
        Dim Pedidos As New dsAplicacion.PedidosDataTable
        Pedidos.AddPedidosRow(NPedido)
        Dim Albaran As New clsAlbaranEntrada(Pedidos)
        For Each Fila As dsAplicacion.DetalleAlbaranEntradaRow In Albaran.dtDetalleAlbaran.Rows
            If Fila.NArticulo > 0 Then
                Dim Ubicaciones() As clsAlbaranEntrada.strUbicacionStock = Nothing
                clsAlbaranEntrada.ComprobarUbicacionesFilaDetalleAlbaran(Fila, Ubicaciones)
                Assert.NotNull(Ubicaciones)
                For i As Integer = 0 To Ubicaciones.Length - 1
                    Albaran.dtDetalleUbicaciones.AddDetalleUbicacionesRow(Fila.NConcepto, i, Ubicaciones(i).NAlmacen, Ubicaciones(i).NomAlmacen,
                                                                          Ubicaciones(i).Pasillo, Ubicaciones(i).Hilera, Ubicaciones(i).Altura, Ubicaciones(i).Cantidad, Ubicaciones(i).Bloqueo)
                Next
            End If
        Next
        Dim Mensaje As String = ""
        Assert.True(Albaran.Guardar(Mensaje), Mensaje)
        Return Albaran
    End Function

    <Fact>
    Public Sub UnPedidoRecibidoSubeElStockEnSuUbicacionYQuedaServido()
        NuevoArticulo(8201)
        Dim Pedido = NuevoPedido(8201, 10, 2.5D)
        Assert.Equal("PENDIENTE", CStr(Valor("SELECT Estado FROM PedidosEntrada WHERE NPedido='" & Pedido.NPedido & "'")))
        ' 10 x 2.50 = 25.00, plus 21% VAT (5.25).
        Assert.Equal(25D, Pedido.BaseImponible)
        Assert.Equal(30.25D, CDec(Valor("SELECT Total FROM PedidosEntrada WHERE NPedido='" & Pedido.NPedido & "'")))

        Dim Albaran = RecibirPedido(Pedido.NPedido)
        Assert.Equal(10D, StockEnUbicacion(8201))
        Assert.Equal(10D, CDec(Valor("SELECT SUM(Cantidad) FROM DetalleAlbaranEntradaUbicaciones WHERE NAlbaran='" & Albaran.NAlbaran & "'")))
        Assert.Equal(10D, CDec(Valor("SELECT CantidadServida FROM DetallePedidoEntrada WHERE NPedido='" & Pedido.NPedido & "' AND NArticulo=8201")))
        Assert.Equal("SERVIDO", CStr(Valor("SELECT Estado FROM PedidosEntrada WHERE NPedido='" & Pedido.NPedido & "'")))
    End Sub

    <Fact>
    Public Sub GuardarOtroPedidoNoCambiaLoServidoDelPrimero()
        NuevoArticulo(8203)
        Dim Primero = NuevoPedido(8203, 4, 1)
        RecibirPedido(Primero.NPedido)
        Assert.Equal("SERVIDO", CStr(Valor("SELECT Estado FROM PedidosEntrada WHERE NPedido='" & Primero.NPedido & "'")))
        NuevoPedido(8203, 2, 1)
        Assert.Equal("SERVIDO", CStr(Valor("SELECT Estado FROM PedidosEntrada WHERE NPedido='" & Primero.NPedido & "'")))
        Assert.Equal(4D, CDec(Valor("SELECT CantidadServida FROM DetallePedidoEntrada WHERE NPedido='" & Primero.NPedido & "' AND NArticulo=8203")))
    End Sub

    <Fact>
    Public Sub ElStockDeUnAlbaranSeDevuelveAlExtraerlo()
        NuevoArticulo(8202)
        Dim Pedido = NuevoPedido(8202, 6, 1)
        Dim Albaran = RecibirPedido(Pedido.NPedido)
        Assert.Equal(6D, StockEnUbicacion(8202))
        ' Saving a receipt again (or deleting it) first takes its goods out of stock.
        clsAlbaranEntrada.ExtraerStockAlbaran(Albaran.NAlbaran)
        Assert.Equal(0D, StockEnUbicacion(8202))
    End Sub

    <Fact>
    Public Sub ElIvaDeUnAlbaranConDescuentoVaSobreLoDescontado()
        NuevoArticulo(8205)
        Dim Pedidos As New dsAplicacion.PedidosDataTable
        Pedidos.AddPedidosRow(NuevoPedido(8205, 10, 2.5D).NPedido)
        Dim Albaran As New clsAlbaranEntrada(Pedidos)
        Albaran.Valorado = True
        Albaran.Descuento = True
        For Each Fila As dsAplicacion.DetalleAlbaranEntradaRow In Albaran.dtDetalleAlbaran.Rows
            If Fila.NArticulo = 8205 Then Fila.Dto = 10
        Next
        Albaran.CalcularImportes()
        ' 10 x 2.50 less 10% = 22.50, plus 21% VAT (4.73).
        Assert.Equal(22.5D, Albaran.BaseImponible)
        Assert.Equal(4.73D, Albaran.ImporteIva)
        Assert.Equal(27.23D, Albaran.Total)
    End Sub

    <Fact>
    Public Sub SinProveedorNiOperarioNoSeGuardaNada()
        Dim Pedido As New clsPedidoEntrada
        Pedido.NProveedor = "NO-EXISTE"
        Dim Mensaje As String = ""
        Assert.False(Pedido.Guardar(Mensaje))
        Assert.Equal("Debe elegir un proveedor para este pedido", Mensaje)

        Dim Albaran As New clsAlbaranEntrada
        Albaran.NProveedor = "000900"
        Module1.NOperarioActual = "99"
        Try
            Assert.False(Albaran.Guardar(Mensaje))
            Assert.Equal("Debe indicar un operario válido para poder guardar", Mensaje)
        Finally
            Module1.NOperarioActual = "1"
        End Try
    End Sub

    ''' <summary>A supplier paid on day 10 whose payment method of one due date leaves its days empty: the order takes the
    ''' supplier's payment method as dlgGenerarPedidosProveedor gives it and is saved with its due date on the 10th (the empty
    ''' days went straight through CInt and Guardar threw).</summary>
    <Fact>
    Public Sub UnPedidoAUnProveedorConDiaDePagoYFormaDePagoSinDiasSeGuarda()
        ModuloComun.EjecutaSQL("DELETE FROM FormasPago WHERE CPago='P43'")
        ModuloComun.EjecutaSQL("INSERT INTO FormasPago (CPago,Descripcion,Clase,Tipo,Dias) VALUES ('P43','DIA FIJO DE PAGO',4,1,'')")
        NuevoProveedor("000943")
        ModuloComun.EjecutaSQL("UPDATE Proveedores SET CPago='P43',FPago='1',DiaPago1=10 WHERE NProveedor='000943'")
        NuevoArticulo(8205)
        Dim Pedido As New clsPedidoEntrada
        Pedido.NProveedor = "000943"
        Pedido.AsignarFormasDePagoYIVADefecto()
        Pedido.dtDetallePedido.AddDetallePedidoEntradaRow(1, 8205, "REF8205", "Artículo 8205", "NINGUNA", "NINGUNO", 5, 0, 2, 0, 0,
                                                          False, "01", "IVA 21%", 1, "ARTICULO", "", "", "", "", "", "", "Uni", 1, 0)
        Dim Mensaje As String = ""
        Try
            Assert.True(Pedido.Guardar(Mensaje), Mensaje)
            Assert.Equal(10, CDate(Valor("SELECT Fecha FROM VencimientosPedidosEntrada WHERE NPedido='" & Pedido.NPedido & "'")).Day)
            ' Loaded again by its number, as dlgGenerarPedidosProveedor adds lines to it (its VAT table was left unmade).
            Assert.Equal("000943", New clsPedidoEntrada(Pedido.NPedido).NProveedor)
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM FormasPago WHERE CPago='P43'")
        End Try
    End Sub

    ''' <summary>
    ''' Shipments (frmEmbarques, frmDetalleEmbarque): a shipment of what is pending on two supplier orders, made as
    ''' frmEmbarques.Nuevo makes it (clsEmbarque with the shipping line and forwarder picked), saved from its window,
    ''' listed in Embarques, reopened there with its lines, and its Albaranar opens the entry note of both orders.
    ''' </summary>
    <Fact>
    Public Sub UnEmbarqueDeDosPedidosSeGuardaSeVuelveAAbrirYSeAlbarana()
        NuevoArticulo(8204)
        Dim Primero = NuevoPedido(8204, 12, 3D)
        Dim Segundo = NuevoPedido(8204, 5, 3D)
        Dim Naviera As New clsNaviera With {.Referencia = "NAV" & Primero.NPedido, .Nombre = "Naviera " & Primero.NPedido}
        Dim Transitario As New clsTransitario With {.Referencia = "TRA" & Primero.NPedido, .Nombre = "Transitario " & Primero.NPedido}
        Assert.True(Naviera.Guardar() AndAlso Transitario.Guardar())
        Dim Pedidos As New dsAplicacion.PedidosDataTable
        Pedidos.AddPedidosRow(Primero.NPedido)
        Pedidos.AddPedidosRow(Segundo.NPedido)

        ' The main window the menu opens these windows in, for the operator who logged in; closing it asks whether to
        ' leave the program: No.
        Assert.True(ModuloComun.Validar("admin", "admin"))
        Dim Principal As New frmPrincipal
        Dim Mensajes As New Avisos(DialogResult.No)
        ModuloComun.Principal = Principal
        Principal.Show()
        Try
            Dim Nuevo = New frmDetalleEmbarque With {.Embarque = New clsEmbarque(Pedidos)}
            Nuevo.Embarque.NNaviera = Naviera.NNaviera
            Nuevo.Embarque.NTransitario = Transitario.NTransitario
            Nuevo.NAlbaran = Nuevo.Embarque.NEmbarque
            Nuevo.MdiParent = Principal
            Abrir(Nuevo)
            Llamar(Nuevo, "Guardar", Nothing, Nothing)
            Dim NEmbarque As String = Nuevo.NAlbaran
            Assert.Equal(2, CInt(Valor("SELECT COUNT(*) FROM DetalleEmbarque WHERE NEmbarque='" & NEmbarque & "'")))

            Dim Embarques As New frmEmbarques With {.MdiParent = Principal}
            Abrir(Embarques)
            Dim Tabla = Miembro(Of DataGridView)(Embarques, "Tabla")
            Dim Fila = Tabla.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("cNEmbarque").Value) = NEmbarque)
            Tabla.ClearSelection()
            Fila.Selected = True
            Assert.Equal("Naviera " & Primero.NPedido, CStr(Fila.Cells("cNaviera").Value))

            Llamar(Embarques, "Ver")
            Dim Visto = Principal.MdiChildren.OfType(Of frmDetalleEmbarque).Single(Function(f) f IsNot Nuevo)
            Dim Lineas = Miembro(Of DataGridView)(Visto, "dgConceptos").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
            Assert.Equal({"12", "5"}, Lineas.Select(Function(r) CDec(r.Cells("cCantidad").Value).ToString("0")).ToArray())

            Llamar(Embarques, "Albaranar")
            Dim Albaran = Principal.MdiChildren.OfType(Of dlgDetalleAlbaranEntrada).Single()
            Dim Recibir = Miembro(Of DataGridView)(Albaran, "dgConceptos").Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("cNPedido").Value) <> "")
            Assert.Equal({Primero.NPedido, Segundo.NPedido}, Recibir.Select(Function(r) CStr(r.Cells("cNPedido").Value)).ToArray())
            Assert.Empty(Mensajes.Textos)
        Finally
            Principal.Dispose()
            Mensajes.Dispose()
            ModuloComun.Principal = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Compras > Embarques > Nuevo for a supplier paid on days 12 and 20, with a payment method of two due dates (5 and
    ''' 30 days), dated 10/03/2025: each due date goes to the payment day after its own date, 20/03 and 12/04 (both took
    ''' the payment day after the document's date, the 12th, and the first fell before its own date).
    ''' </summary>
    <Fact>
    Public Sub LosVencimientosDeUnEmbarqueVanAlDiaDePagoDeCadaPlazo()
        ModuloComun.EjecutaSQL("DELETE FROM FormasPago WHERE CPago='P44'")
        ModuloComun.EjecutaSQL("INSERT INTO FormasPago (CPago,Descripcion,Clase,Tipo,Dias) VALUES ('P44','5 Y 30 DIAS',4,2,'5,30')")
        NuevoProveedor("000944")
        ModuloComun.EjecutaSQL("UPDATE Proveedores SET DiaPago1=12,DiaPago2=20 WHERE NProveedor='000944'")
        Try
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim Embarque As New frmDetalleEmbarque With {.Embarque = New clsEmbarque(), .NAlbaran = ""}
                                   Ventana.AbrirForm(Embarque, "Nuevo Embarque")
                                   Application.DoEvents()
                                   Escribir(Embarque, "txtNProveedor", "000944")
                                   Miembro(Of DateTimePicker)(Embarque, "dtFecha").Value = New Date(2025, 3, 10)
                                   Elegir(Embarque, "cbFormaPago", "Forma de Pago")
                                   Escribir(Embarque, "lbNFPago", "P44")
                                   Escribir(Embarque, "lbTotal", "100,00")
                                   Llamar(Embarque, "GenerarVencimientos")
                                   Dim Vencimientos = Miembro(Of DataGridView)(Embarque, "dgVencimientos").Rows.Cast(Of DataGridViewRow)
                                   Assert.Equal({"20/03/2025", "12/04/2025"}, Vencimientos.Select(Function(r) CStr(r.Cells("cFecha").Value)).ToArray())
                               End Sub)
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM FormasPago WHERE CPago='P44'")
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='000944'")
        End Try
    End Sub

    <Fact>
    Public Sub UnaFacturaDeProveedorGeneraVencimientosPorSuTotal()
        Dim Factura As New clsFacturaEntrada
        Factura.NProveedor = "000900"
        Factura.Valorado = True
        Factura.NFormaPago = "003"
        Factura.TipoFormaPago = clsFacturaEntrada.TiposFormasPago.FormaPago
        Factura.dtDetalleFactura.AddDetalleFacturaEntradaRow(1, 0, "", "Servicio", "", "", 4, 25, 0, 0, False, "01", "IVA 21%", 1, "ARTICULO",
                                                             "", "", "", "", "", "", "", 1, "", "")
        Factura.CalcularImportes()
        ' 100 + 21% VAT.
        Assert.Equal(121D, Factura.Total)
        Factura.GenerarVencimientos()
        ' "RECIBO 30-60 DIAS": two due dates that add up to the total.
        Assert.Equal(2, Factura.dtVencimientos.Rows.Count)
        Assert.Equal(121D, CDec(Factura.dtVencimientos.Compute("SUM(Total)", "")))
        Dim Mensaje As String = ""
        Assert.True(Factura.Guardar(Mensaje), Mensaje)
        Assert.Equal(2, CInt(Valor("SELECT COUNT(*) FROM VencimientosFacturasEntrada WHERE NFactura='" & Factura.NFactura & "'")))
    End Sub

    ''' <summary>A supplier invoice built from an entry note (clsFacturaEntrada from its notes) keeps the number it was given
    ''' and is saved under it (the number was emptied after it was given, so the invoice was saved with none).</summary>
    <Fact>
    Public Sub UnaFacturaHechaDeUnAlbaranDeEntradaSeGuardaConSuNumero()
        NuevoArticulo(8208)
        Dim Pedido = NuevoPedido(8208, 2, 1)
        Dim Albaran = RecibirPedido(Pedido.NPedido)
        Dim Albaranes As New DataTable
        Albaranes.Columns.Add("NAlbaran") : Albaranes.Columns.Add("NPedido")
        Albaranes.Rows.Add(Albaran.NAlbaran, Pedido.NPedido)
        Dim Factura As New clsFacturaEntrada(Albaranes)
        Try
            Assert.NotEqual("", Factura.NFactura)
            Dim Mensaje As String = ""
            Assert.True(Factura.Guardar(Mensaje), Mensaje)
            Assert.Equal("000900", CStr(Valor("SELECT NProveedor FROM FacturasEntrada WHERE NFactura='" & Factura.NFactura & "'")))
        Finally
            clsFacturaEntrada.Eliminar(Factura.NFactura)
            clsAlbaranEntrada.Eliminar(Albaran.NAlbaran)
            clsPedidoEntrada.Eliminar(Pedido.NPedido)
            For Each Tabla In {"Articulos", "StockArticulos", "StockUbicacion", "MovimientosArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='8208'")
            Next
        End Try
    End Sub

    ''' <summary>A supplier invoice built from an entry note carries the note's lines (the lines were looked for by the
    ''' notes' order numbers among the note numbers, so none came).</summary>
    <Fact>
    Public Sub UnaFacturaHechaDeUnAlbaranDeEntradaLlevaSusLineas()
        NuevoArticulo(8209)
        Dim Pedido = NuevoPedido(8209, 2, 1.5D)
        Dim Albaran = RecibirPedido(Pedido.NPedido)
        Dim Albaranes As New DataTable
        Albaranes.Columns.Add("NAlbaran") : Albaranes.Columns.Add("NPedido")
        Albaranes.Rows.Add(Albaran.NAlbaran, Pedido.NPedido)
        Try
            Dim Factura As New clsFacturaEntrada(Albaranes)
            Assert.Equal(1, Factura.dtDetalleFactura.Select("NArticulo=8209").Length)
            Assert.Equal(3D, Factura.Importe)
        Finally
            clsAlbaranEntrada.Eliminar(Albaran.NAlbaran)
            clsPedidoEntrada.Eliminar(Pedido.NPedido)
            For Each Tabla In {"Articulos", "StockArticulos", "StockUbicacion", "MovimientosArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='8209'")
            Next
        End Try
    End Sub

    ''' <summary>An invoice with the discount flag set (Descuento) keeps each VAT base at its lines' amount less the
    ''' prompt-payment discount (the flag, as -1, once took the discount's place and raised the base by 1%).</summary>
    <Fact>
    Public Sub ElIndicadorDeDescuentoNoCambiaLaBaseDelIvaDeUnaFacturaDeProveedor()
        Dim Factura As New clsFacturaEntrada With {.NProveedor = "000900", .Valorado = True, .Descuento = True}
        Factura.dtDetalleFactura.AddDetalleFacturaEntradaRow(1, 0, "", "Servicio", "", "", 4, 25, 0, 0, False, "01", "IVA 21%", 1, "ARTICULO",
                                                             "", "", "", "", "", "", "", 1, "", "")
        Factura.CalcularImportes()
        Assert.Equal(100D, CDec(Factura.dtIva.Compute("SUM(BaseImponible)", "")))
    End Sub

    ''' <summary>A saved supplier invoice of 100 at 21% VAT with a 5% prompt-payment discount.</summary>
    Private Function FacturaGuardada() As clsFacturaEntrada
        Dim Factura As New clsFacturaEntrada With {.NProveedor = "000900", .Valorado = True, .DescuentoProntoPago = 5}
        Factura.dtDetalleFactura.AddDetalleFacturaEntradaRow(1, 0, "", "Servicio", "", "", 4, 25, 0, 0, False, "01", "IVA 21%", 1, "ARTICULO",
                                                             "", "", "", "", "", "", "", 1, "", "")
        Dim Mensaje As String = ""
        Assert.True(Factura.Guardar(Mensaje), Mensaje)
        Return Factura
    End Function

    ''' <summary>The invoice's Importe column holds its net amount, as the invoice window writes it and the accounting export
    ''' reads it (the discount is Importe less the base); the grand total went there.</summary>
    <Fact>
    Public Sub UnaFacturaDeProveedorGuardaComoImporteElDeSusLineas()
        Dim Factura = FacturaGuardada()
        Try
            Assert.Equal(100D, CDec(Valor("SELECT Importe FROM FacturasEntrada WHERE NFactura='" & Factura.NFactura & "'")))
        Finally
            clsFacturaEntrada.Eliminar(Factura.NFactura)
        End Try
    End Sub

    ''' <summary>A saved invoice loads again with its prompt-payment discount (saved in Descuento2, looked for in DtoPPago).</summary>
    <Fact>
    Public Sub UnaFacturaDeProveedorSeVuelveACargarConSuDescuentoProntoPago()
        Dim Factura = FacturaGuardada()
        Try
            Dim Cargada As New clsFacturaEntrada(Factura.NFactura)
            Assert.Equal(5D, Cargada.DescuentoProntoPago)
            Assert.Equal(95D, Cargada.BaseImponible)
        Finally
            clsFacturaEntrada.Eliminar(Factura.NFactura)
        End Try
    End Sub

    ''' <summary>Terminal de almacén, receipt of two orders of one supplier: all of the first received (Recibir Pendiente),
    ''' nothing of the second. Continuar saves the first order's receipt (the second order, with nothing received, made it
    ''' save none).</summary>
    <Fact>
    Public Sub LoRecibidoDeUnPedidoSeGuardaAunqueElSiguienteNoTraigaNada()
        NuevoArticulo(8207)
        Dim Primero = NuevoPedido(8207, 3, 1), Segundo = NuevoPedido(8207, 2, 1)
        Dim Pedidos As New dsAplicacion.PedidosDataTable
        Pedidos.AddPedidosRow(Primero.NPedido)
        Pedidos.AddPedidosRow(Segundo.NPedido)
        Try
            Using f As New frmIndicarArticulosRecibidosTermAlm With {.dtPedidos = Pedidos}
                Abrir(f)
                Llamar(f, "btnRecibirPendiente_Click", Nothing, EventArgs.Empty)
                For Each Fila As DataGridViewRow In Miembro(Of DataGridView)(f, "dgConceptos").Rows
                    If CStr(Fila.Cells("cNPedido").Value) = Segundo.NPedido Then
                        Fila.Cells("cCantidadRecibida").Value = ""
                        Fila.Cells("cUbicacionesStock").Tag = Nothing
                        Llamar(f, "ValidarCantidadUbicacionesFila", Fila.Index)
                    End If
                Next
                Llamar(f, "btnContinuar_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Equal(3D, CDec(Valor("SELECT CantidadServida FROM DetallePedidoEntrada WHERE NPedido='" & Primero.NPedido & "' AND NArticulo=8207")))
        Finally
            Dim Albaranes As New DataTable
            ModuloComun.ConsultaSQL("SELECT DISTINCT NAlbaran FROM DetalleAlbaranEntrada WHERE NPedido IN ('" & Primero.NPedido & "','" & Segundo.NPedido & "')", Albaranes, -1)
            For Each Albaran As DataRow In Albaranes.Rows
                clsAlbaranEntrada.Eliminar(CStr(Albaran(0)))
            Next
            clsPedidoEntrada.Eliminar(Primero.NPedido)
            clsPedidoEntrada.Eliminar(Segundo.NPedido)
        End Try
    End Sub

    ''' <summary>Compras > Facturas de Entrada > Nuevo once the series holds invoice 10000 of the year: the next number is
    ''' 10001 (the counter was read from its second digit on, so numbering went back to 00001).</summary>
    <Fact>
    Public Sub LaFacturaDeEntradaQueSigueALa10000EsLa10001()
        Dim Demo As Boolean = ModuloComun.versionDemo
        ModuloComun.versionDemo = False
        Dim NFactura As String = ""
        Try
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim Factura As New frmDetalleFacturaEntrada With {.NProveedor = "000900"}
                                   Ventana.AbrirForm(Factura, "Nueva Fact. Ent.")
                                   Application.DoEvents()
                                   Dim Año As String = Factura.dpFecha.Value.ToString("yy")
                                   NFactura = Factura.cbSerie.Text & Año & "10000"
                                   ModuloComun.EjecutaSQL("INSERT INTO FacturasEntrada (NFactura,NProveedor,Fecha) VALUES (@N,'000900',@F)", False,
                                                          {New SqlClient.SqlParameter("@N", NFactura), New SqlClient.SqlParameter("@F", Factura.dpFecha.Value.Date)})
                                   Assert.Equal(Año & "10001", CStr(Llamar(Factura, "AsignarCodigoFactura")))
                               End Sub)
        Finally
            ModuloComun.versionDemo = Demo
            ModuloComun.EjecutaSQL("DELETE FROM FacturasEntrada WHERE NFactura=@N", False, {New SqlClient.SqlParameter("@N", NFactura)})
        End Try
    End Sub

    ''' <summary>dlgDetalleAlbaranEntrada: a line filled from an article keeps its article, unit and a numeric price.</summary>
    <Fact>
    Public Sub UnaLineaDelAlbaranDeEntradaGuardaSuArticuloYUnidad()
        NuevoArticulo(8301)
        Using d As New dlgDetalleAlbaranEntrada
            If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
            Miembro(Of System.Windows.Forms.DataGridViewComboBoxColumn)(d, "cTipoIva").Items.Add("IVA 21%")
            Dim Articulo As New clsDatosArticulo
            Articulo.CargarDatosDesdeColumna("REF8301", clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "000900", "", False, "", "")
            Dim Fila As Integer = CInt(Llamar(d, "NuevaFilaConceptos"))
            Llamar(d, "AsignarDatosFilaConceptos", Fila, Articulo, "3", "", "Artículo")
            Dim Linea = CType(Llamar(d, "AsignarDatosTablaFila", Miembro(Of System.Windows.Forms.DataGridView)(d, "dgConceptos").Rows(Fila)), dsAplicacion.DetalleAlbaranEntradaRow)
            Assert.Equal(8301, CInt(Linea.NArticulo))
            Assert.Equal("Uni", Linea.NMedida)
            Assert.Equal(3D, CDec(Linea.Cantidad))
        End Using
    End Sub

    ''' <summary>Compras > Albaranes de Entrada > Nuevo: a supplier typed by its short code, "937", is the one of that code,
    ''' "000937", not one made before whose code only ends the same, "004937" (the first code ending in it was taken).</summary>
    <Fact>
    Public Sub UnProveedorTecleadoPorSuCodigoCortoEsElDeEseCodigo()
        NuevoProveedor("004937")
        NuevoProveedor("000937")
        Try
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim Albaran As New dlgDetalleAlbaranEntrada
                                   Ventana.AbrirForm(Albaran, "Nuevo Alb. Ent.")
                                   Application.DoEvents()
                                   Escribir(Albaran, "txtNProveedor", "937")
                                   Llamar(Albaran, "txtNCliente_KeyDown", Albaran, New KeyEventArgs(Keys.Enter))
                                   Assert.Equal("000937", Miembro(Of Control)(Albaran, "txtNProveedor").Text)
                                   Assert.Equal("Proveedor 000937", Miembro(Of Control)(Albaran, "lblNombre").Text)
                               End Sub)
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor IN ('004937','000937')")
        End Try
    End Sub

    ''' <summary>Compras > Pedidos de Entrada > Nuevo: a due date added by hand for 50, then the payment kind set to "Forma de
    ''' Pago" before one is picked: the due dates go and so does their total (it kept showing 50).</summary>
    <Fact>
    Public Sub SinFormaDePagoElegidaElTotalDeVencimientosQuedaACero()
        EnVentanaPrincipal(Sub(Ventana)
                               Dim Pedido As New dlgDetallePedidoEntrada With {.NuevoPedido = True}
                               Ventana.AbrirForm(Pedido, "Nuevo Pedido Ent.")
                               Application.DoEvents()
                               Escribir(Pedido, "txtNProveedor", "000900")
                               Llamar(Pedido, "txtNProveedor_KeyDown", Pedido, New KeyEventArgs(Keys.Enter))
                               Llamar(Pedido, "btnAñadirVto_Click", Nothing, EventArgs.Empty)
                               Dim Vencimientos = Miembro(Of DataGridView)(Pedido, "dgVencimientos")
                               Dim Fila As Integer = Vencimientos.Rows.Count - 1
                               Vencimientos.Rows(Fila).Cells("cTotal").Value = "50"
                               Llamar(Pedido, "dgVencimientos_CellEndEdit", Vencimientos, New DataGridViewCellEventArgs(Vencimientos.Columns("cTotal").Index, Fila))
                               Assert.Equal(50D, CDec(Miembro(Of Label)(Pedido, "lblTotalVencim").Text))
                               Elegir(Pedido, "cbFormaPago", "Forma de Pago")
                               Assert.Equal(0, Vencimientos.Rows.Count)
                               Assert.Equal(0D, CDec(Miembro(Of Label)(Pedido, "lblTotalVencim").Text))
                           End Sub)
    End Sub

    ''' <summary>Compras > Pedidos de Entrada with the reader set to fields at fixed places (reference 1-7, quantity 8-10, one
    ''' decimal): a read whose quantity holds a letter is taken and the reader goes on (the quantity's conversion threw out
    ''' of the timer, which stayed stopped with the read still pending).</summary>
    <Fact>
    Public Sub UnaLecturaConUnaLetraEnLaCantidadNoDetieneElLector()
        NuevoArticulo(8611)
        Dim Antes As New DataTable
        ModuloComun.ConsultaSQL("SELECT TipoLecturaCodigoBarras,RefIni,RefFin,CantIni,CantFin,CantDec,ConcIni,ConcFin FROM ConfiguracionGeneral", Antes, -1)
        ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET TipoLecturaCodigoBarras=1,RefIni=1,RefFin=7,CantIni=8,CantFin=10,CantDec=1,ConcIni=0,ConcFin=99")
        Try
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim Pedido As New dlgDetallePedidoEntrada With {.NuevoPedido = True}
                                   Ventana.AbrirForm(Pedido, "Nuevo Pedido Ent.")
                                   Application.DoEvents()
                                   Module1.LectorPuertoSerie.DatosLeidos = "REF86110A5"
                                   Llamar(Pedido, "TimerLectorPuertoSerie_Tick", Nothing, EventArgs.Empty)
                                   Assert.Equal("", Module1.LectorPuertoSerie.DatosLeidos)
                                   Assert.True(Miembro(Of Timer)(Pedido, "TimerLectorPuertoSerie").Enabled)
                               End Sub)
        Finally
            For Each Columna As DataColumn In Antes.Columns
                ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET " & Columna.ColumnName & "=@V", False, {New SqlClient.SqlParameter("@V", Antes.Rows(0)(Columna))})
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Compras > Facturas de Entrada > Nuevo (frmFacturasEntrada.Nuevo): a reference typed in a line of the new invoice
    ''' fills the line with the article, and the line takes the first expense type, COMPRAS, which a new company has
    ''' (without one the line's expense type, cTipoGasto.Items(0), threw).
    ''' </summary>
    <Fact>
    Public Sub UnaFacturaDeEntradaNuevaTomaUnArticuloConElTipoDeGastoDeLaEmpresaNueva()
        NuevoArticulo(8503)
        ' The demo's limit of five purchase invoices, which other tests reach, would refuse the new invoice.
        Dim Demo As Boolean = ModuloComun.versionDemo
        ModuloComun.versionDemo = False
        Try
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim Factura As New frmDetalleFacturaEntrada With {.NProveedor = "000900"}
                                   Ventana.AbrirForm(Factura, "Nueva Fact. Ent.")
                                   Application.DoEvents()
                                   Dim Fila As Integer = Factura.dgConceptos.Rows.Add()
                                   Factura.dgConceptos.Rows(Fila).Cells(Factura.cReferencia.Name).Value = "REF8503"
                                   Llamar(Factura, "dgConceptos_CellEndEdit", Factura.dgConceptos, New DataGridViewCellEventArgs(Factura.cReferencia.Index, Fila))
                                   Assert.Equal("Artículo 8503", CStr(Factura.dgConceptos.Rows(Fila).Cells(Factura.cArticulo.Name).Value))
                                   Assert.Equal("COMPRAS", CStr(Factura.dgConceptos.Rows(Fila).Cells(Factura.cTipoGasto.Name).Value))
                               End Sub)
        Finally
            ModuloComun.versionDemo = Demo
        End Try
    End Sub

    ''' <summary>
    ''' The purchase from the windows, as they open one another: the order received in dlgDetalleAlbaranEntrada (as
    ''' frmPedidosEntrada.Albaranar opens it) and invoiced in frmDetalleFacturaEntrada (as frmAlbaranesEntrada.Facturar
    ''' opens it); the invoice is listed in frmFacturasEntrada and its due date in dlgVencimientosFacturasProveedor, and
    ''' the entry note reopens with its two lines from frmMovimientos' Ver Documento.
    ''' </summary>
    <Fact>
    Public Sub UnaCompraSeFacturaYSuAlbaranSeReabreDesdeLosMovimientos()
        NuevoArticulo(8501) : NuevoArticulo(8502)
        Dim Pedido As New clsPedidoEntrada
        Pedido.NProveedor = "000900"
        Pedido.dtDetallePedido.AddDetallePedidoEntradaRow(1, 8501, "REF8501", "Artículo 8501", "NINGUNA", "NINGUNO", 100, 0, 0.5D, 0, 0, False, "01", "IVA 21%", 1, "ARTICULO", "", "", "", "", "", "", "Uni", 1, 0)
        Pedido.dtDetallePedido.AddDetallePedidoEntradaRow(2, 8502, "REF8502", "Artículo 8502", "NINGUNA", "NINGUNO", 200, 0, 0.2D, 0, 0, False, "01", "IVA 21%", 1, "ARTICULO", "", "", "", "", "", "", "Uni", 1, 0)
        Dim Mensaje As String = ""
        Assert.True(Pedido.Guardar(Mensaje), Mensaje)

        EnVentanaPrincipal(Sub(Ventana)
                               Dim Albaran As New dlgDetalleAlbaranEntrada With {.NProveedor = "000900", .ProcedentePedido = True, .NPedidos = 1, .NAlbaran = "", .Pedidos = {Pedido.NPedido, Nothing}}
                               Ventana.AbrirForm(Albaran, "Nuevo Albarán Ent.")
                               Application.DoEvents()
                               Using New Avisos
                                   Llamar(Albaran, "btnGuardar_Click", Nothing, EventArgs.Empty)
                               End Using
                               Dim NAlbaran = CStr(Valor("SELECT NAlbaran FROM AlbaranesEntrada WHERE NProveedor='000900' ORDER BY NAlbaran DESC"))
                               Albaran.Close()

                               Dim Factura As New frmDetalleFacturaEntrada With {.NProveedor = "000900", .ProcedenteAlbaran = True, .NAlbaranes = 1, .NFactura = "", .Albaranes = {NAlbaran, Nothing}}
                               Ventana.AbrirForm(Factura, "Nueva Fact. Ent.")
                               Application.DoEvents()
                               Elegir(Factura, "cbTipoRetencion", "SIN")
                               Elegir(Factura, "cbTipoGasto", "COMPRAS")
                               Using a As New Avisos
                                   Llamar(Factura, "btnGuardar_Click", Nothing, EventArgs.Empty)
                                   Assert.Empty(a.Textos)
                               End Using
                               Dim NFactura = CStr(Valor("SELECT NFactura FROM AlbaranesEntrada WHERE NAlbaran='" & NAlbaran & "'"))
                               Factura.Close()

                               ' 90.00 + 21% VAT.
                               Dim Facturas As New frmFacturasEntrada
                               Ventana.AbrirForm(Facturas, "Facturas de Entrada")
                               Application.DoEvents()
                               Dim Fila = Miembro(Of ListView)(Facturas, "Tabla").Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = NFactura)
                               Assert.Equal("108,90", Fila.SubItems(7).Text)
                               Using Vencimientos As New dlgVencimientosFacturasProveedor With {.NFactura = NFactura, .Owner = Ventana}
                                   Vencimientos.Show()
                                   Llamar(Vencimientos, "Filtrar")
                                   Assert.Equal(108.9D, Miembro(Of DataGridView)(Vencimientos, "dgVencimientos").Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(r.DataBoundItem("Total"))))
                               End Using

                               Dim Movimientos As New frmMovimientos
                               Ventana.AbrirForm(Movimientos, "Movimientos de Stock")
                               Application.DoEvents()
                               Dim Rejilla = Miembro(Of DataGridView)(Movimientos, "dgMovimientos")
                               ' The entry note's movement (type 2): a delivery note of the sales series may carry the same number.
                               Rejilla.ClearSelection()
                               Rejilla.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("cNDocumento").Value) = NAlbaran AndAlso CInt(r.Cells("cTipoDocumento").Tag) = 2).Selected = True
                               Llamar(Movimientos, "btnVerDocumento_Click", Nothing, EventArgs.Empty)
                               Application.DoEvents()
                               Dim Reabierto = Application.OpenForms.OfType(Of dlgDetalleAlbaranEntrada).Single()
                               Assert.Equal(2, Miembro(Of DataGridView)(Reabierto, "dgConceptos").Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells("cArticulo").Value) Like "Artículo 850?"))
                           End Sub)
    End Sub

    ''' <summary>frmListArtPendRecibiryFactCompras filtered by dates: what was received outside them is not counted as
    ''' received (10 received today, 4 pending with delivery in March 2025, listed for March 2025).</summary>
    <Fact>
    Public Sub LoRecibidoFueraDeLasFechasDelListadoNoCuenta()
        NuevoArticulo(8207)
        Dim Servido = NuevoPedido(8207, 10, 1)
        Dim Albaran = RecibirPedido(Servido.NPedido)
        Dim Pendiente = NuevoPedido(8207, 4, 1)
        ModuloComun.EjecutaSQL("UPDATE PedidosEntrada SET FechaEntrega=@F WHERE NPedido=@N", False,
                               {New SqlClient.SqlParameter("@F", New Date(2025, 3, 10)), New SqlClient.SqlParameter("@N", Pendiente.NPedido)})
        Dim f As New frmListArtPendRecibiryFactCompras
        Try
            Abrir(f)
            Miembro(Of CheckBox)(f, "ckArticulo").Checked = True
            Escribir(f, "txtRefArticulo", "REF8207")
            Miembro(Of CheckBox)(f, "ckFechaLiquidación").Checked = True
            Miembro(Of DateTimePicker)(f, "dtDesde").Value = New Date(2025, 3, 1)
            Miembro(Of DateTimePicker)(f, "dtHasta").Value = New Date(2025, 3, 31)
            Miembro(Of Button)(f, "btnFiltrar").PerformClick()
            Assert.Equal((4D).ToString("#,##0.00"), Miembro(Of Label)(f, "lbTotalPendienteRecibir").Text)
            Assert.Equal((0D).ToString("#,##0.00"), Miembro(Of Label)(f, "lbTotalRecibida").Text)
        Finally
            f.Close()
            clsAlbaranEntrada.Eliminar(Albaran.NAlbaran)
            clsPedidoEntrada.Eliminar(Servido.NPedido)
            clsPedidoEntrada.Eliminar(Pendiente.NPedido)
            For Each Tabla In {"Articulos", "StockArticulos", "StockUbicacion", "MovimientosArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='8207'")
            Next
        End Try
    End Sub

    ''' <summary>An order with two lines of an article that has no stock gets one line in the proposal of
    ''' dlgGenerarPedidosProveedor, for what both lines lack together (5 + 5), not one such line for each.</summary>
    <Fact>
    Public Sub DosLineasDelMismoArticuloSeProponenUnaVez()
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo,Nombre,Referencia) VALUES (8206,'Artículo 8206','REF8206')")
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        Dim Prioridad = ModuloComun.Aplicacion.ControlarPrioridadPedidos
        ModuloComun.Aplicacion.ControlarPrioridadPedidos = True
        Dim d As New dlgGenerarPedidosProveedor
        Try
            For i = 1 To 2
                Dim Linea = d.Pedido.dtDetallePedido.NewDetallePedidoSalidaRow()
                Linea.NConcepto = i : Linea.NArticulo = 8206 : Linea.Talla = "NINGUNA" : Linea.Color = "NINGUNO"
                Linea.Cantidad = 5 : Linea.CantidadMedida = 1
                d.Pedido.dtDetallePedido.AddDetallePedidoSalidaRow(Linea)
                d.FilasConceptos.Add(Linea)
            Next
            Abrir(d)
            Dim Filas = Miembro(Of DataGridView)(d, "dgConceptos").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
            Assert.Equal({10D}, Filas.Select(Function(r) CDec(r.Cells("cCantidad").Value)).ToArray())
        Finally
            d.Dispose()
            ModuloComun.Aplicacion.ControlarPrioridadPedidos = Prioridad
            ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=8206")
        End Try
    End Sub
End Class
