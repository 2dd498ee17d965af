Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports GestionComercial

''' <summary>
''' Web: the WEB mode's window (dlgInicio) connects to the web shop's MySQL with the settings dlgConfigMySQL
''' keeps in the registry, and imports the shop's paid orders as orders of the program (dlgPedidos); the meta tags of
''' the exported articles follow clsConfiguracionMetatags (dlgConfigMetaTags). The shop: mariadb on 127.0.0.1
''' (stubs/MySQLTienda, its sample orders 1 paid and 2 not).
''' </summary>
Public Class WebTests
    Implements IClassFixture(Of ServidorMySQL)

    Public Sub New(ByVal Servidor As ServidorMySQL)
        BaseDatosPruebas.Preparar()
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        ' The orders are saved by the operator logged in (admin, as frmSplash leaves it).
        Module1.NOperarioActual = "1"
        Module1.OperarioActual = "admin"
        ' As dlgConfigMySQL.GuardarRegistro stores them (the server field also carries the port).
        Dim Clave As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL")
        Clave.SetValue("Servidor", "127.0.0.1;port=" & PuertoMySQL)
        Clave.SetValue("base", "tienda")
        Clave.SetValue("Usuario", "tienda")
        Clave.SetValue("Contraseña", "tienda")
        Clave.SetValue("Prefijo", "ps")
        Clave.SetValue("ExportacionFichero", "0")
        Clave.Close()
        ' The shop's orders (the program saves its own with IdPedidoWeb 0) and the program's order a test here adds.
        EliminarPedidos("(IdPedidoWeb IS NOT NULL AND IdPedidoWeb<>0) OR NPedido='W2600001'")
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE IdClienteWeb IS NOT NULL")
        ' The import numbers a new customer from the highest code, so codes that are not numbers (other tests' rows) go.
        QuitarCodigosNoNumericos("Clientes", "NCliente")
    End Sub


    ''' <summary>Opens the WEB mode's window and, from it, the shop orders' window; checks every order listed and imports.</summary>
    Private Shared Function ImportarPedidosWeb(ByRef Listados As List(Of String)) As List(Of String)
        Using Respuestas As New Avisos(DialogResult.Yes)
            Dim Inicio As New dlgInicio
            Dim Pedidos As New dlgPedidos
            Try
                Inicio.Show()
                Application.DoEvents()
                Pedidos.Show()
                Application.DoEvents()
                Dim Rejilla = Miembro(Of DataGridView)(Pedidos, "dgPedidos")
                Listados = Rejilla.Rows.Cast(Of DataGridViewRow).Select(Function(f) CStr(f.Cells("cIdPedido").Value)).ToList()
                For Each Fila As DataGridViewRow In Rejilla.Rows
                    Fila.Cells(0).Value = True
                Next
                Miembro(Of ToolStripButton)(Pedidos, "btnImportar").PerformClick()
                Application.DoEvents()
            Finally
                Pedidos.Dispose()
                Inicio.Dispose()
            End Try
            Return Respuestas.Textos
        End Using
    End Function

    <Fact>
    Public Sub LosPedidosPagadosDeLaTiendaSeImportanComoPedidos()
        ModuloComun.EjecutaSQL("UPDATE Tarifas SET TarifaWeb=1 WHERE NTarifa=1")
        Dim Listados As List(Of String) = Nothing
        ImportarPedidosWeb(Listados)

        Assert.Equal({"1"}, Listados.ToArray())
        Dim Pedido As New DataTable
        ModuloComun.ConsultaSQL("SELECT Pedidos.NPedido, Clientes.Nombre, Clientes.IdClienteWeb FROM Pedidos INNER JOIN Clientes ON Pedidos.NCliente=Clientes.NCliente WHERE Pedidos.IdPedidoWeb=1", Pedido)
        Dim Fila = Assert.Single(Pedido.Rows.Cast(Of DataRow))
        Assert.Equal("Lucía Ferrer", CStr(Fila("Nombre")))
        Assert.Equal(1, CInt(Fila("IdClienteWeb")))

        ' Once imported, the order is no longer offered.
        ImportarPedidosWeb(Listados)
        Assert.Empty(Listados)
    End Sub

    <Fact>
    Public Sub ConSoloPedidosDelProgramaLosDeLaTiendaSeListanYSeImportan()
        ' The program saves its own orders with IdPedidoWeb 0: with only those, no shop order counts as imported yet.
        ModuloComun.EjecutaSQL("UPDATE Tarifas SET TarifaWeb=1 WHERE NTarifa=1")
        ModuloComun.EjecutaSQL("UPDATE Pedidos SET IdPedidoWeb=0 WHERE IdPedidoWeb IS NULL")
        ModuloComun.EjecutaSQL("INSERT INTO Pedidos (NPedido, NCliente, IdPedidoWeb) VALUES ('W2600001', '1', 0)")
        Dim Listados As List(Of String) = Nothing
        Dim Dichos = ImportarPedidosWeb(Listados)

        Assert.Equal({"1"}, Listados.ToArray())
        Assert.Contains("Importacion terminada correctamente.", Dichos)
        Dim Pedido As New DataTable
        ModuloComun.ConsultaSQL("SELECT NPedido FROM Pedidos WHERE IdPedidoWeb=1", Pedido)
        Assert.Single(Pedido.Rows.Cast(Of DataRow))
    End Sub

    <Fact>
    Public Sub UnPedidoDeLaTiendaSinLineasNoSeLlevaElSiguiente()
        ' Two more paid orders of the shop's customer: 3 with no lines nor shipping (not saved), then 4 with a line (written
        ' on the connection that the WEB mode's window opens).
        ModuloComun.EjecutaSQL("UPDATE Tarifas SET TarifaWeb=1 WHERE NTarifa=1")
        Abrir(New dlgInicio).Dispose()
        ModuloComun.EjecutaMySQL("INSERT INTO ps_orders (id_order, id_customer, id_address_invoice, payment, total_paid, total_shipping, valid, date_add) VALUES (3, 1, 1, 'Transferencia', 0, 0, 1, '2026-12-03 10:00:00')")
        ModuloComun.EjecutaMySQL("INSERT INTO ps_orders (id_order, id_customer, id_address_invoice, payment, total_paid, total_shipping, valid, date_add) VALUES (4, 1, 1, 'Transferencia', 20.66, 0, 1, '2026-12-04 10:00:00')")
        ModuloComun.EjecutaMySQL("INSERT INTO ps_order_detail (id_order, product_id, product_name, product_quantity, product_price) VALUES (4, 1, 'Artículo de prueba', 2, 10.33)")
        Try
            Dim Listados As List(Of String) = Nothing
            ImportarPedidosWeb(Listados)
            Assert.Equal({"1", "3", "4"}, Listados.ToArray())
            ' Order 4 is saved as itself, not under the header that order 3 left unsaved.
            Dim Pedidos As New DataTable
            ModuloComun.ConsultaSQL("SELECT IdPedidoWeb FROM Pedidos WHERE IdPedidoWeb IN (3, 4)", Pedidos)
            Assert.Equal({4}, Pedidos.Rows.Cast(Of DataRow).Select(Function(f) CInt(f(0))).ToArray())
        Finally
            EliminarPedidos("IdPedidoWeb IN (1, 3, 4)")
            ModuloComun.EjecutaMySQL("DELETE FROM ps_order_detail WHERE id_order=4")
            ModuloComun.EjecutaMySQL("DELETE FROM ps_orders WHERE id_order IN (3, 4)")
        End Try
    End Sub

    <Fact>
    Public Sub SinTarifaWebNoSeImportaNingunPedido()
        ModuloComun.EjecutaSQL("UPDATE Tarifas SET TarifaWeb=0")
        Dim Listados As List(Of String) = Nothing
        Dim Dichos = ImportarPedidosWeb(Listados)
        Assert.Contains("No se puede importar porque no hay ninguna tarifa seleccionada como tarifa web.", Dichos)
        Dim Pedido As New DataTable
        ModuloComun.ConsultaSQL("SELECT * FROM Pedidos WHERE IdPedidoWeb=1", Pedido)
        Assert.Equal(0, Pedido.Rows.Count)
    End Sub

    <Fact>
    Public Sub LosArticulosExportadosLleganALaTiendaConSusPreciosYSusIVA()
        ' Two articles for the web in the web tariff, the second without a brand.
        ModuloComun.EjecutaSQL("UPDATE Tarifas SET TarifaWeb=1 WHERE NTarifa=1")
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo, Nombre, Referencia, NFamilia, NIVA, NMarca, ExportarAWEB, FechaCreacion, FechaModificacion) VALUES (9901, 'Camiseta', 'W-1', '1', '01', '1', 1, GETDATE(), GETDATE())")
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo, Nombre, Referencia, NFamilia, NIVA, ExportarAWEB, FechaCreacion, FechaModificacion) VALUES (9902, 'Gorra', 'W-2', '1', '02', 1, GETDATE(), GETDATE())")
        ModuloComun.EjecutaSQL("INSERT INTO TarifasArticulos (NTarifa, NArticulo, Talla, Color, Precio) VALUES ('1', '9901', 'NINGUNA', 'NINGUNO', 12.5)")
        ModuloComun.EjecutaSQL("INSERT INTO TarifasArticulos (NTarifa, NArticulo, Talla, Color, Precio) VALUES ('1', '9902', 'NINGUNA', 'NINGUNO', 7.25)")
        Try
            Using Respuestas As New Avisos(DialogResult.Yes)
                Dim Inicio = Abrir(New dlgInicio)
                Miembro(Of Button)(Inicio, "btnArticulos").PerformClick()
                Inicio.Dispose()
            End Using
            Dim Tienda As DataSet = Nothing
            ModuloComun.ConsultaMySQL("SELECT CONCAT(id_product, ':', price) FROM ps_product WHERE id_product IN (9901, 9902) ORDER BY id_product", Tienda)
            Assert.Equal({"9901:12.500000", "9902:7.250000"}, Tienda.Tables(0).Rows.Cast(Of DataRow).Select(Function(f) CStr(f(0))).ToArray())
            ' The seeded VAT types (other tests add more).
            ModuloComun.ConsultaMySQL("SELECT CONCAT(id_tax, ':', rate) FROM ps_tax WHERE id_tax <= 4 ORDER BY id_tax", Tienda)
            Assert.Equal({"1:21.000", "2:10.000", "3:4.000", "4:0.000"}, Tienda.Tables(0).Rows.Cast(Of DataRow).Select(Function(f) CStr(f(0))).ToArray())
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM TarifasArticulos WHERE NArticulo IN ('9901', '9902')")
            ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo IN (9901, 9902)")
            ModuloComun.EjecutaSQL("DELETE FROM ActualizacionWeb")
        End Try
    End Sub

    <Fact>
    Public Sub UnArticuloDescatalogadoSeQuitaDeLaTienda()
        ' An article for the web, already in the shop from an earlier export, is now discontinued.
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo, Nombre, Referencia, NFamilia, NIVA, ExportarAWEB, Descatalogado, FechaCreacion, FechaModificacion) VALUES (9903, 'Bufanda', 'W-3', '1', '01', 1, 1, GETDATE(), GETDATE())")
        Try
            Using Respuestas As New Avisos(DialogResult.Yes)
                Dim Inicio = Abrir(New dlgInicio)
                ModuloComun.EjecutaMySQL("INSERT INTO ps_product (id_product, price) VALUES (9903, 9)")
                Miembro(Of Button)(Inicio, "btnArticulos").PerformClick()
                Inicio.Dispose()
            End Using
            Dim Tienda As DataSet = Nothing
            ModuloComun.ConsultaMySQL("SELECT id_product FROM ps_product WHERE id_product=9903", Tienda)
            Assert.Empty(Tienda.Tables(0).Rows)
        Finally
            ModuloComun.EjecutaMySQL("DELETE FROM ps_product WHERE id_product=9903")
            ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=9903")
            ModuloComun.EjecutaSQL("DELETE FROM ActualizacionWeb")
        End Try
    End Sub

    ''' <summary>Runs Accion and answers the save dialog it opens (Mono's file dialog, from a timer) with Fichero, as a user
    ''' types the name and clicks Save.</summary>
    Private Shared Sub GuardarComo(ByVal Dialogo As SaveFileDialog, ByVal Fichero As String, ByVal Accion As Action)
        Dim Campo = Function(Nombre As String) GetType(FileDialog).GetField(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialogo)
        Using Reloj As New Timer With {.Interval = 200}
            AddHandler Reloj.Tick, Sub()
                                       Dim Ventana = TryCast(Campo("form"), Form)
                                       If Ventana Is Nothing OrElse Not Ventana.Visible Then Return
                                       Reloj.Stop()
                                       CType(Campo("fileNameComboBox"), ComboBox).Text = Fichero
                                       CType(Campo("openSaveButton"), Button).PerformClick()
                                   End Sub
            Reloj.Start()
            Accion()
        End Using
    End Sub

    ''' <summary>An article for the web with images in two sections, each the first of its section (NSeccion 1, as frmArticulos
    ''' numbers them); the shop keys its images by the article.</summary>
    Private Shared Sub ArticuloConDosImagenes()
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo, Nombre, Referencia, NFamilia, NIVA, ExportarAWEB, FechaCreacion, FechaModificacion) VALUES (9904, 'Chaqueta', 'W-4', '1', '01', 1, GETDATE(), GETDATE())")
        ModuloComun.EjecutaSQL("INSERT INTO Imagenes (NArticulo, NSeccion, Seccion, Pie, ImagenPrincipal) VALUES ('9904', '1', 'Delante', '', 1)")
        ModuloComun.EjecutaSQL("INSERT INTO Imagenes (NArticulo, NSeccion, Seccion, Pie, ImagenPrincipal) VALUES ('9904', '1', 'Espalda', '', 0)")
    End Sub

    Private Shared Sub BorrarArticuloConDosImagenes()
        ModuloComun.EjecutaSQL("DELETE FROM Imagenes WHERE NArticulo='9904'")
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=9904")
        ModuloComun.EjecutaSQL("DELETE FROM ActualizacionWeb")
    End Sub

    <Fact>
    Public Sub ElFicheroDeLaTiendaDaUnaImagenPorArticulo()
        ArticuloConDosImagenes()
        Dim Clave As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL")
        Clave.SetValue("ExportacionFichero", "1")
        Dim Fichero As String = IO.Path.Combine(CarpetaTemporal("web"), "tienda.sql")
        Try
            Using Respuestas As New Avisos(DialogResult.Yes)
                Dim Inicio = Abrir(New dlgInicio)
                GuardarComo(Miembro(Of SaveFileDialog)(Inicio, "Guardar"), Fichero, Sub() Miembro(Of Button)(Inicio, "btnArticulos").PerformClick())
                Inicio.Dispose()
                Assert.Contains("Exportacion realizada correctamente.", Respuestas.Textos)
            End Using
            ' One row in the shop's image table and one legend: a second row would repeat the key id_image.
            Dim Lineas = IO.File.ReadAllLines(Fichero, Text.Encoding.Default)
            Assert.Equal(1, Lineas.Count(Function(l) l.StartsWith("('9904','9904',")))
            Assert.Equal(1, Lineas.Count(Function(l) l.StartsWith("('9904','3','Ref.:")))
        Finally
            Clave.SetValue("ExportacionFichero", "0")
            Clave.Close()
            BorrarArticuloConDosImagenes()
        End Try
    End Sub

    <Fact>
    Public Sub LaExportacionALaTiendaDaUnaImagenPorArticuloSinErrores()
        ArticuloConDosImagenes()
        Try
            Using Respuestas As New Avisos(DialogResult.Yes)
                Dim Inicio = Abrir(New dlgInicio)
                Escribir(Inicio, "lblRuta", CarpetaTemporal("web"))
                Miembro(Of Button)(Inicio, "btnArticulos").PerformClick()
                Inicio.Dispose()
                Assert.DoesNotContain(Respuestas.Textos, Function(t) t.StartsWith("Error al ejecutar la sentencia MySQL"))
            End Using
            Dim Tienda As DataSet = Nothing
            ModuloComun.ConsultaMySQL("SELECT COUNT(*) FROM ps_image WHERE id_image=9904", Tienda)
            Assert.Equal(1, CInt(Tienda.Tables(0).Rows(0)(0)))
        Finally
            ModuloComun.EjecutaMySQL("DELETE FROM ps_image WHERE id_image=9904")
            ModuloComun.EjecutaMySQL("DELETE FROM ps_image_lang WHERE id_image=9904")
            BorrarArticuloConDosImagenes()
        End Try
    End Sub

    <Fact>
    Public Sub CadaSubfamiliaTieneSuCategoriaEnLaTienda()
        ' Family 961 (962 in the shop, whose category 1 is the root) with its subfamily 1, and family 9620 (9621 in the
        ' shop): an article in each.
        ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia, Nombre) VALUES ('961', 'Ropa')")
        ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia, Nombre) VALUES ('9620', 'Calzado')")
        ModuloComun.EjecutaSQL("INSERT INTO Subfamilias (NFamilia, NSubfamilia, Nombre) VALUES ('961', '1', 'Camisas')")
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo, Nombre, Referencia, NFamilia, NSubfamilia, NIVA, ExportarAWEB, FechaCreacion, FechaModificacion) VALUES (9905, 'Camisa', 'W-5', '961', '1', '01', 1, GETDATE(), GETDATE())")
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo, Nombre, Referencia, NFamilia, NIVA, ExportarAWEB, FechaCreacion, FechaModificacion) VALUES (9906, 'Bota', 'W-6', '9620', '01', 1, GETDATE(), GETDATE())")
        Dim Clave As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL")
        Dim Fichero As String = IO.Path.Combine(CarpetaTemporal("web"), "tienda.sql")
        Try
            ' Straight into the shop: each article's category is named after its subfamily or family.
            Using Respuestas As New Avisos(DialogResult.Yes)
                Dim Inicio = Abrir(New dlgInicio)
                Miembro(Of Button)(Inicio, "btnArticulos").PerformClick()
                Inicio.Dispose()
            End Using
            Dim Tienda As DataSet = Nothing
            ModuloComun.ConsultaMySQL("SELECT DISTINCT id_product, name FROM ps_product INNER JOIN ps_category_lang ON id_category=id_category_default WHERE id_product IN (9905, 9906) ORDER BY id_product", Tienda)
            Assert.Equal({"Camisas", "Calzado"}, Tienda.Tables(0).Rows.Cast(Of DataRow).Select(Function(f) CStr(f("name"))).ToArray())
            ' The shop's script: each article's first category row.
            Clave.SetValue("ExportacionFichero", "1")
            Using Respuestas As New Avisos(DialogResult.Yes)
                Dim Inicio = Abrir(New dlgInicio)
                GuardarComo(Miembro(Of SaveFileDialog)(Inicio, "Guardar"), Fichero, Sub() Miembro(Of Button)(Inicio, "btnArticulos").PerformClick())
                Inicio.Dispose()
            End Using
            Dim Lineas = IO.File.ReadAllLines(Fichero, Text.Encoding.Default)
            Dim Categoria = Function(NArticulo As String) Lineas.Single(Function(l) l.EndsWith("','" & NArticulo & "','0'),")).Split("'"c)(1)
            Assert.NotEqual(Categoria("9905"), Categoria("9906"))
        Finally
            Clave.SetValue("ExportacionFichero", "0")
            Clave.Close()
            For Each Tabla In {"ps_product", "ps_product_lang", "ps_category_product", "ps_search_index", "ps_specific_price"}
                ModuloComun.EjecutaMySQL("DELETE FROM " & Tabla & " WHERE id_product IN (9905, 9906)")
            Next
            For Each Tabla In {"ps_category", "ps_category_lang", "ps_category_group"}
                ModuloComun.EjecutaMySQL("DELETE FROM " & Tabla & " WHERE id_category IN (962, 9621, 962001)")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo IN (9905, 9906)")
            ModuloComun.EjecutaSQL("DELETE FROM Subfamilias WHERE NFamilia='961'")
            ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE NFamilia IN ('961', '9620')")
            ModuloComun.EjecutaSQL("DELETE FROM ActualizacionWeb")
        End Try
    End Sub

    <Fact>
    Public Sub LaConexionConLaTiendaSeCompruebaAlAceptarSuConfiguracion()
        Dim Dialogo = Abrir(New dlgConfigMySQL)
        Using Respuestas As New Avisos()
            Escribir(Dialogo, "txtContraseña", "otra")
            Miembro(Of Button)(Dialogo, "btnAceptar").PerformClick()
            Assert.True(Respuestas.Textos.Any(Function(t) t.StartsWith("No se ha podido acceder a la base de datos de MySQL")))
            Escribir(Dialogo, "txtContraseña", "tienda")
            Miembro(Of Button)(Dialogo, "btnAceptar").PerformClick()
            Assert.Equal(1, Respuestas.Textos.Count)
        End Using
        Dialogo.Dispose()
        Dim Clave As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL")
        Assert.Equal("tienda", CStr(Clave.GetValue("Contraseña")))
        Clave.Close()
    End Sub

    <Fact>
    Public Sub LasMetaEtiquetasSiguenLaConfiguracionGuardada()
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionMetatags")
        Dim PorDefecto As New clsConfiguracionMetatags
        Assert.Equal("Camiseta REF-1", PorDefecto.GenerarMetaTitulo("REF-1", "Camiseta", "", "1", "Ropa", "Verano", "Marca", "", "12,10"))

        PorDefecto.MetaTitulo1 = clsConfiguracionMetatags.CamposMetatags.Marca
        PorDefecto.MetaTitulo2 = clsConfiguracionMetatags.CamposMetatags.Nombre
        PorDefecto.MetaTitulo3 = clsConfiguracionMetatags.CamposMetatags.Precio
        PorDefecto.guardar()
        Dim Guardada As New clsConfiguracionMetatags
        Assert.Equal("Marca Camiseta 12,10€", Guardada.GenerarMetaTitulo("REF-1", "Camiseta", "", "1", "Ropa", "Verano", "Marca", "", "12,10"))
        ' An empty field is skipped, but the price slot always gives at least the euro sign.
        Assert.Equal("Camiseta €", Guardada.GenerarMetaTitulo("REF-1", "Camiseta", "", "1", "Ropa", "Verano", "", "", ""))
    End Sub
End Class
