Imports GestionComercial

' Order preparation: a customer's order prepared from the warehouse (clsPreparacionPedidos, as
' frmPreparacionesPedidos and the terminal's *TermAlm forms drive it): the quantity to prepare is cut to the stock, the
' lines get the locations to pick from, and the delivery note generated from what was prepared lowers the stock there.
Public Class PreparacionTests

    Public Sub New()
        DatosAlmacenPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='009300'")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente,Nombre,NIF,NIVA,CPago,FPago,AlbValorado) VALUES ('009300','Cliente C900','B11111111','01','001','0',1)")
    End Sub

    ''' <summary>A customer's order for Cantidad units of the article, as frmControlPedidos leaves it.</summary>
    Private Function NuevoPedidoCliente(ByVal NPedido As String, ByVal NArticulo As Integer, ByVal Cantidad As Decimal,
                                        Optional ByVal NCliente As String = "009300", Optional ByVal NMedida As String = "Uni", Optional ByVal CantidadMedida As Decimal = 1) As dsAplicacion.PedidosDataTable
        ModuloComun.EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='" & NPedido & "'")
        ModuloComun.EjecutaSQL("DELETE FROM ArticulosPedidos WHERE NPedido='" & NPedido & "'")
        ModuloComun.EjecutaSQL("INSERT INTO Pedidos (NPedido,NCliente,Cliente,FechaPedido,FechaEntrega,Estado,Valorado,TipoIva,CPago,FPago,NOperario,Archivado) " &
                               "VALUES (@P,@Cli,'Cliente C900',@F,@F,'PENDIENTE',1,'01','001','0',1,0)", False,
                               {New SqlClient.SqlParameter("@P", NPedido), New SqlClient.SqlParameter("@Cli", NCliente), New SqlClient.SqlParameter("@F", Today)})
        ModuloComun.EjecutaSQL("INSERT INTO ArticulosPedidos (NPedido,NConcepto,NArticulo,Referencia,Concepto,Talla,Color,Cantidad,CantidadServida,CantidadPreparar,NMedida,CantidadMedida,Precio,Importe,ImporteConDto1,TipoIva) " &
                               "VALUES (@P,1,@A,@R,'Artículo','NINGUNA','NINGUNO',@C,0,0,@M,@CM,5,@I,@I,'01')", False,
                               {New SqlClient.SqlParameter("@P", NPedido), New SqlClient.SqlParameter("@A", NArticulo), New SqlClient.SqlParameter("@R", "REF" & NArticulo),
                                New SqlClient.SqlParameter("@C", Cantidad), New SqlClient.SqlParameter("@M", NMedida), New SqlClient.SqlParameter("@CM", CantidadMedida),
                                New SqlClient.SqlParameter("@I", Cantidad * 5)})
        Dim Pedidos As New dsAplicacion.PedidosDataTable
        Pedidos.AddPedidosRow(NPedido)
        Return Pedidos
    End Function

    Private Function LineaArticulo(ByVal Preparacion As clsPreparacionPedidos, ByVal NArticulo As Integer) As dsAplicacion.DetallePreparacionPedidosRow
        For Each Fila As dsAplicacion.DetallePreparacionPedidosRow In Preparacion.dtDetallePreparacion.Rows
            If Not Fila.IsNull("NArticulo") AndAlso Fila.NArticulo = NArticulo Then Return Fila
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub UnPedidoPreparadoBajaElStockDeSuUbicacionAlAlbaranarse()
        NuevoArticulo(8401)
        clsDatosArticulo.OperacionStock("8401", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 6, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET CargarStockDisponibleAlbaranarPedidos=1")
        Try
            Dim Preparacion As New clsPreparacionPedidos(NuevoPedidoCliente("A2690001", 8401, 10))
            Dim Linea = LineaArticulo(Preparacion, 8401)
            Assert.NotNull(Linea)
            ' 10 ordered, 6 in stock: only 6 are to be prepared, picked from 01-1-1-1.
            Assert.Equal(6D, Linea.CantidadPreparar)
            Assert.Equal(1, Preparacion.dtDetalleUbicacionesPreparar.Rows.Count)
            Dim Ubicacion = CType(Preparacion.dtDetalleUbicacionesPreparar.Rows(0), dsAplicacion.DetalleUbicacionesRow)
            Assert.Equal("01", Ubicacion.NAlmacen)
            Assert.Equal(6.0, Ubicacion.Cantidad)

            ' The warehouse confirms what it picked, where it picked it.
            Linea.CantidadPreparada = 6
            Preparacion.dtDetalleUbicacionesPreparado.AddDetalleUbicacionesPreparadoRow(Linea.NConcepto, 0, "01", "ALMACEN GENERAL", 1, 1, 1, 6, False, "")
            Dim Mensaje As String = ""
            Assert.True(Preparacion.Guardar(Mensaje), Mensaje)
            Assert.True(clsPreparacionPedidos.ExistePreparacion(Preparacion.NPreparacion))
            Assert.Equal(6D, StockEnUbicacion(8401))

            Assert.True(clsPreparacionPedidos.GenerarAlbaranesPreparacion(Preparacion.NPreparacion))
            Assert.Equal(0D, StockEnUbicacion(8401))
            Assert.Equal(6D, CDec(Valor("SELECT SUM(Cantidad) FROM DetalleAlbaran WHERE NArticulo='8401'")))
        Finally
            ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET CargarStockDisponibleAlbaranarPedidos=0")
        End Try
    End Sub

    <Fact>
    Public Sub SinStockNoHayNadaQuePreparar()
        NuevoArticulo(8402)
        ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET CargarStockDisponibleAlbaranarPedidos=1")
        Try
            Dim Preparacion As New clsPreparacionPedidos(NuevoPedidoCliente("A2690002", 8402, 3))
            ' A line with nothing to prepare is left out, and so are its locations.
            Assert.Null(LineaArticulo(Preparacion, 8402))
            Assert.Equal(0, Preparacion.dtDetalleUbicacionesPreparar.Rows.Count)
        Finally
            ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET CargarStockDisponibleAlbaranarPedidos=0")
        End Try
    End Sub

    <Fact>
    Public Sub UnPedidoEnCajasSeCortaAlStockEnCajas()
        NuevoArticulo(8403)
        ModuloComun.EjecutaSQL("INSERT INTO MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad) VALUES ('8403','NINGUNO','NINGUNA','Caja',6)")
        ' 30 units in stock are 5 boxes of 6.
        clsDatosArticulo.OperacionStock("8403", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 30, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET CargarStockDisponibleAlbaranarPedidos=1")
        Try
            Dim Preparacion As New clsPreparacionPedidos(NuevoPedidoCliente("A2690003", 8403, 10, , "Caja", 6))
            Dim Linea = LineaArticulo(Preparacion, 8403)
            Assert.NotNull(Linea)
            ' 10 boxes ordered, 5 boxes in stock: 5 boxes to prepare, all from 01-1-1-1.
            Assert.Equal(5D, Linea.CantidadPreparar)
            Assert.Equal(1, Preparacion.dtDetalleUbicacionesPreparar.Rows.Count)
            Assert.Equal(5.0, CType(Preparacion.dtDetalleUbicacionesPreparar.Rows(0), dsAplicacion.DetalleUbicacionesRow).Cantidad)
        Finally
            ModuloComun.EjecutaSQL("UPDATE ConfiguracionGeneral SET CargarStockDisponibleAlbaranarPedidos=0")
        End Try
    End Sub

    ''' <summary>The order's lines, picked whole at 01-1-1-1.</summary>
    Private Sub PrepararPedidoEntero(ByVal Preparacion As clsPreparacionPedidos, ByVal NPedido As String)
        For Each Fila As dsAplicacion.DetallePreparacionPedidosRow In Preparacion.dtDetallePreparacion.Rows
            If Not Fila.IsNull("NArticulo") AndAlso Fila.NArticulo <> 0 AndAlso Fila.NPedido = NPedido Then
                Fila.CantidadPreparada = Fila.CantidadPreparar
                Preparacion.dtDetalleUbicacionesPreparado.AddDetalleUbicacionesPreparadoRow(Fila.NConcepto, 0, "01", "ALMACEN GENERAL", 1, 1, 1, Fila.CantidadPreparar, False, "")
            End If
        Next
    End Sub

    <Fact>
    Public Sub UnPedidoAñadidoDespuesVaAlAlbaranDeSuCliente()
        NuevoArticulo(8404)
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='009301'")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente,Nombre,NIF,NIVA,CPago,FPago,AlbValorado) VALUES ('009301','Cliente C901','B22222222','01','001','0',1)")
        ' Delivery notes by customer: an order of each customer is prepared, then another order of the first is added.
        NuevoPedidoCliente("A2690004", 8404, 2)
        NuevoPedidoCliente("A2690005", 8404, 3, "009301")
        ' As frmControlPedidos passes the selected orders.
        Dim Pedidos As New dsAplicacion.Pedidos2DataTable
        Pedidos.AddPedidos2Row("A2690004", Today, "009300")
        Pedidos.AddPedidos2Row("A2690005", Today, "009301")
        Dim Preparacion As New clsPreparacionPedidos(Pedidos)
        Preparacion.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente
        PrepararPedidoEntero(Preparacion, "A2690004")
        PrepararPedidoEntero(Preparacion, "A2690005")
        Dim Mensaje As String = ""
        Assert.True(Preparacion.Guardar(Mensaje), Mensaje)
        Preparacion = New clsPreparacionPedidos(Preparacion.NPreparacion)
        Preparacion.AñadirPedidosPreparacion(NuevoPedidoCliente("A2690006", 8404, 4))
        PrepararPedidoEntero(Preparacion, "A2690006")
        Assert.True(Preparacion.Guardar(Mensaje), Mensaje)

        Assert.True(clsPreparacionPedidos.GenerarAlbaranesPreparacion(Preparacion.NPreparacion))
        Dim DeLaPreparacion As String = "SELECT NAlbaran FROM Albaranes WHERE NPreparacion='" & Preparacion.NPreparacion & "'"
        ' One note per customer, every line once, and each note numbers its lines from 1.
        Assert.Equal(2, CInt(Valor("SELECT COUNT(*) FROM Albaranes WHERE NPreparacion='" & Preparacion.NPreparacion & "'")))
        Assert.Equal(9D, CDec(Valor("SELECT SUM(Cantidad) FROM DetalleAlbaran WHERE NArticulo='8404' AND NAlbaran IN (" & DeLaPreparacion & ")")))
        Assert.Equal(1, CInt(Valor("SELECT COUNT(DISTINCT NAlbaran) FROM DetalleAlbaran WHERE NPedido IN ('A2690004','A2690006') AND NAlbaran IN (" & DeLaPreparacion & ")")))
        Assert.Equal(2, CInt(Valor("SELECT COUNT(*) FROM DetalleAlbaran WHERE NConcepto='1' AND NAlbaran IN (" & DeLaPreparacion & ")")))
    End Sub

    ''' <summary>With the lot module switched off, dlgCantidadPreparadaTermAlm confirms the picked quantity of an article
    ''' with lot control without asking for its lots, which it does not show.</summary>
    <Fact>
    Public Sub SinModuloDeLotesSeConfirmaLaCantidadDeUnArticuloConLotes()
        Dim ModuloAntes = ModuloComun.ModuloControlLotes
        ModuloComun.ModuloControlLotes = False
        Try
            Using Aviso As New Avisos(Windows.Forms.DialogResult.OK),
                  Dialogo = Abrir(New dlgCantidadPreparadaTermAlm With {.NArticulo = "9391", .Talla = "NINGUNA", .Color = "NINGUNO", .NAlmacen = "01",
                                                                       .Pasillo = 1, .Hilera = 1, .Altura = 1, .ControlLotes = True})
                Dialogo.lbUbicacion.Text = "01-1-1-1"
                Dialogo.btnAceptar.PerformClick()
                Assert.Empty(Aviso.Textos)
                Assert.Equal(Windows.Forms.DialogResult.OK, Dialogo.DialogResult)
            End Using
        Finally
            ModuloComun.ModuloControlLotes = ModuloAntes
        End Try
    End Sub

    ''' <summary>frmPreparacion (the PDA's preparation) with a line at two locations and a lot of 10 picked: the list, synced
    ''' back into the preparation, keeps the lot once (each location row carried the line's lots, so they doubled).</summary>
    <Fact>
    Public Sub UnLoteDeUnaLineaEnDosUbicacionesSeCuentaUnaVez()
        Dim Preparacion As New clsPreparacionPedidos
        Dim Vista = Preparacion.dtVistaDetallePreparacionUbicaciones
        For Altura = 1 To 2
            Dim Fila = Vista.NewVistaDetallePreparacionPedidosUbicRow()
            For Each Columna As DataColumn In Vista.Columns
                Fila(Columna) = If(Columna.DataType Is GetType(String), CObj(""), Activator.CreateInstance(Columna.DataType))
            Next
            Fila.NConcepto = 1 : Fila.NArticulo = 8405 : Fila.Indice = Altura : Fila.NAlmacen = "01" : Fila.Altura = Altura
            Vista.AddVistaDetallePreparacionPedidosUbicRow(Fila)
        Next
        Preparacion.dtDetalleLotes.AddDetallePreparacionLotesUbicacionRow(1, "L1", 10)
        Using f As New frmPreparacion
            Asignar(f, "PreparacionPedidos", Preparacion)
            Llamar(f, "ActualizarDatosControles")
            Llamar(f, "ActualizarDatosClase")
        End Using
        Assert.Equal(10D, CDec(Preparacion.dtDetalleLotes.Compute("SUM(CantidadPreparada)", "")))
    End Sub

    ''' <summary>A composite article whose component goes a quarter to a unit, on the terminal's composite preparation
    ''' (frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm): a quarter prepared makes one whole unit.</summary>
    <Fact>
    Public Sub UnCompuestoConUnCuartoDeComponentePorUnidadCuentaLasUnidadesPreparadas()
        ModuloComun.EjecutaSQL("INSERT INTO compArticulo (NArticulo,Orden,NArticuloC,Color,Talla,Cantidad,NMedida) VALUES ('8402',1,'8403','NINGUNO','NINGUNA',0.25,'Uni')")
        Try
            Using f As New frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
                Dim Conceptos = FormulariosPrueba.Miembro(Of Windows.Forms.DataGridView)(f, "dgConceptos")
                Dim Fila = Conceptos.Rows(Conceptos.Rows.Add())
                Fila.Cells("cNArticulo").Value = "8402"
                Fila.Cells("cCantidadPreparar").Value = 2
                Dim Base = FormulariosPrueba.Miembro(Of Windows.Forms.DataGridView)(f, "dgArticulosBase")
                Dim Componente = Base.Rows(Base.Rows.Add())
                Componente.Cells("cNArticuloAB").Value = "8403"
                Componente.Cells("cTallaAB").Value = "NINGUNA"
                Componente.Cells("cColorAB").Value = "NINGUNO"
                Componente.Cells("cMedidaAB").Value = "Uni"
                Componente.Cells("cPreparadoAB").Value = 0.25D
                Componente.Cells("cCantidadConfirmadaAB").Value = 0D
                Assert.Equal(1.0, FormulariosPrueba.Llamar(f, "ObtenerCantidadPosible", Fila, -1.0))
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM compArticulo WHERE NArticulo='8402'")
        End Try
    End Sub
    ''' <summary>The Componer button of a line on the terminal's composite preparation opens dlgDetalleComposicionArticulos
    ''' with what is left to prepare: 10 to prepare, 4 prepared, 6 left.</summary>
    <Fact>
    Public Sub ComponerUnaLineaMuestraLoQueQuedaPorPreparar()
        Dim Quedan As String = Nothing
        Dim Reloj As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each d In Windows.Forms.Application.OpenForms.OfType(Of dlgDetalleComposicionArticulos)().Where(Function(x) x.Visible).ToArray()
                                       Quedan = d.lbCantPreparar.Text
                                       d.btnCancelar.PerformClick()
                                   Next
                               End Sub
        Using f As New frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
            Asignar(f, "PreparacionArticulosCompuestos", New clsPreparacionArticulosCompuestos With {.NPreparacion = "PRU45", .Fecha = Today})
            Dim Conceptos = Miembro(Of Windows.Forms.DataGridView)(f, "dgConceptos")
            Conceptos.Rows.Add()
            For Each Celda In {"cNArticulo", "cArticulo", "cUbicacion"}
                Conceptos.Rows(0).Cells(Celda).Value = "8402"
            Next
            Conceptos.Rows(0).Cells("cCantidadPreparar").Value = 10
            Conceptos.Rows(0).Cells("cCantidadPreparada").Value = 4
            Reloj.Start()
            Try
                Llamar(f, "dgConceptos_CellClick", Conceptos, New Windows.Forms.DataGridViewCellEventArgs(Miembro(Of Windows.Forms.DataGridViewColumn)(f, "cComponer").Index, 0))
            Finally
                Reloj.Dispose()
            End Try
        End Using
        Assert.Equal("6", Quedan)
    End Sub

    ''' <summary>dlgSeriesPreparacionesArticulosCompuestos: a series that a composite-article preparation uses is not
    ''' deleted (the check looked at the order preparations).</summary>
    <Fact>
    Public Sub UnaSerieUsadaPorUnaPreparacionDeCompuestosNoSeElimina()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO SeriesPreparacionesArticulosCompuestos (Serie) VALUES ('W')")
            ModuloComun.EjecutaSQL("INSERT INTO PreparacionesArticulosCompuestos (NPreparacion,Estado) VALUES ('W9300001','PENDIENTE')")
            Using d = Abrir(New dlgSeriesPreparacionesArticulosCompuestos), Mensajes As New Avisos(Windows.Forms.DialogResult.Yes)
                Miembro(Of Windows.Forms.ListView)(d, "Tabla").Items.Cast(Of Windows.Forms.ListViewItem).First(Function(x) x.Text = "W").Selected = True
                Miembro(Of Windows.Forms.Button)(d, "btnEliminar").PerformClick()
                d.Close()
            End Using
            Assert.Equal("W", Valor("SELECT Serie FROM SeriesPreparacionesArticulosCompuestos WHERE Serie='W'"))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM PreparacionesArticulosCompuestos WHERE NPreparacion='W9300001'")
            ModuloComun.EjecutaSQL("DELETE FROM SeriesPreparacionesArticulosCompuestos WHERE Serie='W'")
        End Try
    End Sub

    ''' <summary>A composite-article preparation printed grouped by order (frmPreparacionesArticulosCompuestos.Imprimir takes the
    ''' print type) prints its sheet by location, the one layout it has: no layout was set for that type, and printing threw.</summary>
    <Fact>
    Public Sub UnaPreparacionDeCompuestosAgrupadaPorPedidoSeImprime()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO PreparacionesArticulosCompuestos (NPreparacion,Descripcion,Estado) VALUES ('W9300071','Impresa por pedido','0')")
            Dim Antes = PresupuestosTests.Impresiones()
            clsPreparacionArticulosCompuestos.Imprimir("W9300071", clsPreparacionArticulosCompuestos.OrigenesImpresion.Oficina,
                                                       clsPreparacionArticulosCompuestos.TiposImpresion.CantidadPrepararPorUbicacionesAgrupadaPorPedido)
            Assert.Single(PresupuestosTests.Impresiones().Except(Antes))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM PreparacionesArticulosCompuestos WHERE NPreparacion='W9300071'")
        End Try
    End Sub

    ''' <summary>A composite article made of 2 of a component, both with Stock units at 01-1-1-1, and a production order (not
    ''' saved) of Cantidad of it.</summary>
    Private Function OrdenDeUnCompuesto(ByVal NCompuesto As Integer, ByVal NComponente As Integer, ByVal Stock As Integer, ByVal Cantidad As Integer) As clsOrdenProduccion
        NuevoArticulo(NCompuesto)
        NuevoArticulo(NComponente)
        ModuloComun.EjecutaSQL("UPDATE Articulos SET Compuesto=1 WHERE NArticulo='" & NCompuesto & "'")
        ModuloComun.EjecutaSQL("INSERT INTO compArticulo (NArticulo,Orden,NArticuloC,Color,Talla,Cantidad,NMedida) VALUES ('" & NCompuesto & "',1,'" & NComponente & "','NINGUNO','NINGUNA',2,'Uni')")
        For Each NArticulo In {CStr(NCompuesto), CStr(NComponente)}
            clsDatosArticulo.OperacionStock(NArticulo, "NINGUNA", "NINGUNO", "01", "1", "1", "1", Stock, clsDatosArticulo.OperacionesStock.Sumar,
                                            clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Next
        Dim Orden As New clsOrdenProduccion With {.Descripcion = "Compuesto"}
        Orden.dtDetalleArticulos.AddDetalleArticulosOrdenRow(1, NCompuesto, "Artículo " & NCompuesto, "NINGUNA", "NINGUNO", Cantidad, "Uni", 1, 0, "REF" & NCompuesto, Cantidad, 0, "", False)
        Return Orden
    End Function

    ''' <summary>Deletes the order and the two articles of OrdenDeUnCompuesto, with their stock, movements and measures.</summary>
    Private Sub BorrarCompuesto(ByVal Orden As clsOrdenProduccion, ByVal NCompuesto As Integer, ByVal NComponente As Integer)
        clsOrdenProduccion.Eliminar(Orden.NOrden)
        For Each Tabla In {"compArticulo", "Articulos", "StockArticulos", "StockUbicacion", "MovimientosArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto"}
            ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo IN ('" & NCompuesto & "','" & NComponente & "')")
        Next
    End Sub

    ''' <summary>dlgValidacionUnidades finishing units of a composite article whose component sits at one location, as the office
    ''' validates them: 3 units pass and 1 is discarded, and each row takes out the components of its own units (both rows
    ''' shared one table, so the last figure typed was taken out twice).</summary>
    <Fact>
    Public Sub AlFinalizarUnCompuestoCadaEstadoSacaLosComponentesDeSusUnidades()
        Dim Orden = OrdenDeUnCompuesto(8471, 8472, 20, 4)
        Dim Mensaje As String = ""
        Try
            Assert.True(Orden.Guardar(Mensaje), Mensaje)
            Using d = Abrir(New dlgValidacionUnidades With {.NOrden = Orden.NOrden, .IDLinea = 1, .NProceso = 1, .Creacion = True, .Finalizacion = True,
                                                            .ValidacionOficina = True, .OcultarNivelesSaldo = True})
                For Each Fila In {0, 1}
                    d.dgUnidades.CurrentCell = d.dgUnidades(d.cCantidad.Index, Fila)
                    d.dgUnidades.BeginEdit(True)
                    d.dgUnidades.EditingControl.Text = If(Fila = 0, "3", "1")
                    d.dgUnidades.EndEdit()
                Next
                d.btnAceptar.PerformClick()
                Assert.True(d.ok)
                Assert.Equal({"6", "2"}, d.dtUbicacionesArticulosBase.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Cantidad"))).ToArray())
            End Using
        Finally
            BorrarCompuesto(Orden, 8471, 8472)
        End Try
    End Sub

    ''' <summary>The terminal's composite preparation saved while a component prepared differs from its confirmed quantity:
    ''' it says the preparation cannot be saved, and nothing is saved (it was saved before the check).</summary>
    <Fact>
    Public Sub UnaPreparacionDeCompuestosConComponentesSinConfirmarNoSeGuarda()
        Try
            Using f As New frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm, Mensajes As New Avisos(Windows.Forms.DialogResult.OK)
                Asignar(f, "PreparacionArticulosCompuestos", New clsPreparacionArticulosCompuestos With {.NPreparacion = "W9300072", .Fecha = Today})
                Dim Base = Miembro(Of Windows.Forms.DataGridView)(f, "dgArticulosBase")
                Dim Componente = Base.Rows(Base.Rows.Add())
                Componente.Cells("cNArticuloAB").Value = "8403"
                Componente.Cells("cPrepararAB").Value = 2D
                Componente.Cells("cPreparadoAB").Value = 2D
                Componente.Cells("cCantidadConfirmadaAB").Value = 0D
                Llamar(f, "Guardar")
                Assert.Contains("deben coincidir", String.Join("", Mensajes.Textos))
            End Using
            Assert.False(clsPreparacionArticulosCompuestos.ExistePreparacion("W9300072"))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM PreparacionesArticulosCompuestos WHERE NPreparacion='W9300072'")
        End Try
    End Sub

    ''' <summary>A line picked from two locations, 6 of lot L1 at 01-1-1-1 and 4 of lot L2 at 01-1-1-2: the preparation is
    ''' saved with 10 picked, each lot at its location once (every lot was written again at each location).</summary>
    <Fact>
    Public Sub LosLotesDeUnaLineaEnDosUbicacionesSeGuardanUnaVez()
        Dim Preparacion As New clsPreparacionPedidos(NuevoPedidoCliente("A2690007", 8406, 10))
        Try
            Dim Linea = LineaArticulo(Preparacion, 8406)
            Linea.CantidadPreparada = 10
            Preparacion.dtDetalleUbicacionesPreparado.AddDetalleUbicacionesPreparadoRow(Linea.NConcepto, 0, "01", "ALMACEN GENERAL", 1, 1, 1, 6, False, "")
            Preparacion.dtDetalleUbicacionesPreparado.AddDetalleUbicacionesPreparadoRow(Linea.NConcepto, 1, "01", "ALMACEN GENERAL", 1, 1, 2, 4, False, "")
            Preparacion.dtDetalleLotes.AddDetallePreparacionLotesUbicacionRow(Linea.NConcepto, "L1", 6)
            Preparacion.dtDetalleLotes.AddDetallePreparacionLotesUbicacionRow(Linea.NConcepto, "L2", 4)
            Dim Mensaje As String = ""
            Assert.True(Preparacion.Guardar(Mensaje), Mensaje)
            Dim Preparado As String = "FROM DetallePreparacionPedidosUbicacionesPreparado WHERE NPreparacion='" & Preparacion.NPreparacion & "'"
            Assert.Equal(10D, CDec(Valor("SELECT SUM(Cantidad) " & Preparado)))
            Assert.Equal("L2", Valor("SELECT NLote " & Preparado & " AND Altura=2"))
        Finally
            clsPreparacionPedidos.Eliminar(Preparacion.NPreparacion)
            ModuloComun.EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='A2690007'")
            ModuloComun.EjecutaSQL("DELETE FROM ArticulosPedidos WHERE NPedido='A2690007'")
        End Try
    End Sub

    ''' <summary>The terminal's order preparation (frmIndicarArticulosPreparacionPedidosSalidaTermAlm): a line picked whole
    ''' and, before saving, another article added to the order: the line still shows its 5 picked (the grid was read again
    ''' from the database, and what was picked and not saved was lost).</summary>
    <Fact>
    Public Sub LoPreparadoSinGuardarSeConservaAlAñadirUnArticulo()
        NuevoArticulo(8407)
        NuevoArticulo(8408)
        clsDatosArticulo.OperacionStock("8407", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 6, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Dim Preparacion As New clsPreparacionPedidos(NuevoPedidoCliente("A2690008", 8407, 5))
        ' The article search and then the dialog of the article to add are answered from a timer: 3 of 8408.
        Dim Reloj As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each b In Windows.Forms.Application.OpenForms.OfType(Of dlgBuscadorArticulosTactil)().Where(Function(x) x.Visible).ToArray()
                                       Dim Fila = b.Tabla.Items.Cast(Of Windows.Forms.ListViewItem)().FirstOrDefault(Function(i) i.Text = "8408")
                                       If Fila Is Nothing Then b.txtCodigo.Text = "8408" Else Fila.Selected = True : b.btnAceptar.PerformClick()
                                       Return
                                   Next
                                   For Each d In Windows.Forms.Application.OpenForms.OfType(Of dlgAñadirArticuloPreparacion)().Where(Function(x) x.Visible AndAlso CStr(x.lbReferencia.Tag) = "8408").ToArray()
                                       d.cmbTalla.Text = "NINGUNA" : d.cmbColor.Text = "NINGUNO" : d.cmbMedida.Text = "Uni" : d.txtCantidad.Text = "3"
                                       d.btnAceptar.PerformClick()
                                   Next
                               End Sub
        Try
            Dim Mensaje As String = ""
            Assert.True(Preparacion.Guardar(Mensaje), Mensaje)
            EnVentanaPrincipal(
                Sub(p)
                    Using f = Abrir(New frmIndicarArticulosPreparacionPedidosSalidaTermAlm With {.NPreparacion = Preparacion.NPreparacion})
                        Dim Conceptos = f.dgConceptos
                        Llamar(f, "dgConceptos_CellClick", Conceptos, New Windows.Forms.DataGridViewCellEventArgs(f.cConfirmar.Index, 0))
                        Conceptos.Rows(0).Selected = True
                        Reloj.Start()
                        Llamar(f, "btnAñadirArticulo_Click", Nothing, EventArgs.Empty)
                        Dim Preparado = Function(NArticulo As String) Conceptos.Rows.Cast(Of Windows.Forms.DataGridViewRow)().Where(Function(r) CStr(r.Cells(f.cNArticulo.Index).Value) = NArticulo).Select(Function(r) CStr(r.Cells(f.cCantidadPreparada.Index).Value)).ToArray()
                        Assert.Equal({"5"}, Preparado("8407"))
                        Assert.Equal({"0"}, Preparado("8408"))
                    End Using
                End Sub)
        Finally
            Reloj.Dispose()
            clsPreparacionPedidos.Eliminar(Preparacion.NPreparacion)
            ModuloComun.EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='A2690008'")
            ModuloComun.EjecutaSQL("DELETE FROM ArticulosPedidos WHERE NPedido='A2690008'")
            For Each Tabla In {"Articulos", "StockArticulos", "StockUbicacion", "MovimientosArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo IN ('8407','8408')")
            Next
        End Try
    End Sub

    ''' <summary>dlgValidacionUnidades on the production terminal (keypad) finishing 10 units of a composite article: 10 typed as
    ''' passing, then 3 as discarded, cut the passing row to 7, and it takes out the components of those 7 only (it kept those of 10);
    ''' 3 discarded and then Validar todo on the passing row, likewise (it kept those of 1).</summary>
    <Fact>
    Public Sub AlDesecharUnidadesEnElTecladoLasQuePasanSacanSoloLosComponentesDeLasQueQuedan()
        Dim Orden = OrdenDeUnCompuesto(8473, 8474, 30, 10)
        Dim Mensaje As String = ""
        ' The keypad, shown modally, is answered from a timer: 10 for the first row clicked, 3 for the second and the third.
        Dim Cifras As New Queue(Of String)({"10", "3", "3"})
        Using Reloj As New Windows.Forms.Timer With {.Interval = 100}, Mensajes As New Avisos(Windows.Forms.DialogResult.OK)
            AddHandler Reloj.Tick, Sub()
                                       For Each t In Windows.Forms.Application.OpenForms.OfType(Of dlgTeclado)().Where(Function(x) x.Visible).ToArray()
                                           t.Texto.Text = Cifras.Dequeue()
                                           t.btnAceptar.PerformClick()
                                       Next
                                   End Sub
            Try
                Assert.True(Orden.Guardar(Mensaje), Mensaje)
                ' 10 units made at the first process wait to be finished at the second.
                For Each NProceso In {75, 76}
                    ModuloComun.EjecutaSQL("INSERT INTO ProcesosProduccion (Codigo,Nombre,TipoProceso) VALUES (" & NProceso & ",'PROCESO " & NProceso & "',0)")
                    ModuloComun.EjecutaSQL("INSERT INTO DetalleProcesosOrden (NOrden,IDLineaArticulo,NProceso,OrdenProceso,Estado) VALUES ('" & Orden.NOrden & "',1," & NProceso & "," & NProceso - 74 & ",1)")
                Next
                clsOrdenProduccion.CrearDetalleUnidades(Orden.NOrden, 1, 75, True, False, -1, 1, False, False, False, 0, 0, 0, False, False, False, 0, 0, 0,
                                                        False, "", "", "", "1", "01", 1, 1, 1, Nothing, 1, 10)
                Using d = Abrir(New dlgValidacionUnidades With {.NOrden = Orden.NOrden, .IDLinea = 1, .NProceso = 76, .Finalizacion = True, .OcultarNivelesSaldo = True})
                    Assert.Equal("10", d.lbPendientesValidar.Text)
                    Reloj.Start()
                    For Each Fila In {0, 1}
                        Llamar(d, "dgUnidades_CellClick", d.dgUnidades, New Windows.Forms.DataGridViewCellEventArgs(d.cCantidad.Index, Fila))
                    Next
                    d.btnAceptar.PerformClick()
                    Assert.True(d.ok)
                    Assert.Equal({"14", "6"}, d.dtUbicacionesArticulosBase.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Cantidad"))).ToArray())
                End Using
                Using d = Abrir(New dlgValidacionUnidades With {.NOrden = Orden.NOrden, .IDLinea = 1, .NProceso = 76, .Finalizacion = True, .OcultarNivelesSaldo = True})
                    Llamar(d, "dgUnidades_CellClick", d.dgUnidades, New Windows.Forms.DataGridViewCellEventArgs(d.cCantidad.Index, 1))
                    d.dgUnidades.CurrentCell = d.dgUnidades(d.cCantidad.Index, 0)
                    d.btnValidarTodo.PerformClick()
                    d.btnAceptar.PerformClick()
                    Assert.Equal({"14", "6"}, d.dtUbicacionesArticulosBase.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Cantidad"))).ToArray())
                End Using
            Finally
                ModuloComun.EjecutaSQL("DELETE FROM ProcesosProduccion WHERE Codigo IN (75,76)")
                BorrarCompuesto(Orden, 8473, 8474)
            End Try
        End Using
    End Sub

    ''' <summary>A shipment (clsEnvio): its notes' summary is made again after a note it added last time has no parcels left in
    ''' the shipment (deleting that added row while going through the rows threw "collection was modified").</summary>
    <Fact>
    Public Sub ElResumenDeUnEnvioSeRehaceSinElAlbaranQueYaNoTieneBultos()
        Dim Envio As New clsEnvio
        For Each NAlbaran In {"E-1", "E-2"}
            Envio.dtDetalleEnvio.AddDetalleEnvioRow(NAlbaran, "009300", "Cliente C900", "", "", "", "", "", "", "", 1, 0, "", "", 0, 0, 0, 0, True)
        Next
        Envio.ActualizarVistaDetalleAlbaranes()
        Envio.dtDetalleEnvio.Rows(1).Delete()
        Envio.ActualizarVistaDetalleAlbaranes()
        Assert.Equal({"E-1"}, Envio.dtVistaDetalleAlbaranes.Select(Function(f) f.NAlbaran).ToArray())
        Assert.Equal(1, Envio.Bultos)
    End Sub

    ''' <summary>dlgDetalleEnvioAntigua: choosing a province that has towns lists them (the town's numeric code was added to the
    ''' item's text with +, which threw InvalidCastException).</summary>
    <Fact>
    Public Sub AlElegirLaProvinciaDeUnEnvioSeListanSusPoblaciones()
        Using d = Abrir(New dlgDetalleEnvioAntigua)
            Elegir(d, "cbPais", "ESPAÑA - 001")
            Elegir(d, "cbProvincia", "ALBACETE - 02")
            Assert.Contains("ALBACETE - 02001 - 00002", d.cbPoblacion.Items.Cast(Of String)())
        End Using
    End Sub

    ''' <summary>dlgDetalleEnvioAntigua: a new shipment to a town chosen from the list is saved with that town (the dialog reads the
    ''' town's code as the item's last five characters, and the towns had unpadded codes, so the save stopped at "Debe indicar la
    ''' población"), and reopened shows it (the load's SELECT * also took the customer's Poblacion/Provincia/Pais columns, so the
    ''' place's names came back as Poblacion1... and the combos stayed blank).</summary>
    <Fact>
    Public Sub UnEnvioAUnaPoblacionElegidaSeGuardaConElla()
        Using Mensajes As New Avisos, d = Abrir(New dlgDetalleEnvioAntigua With {.nuevoEnvio = True})
            Escribir(d, "txtNCliente", "009300")
            Elegir(d, "cbPais", "ESPAÑA - 001")
            Elegir(d, "cbProvincia", "ALBACETE - 02")
            Elegir(d, "cbPoblacion", "ALBACETE - 02001")
            Llamar(d, "Guardar")
            Assert.Empty(Mensajes.Textos)
            Dim Guardada = Valor("SELECT NPoblacion FROM Envios WHERE NEnvio='" & d.lbCodigo.Text & "'")
            Dim Reabierta As String
            Using r = Abrir(New dlgDetalleEnvioAntigua With {.NEnvio = d.lbCodigo.Text})
                Reabierta = r.cbPoblacion.Text
            End Using
            ModuloComun.EjecutaSQL("DELETE FROM Envios WHERE NEnvio='" & d.lbCodigo.Text & "'")
            Assert.Equal("00002", Guardada)
            Assert.Equal("ALBACETE - 02001 - 00002", Reabierta)
        End Using
    End Sub

    ''' <summary>dlgValidacionUnidades finishing 4 units of a composite article in the office: 4 typed on one state and placed at
    ''' 01-1-1-1, 1 on the other, then the first quantity emptied: only the 1 unit is validated (emptying the cell threw, and the
    ''' 4 units still went out at the location chosen for them).</summary>
    <Fact>
    Public Sub AlVaciarEnLaOficinaLaCantidadDeUnEstadoYaUbicadoNoSeValidanSusUnidades()
        Dim Orden = OrdenDeUnCompuesto(8475, 8476, 20, 4)
        Dim Mensaje As String = ""
        Using Reloj As New Windows.Forms.Timer With {.Interval = 100}, Mensajes As New Avisos(Windows.Forms.DialogResult.OK)
            AddHandler Reloj.Tick, Sub()
                                       For Each u In Windows.Forms.Application.OpenForms.OfType(Of dlgSeleccionUbicacion)().Where(Function(x) x.Visible).ToArray()
                                           u.dtUbicaciones.Rows(0)("Cant") = "4"
                                           u.btnAceptar.PerformClick()
                                       Next
                                   End Sub
            Try
                Assert.True(Orden.Guardar(Mensaje), Mensaje)
                Using d = Abrir(New dlgValidacionUnidades With {.NOrden = Orden.NOrden, .IDLinea = 1, .NProceso = 1, .Creacion = True, .Finalizacion = True,
                                                                .ValidacionOficina = True, .OcultarNivelesSaldo = True})
                    Dim Cantidad = Sub(Fila As Integer, Texto As String)
                                       d.dgUnidades.CurrentCell = d.dgUnidades(d.cCantidad.Index, Fila)
                                       d.dgUnidades.BeginEdit(True)
                                       d.dgUnidades.EditingControl.Text = Texto
                                       d.dgUnidades.EndEdit()
                                   End Sub
                    Cantidad(0, "4")
                    Reloj.Start()
                    Llamar(d, "dgUnidades_CellClick", d.dgUnidades, New Windows.Forms.DataGridViewCellEventArgs(d.cUbicacion.Index, 0))
                    Cantidad(1, "1")
                    Cantidad(0, "")
                    d.btnAceptar.PerformClick()
                    Assert.True(d.ok)
                    Assert.Equal({"", "1"}, d.dtUnidades.Rows.Cast(Of DataRow)().Select(Function(r) CStr(ModuloComun.ExtraeCampo(r("Cantidad")))).ToArray())
                End Using
            Finally
                BorrarCompuesto(Orden, 8475, 8476)
            End Try
        End Using
    End Sub
End Class
