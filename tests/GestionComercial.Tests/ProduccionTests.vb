Imports GestionComercial

' Production: an order with its article line and raw material (clsOrdenProduccion), units created and
' finished as the production terminal records them (CrearDetalleUnidades), the raw material they consume
' (ConsumoAutomaticoMP), the units produced counted on the order, the machine's readings (clsMaquina) and its running and
' stopped intervals per process, the lot an order takes from the orders that consumed the same raw material lots, the
' order of a template's parameters (dlgAsociacionParametrosProcesosProduccion), the raw material sent to and received
' from an external process, and an order's data window (frmDatosOrdenProduccion).
Public Class ProduccionTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so the warehouse test data is
    ''' prepared again before each Fact runs.
    ''' </summary>
    Public Sub New()
        DatosAlmacenPruebas.Preparar()
    End Sub

    ''' <summary>
    ''' Builds raw material NMateriaPrima from nothing, with Stock kilos in stock, so a test can
    ''' predict the stock left after its consumptions: 20 kg for 8351 ends at 15 kg after 5 kg are
    ''' consumed.
    ''' </summary>
    Private Sub NuevaMateriaPrima(ByVal NMateriaPrima As Integer, ByVal Stock As Decimal)
        Dim Cod As String = NMateriaPrima.ToString
        ' Deleting the material and its location rows first lets the test run again with the same
        ' code, and leaves the entry below as the only location stock.
        ModuloComun.EjecutaSQL("DELETE FROM MateriasPrimas WHERE NMateriaPrima='" & Cod & "'")
        ModuloComun.EjecutaSQL("DELETE FROM StockUbicacionMP WHERE NMateriaPrima='" & Cod & "'")
        ModuloComun.EjecutaSQL("INSERT INTO MateriasPrimas (NMateriaPrima,Nombre,Referencia,Medida) VALUES ('" & Cod & "','Granza " & Cod & "','MP" & Cod & "','Kg')")
        ' The initial stock enters as a Sumar stock operation booked to a supplier delivery note,
        ' INICIAL, at location 01.
        clsMateriasPrimas.OperacionStock(Cod, "", "01", "1", "1", "1", Stock, clsMateriasPrimas.OperacionesStock.Sumar,
                                         clsMateriasPrimas.TiposDocumentos.AlbaranProveedor, "INICIAL", 0, Now, 1)
    End Sub

    ''' <summary>An order for Cantidad units of the article, using KgMateria of the raw material for the whole line.</summary>
    Private Function NuevaOrden(ByVal NArticulo As Integer, ByVal Cantidad As Integer, ByVal NMateriaPrima As Integer, ByVal KgMateria As Decimal) As clsOrdenProduccion
        ' Builds and saves an order with a single article line, which later queries address as
        ' Indice or IDLineaArticulo 1, and a single raw material row for that line.
        Dim Orden As New clsOrdenProduccion
        Orden.Descripcion = "Orden de prueba"
        ' The first argument is the line index, 1. Cantidad appears twice: as the ordered quantity
        ' and as the later quantity column.
        Orden.dtDetalleArticulos.AddDetalleArticulosOrdenRow(1, NArticulo, "Artículo " & NArticulo, "NINGUNA", "NINGUNO", Cantidad, "Uni", 1, 0,
                                                             "REF" & NArticulo, Cantidad, 0, "", False)
        ' KgMateria covers the whole line, not one unit: 5 kg for 10 units is 0.5 kg a unit when
        ' the units are consumed.
        Orden.dtDetalleMPArticulo.AddDetalleMPArticuloOrdenRow(NMateriaPrima, "MP" & NMateriaPrima, "Granza", "Kg", KgMateria, "", 1, 0, True, False)
        Dim Mensaje As String = ""
        ' If Guardar returns False, the test stops here and shows the message Guardar filled in.
        Assert.True(Orden.Guardar(Mensaje), Mensaje)
        Return Orden
    End Function

    Private Sub FinalizarUnidades(ByVal NOrden As String, ByVal Desde As Integer, ByVal Unidades As Integer)
        clsOrdenProduccion.CrearDetalleUnidades(NOrden, 1, 1, True, False, -1, 1, False, False, False, 0, 0, 0, False, False, False, 0, 0, 0,
                                                True, "", "", "", "1", "01", 1, 1, 1, Nothing, Desde, Unidades)
    End Sub

    <Fact>
    Public Sub UnaOrdenProduceUnidadesQueEntranEnStockYConsumenMateriaPrima()
        NuevoArticulo(8301)
        NuevaMateriaPrima(8351, 20)
        ' The order is for 10 units of 8301 and plans 5 kg of 8351, out of the 20 kg just stocked.
        Dim Orden = NuevaOrden(8301, 10, 8351, 5)
        Assert.True(clsOrdenProduccion.ExisteOrden(Orden.NOrden))

        ' Two readings from the terminal: 4 units, then 6 more.
        FinalizarUnidades(Orden.NOrden, 1, 4)
        ' Consumes raw material for the 4 units just finished: 4 × 0.5 = 2 kg.
        clsOrdenProduccion.ConsumoAutomaticoMP(Orden.NOrden, 1, 4, 1)
        FinalizarUnidades(Orden.NOrden, 5, 6)
        ' The second reading consumes 6 × 0.5 = 3 kg, so the 5 kg planned are used up exactly.
        clsOrdenProduccion.ConsumoAutomaticoMP(Orden.NOrden, 1, 6, 1)
        clsOrdenProduccion.ActualizarCantidadProducida(Orden.NOrden, 1)

        Assert.Equal(10, CInt(Valor("SELECT CantidadProducida FROM DetalleArticulosOrden WHERE NOrden='" & Orden.NOrden & "' AND Indice=1")))
        Assert.Equal(10D, StockEnUbicacion(8301))
        ' 5 kg for 10 units: 0.5 kg a unit, 2 kg then 3 kg out of the 20 kg in stock.
        Assert.Equal(5D, CDec(Valor("SELECT SUM(Cantidad) FROM ConsumosMateriasPrimas WHERE NOrden='" & Orden.NOrden & "'")))
        ' 20 kg in stock minus 2 kg and 3 kg leaves 15 kg.
        Assert.Equal(15D, clsMateriasPrimas.StockMateria("8351"))
    End Sub

    <Fact>
    Public Sub LasUnidadesSinFinalizarNoCuentanComoProducidas()
        NuevoArticulo(8302)
        NuevaMateriaPrima(8352, 1)
        Dim Orden = NuevaOrden(8302, 5, 8352, 1)
        ' Same call as FinalizarUnidades for units 1 to 3, except that the finished flag is False.
        clsOrdenProduccion.CrearDetalleUnidades(Orden.NOrden, 1, 1, True, False, -1, 1, False, False, False, 0, 0, 0, False, False, False, 0, 0, 0,
                                                False, "", "", "", "1", "01", 1, 1, 1, Nothing, 1, 3)
        ' After the recount, units created without being finished add nothing to CantidadProducida
        ' and put nothing into the article's stock.
        clsOrdenProduccion.ActualizarCantidadProducida(Orden.NOrden, 1)
        Assert.Equal(0, CInt(Valor("SELECT CantidadProducida FROM DetalleArticulosOrden WHERE NOrden='" & Orden.NOrden & "' AND Indice=1")))
        Assert.Equal(0D, StockEnUbicacion(8302))
    End Sub

    <Fact>
    Public Sub ElConsumoPesadoRestaMateriaPrimaYFinalizarElUltimoProcesoTerminaLaOrden()
        NuevoArticulo(8303)
        NuevaMateriaPrima(8353, 10)
        Dim Orden = NuevaOrden(8303, 4, 8353, 2)
        ' The order is given a single process, 7, placed first (OrdenProceso 1) and left in state
        ' 1. Because it is the only process, it is also the last one that
        ' ComprobarFinalizacionUltimoProceso checks.
        ModuloComun.EjecutaSQL("INSERT INTO DetalleProcesosOrden (NOrden,IDLineaArticulo,NProceso,OrdenProceso,Estado) VALUES ('" & Orden.NOrden & "',1,7,1,1)")
        ' Weighings of 0.4 and 2.1 kg consumed on the order (grouped consumption, as the terminal records it); after the
        ' first, what is left to consume of the 2 kg keeps its decimals (the terminal offers it as the next weighing).
        clsOrdenProduccion.InsertarNuevoConsumoMateriaPrima(Orden.NOrden, 1, 1, 8353, "", "", 0.4, 1, "01", 1, 1, 1)
        ' 2 kg planned minus 0.4 kg weighed leaves 1.6 kg. The decimals must survive in the
        ' pending quantity.
        Assert.Equal(1.6D, CDec(clsOrdenProduccion.ObtenerResumenConsumoMateriaPrima(Orden.NOrden, 1).Rows(0)("CantidadPendienteConsumir")))
        ' 2.1 kg more brings the total to 2.5 kg, beyond the 2 kg planned. The consumption is
        ' still recorded in full.
        clsOrdenProduccion.InsertarNuevoConsumoMateriaPrima(Orden.NOrden, 1, 1, 8353, "", "", 2.1, 1, "01", 1, 1, 1)
        ' 10 kg minus 0.4 kg and 2.1 kg leaves 7.5 kg.
        Assert.Equal(7.5D, clsMateriasPrimas.StockMateria("8353"))
        ' While process 7 is still in state 1, the order's last process is not finished.
        Assert.False(clsOrdenProduccion.ComprobarFinalizacionUltimoProceso(Orden.NOrden, 7))
        clsOrdenProduccion.CambioEstadoProceso(Orden.NOrden, 1, 7, clsOrdenProduccion.EstadosProceso.FINALIZADO)
        Assert.True(clsOrdenProduccion.ComprobarFinalizacionUltimoProceso(Orden.NOrden, 7))
    End Sub

    <Fact>
    Public Sub UnaOrdenSinOperarioValidoNoSeGuarda()
        ' Module1.NOperarioActual is state shared by every test. An operator code the test data
        ' does not accept is set here, and the Finally puts back operator 1 whether or not the
        ' asserts pass.
        Module1.NOperarioActual = "99"
        Try
            Dim Orden As New clsOrdenProduccion
            Dim Mensaje As String = ""
            Assert.False(Orden.Guardar(Mensaje))
            Assert.Equal("Debe indicar un operario válido para poder guardar", Mensaje)
            ' A refused save must also leave no order behind under the order's number.
            Assert.False(clsOrdenProduccion.ExisteOrden(Orden.NOrden))
        Finally
            Module1.NOperarioActual = "1"
        End Try
    End Sub

    <Fact>
    Public Sub LaMaquinaGuardaSuEstadoYSusLecturas()
        Dim Maquina As New clsMaquina
        ' The name is built from the code the new machine already has, so each run's machine gets
        ' its own name.
        Maquina.Nombre = "Inyectora " & Maquina.Codigo
        Maquina.Guardar(False)
        clsMaquina.EstablecerEstadoMaquina(Maquina.Codigo, True)
        Assert.True(clsMaquina.ObtenerEstadoMaquina(Maquina.Codigo))
        ' Two readings, 12 OK units and 2 rejected ones. The queries below see 12 for OK=1 only
        ' and 14 for both.
        Maquina.InsertarUnidades(12, True, ModuloComun.Conexion)
        Maquina.InsertarUnidades(2, False, ModuloComun.Conexion)
        Assert.Equal(12D, CDec(Valor("SELECT SUM(Cantidad) FROM ValidacionesMaquinas WHERE NMaquina='" & Maquina.Codigo & "' AND OK=1")))
        Assert.Equal(14D, CDec(Valor("SELECT SUM(Cantidad) FROM ValidacionesMaquinas WHERE NMaquina='" & Maquina.Codigo & "'")))
    End Sub

    <Fact>
    Public Sub LosParametrosDeUnaPlantillaSeOrdenanArrastrandoSusFilas()
        ' A production template of one phase (Moldeo) with two parameters, Temperatura then Presión.
        ModuloComun.EjecutaSQL("DELETE FROM GruposProduccion WHERE Codigo=91")
        ModuloComun.EjecutaSQL("DELETE FROM ProcesosProduccion WHERE Codigo=91")
        ModuloComun.EjecutaSQL("DELETE FROM ProduccionProcesosGrupos WHERE NGrupo='91'")
        ModuloComun.EjecutaSQL("DELETE FROM ProduccionGrupos WHERE NGrupo='91'")
        ModuloComun.EjecutaSQL("DELETE FROM CaracteristicasEspecialesProduccion WHERE Codigo IN ('9101','9102')")
        ModuloComun.EjecutaSQL("INSERT INTO GruposProduccion (Codigo,Nombre) VALUES (91,'INYECCION')")
        ModuloComun.EjecutaSQL("INSERT INTO ProcesosProduccion (Codigo,Nombre,TipoProceso) VALUES (91,'MOLDEO',0)")
        ModuloComun.EjecutaSQL("INSERT INTO ProduccionProcesosGrupos (NProceso,NGrupo,Indice) VALUES ('91','91',0)")
        ModuloComun.EjecutaSQL("INSERT INTO CaracteristicasEspecialesProduccion (Codigo,Nombre,TipoDato) VALUES ('9101','Temperatura',1)")
        ModuloComun.EjecutaSQL("INSERT INTO CaracteristicasEspecialesProduccion (Codigo,Nombre,TipoDato) VALUES ('9102','Presión',1)")
        ModuloComun.EjecutaSQL("INSERT INTO ProduccionGrupos (NGrupo,Indice,NCaracteristica,NProceso) VALUES ('91',0,'9101','91')")
        ModuloComun.EjecutaSQL("INSERT INTO ProduccionGrupos (NGrupo,Indice,NCaracteristica,NProceso) VALUES ('91',1,'9102','91')")
        ' Avisos answers each message box with OK and keeps its text, so an empty Textos at the
        ' end means the dialog showed no message.
        Dim f = FormulariosPrueba.Abrir(New dlgAsociacionParametrosProcesosProduccion)
        Using Aviso As New Avisos(Windows.Forms.DialogResult.OK)
            Try
                ' The loop selects the row of template 91. It does not stop at the first match,
                ' and with no match the current cell stays where it was.
                For Each Fila As Windows.Forms.DataGridViewRow In f.Tabla.Rows
                    If CStr(Fila.Cells(f.cNPlantilla.Index).Value) = "91" Then f.Tabla.CurrentCell = Fila.Cells(f.cNPlantilla.Index)
                Next
                f.btnModificar.PerformClick()
                ' DoEvents lets the parameters tab load its grid before the rows are read.
                f.TabControl1.SelectedTab = f.tpParametros
                Windows.Forms.Application.DoEvents()
                Dim Grid = f.dgParametros
                Assert.Equal("Temperatura", Grid.Rows(0).Cells(f.cParametro.Index).Value)
                ' Presión is dragged by its row header onto the first row.
                Dim Fila1 = Grid.GetRowDisplayRectangle(1, False), Fila0 = Grid.GetRowDisplayRectangle(0, False)
                FormulariosPrueba.Arrastrar(Grid, New Drawing.Point(10, Fila1.Y + Fila1.Height \ 2), New Drawing.Point(10, Fila0.Y + Fila0.Height \ 2))
                Assert.Equal("Presión", Grid.Rows(0).Cells(f.cParametro.Index).Value)
                f.btnGuardar.PerformClick()
                ' After saving, the parameter's index follows its grid position, so Presión (9102)
                ' now holds index 0.
                Assert.Equal("9102", CStr(Valor("SELECT NCaracteristica FROM ProduccionGrupos WHERE NGrupo='91' AND Indice=0")))
                Assert.Empty(Aviso.Textos)
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ''' <summary>A phase without the first package, saved after a phase that creates that package automatically, keeps
    ''' no automatic creation of its own (dlgAsociacionParametrosProcesosProduccion > Guardar).</summary>
    <Fact>
    Public Sub UnaFaseSinEnvaseNoTomaLaCreacionAutomaticaDeLaFaseAnterior()
        ' The same cleanup runs before the test and in its Finally, so template 93 and processes
        ' 93 and 94 exist only while the test runs.
        Dim Borrar As String() = {"DELETE FROM GruposProduccion WHERE Codigo=93", "DELETE FROM ProcesosProduccion WHERE Codigo IN (93,94)",
                                  "DELETE FROM ProduccionProcesosGrupos WHERE NGrupo='93'"}
        For Each Sql As String In Borrar
            ModuloComun.EjecutaSQL(Sql)
        Next
        ModuloComun.EjecutaSQL("INSERT INTO GruposProduccion (Codigo,Nombre) VALUES (93,'ENVASADO')")
        ModuloComun.EjecutaSQL("INSERT INTO ProcesosProduccion (Codigo,Nombre,TipoProceso) VALUES (93,'LLENADO',0)")
        ModuloComun.EjecutaSQL("INSERT INTO ProcesosProduccion (Codigo,Nombre,TipoProceso) VALUES (94,'REVISION',0)")
        ' Phase 93, first in the template, has package 1 and creates it automatically every 5
        ' units.
        ModuloComun.EjecutaSQL("INSERT INTO ProduccionProcesosGrupos (NProceso,NGrupo,Indice,Envase1,CreacionAutomaticaEnvase1,CantidadAutomaticaEnvase1) VALUES ('93','93',0,1,1,5)")
        ' Phase 94 has no package 1, and its automatic columns are left to the table's defaults.
        ModuloComun.EjecutaSQL("INSERT INTO ProduccionProcesosGrupos (NProceso,NGrupo,Indice,Envase1) VALUES ('94','93',1,0)")
        Dim f = FormulariosPrueba.Abrir(New dlgAsociacionParametrosProcesosProduccion)
        Using Aviso As New Avisos(Windows.Forms.DialogResult.OK)
            Try
                For Each Fila As Windows.Forms.DataGridViewRow In f.Tabla.Rows
                    If CStr(Fila.Cells(f.cNPlantilla.Index).Value) = "93" Then f.Tabla.CurrentCell = Fila.Cells(f.cNPlantilla.Index)
                Next
                f.btnModificar.PerformClick()
                ' Saving without touching any phase must not carry phase 93's automatic creation
                ' or its 5 units over to phase 94. Phase 93 keeps its own values.
                f.btnGuardar.PerformClick()
                Assert.Empty(Aviso.Textos)
                Assert.True(CBool(Valor("SELECT CreacionAutomaticaEnvase1 FROM ProduccionProcesosGrupos WHERE NGrupo='93' AND Indice=0")))
                Assert.False(CBool(Valor("SELECT CreacionAutomaticaEnvase1 FROM ProduccionProcesosGrupos WHERE NGrupo='93' AND Indice=1")))
                Assert.Equal(0D, CDec(Valor("SELECT CantidadAutomaticaEnvase1 FROM ProduccionProcesosGrupos WHERE NGrupo='93' AND Indice=1")))
            Finally
                f.Close()
                For Each Sql As String In Borrar
                    ModuloComun.EjecutaSQL(Sql)
                Next
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The order consumes 1 kg of lot LA of raw material 8354 and 1 kg of lot LB of 8355. This is
    ''' the lot pair that ActualizarNLote looks for in other orders.
    ''' </summary>
    Private Sub ConsumirLotes(ByVal NOrden As String)
        clsOrdenProduccion.InsertarNuevoConsumoMateriaPrima(NOrden, 1, 1, 8354, "", "LA", 1, 1, "01", 1, 1, 1)
        clsOrdenProduccion.InsertarNuevoConsumoMateriaPrima(NOrden, 1, 2, 8355, "", "LB", 1, 1, "01", 1, 1, 1)
    End Sub

    <Fact>
    Public Sub ElLoteDeUnaOrdenSigueAlMayorDeLasOrdenesQueConsumieronSusMismosLotes()
        NuevoArticulo(8304)
        NuevaMateriaPrima(8354, 100)
        NuevaMateriaPrima(8355, 100)
        ' Two earlier orders, lots P/9 and P/10, made from lot LA of one raw material and lot LB of another.
        For Each Lote As String In {"P/9", "P/10"}
            ' Each earlier order is built like the new one, then its lot is written straight into
            ' its article line.
            Dim Anterior = NuevaOrden(8304, 1, 8354, 1)
            ModuloComun.EjecutaSQL("UPDATE DetalleArticulosOrden SET NLote='" & Lote & "' WHERE NOrden='" & Anterior.NOrden & "'")
            ConsumirLotes(Anterior.NOrden)
        Next
        ' A new order consumes the same two lots: its lot follows the highest of theirs.
        Dim Orden = NuevaOrden(8304, 1, 8354, 1)
        ConsumirLotes(Orden.NOrden)
        ' The expected lot is P/11, not P/10, because the number after the slash is compared as a
        ' number. Compared as text, P/9 would sort above P/10.
        clsOrdenProduccion.ActualizarNLote(Orden.NOrden, 1)
        Assert.Equal("P/11", CStr(Valor("SELECT NLote FROM DetalleArticulosOrden WHERE NOrden='" & Orden.NOrden & "' AND Indice=1")))
    End Sub

    <Fact>
    Public Sub LasMarchasYParosDeUnaMaquinaSonLosDelProcesoPedido()
        ' Machine 871 works on two processes of one order line: moulding (71) from 8:00, packing (72) from 10:00.
        Dim Borrar As String() = {"DELETE FROM RegistroEstadoMaquinas WHERE NOrden='OP-MARCHAS'", "DELETE FROM DetalleMaquinasArticulosOrden WHERE NOrden='OP-MARCHAS'",
                                  "DELETE FROM ProcesosProduccion WHERE Codigo IN (71,72)"}
        For Each Sql As String In Borrar
            ModuloComun.EjecutaSQL(Sql)
        Next
        ModuloComun.EjecutaSQL("INSERT INTO ProcesosProduccion (Codigo,Nombre,TipoProceso) VALUES (71,'MOLDEO',0)")
        ModuloComun.EjecutaSQL("INSERT INTO ProcesosProduccion (Codigo,Nombre,TipoProceso) VALUES (72,'EMBALAJE',0)")
        For Each NProceso As String In {"71", "72"}
            ModuloComun.EjecutaSQL("INSERT INTO DetalleMaquinasArticulosOrden (NOrden,IDLineaArticulo,NProceso,NMaquina,PiezasMolde) VALUES ('OP-MARCHAS',1,'" & NProceso & "','871',1)")
        Next
        Dim Dia As Date = Now.Date
        ' Process 71 runs from 8:00 to 9:00 and is stopped from 9:00 to 9:30. Process 72 runs from
        ' 10:00 to 11:00.
        For Each Registro In {New With {.Proceso = "71", .Marcha = True, .Inicio = Dia.AddHours(8), .Fin = Dia.AddHours(9)},
                              New With {.Proceso = "71", .Marcha = False, .Inicio = Dia.AddHours(9), .Fin = Dia.AddHours(9.5)},
                              New With {.Proceso = "72", .Marcha = True, .Inicio = Dia.AddHours(10), .Fin = Dia.AddHours(11)}}
            ' The dates and state are passed as SQL parameters. @Marcha gives EstadoMaquina the
            ' Boolean of each interval.
            ModuloComun.EjecutaSQL("INSERT INTO RegistroEstadoMaquinas (NMaquina,FechaInicio,FechaFin,NOrden,IDLineaArticulo,NProceso,EstadoMaquina,NParo) VALUES ('871',@Inicio,@Fin,'OP-MARCHAS',1,@Proceso,@Marcha,0)", False,
                                   {New SqlClient.SqlParameter("@Inicio", Registro.Inicio), New SqlClient.SqlParameter("@Fin", Registro.Fin),
                                    New SqlClient.SqlParameter("@Proceso", Registro.Proceso), New SqlClient.SqlParameter("@Marcha", Registro.Marcha)})
        Next
        Try
            ' As dlgDetalleEstadisticasMaquinas lists it for moulding: an hour running, half an hour stopped.
            Dim Lista = clsOrdenProduccion.ObtenerListadoMarchasParosMaquinaProceso("OP-MARCHAS", 1, 871, 71)
            Assert.Equal({"Marcha", "Paro"}, Lista.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Estado"))).ToArray())
            ' Tiempo is in hours: 1 running plus 0.5 stopped gives 1.5.
            Assert.Equal(1.5D, Lista.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("Tiempo"))))
        Finally
            For Each Sql As String In Borrar
                ModuloComun.EjecutaSQL(Sql)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub UnaTareaNuevaGuardadaCambiaDeEstado()
        ' frmDetalleTarea opened for a new task: saved, then made inactive with Cambio de estado.
        Dim NTarea As String = ""
        Using f = Abrir(New frmDetalleTarea)
            Escribir(f, "txtDescripcion", "Tarea de prueba de estado")
            ' Saving assigns the task its number, which is read from the form's Tarea member so
            ' the query and the cleanup can find the row.
            Miembro(Of Windows.Forms.ToolStripButton)(f, "btnGuardar").PerformClick()
            NTarea = Miembro(Of clsTareaProduccion)(f, "Tarea").NTareaModificando
            Try
                Assert.Equal(CInt(clsTareaProduccion.EstadosTareas.ACTIVA), CInt(Valor("SELECT Estado FROM Tareas WHERE NTarea='" & NTarea & "'")))
                ' The state dialog is answered as a user does: Inactiva, Aceptar.
                Dim Reloj As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler Reloj.Tick, Sub()
                                           ' The first tick that finds a visible state dialog
                                           ' stops the timer, so the answer is given only once.
                                           ' The list is copied with ToArray before forms change.
                                           For Each d In Windows.Forms.Application.OpenForms.OfType(Of dlgCambioEstadoTarea)().Where(Function(x) x.Visible).ToArray()
                                               Reloj.Stop()
                                               Miembro(Of Windows.Forms.RadioButton)(d, "rbEstado0").Checked = True
                                               Miembro(Of Windows.Forms.Button)(d, "btnAceptar").PerformClick()
                                           Next
                                       End Sub
                Reloj.Start()
                Miembro(Of Windows.Forms.Button)(f, "btnCambioEstado").PerformClick()
                ' Stopping again covers the case where the dialog never appeared.
                Reloj.Stop()
                Assert.Equal(CInt(clsTareaProduccion.EstadosTareas.INACTIVA), CInt(Valor("SELECT Estado FROM Tareas WHERE NTarea='" & NTarea & "'")))
            Finally
                ' The state change log rows are deleted before the task they refer to.
                ModuloComun.EjecutaSQL("DELETE FROM RegistroCambioEstadoTarea WHERE NTarea='" & NTarea & "'")
                ModuloComun.EjecutaSQL("DELETE FROM Tareas WHERE NTarea='" & NTarea & "'")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LaActividadDeUnaMaquinaCuentaLaMarchaEmpezadaAntesDelPeriodo()
        ' Machine 873 runs from 8:00 to 18:00: frmListadoActividadMaquinas from 10:00 to 12:00 shows two hours running.
        Dim Borrar As String() = {"DELETE FROM RegistroEstadoMaquinas WHERE NMaquina='873'", "DELETE FROM Maquinas WHERE Codigo=873"}
        For Each Sql As String In Borrar
            ModuloComun.EjecutaSQL(Sql)
        Next
        ModuloComun.EjecutaSQL("INSERT INTO Maquinas (Codigo,Nombre) VALUES (873,'Inyectora 873')")
        Dim Dia As Date = Now.Date
        ' A single running interval (EstadoMaquina 1) from 8:00 to 18:00, starting two hours
        ' before the period the listing is asked for.
        ModuloComun.EjecutaSQL("INSERT INTO RegistroEstadoMaquinas (NMaquina,FechaInicio,FechaFin,EstadoMaquina,NParo) VALUES ('873',@Inicio,@Fin,1,0)", False,
                               {New SqlClient.SqlParameter("@Inicio", Dia.AddHours(8)), New SqlClient.SqlParameter("@Fin", Dia.AddHours(18))})
        Try
            Using f = Abrir(New frmListadoActividadMaquinas)
                Miembro(Of Windows.Forms.DateTimePicker)(f, "dtDesde").Value = Dia.AddHours(10)
                Miembro(Of Windows.Forms.DateTimePicker)(f, "dtHasta").Value = Dia.AddHours(12)
                ' The listing is filtered for 10:00 to 12:00 of the same day.
                Miembro(Of Windows.Forms.Button)(f, "btnFiltrar").PerformClick()
                Dim Fila = Miembro(Of Windows.Forms.DataGridView)(f, "dgMaquinas").Rows.Cast(Of Windows.Forms.DataGridViewRow)().Single(Function(r) CStr(r.Cells("cNMaquina").Value) = "Inyectora 873")
                ' Only the part inside the period counts: from max(8:00, 10:00) to min(18:00,
                ' 12:00) is two hours. This holds even though the interval started before the
                ' period.
                Assert.Equal("02:00:00", CStr(Fila.Cells("cTiempoMarcha").Value))
                Assert.Equal("00:00:00", CStr(Fila.Cells("cTiempoParo").Value))
            End Using
        Finally
            For Each Sql As String In Borrar
                ModuloComun.EjecutaSQL(Sql)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub DosEntregasIgualesAUnProcesoExternoSeSumanLasDos()
        ' Two deliveries of 3 kg of one raw material to the supplier of an external process, and two receipts of 1 kg back.
        Dim Borrar As String() = {"DELETE FROM ControlProcesosExternosMP WHERE NOrden='OP-EXTERNO'", "DELETE FROM MovimientosMateriasPrimas WHERE NMateriaPrima='8356'",
                                  "DELETE FROM StockUbicacionMP WHERE NMateriaPrima='8356'", "DELETE FROM MateriasPrimas WHERE NMateriaPrima='8356'"}
        ' Raw material 8356 starts with 10 kg, enough for the two 3 kg deliveries.
        NuevaMateriaPrima(8356, 10)
        Try
            For Each NAlbaran As String In {"1", "2"}
                clsOrdenProduccion.InsertarNuevaEntregaMateriaPrima("E" & NAlbaran, "OP-EXTERNO", 1, 75, "1", 8356, "", 3, 1, "01", 1, 1, 1)
                clsOrdenProduccion.InsertarNuevaRecepcionMateriaPrima("R" & NAlbaran, "OP-EXTERNO", 1, 75, "1", 8356, "", 1, 1, "01", 1, 1, 1)
            Next
            Dim Resumen = clsOrdenProduccion.ObtenerResumenMateriasPrimasProcesoExterno("OP-EXTERNO", 1, 75).Rows(0)
            ' Both equal deliveries count, 3 + 3 = 6 kg, and both receipts count, 1 + 1 = 2 kg.
            ' Neither pair is merged into one row.
            Assert.Equal(6D, CDec(Resumen("Enviada")))
            Assert.Equal(2D, CDec(Resumen("Recibida")))
        Finally
            For Each Sql As String In Borrar
                ModuloComun.EjecutaSQL(Sql)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub RecibirUnaUnidadDeUnProcesoExternoNoMarcaLaDeOtroProceso()
        ' Unit 1 of a line sent to two external processes, 81 and 82, and received back from 81 only.
        Dim Unidades As New DataTable
        ' The units are passed as a table of IDs. Here there is only unit 1.
        Unidades.Columns.Add("ID", GetType(Integer))
        Unidades.Rows.Add(1)
        Try
            clsOrdenProduccion.InsertarNuevaEntregaUnidades("E81", "OP-RECEPCION", 1, 81, "1", Unidades, 1, -1, 1)
            clsOrdenProduccion.InsertarNuevaEntregaUnidades("E82", "OP-RECEPCION", 1, 82, "1", Unidades, 1, -1, 1)
            ' Only process 81 receives the unit back, under note R81.
            clsOrdenProduccion.InsertarNuevaRecepcionUnidades("R81", "OP-RECEPCION", 1, 81, Unidades, 1, -1, 1)
            Assert.Equal("R81", CStr(Valor("SELECT NAlbaranRecepcion FROM ControlProcesosExternosArticulos WHERE NOrden='OP-RECEPCION' AND NProceso='81'")))
            ' Process 82's delivery of the same unit must stay without a receipt note. A receipt
            ' is matched to a process as well as to a unit.
            Assert.Equal("", CStr(ModuloComun.ExtraeCampo(Valor("SELECT NAlbaranRecepcion FROM ControlProcesosExternosArticulos WHERE NOrden='OP-RECEPCION' AND NProceso='82'"), "")))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM ControlProcesosExternosArticulos WHERE NOrden='OP-RECEPCION'")
        End Try
    End Sub

    <Fact>
    Public Sub UnArticuloAñadidoConCantidadDecimalLlevaSuMateriaPrimaSinRedondear()
        ' 2,5 units of an article made with 2 kg of raw material 8358 each, added to an order's detail: 5 kg.
        NuevoArticulo(8307)
        ' Each unit of article 8307 uses 2 kg of raw material 8358.
        ModuloComun.EjecutaSQL("INSERT INTO ComposicionArticulos (NArticulo,Talla,Color,NMateriaPrima,ColorMP,Cantidad) VALUES ('8307','NINGUNA','NINGUNO','8358','',2)")
        ' The order starts with raw material 8357 only, so any 8358 row can come only from the
        ' article inserted below.
        Dim Orden = NuevaOrden(8307, 1, 8357, 1)
        Try
            Using f = Abrir(New frmDetalleOrdenProduccion With {.NOrdenCargar = Orden.NOrden})
                ' InsertarArticulo is called with 2.5 units, so 2.5 × 2 = 5 kg is expected. A
                ' quantity turned into whole units, 2 or 3, would give 4 or 6 kg.
                Llamar(f, "InsertarArticulo", 8307, "NINGUNA", "NINGUNO", 2.5, 0)
                Dim Materias = Miembro(Of clsOrdenProduccion)(f, "Orden").dtDetalleMPArticulo.Select("NMateriaPrima='8358'")
                ' Assert.Single also requires that the article's raw material appears in exactly
                ' one row.
                Assert.Equal(5D, CDec(Assert.Single(Materias)("Cantidad")))
            End Using
        Finally
            clsOrdenProduccion.Eliminar(Orden.NOrden)
            For Each Tabla In {"ComposicionArticulos", "Articulos", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='8307'")
            Next
        End Try
    End Sub

    <Fact>
    Public Sub LosDatosDeUnaOrdenMuestranSuFechaDeFinalizacion()
        Dim Orden = NuevaOrden(8305, 1, 8357, 1)
        ' The date is a week from today at midnight, so it has no time part.
        Dim Fin As Date = Now.Date.AddDays(7)
        ModuloComun.EjecutaSQL("UPDATE Ordenes SET FechaFinalizacion=@Fin WHERE NOrden=@NOrden", False,
                               {New SqlClient.SqlParameter("@Fin", Fin), New SqlClient.SqlParameter("@NOrden", Orden.NOrden)})
        Try
            Using f = Abrir(New frmDatosOrdenProduccion With {.NOrden = Orden.NOrden})
                ' The label is compared with CStr(Fin). With a midnight time, CStr gives the date
                ' alone in the current culture's format.
                Assert.Equal(CStr(Fin), Miembro(Of Windows.Forms.Label)(f, "lbFechaFinalizacion").Text)
            End Using
            ' The order's detail, which saves the date it shows.
            Using f = Abrir(New frmDetalleOrdenProduccion With {.NOrdenCargar = Orden.NOrden})
                ' The detail form must load the same date into its picker, since the detail saves
                ' whatever the picker shows.
                Assert.Equal(Fin, Miembro(Of Windows.Forms.DateTimePicker)(f, "dtFechaFinalizacion").Value)
            End Using
        Finally
            clsOrdenProduccion.Eliminar(Orden.NOrden)
        End Try
    End Sub

    <Fact>
    Public Sub ElTercerEnvaseAutomaticoMuestraSuPropiaCantidad()
        ' A packing process whose third level, a pallet, closes by itself every 12 units; the first level's figure is 4.
        Dim Orden = NuevaOrden(8306, 1, 8357, 1)
        ModuloComun.EjecutaSQL("INSERT INTO ProcesosProduccion (Codigo,Nombre,TipoProceso) VALUES (95,'ENVASADO',0)")
        ' Process 95 closes its third package, PALET, automatically every 12 units. The first
        ' package's automatic quantity, 4, is the figure that must not appear in the label.
        ModuloComun.EjecutaSQL("INSERT INTO DetalleProcesosOrden (NOrden,IDLineaArticulo,NProceso,OrdenProceso,Envase3,NomEnvase3,CreacionAutomaticaEnvase3,CantidadAutomaticaEnvase1,CantidadAutomaticaEnvase3) VALUES ('" & Orden.NOrden & "',1,95,1,1,'PALET',1,4,12)")
        Try
            Using f = Abrir(New frmDatosOrdenProduccion With {.NOrden = Orden.NOrden})
                ' The order's data window, its process column selected as a user clicks it.
                Dim Grid = Miembro(Of Windows.Forms.DataGridView)(f, "dgResumen")
                ' The last column of the first row is the process column. Selecting it makes the
                ' window show that process's package data.
                Grid.CurrentCell = Grid(Grid.Columns.Count - 1, 0)
                Assert.Equal("12", Miembro(Of Windows.Forms.Label)(f, "lbCantidadAutomaticaEnvase3").Text)
            End Using
        Finally
            clsOrdenProduccion.Eliminar(Orden.NOrden)
            ModuloComun.EjecutaSQL("DELETE FROM ProcesosProduccion WHERE Codigo=95")
        End Try
    End Sub
End Class

' Production terminal: the scale the terminal weighs raw materials with (clsBasculaProduccion, as
' frmTerminalProduccion starts it), reading the frames of the scale stand-in (stubs/BasculaStandIn) on the port the
' local settings name.
Public Class BasculaProduccionTests

    ''' <summary>
    ''' Polls the condition every 100 ms up to 50 times, about 5 seconds, and then checks once more.
    ''' The result is True as soon as the condition holds.
    ''' </summary>
    Private Function Esperar(ByVal Condicion As Func(Of Boolean)) As Boolean
        For i As Integer = 1 To 50
            If Condicion() Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return Condicion()
    End Function

    <Fact>
    Public Sub LaBasculaLeeElPesoQueEnviaYSuCambio()
        ' The port is a file path in a temporary folder, which the stub scale process is given to
        ' serve on.
        Dim Puerto As String = IO.Path.Combine(CarpetaTemporal("bascula"), "ttyBascula")
        ' The stub scale process starts with its port and an initial weight of 12,5, written with
        ' a decimal comma.
        Dim Info As New ProcessStartInfo("dotnet", """" & IO.Path.Combine(Raiz(), "stubs/BasculaStandIn/bin/Debug/net10.0/BasculaStandIn.dll") & """ """ & Puerto & """ 12,5")
        Info.UseShellExecute = False
        ' Redirected input and output let the test read the process's start line and send it new
        ' weights.
        Info.RedirectStandardInput = True
        Info.RedirectStandardOutput = True
        Using Bascula As Process = Process.Start(Info)
            Dim Locales As New clsDatosLocales
            Dim Fila = Locales.DatosLocales.BasculaProduccion(0)
            ' The settings row's port and activation are kept so the Finally can put them back.
            Dim PuertoAntes As String = Fila.Puerto, ActivadoAntes As Boolean = Fila.Activado
            Try
                ' Waiting for the first output line ensures the port is being served before the
                ' reader opens it.
                Assert.StartsWith("scale stand-in", Bascula.StandardOutput.ReadLine())
                Fila.Puerto = Puerto
                Fila.Activado = True
                ' The settings are saved before the reader is built, and the reader's Activado
                ' then reflects them.
                Locales.Guardar()
                Dim Lector As New clsBasculaProduccion()
                Try
                    Assert.True(Lector.Activado)
                    Assert.True(Esperar(Function() Lector.Estado = clsBasculaProduccion.EstadosBascula.Marcha))
                    ' The 12,5 frame is read as 12.5.
                    Assert.Equal(12.5D, Lector.Peso)
                    ' A new weight sent on the process's input must reach the reader as 3.75.
                    Bascula.StandardInput.WriteLine("3,75")
                    Assert.True(Esperar(Function() Lector.Peso = 3.75D), "peso leído: " & Lector.Peso)
                Finally
                    ' The reader is closed before the process is killed and the settings restored.
                    Lector.Finalizar()
                End Try
            Finally
                Fila.Puerto = PuertoAntes
                Fila.Activado = ActivadoAntes
                Locales.Guardar()
                Bascula.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LaConfiguracionDelTerminalSeGuardaSinPuertoParaLaBasculaApagada()
        BaseDatosPruebas.Preparar()
        Dim Fichero As String = Windows.Forms.Application.StartupPath & "\DatosLocales.xml"
        ' The local settings file is read as raw bytes so the Finally can restore it exactly,
        ' whatever the test saves into it.
        Dim Antes As Byte() = IO.File.ReadAllBytes(Fichero)
        Try
            ' A scale that is not used, on a port this computer doesn't have.
            Dim Locales As New clsDatosLocales
            Locales.DatosLocales.BasculaProduccion(0).Activado = False
            ' The scale is switched off and left on a port name the computer does not have, so
            ' saving the terminal's configuration must not require that port.
            Locales.DatosLocales.BasculaProduccion(0).Puerto = "COM9"
            Locales.Guardar()
            Using Respuestas As New Avisos(Windows.Forms.DialogResult.OK), d = Abrir(New dlgConfiguracionTerminalProduccion)
                Escribir(d, "txtNTerminal", "3")
                Miembro(Of Windows.Forms.Button)(d, "btnAceptar").PerformClick()
                ' Saved: the only message is the one that follows a save.
                Assert.StartsWith("Atención: Deberá reiniciar", Assert.Single(Respuestas.Textos))
            End Using
            ' A new clsDatosLocales reads the settings back, so terminal number 3 has to have
            ' reached the saved settings.
            Assert.Equal(3, CInt(New clsDatosLocales().DatosLocales.TerminalProduccion(0).NTerminal))
        Finally
            IO.File.WriteAllBytes(Fichero, Antes)
        End Try
    End Sub
End Class

' MAQ mode: a machine's I/O module (the Advantech ADAM stand-in on 127.0.0.1, at the port the local settings
' give) read by clsComunicacionDispositivo: the running input sets the machine's state, the OK counter becomes a
' reading of the machine (ValidacionesMaquinas) and is cleared on the module.
Public Class ComunicacionMaquinasTests

    ''' <summary>
    ''' Same polling as BasculaProduccionTests.Esperar, but up to 80 times, about 8 seconds.
    ''' </summary>
    Private Function Esperar(ByVal Condicion As Func(Of Boolean)) As Boolean
        For i As Integer = 1 To 80
            If Condicion() Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return Condicion()
    End Function

    <Fact>
    Public Sub LasSenalesDelModuloLleganALaMaquina()
        DatosAlmacenPruebas.Preparar()
        Dim Maquina As New clsMaquina
        Maquina.Nombre = "Prensa " & Maquina.Codigo
        Maquina.Guardar(False)
        Using Modulo As New Advantech.Adam.AdamDevice(0)
            Dim Locales As New clsDatosLocales
            Dim Entradas = Locales.DatosLocales.EntradasDispositivos
            ' The device inputs are copied so they can be merged back in the Finally.
            Dim Antes As DataTable = Entradas.Copy()
            Entradas.Clear()
            ' Input 0 of the module gives the machine's running state, and input 1 is its OK
            ' counter, both pointed at the new machine.
            Entradas.AddEntradasDispositivosRow("127.0.0.1", Modulo.Port, 0, clsComunicacionDispositivo.SeñalesEntrada.EstadoMaquina, Maquina.Codigo)
            Entradas.AddEntradasDispositivosRow("127.0.0.1", Modulo.Port, 1, clsComunicacionDispositivo.SeñalesEntrada.ValidaciónOK, Maquina.Codigo)
            Locales.Guardar()
            Dim Hilo As Threading.Thread = Nothing
            Try
                ' As IniciarComunicacionMaquinas leaves the terminal: the module, and the machines from slot 1 on.
                Module1.TerminalProduccion.Dispositivos = {New Module1.strDispositivos With {.IP = "127.0.0.1", .Puerto = Modulo.Port}}
                ' Slot 0 holds an empty machine and the real machine sits in slot 1, as the
                ' comment above describes.
                Module1.TerminalProduccion.Maquinas = {New clsMaquina(0), New clsMaquina(Maquina.Codigo)}
                ' indice 0 chooses the first entry of Dispositivos, the module at 127.0.0.1.
                Dim Proceso As New clsComunicacionDispositivo With {.indice = 0}
                ' As a background thread, the reading loop does not keep the test process alive.
                Hilo = New Threading.Thread(AddressOf Proceso.Com) With {.IsBackground = True}
                Hilo.Start()
                Modulo.Inputs(0) = True
                ' Counter 1 is set to 7, which the loop must record as 7 units for the machine.
                Modulo.SetCounter(1, 7)
                Dim Lecturas As Func(Of Decimal) = Function() CDec(Valor("SELECT ISNULL(SUM(Cantidad),0) FROM ValidacionesMaquinas WHERE NMaquina='" & Maquina.Codigo & "'"))
                Assert.True(Esperar(Function() Lecturas() = 7D), "lecturas: " & Lecturas())
                Assert.True(Esperar(Function() clsMaquina.ObtenerEstadoMaquina(Maquina.Codigo)))
                ' Register 2 returning to 0 shows that the counter was cleared on the module after
                ' it was read.
                Assert.True(Esperar(Function() Modulo.Registers(2) = 0))
                Modulo.SetCounter(1, 3)
                ' After the counter is cleared, a new count of 3 adds to the 7 already recorded: 7
                ' + 3 = 10.
                Assert.True(Esperar(Function() Lecturas() = 10D), "lecturas: " & Lecturas())
            Finally
                If Hilo IsNot Nothing Then Hilo.Abort()
                ' The device inputs are put back as they were before the test and saved again.
                Entradas.Clear()
                Entradas.Merge(Antes)
                Locales.Guardar()
            End Try
        End Using
    End Sub
End Class
