Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports GestionComercial

''' <summary>
''' Representatives' terminals: the PDA mode's main window builds its menu from MenuPDA/PermisosMenuPDA, an
''' order a terminal sent reaches the orders table (clsTerminalPDARepresentante.ImportarPedido, as
''' dlgImportarPedidosPDA runs it), and the ENVIODATOS mode (frmSplash) writes each terminal's data file and mails it.
''' </summary>
<Collection("Correo")>
Public Class PDATests
    ''' <summary>
    ''' xUnit hands in the shared mail-server fixture of the "Correo" collection through the
    ''' constructor.
    ''' </summary>
    Private ReadOnly Servidores As ServidoresCorreo
    ''' <summary>
    ''' The field is initialised for each test, because xUnit builds a new instance of the class per
    ''' test. The terminal's folders point here.
    ''' </summary>
    Private ReadOnly Carpeta As String = CarpetaTemporal("pda")

    ''' <summary>
    ''' This runs before every test. It empties the mailbox and rebuilds the single terminal and the
    ''' mail configuration that every test relies on.
    ''' </summary>
    Public Sub New(ByVal Servidores As ServidoresCorreo)
        Me.Servidores = Servidores
        BaseDatosPruebas.Preparar()
        Servidores.VaciarBuzon()
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        ' Terminal code 1 is the one every test loads. Its synchronisation and history folders are
        ' both Carpeta, so Datos.xml and the order files appear there.
        ModuloComun.EjecutaSQL("DELETE FROM TerminalesPDARepresentantes")
        ModuloComun.EjecutaSQL("DELETE FROM HistoricoActualizacionPDARepresentantes")
        ModuloComun.EjecutaSQL("INSERT INTO TerminalesPDARepresentantes (Codigo, Nombre, RutaSincronizacion, RutaHistorico, SincronizacionEmail, EmailRepresentante, AsuntoOficinaPDA, AsuntoPDAOficina, NRepresentante, TipoTerminal, EnvioAutomaticoActualizaciones, TipoSeleccionArticulos) " &
            "VALUES (1, 'PDA 1', '" & Carpeta & "', '" & Carpeta & "', 1, 'representante@empresa.es', 'DATOS PDA 1', 'PEDIDOS PDA 1', '0', 0, 1, 0)")
        ' The mail configuration points POP3 and SMTP at the local fixture's ports with the
        ' mailbox credentials. The last test deletes this row to check that nothing is sent or
        ' logged without it.
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionSincronizacionCorreo")
        ModuloComun.EjecutaSQL("INSERT INTO ConfiguracionSincronizacionCorreo (POP3, SMTP, Direccion, Usuario, [Contraseña], HabilitarSSL, RequerirAutentificacion, PuertoSMTP, PuertoPOP3) " &
            "VALUES ('127.0.0.1', '127.0.0.1', 'oficina@empresa.es', '" & BuzonUsuario & "', '" & BuzonClave & "', 0, 0, " & PuertoSMTP & ", " & PuertoPOP3 & ")")
    End Sub

    <Fact>
    Public Sub ElMenuDeLaPDAMuestraLasVentanasDeLosPermisosDelOperario()
        ' This stands in for the operator's permissions: one row per permission ID with a granted
        ' flag, here only 31 granted.
        Dim Permisos As New DataTable
        Permisos.Columns.Add("ID", GetType(Integer))
        Permisos.Columns.Add("Valor", GetType(Boolean))
        Permisos.Rows.Add(31, True)
        ' DatosPermisos is shared global state. The old table is kept and restored in Finally so
        ' other tests see their own permissions.
        Dim PermisosAntes As DataTable = ModuloComun.DatosPermisos
        ModuloComun.DatosPermisos = Permisos
        Dim Ventana As New frmPrincipalPDA
        Try
            ' With only permission 31 granted, CargarMenu yields at least the two buttons checked
            ' below.
            Ventana.CargarMenu()
            Dim Botones = Miembro(Of ToolStrip)(Ventana, "Botones")
            Dim Textos = Botones.Items.Cast(Of ToolStripItem)().Select(Function(b) b.Text).ToList()
            Assert.Contains("1 - Mover Stock Ubicación", Textos)
            Assert.Contains("2 - Inventario Actual", Textos)

            ' An operator with no granted permission gets no button.
            Permisos.Rows(0)("Valor") = False
            ' A second CargarMenu on the same window must rebuild the toolbar, not add to it. A
            ' count of zero shows the earlier buttons were removed.
            Ventana.CargarMenu()
            Assert.Equal(0, Botones.Items.Count)
        Finally
            Ventana.Dispose()
            ModuloComun.DatosPermisos = PermisosAntes
        End Try
    End Sub

    <Fact>
    Public Sub UnPedidoDeLaPDALlegaALaTablaDePedidos()
        ' The customer is recreated so the imported order refers to a known row.
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='009101'")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NIVA, NTarifa) VALUES ('009101', 'Cliente de la PDA', '01', 1)")
        ' The order is saved by the operator logged in at the office (admin, as frmSplash leaves it).
        Module1.NOperarioActual = "1"
        Module1.OperarioActual = "admin"
        ' The terminal is loaded by its code 1, set up in the constructor.
        Dim Terminal As New clsTerminalPDARepresentante(1)
        Dim Errores As String = ""
        Dim NPedido As String
        Using New Avisos()
            ' The order goes into series "A". Errores must stay empty, and the returned number
            ' must start with the series and find exactly one header and one line.
            NPedido = Terminal.ImportarPedido(CorreoTests.PedidoDeTerminal("PDA000009", "009101"), "A", Errores)
        End Using
        Assert.Equal("", Errores)
        Dim Pedido As New DataTable
        ModuloComun.ConsultaSQL("SELECT * FROM Pedidos WHERE NPedido='" & NPedido & "'", Pedido)
        Dim Fila = Assert.Single(Pedido.Rows.Cast(Of DataRow))
        Assert.Equal("009101", CStr(Fila("NCliente")))
        Assert.StartsWith("A", NPedido)
        Dim Lineas As New DataTable
        ModuloComun.ConsultaSQL("SELECT * FROM ArticulosPedidos WHERE NPedido='" & NPedido & "'", Lineas)
        Assert.Equal(1, Lineas.Rows.Count)
    End Sub

    <Fact>
    Public Sub ImportarElPedidoP1DejaElPedidoP10EnLaCarpeta()
        ' Two orders of the terminal whose file names begin alike (Pedido_P1, Pedido_P10): only the ticked one is imported.
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NIVA, NTarifa) VALUES ('009102', 'Cliente de la PDA 2', '01', 1)")
        ' The history path is moved to a subfolder so it no longer matches the synchronisation
        ' folder the order files are read from.
        Dim Historico = Path.Combine(Carpeta, "historico")
        Directory.CreateDirectory(Historico)
        ModuloComun.EjecutaSQL("UPDATE TerminalesPDARepresentantes SET RutaHistorico='" & Historico & "' WHERE Codigo=1")
        ' WriteSchema keeps the column types inside each file.
        CorreoTests.PedidoDeTerminal("P1", "009102").WriteXml(Path.Combine(Carpeta, "Pedido_P1.xml"), XmlWriteMode.WriteSchema)
        CorreoTests.PedidoDeTerminal("P10", "009102").WriteXml(Path.Combine(Carpeta, "Pedido_P10.xml"), XmlWriteMode.WriteSchema)
        ' The orders are saved by the operator logged in at the office (admin).
        Dim Operario = {Module1.NOperarioActual, Module1.OperarioActual}
        Module1.NOperarioActual = "1"
        Module1.OperarioActual = "admin"
        Dim Dialogo As New dlgImportarPedidosPDA
        Try
            Using Respuestas As New Avisos()
                Abrir(Dialogo)
                ' Ticking the only terminal row fills TablaPedidos with its orders.
                Miembro(Of DataGridView)(Dialogo, "TablaPDAs").Rows(0).Cells(Miembro(Of DataGridViewColumn)(Dialogo, "cSeleccion").Index).Value = True
                Dim Pedidos = Miembro(Of DataGridView)(Dialogo, "TablaPedidos")
                Dim Columna = Miembro(Of DataGridViewColumn)(Dialogo, "cNPedido").Index
                ' The numbers are sorted before comparing because the grid's row order is not
                ' checked.
                Assert.Equal({"P1", "P10"}, Pedidos.Rows.Cast(Of DataGridViewRow).Select(Function(f) CStr(f.Cells(Columna).Value)).OrderBy(Function(s) s).ToArray())
                ' Only P1 is ticked.
                Pedidos.Rows.Cast(Of DataGridViewRow).Single(Function(f) CStr(f.Cells(Columna).Value) = "P1").Cells(Miembro(Of DataGridViewColumn)(Dialogo, "cSeleccion2").Index).Value = True
                ' Accepting must show no message. Any texts shown are joined into the failure
                ' message.
                Miembro(Of Button)(Dialogo, "btnAceptar").PerformClick()
                Assert.True(Respuestas.Textos.Count = 0, String.Join(" | ", Respuestas.Textos))
            End Using
            ' P1's file is gone while P10's stays, so the file is matched by the whole order
            ' number. Only one order exists for the customer.
            Assert.False(File.Exists(Path.Combine(Carpeta, "Pedido_P1.xml")))
            Assert.True(File.Exists(Path.Combine(Carpeta, "Pedido_P10.xml")))
            Assert.Equal(1, CInt(FormulariosPrueba.Valor("SELECT COUNT(*) FROM Pedidos WHERE NCliente='009102'")))
        Finally
            Dialogo.Dispose()
            Module1.NOperarioActual = Operario(0)
            Module1.OperarioActual = Operario(1)
            EliminarPedidos("NCliente='009102'")
            ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='009102'")
        End Try
    End Sub

    <Fact>
    Public Sub UnPortatilSinLimiteDeUnidadesSeGuardaEnTerminalesMoviles()
        ' The terminals table is emptied so the unfiltered SELECTs below read only the terminal
        ' saved here.
        ModuloComun.EjecutaSQL("DELETE FROM TerminalesPDARepresentantes")
        Dim Ventana = Abrir(New frmPDARepresentantes)
        Using Respuestas As New Avisos()
            Try
                Miembro(Of ToolStripButton)(Ventana, "btnNuevo").PerformClick()
                Miembro(Of RadioButton)(Ventana, "rbPC").Checked = True
                Escribir(Ventana, "txtNombre", "Portatil 1")
                Escribir(Ventana, "txtRutaSincronizacion", Carpeta)
                Escribir(Ventana, "txtRutaHistorico", Carpeta)
                ' The units box (hidden for a PC, empty after Nuevo) is only read when the limit is on.
                Miembro(Of ToolStripButton)(Ventana, "btnGuardar").PerformClick()
            Finally
                ' The window is disposed inside the Avisos scope, so any message raised while it
                ' closes is still captured.
                Ventana.Dispose()
            End Try
            Assert.Empty(Respuestas.Textos)
        End Using
        Assert.Equal("Portatil 1", CStr(FormulariosPrueba.Valor("SELECT Nombre FROM TerminalesPDARepresentantes")))
        ' rbPC is expected to store TipoTerminal 1, and the unit limit 0.
        Assert.Equal(1, CInt(FormulariosPrueba.Valor("SELECT TipoTerminal FROM TerminalesPDARepresentantes")))
        Assert.Equal(0, CInt(FormulariosPrueba.Valor("SELECT CantidadImpedirUnidades FROM TerminalesPDARepresentantes")))
    End Sub

    <Fact>
    Public Sub LosPedidosMarcadosSiguenMarcadosCuandoLaListaSeRecargaCadaSegundo()
        ' dlgImportarPedidosPDA reloads its grid every second (ActualizarDatosTabla) while the user ticks the orders.
        Using Rejilla As New DataGridView With {.AllowUserToAddRows = False}
            Rejilla.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "cSeleccion2"})
            ' The Tag names the DataTable column shown in this grid column.
            Rejilla.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "cNPedido", .Tag = "NPedido"})
            Dim Pedidos As New DataTable
            Pedidos.Columns.Add("NPedido")
            Pedidos.Rows.Add("PDA000001")
            Pedidos.Rows.Add("PDA000002")
            ModuloComun.ActualizarDatosTabla(Pedidos, Rejilla)
            ' The second order is ticked between the two reloads, as a user would between timer
            ' ticks.
            Rejilla.Rows(1).Cells(0).Value = True
            Pedidos.Rows.Add("PDA000003")
            ModuloComun.ActualizarDatosTabla(Pedidos, Rejilla)
            ' After the reload the rows keep their order, the new row is appended, and the tick
            ' stays on the second order. An unset cell counts as unticked.
            Assert.Equal({"PDA000001", "PDA000002", "PDA000003"}, Rejilla.Rows.Cast(Of DataGridViewRow).Select(Function(f) CStr(f.Cells(1).Value)).ToArray())
            Assert.Equal({False, True, False}, Rejilla.Rows.Cast(Of DataGridViewRow).Select(Function(f) f.Cells(0).Value IsNot Nothing AndAlso CBool(f.Cells(0).Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ElModoEnvioDatosGeneraLosDatosDelTerminalYSeLosEnviaPorCorreo()
        ' An update type of 1 is later expected in the history row.
        Module1.TipoActualizacionPDAS = 1
        Module1.MostrarMensajeAvisoActualizacionPDAS = 0
        ' RealizarEnvioActualizacionDatos is a non-public instance method, so it is found by
        ' reflection and invoked with no arguments.
        Dim Envio = GetType(frmSplash).GetMethod("RealizarEnvioActualizacionDatos", BindingFlags.Instance Or BindingFlags.NonPublic)
        Using Splash As New frmSplash
            Envio.Invoke(Splash, Nothing)
        End Using

        Dim Datos As New DataSet
        ' The data file is written into the terminal's synchronisation folder, Carpeta.
        Datos.ReadXml(Path.Combine(Carpeta, "Datos.xml"))
        Assert.True(Datos.Tables.Contains("Articulos"))
        Assert.True(Datos.Tables.Contains("Clientes"))
        Assert.Equal("3", CStr(Datos.Tables("Configuracion").Rows(0)("Version")))

        ' This connects to the local POP3 fixture with the same credentials as the mail
        ' configuration row.
        Dim Cliente As New Pop3.Pop3MimeClient("127.0.0.1", PuertoPOP3, False, BuzonUsuario, BuzonClave)
        Cliente.Connect()
        Dim Numero, Tamaño As Integer
        ' The constructor emptied the mailbox, so exactly one message means one mail from this
        ' send.
        Cliente.GetMailboxStats(Numero, Tamaño)
        Assert.Equal(1, Numero)
        Dim Mensaje As Pop3.RxMailMessage = Nothing
        Cliente.GetEmail(1, Mensaje)
        ' The message is deleted after reading so that nothing stays in the mailbox.
        Cliente.DeleteEmail(1)
        Cliente.Disconnect()
        Assert.Equal("ACTUALIZACION DATOS", Mensaje.Subject)
        Assert.Equal("representante@empresa.es", Mensaje.To(0).Address)
        Assert.Equal("Datos.xml", Assert.Single(Mensaje.Attachments).Name)

        Dim Historico As New DataTable
        ' Exactly one history row is expected for terminal '1', and its TipoActualizacion equals
        ' the 1 set above.
        ModuloComun.ConsultaSQL("SELECT TipoActualizacion FROM HistoricoActualizacionPDARepresentantes WHERE NTerminal='1'", Historico)
        Assert.Equal(1, CInt(Assert.Single(Historico.Rows.Cast(Of DataRow))(0)))
    End Sub

    <Fact>
    Public Sub UnaSeleccionPorSubfamiliaYCategoriaSaleEnLosDatosDelTerminal()
        ' The terminal takes the articles of one subfamily and one category (normal selection): its data file
        ' carries those subfamily and category rows.
        Dim TipoAntes = Module1.TipoActualizacionPDAS
        Dim AvisoAntes = Module1.MostrarMensajeAvisoActualizacionPDAS
        ' Selection type 1 replaces the 0 written by the constructor, so the terminal reads its
        ' entries from SeleccionDatosPDARepresentantes.
        ModuloComun.EjecutaSQL("UPDATE TerminalesPDARepresentantes SET TipoSeleccionArticulos=1 WHERE Codigo=1")
        ' Indice orders the entries. A subfamily is coded as family and subfamily joined by '/',
        ' e.g. '9301/1' for subfamily 1 of family 9301, and the category as its number.
        ModuloComun.EjecutaSQL("INSERT INTO SeleccionDatosPDARepresentantes (NTerminal, Indice, TipoEleccion, CodigoEleccion) VALUES ('1', 0, 2, '9301/1')")
        ModuloComun.EjecutaSQL("INSERT INTO SeleccionDatosPDARepresentantes (NTerminal, Indice, TipoEleccion, CodigoEleccion) VALUES ('1', 1, 3, '9301')")
        ModuloComun.EjecutaSQL("INSERT INTO Subfamilias (NFamilia, NSubfamilia, Nombre) VALUES ('9301', '1', 'Toallas de playa')")
        ModuloComun.EjecutaSQL("INSERT INTO Categorias (NCategoria, Nombre) VALUES (9301, 'Verano')")
        Try
            Module1.TipoActualizacionPDAS = 0
            Module1.MostrarMensajeAvisoActualizacionPDAS = 0
            Dim Terminal As New clsTerminalPDARepresentante(1)
            ' GenerarDatos writes Datos.xml straight into Carpeta, without going through
            ' frmSplash.
            Terminal.GenerarDatos()
            Dim Datos As New DataSet
            Datos.ReadXml(Path.Combine(Carpeta, "Datos.xml"))
            ' Each table must hold exactly the one chosen row.
            Assert.Equal("Toallas de playa", CStr(Assert.Single(Datos.Tables("Subfamilias").Rows.Cast(Of DataRow))("Nombre")))
            Assert.Equal("Verano", CStr(Assert.Single(Datos.Tables("Categorias").Rows.Cast(Of DataRow))("Nombre")))
        Finally
            Module1.TipoActualizacionPDAS = TipoAntes
            Module1.MostrarMensajeAvisoActualizacionPDAS = AvisoAntes
            ModuloComun.EjecutaSQL("DELETE FROM SeleccionDatosPDARepresentantes WHERE NTerminal='1'")
            ModuloComun.EjecutaSQL("DELETE FROM HistoricoActualizacionPDARepresentantes WHERE NTerminal='1'")
            ModuloComun.EjecutaSQL("DELETE FROM Subfamilias WHERE NFamilia='9301'")
            ModuloComun.EjecutaSQL("DELETE FROM Categorias WHERE NCategoria=9301")
        End Try
    End Sub

    <Fact>
    Public Sub UnTerminalConSeleccionPorSubfamiliaSeCargaEnSuFicha()
        ' frmPDARepresentantes lists the terminal's selection with each entry's reference and name (a subfamily entry
        ' stopped the terminal from loading).
        ModuloComun.EjecutaSQL("INSERT INTO SeleccionDatosPDARepresentantes (NTerminal, Indice, TipoEleccion, CodigoEleccion) VALUES ('1', 0, 2, '9302/1')")
        ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia, Nombre) VALUES ('9302', 'Textil')")
        ModuloComun.EjecutaSQL("INSERT INTO Subfamilias (NFamilia, NSubfamilia, Nombre, Referencia) VALUES ('9302', '1', 'Toallas', 'TOA')")
        Dim Ventana As New frmPDARepresentantes
        Try
            ' The form is not shown. CargarDatosRegistro fills it for terminal 1 directly.
            Llamar(Ventana, "CargarDatosRegistro", 1)
            Dim Entrada = Assert.Single(Miembro(Of ListView)(Ventana, "TablaSeleccion").Items.Cast(Of ListViewItem))
            ' The entry's three columns are expected to hold the type, the subfamily's reference,
            ' and the family and subfamily names joined by " / ".
            Assert.Equal({"Subfamilia", "TOA", "Textil / Toallas"}, Entrada.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        Finally
            Ventana.Dispose()
            ModuloComun.EjecutaSQL("DELETE FROM SeleccionDatosPDARepresentantes WHERE NTerminal='1'")
            ModuloComun.EjecutaSQL("DELETE FROM Subfamilias WHERE NFamilia='9302'")
            ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE NFamilia='9302'")
        End Try
    End Sub

    ''' <summary>frmPDARepresentantes' article selection: with a category chosen, a family is refused, as a category is
    ''' refused next to a family (types 3 to 5 mix with no other type; only the new entry's type was checked).</summary>
    <Fact>
    Public Sub UnaFamiliaNoSeMezclaConUnaCategoriaYaElegida()
        ' The selection dialog is answered from a timer: a category first, then a family (the lookup leaves the code in the Tag).
        Dim Elecciones As New Queue(Of String())({New String() {"opCategoria", "lbRefCategoria"}, New String() {"opFamilia", "lbRefFamilia"}})
        Dim Ventana = Abrir(New frmPDARepresentantes)
        ' With System.Windows.Forms imported, Timer is the Windows Forms timer. It ticks on the UI
        ' thread while the modal dialog is open, and Respuestas answers OK to any message.
        Using Reloj As New Timer With {.Interval = 100}, Respuestas As New Avisos(DialogResult.OK)
            AddHandler Reloj.Tick, Sub()
                                       ' ToArray copies the open dialogs first, because accepting
                                       ' one closes it and changes OpenForms during the loop.
                                       For Each d In Application.OpenForms.OfType(Of dlgSeleccionArticulosSincronizacion)().Where(Function(x) x.Visible).ToArray()
                                           ' Each dialog takes the next choice: the first gets the
                                           ' category, the second the family. A third dialog would
                                           ' find the queue empty.
                                           Dim Eleccion = Elecciones.Dequeue()
                                           Miembro(Of RadioButton)(d, Eleccion(0)).Checked = True
                                           Miembro(Of Label)(d, Eleccion(1)).Tag = "9303"
                                           d.btnAceptar.PerformClick()
                                       Next
                                   End Sub
            Reloj.Start()
            Try
                ' Each call opens the selection dialog that the timer answers.
                Llamar(Ventana, "btnAñadirSeleccion_Click", Nothing, EventArgs.Empty)
                Llamar(Ventana, "btnAñadirSeleccion_Click", Nothing, EventArgs.Empty)
                ' Only the category entry stays; the family was refused with the message checked
                ' next.
                Assert.Equal({"Categoría"}, Miembro(Of ListView)(Ventana, "TablaSeleccion").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                Assert.Contains("No se pueden mezclar", String.Join("", Respuestas.Textos))
            Finally
                Ventana.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SinServidorDeCorreoConfiguradoNoSeEnviaNiSeAnota()
        ' With no mail configuration row, the terminal's data is still generated.
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionSincronizacionCorreo")
        Module1.TipoActualizacionPDAS = 1
        Module1.MostrarMensajeAvisoActualizacionPDAS = 0
        Dim Terminal As New clsTerminalPDARepresentante(1)
        ' Datos.xml exists, yet no history row is written for terminal '1'.
        Terminal.GenerarDatos()
        Assert.True(File.Exists(Path.Combine(Carpeta, "Datos.xml")))
        Dim Historico As New DataTable
        ModuloComun.ConsultaSQL("SELECT * FROM HistoricoActualizacionPDARepresentantes WHERE NTerminal='1'", Historico)
        Assert.Equal(0, Historico.Rows.Count)
    End Sub
End Class
