Imports System.Windows.Forms
Imports GestionComercial

''' <summary>
''' Rows the stock, purchase and production tests share: an article as frmArticulos leaves it (its size/colour
''' combination in StockArticulos, its unit measure), a supplier, a raw material. The default warehouse "01" and its
''' location 1-1-1 come with ActuBD.sql.
''' </summary>
Public Module DatosAlmacenPruebas
    ''' <summary>
    ''' Sets the shared module state every stock test starts from: the test database is reset, the
    ''' current operator is set to number "1" and name "admin", and a new clsAplicacion replaces any
    ''' left by an earlier test. These are globals, so each caller overwrites whatever the previous
    ''' test class left in them.
    ''' </summary>
    Public Sub Preparar()
        BaseDatosPruebas.Preparar()
        Module1.NOperarioActual = "1"
        Module1.OperarioActual = "admin"
        ModuloComun.Aplicacion = New clsAplicacion
    End Sub

    ''' <summary>
    ''' Clears the article, its location stock and its movements, so the article starts with no
    ''' stock and no history. It then inserts the one size/colour combination NINGUNA/NINGUNO in
    ''' warehouse 01 with zero stock and a barcode equal to the article code. The unit measure "Uni"
    ''' is set with quantity 1 and made the default for the article, purchases, sales and
    ''' production.
    ''' </summary>
    Public Sub NuevoArticulo(ByVal NArticulo As Integer, Optional ByVal ControlLotes As Boolean = False)
        Dim Cod As String = NArticulo.ToString
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo='" & Cod & "'")
        ModuloComun.EjecutaSQL("DELETE FROM StockUbicacion WHERE NArticulo='" & Cod & "'")
        ModuloComun.EjecutaSQL("DELETE FROM MovimientosArticulos WHERE NArticulo='" & Cod & "'")
        ' Parameterised so the Boolean ControlLotes reaches the column as a typed value; every new
        ' article gets VAT type '01' and a reference built as "REF" plus its code.
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo,Referencia,Nombre,NIVA,ControlLotes) VALUES (@N,@R,@Nombre,'01',@L)", False,
                               {New SqlClient.SqlParameter("@N", NArticulo), New SqlClient.SqlParameter("@R", "REF" & Cod),
                                New SqlClient.SqlParameter("@Nombre", "Artículo " & Cod), New SqlClient.SqlParameter("@L", ControlLotes)})
        ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo,Color,Talla,NAlmacen,StockMin,StockAct,CodBarras) VALUES ('" & Cod & "','NINGUNO','NINGUNA','01',0,0,'" & Cod & "')")
        ModuloComun.EjecutaSQL("INSERT INTO MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad) VALUES ('" & Cod & "','NINGUNO','NINGUNA','Uni',1)")
        ModuloComun.EjecutaSQL("INSERT INTO MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) VALUES ('" & Cod & "','NINGUNO','NINGUNA','Uni','Uni','Uni','Uni')")
    End Sub

    ''' <summary>
    ''' Deletes before inserting, so calling it twice with the same code still leaves a single
    ''' supplier row.
    ''' </summary>
    Public Sub NuevoProveedor(ByVal NProveedor As String)
        ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='" & NProveedor & "'")
        ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor,Nombre,CIF) VALUES ('" & NProveedor & "','Proveedor " & NProveedor & "','B00000000')")
    End Sub

    ''' <summary>The stock the program reads for an article at the default location (01-1-1-1).</summary>
    Public Function StockEnUbicacion(ByVal NArticulo As Integer) As Decimal
        ' The arguments go article, size, colour, warehouse, aisle, row, level. Size comes before
        ' colour here, the reverse of the Color,Talla column order in the inserts above.
        Return clsDatosArticulo.StockArticulo(NArticulo.ToString, "NINGUNA", "NINGUNO", "01", "1", "1", "1")
    End Function

End Module

' Stock and warehouses: the stock rules every document rests on (clsDatosArticulo.OperacionStock,
' StockArticulo, AjusteStockArticulo) and the inventory (clsInventario).
Public Class StockTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this reset runs before every test
    ''' in the class.
    ''' </summary>
    Public Sub New()
        DatosAlmacenPruebas.Preparar()
    End Sub

    <Fact>
    Public Sub EntradasYSalidasCambianElStockDeSuUbicacionYDejanMovimientos()
        ' Worked trace: an entry of 10 with document "E1", then an exit of 3 with document "S1",
        ' both at 01-1-1-1. The location should hold 10 − 3 = 7, and the document numbers let the
        ' queries below single out each movement.
        NuevoArticulo(8101)
        clsDatosArticulo.OperacionStock("8101", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 10, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "E1", 1, Now, 1)
        clsDatosArticulo.OperacionStock("8101", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 3, clsDatosArticulo.OperacionesStock.Restar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "S1", 1, Now, 1)
        Assert.Equal(7D, StockEnUbicacion(8101))
        ' The one-argument overload reads the article's stock across all its locations; only
        ' 01-1-1-1 has stock here, so it matches the location figure.
        Assert.Equal(7D, clsDatosArticulo.StockArticulo("8101"))
        ' The movements keep signed quantities; the stock views sum the locations.
        Assert.Equal(7D, CDec(Valor("SELECT SUM(Cantidad) FROM MovimientosArticulos WHERE NArticulo='8101'")))
        ' The exit is stored as a negative quantity, which is why the SUM over all movements
        ' equals the stock.
        Assert.Equal(-3D, CDec(Valor("SELECT Cantidad FROM MovimientosArticulos WHERE NArticulo='8101' AND NDocumento='S1'")))
        Assert.Equal(7D, CDec(Valor("SELECT CantidadStock FROM VistaStockArticulosSinBloqueo WHERE NArticulo='8101'")))
    End Sub

    <Fact>
    Public Sub UnaSalidaMayorQueElStockDejaLaUbicacionEnNegativo()
        ' Starting from 2 in stock, the exit of 5 is applied without any check against what is
        ' available, leaving 2 − 5 = −3.
        NuevoArticulo(8102)
        clsDatosArticulo.OperacionStock("8102", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 2, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        clsDatosArticulo.OperacionStock("8102", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 5, clsDatosArticulo.OperacionesStock.Restar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Assert.Equal(-3D, StockEnUbicacion(8102))
    End Sub

    ''' <summary>An article moved without size and colour is kept at its NINGUNA/NINGUNO location row: a second
    ''' entry adds to that row instead of making another.</summary>
    <Fact>
    Public Sub SinTallaNiColorLasEntradasSeSumanEnUnaSolaFila()
        NuevoArticulo(8141)
        ' Both entries pass empty size and colour, yet StockEnUbicacion reads NINGUNA/NINGUNO. For
        ' the 4 + 3 to reach a single row, the empty values must be stored under those names.
        For Each Cantidad In {4D, 3D}
            clsDatosArticulo.OperacionStock("8141", "", "", "01", "1", "1", "1", Cantidad, clsDatosArticulo.OperacionesStock.Sumar,
                                            clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Next
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM StockUbicacion WHERE NArticulo='8141'")))
        Assert.Equal(7D, StockEnUbicacion(8141))
    End Sub

    <Fact>
    Public Sub ElStockEnUnaUbicacionQueNoExisteNoSeOfreceParaSalidas()
        ' Trace: 4 units go to 01-9-9-9 and 6 to 01-1-1-1. The article total counts both (10), but
        ' the list of locations available for exits holds only the 01-1-1-1 row with its 6.
        NuevoArticulo(8103)
        ' 01-9-9-9 has no row in Alturas: the stock counts but no exit is offered from there.
        clsDatosArticulo.OperacionStock("8103", "NINGUNA", "NINGUNO", "01", "9", "9", "9", 4, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        clsDatosArticulo.OperacionStock("8103", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 6, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Assert.Equal(10D, clsDatosArticulo.StockArticulo("8103"))
        ' The result is a table whose rows carry at least the columns Hilera and Cantidad, one row
        ' per location offered.
        Dim Ubicaciones = clsDatosArticulo.CargarUbicacionesStockDisponible("8103", "NINGUNA", "NINGUNO")
        Assert.Equal(1, Ubicaciones.Rows.Count)
        Assert.Equal(1, CInt(Ubicaciones.Rows(0)("Hilera")))
        Assert.Equal(6D, CDec(Ubicaciones.Rows(0)("Cantidad")))
    End Sub

    <Fact>
    Public Sub UnAjusteDejaElStockEnLaCantidadIndicada()
        ' Starting from 8 in stock, the adjustment to 5 must replace the stock, not add 5 to it.
        ' This overload takes the article and the aisle, row and level as integers, unlike
        ' OperacionStock, which takes them as strings.
        NuevoArticulo(8104)
        clsDatosArticulo.OperacionStock("8104", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 8, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        clsDatosArticulo.AjusteStockArticulo(8104, "NINGUNA", "NINGUNO", "01", 1, 1, 1, 5)
        Assert.Equal(5D, StockEnUbicacion(8104))
    End Sub

    <Fact>
    Public Sub UnInventarioFijaElStockContadoYSeCierra()
        ' The stock is set to 7 before the inventory opens, so the count of 4 has a known
        ' difference to move.
        NuevoArticulo(8105)
        clsDatosArticulo.OperacionStock("8105", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 7, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        ' Creating the clsInventario is enough to leave an inventory active, as the assertion on
        ' the next line checks.
        Dim Inventario As New clsInventario
        Assert.True(clsInventario.ComprobarInventarioActivo())
        ' The count (4) replaces the stock (7) at the location: the inventory moves the difference.
        Inventario.ActualizarCantidadRecuento(8105, "01-1-1-1", "NINGUNA", "NINGUNO", "", "Uni", "4", True)
        Assert.Equal(4D, StockEnUbicacion(8105))
        Assert.Equal(-3D, CDec(Valor("SELECT SUM(Cantidad) FROM MovimientosArticulos WHERE NArticulo='8105' AND TipoDocumento='" & CInt(clsDatosArticulo.TiposDocumentos.Inventario) & "'")))
        ' Once finished, no inventory is active, and the inventory's detail keeps the counted 4
        ' for the article.
        Inventario.FinalizarInventario()
        Assert.False(clsInventario.ComprobarInventarioActivo())
        Assert.Equal(4D, CDec(Valor("SELECT Cantidad FROM DetalleInventario WHERE NInventario='" & Inventario.NInventario & "' AND NArticulo='8105'")))
    End Sub

    ''' <summary>A barcode read in a location's count (dlgInventarioUbicacion) opens the count of its article, which is
    ''' stored at that location.</summary>
    <Fact>
    Public Sub UnCodigoDeBarrasLeidoCuentaSuArticuloEnLaUbicacion()
        ' NuevoArticulo gives the article the barcode "8108", equal to its code, so passing "8108"
        ' to CompruebaCodigo reads it as a barcode.
        NuevoArticulo(8108)
        Dim Inventario As New clsInventario
        Dim Ubicacion As New dlgInventarioUbicacion With {.Inventario = Inventario, .NAlmacen = "01", .NPasillo = "1", .Hilera = "1", .Altura = "1"}
        ' The article's count dialog is answered with 6 units, confirmed; one that stays open is closed.
        Dim Atendidos As New HashSet(Of Form)
        Dim Reloj As New Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each d In Application.OpenForms.OfType(Of dlgArticuloInventario)().Where(Function(f) f.Visible).ToArray()
                                       If Not Atendidos.Add(d) Then d.Close() : Continue For
                                       Escribir(d, "txtStock", "6")
                                       Miembro(Of CheckBox)(d, "chConfirmacion").Checked = True
                                       Miembro(Of Button)(d, "btnAceptar").PerformClick()
                                   Next
                               End Sub
        Try
            ' Message boxes raised inside this scope are answered with OK, and the location dialog
            ' is opened before the timer starts so the count dialog it spawns can be answered.
            Using New Avisos(DialogResult.OK)
                Abrir(Ubicacion)
                Reloj.Start()
                ' The handler is invoked by name with the barcode text. The count dialog it opens
                ' is modal, so this call returns only after the timer has accepted or closed that
                ' dialog.
                Llamar(Ubicacion, "CompruebaCodigo", "8108")
            End Using
            ' The article had no stock, so a count of 6 must leave exactly 6 at 01-1-1-1.
            Assert.Equal(6D, StockEnUbicacion(8108))
        Finally
            Reloj.Dispose()
            Ubicacion.Dispose()
            ' Creating clsInventario left an inventory active; it is finished here whatever the
            ' outcome, and all rows for article 8108 are removed. The later test that uses 8108
            ' recreates it through NuevoArticulo.
            Inventario.FinalizarInventario()
            For Each Tabla In {"Articulos", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto", "StockUbicacion", "MovimientosArticulos", "DetalleInventario"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='8108'")
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ElInventarioDeLaPDACuentaDosUbicacionesSeguidas()
        ' Warehouse 98 has two levels in aisle 1, row 1, each holding some of the article when the PDA opens the
        ' inventory; the PDA counts one level, then the other, from its list (frmInventarioPDA > Seleccionar).
        NuevoArticulo(8106)
        ' A second warehouse, 98, is created with two active levels in aisle 1, row 1, each with
        ' an EAN of the form 98-1-1-level, and 9 units are put at each level.
        ModuloComun.EjecutaSQL("INSERT INTO Almacenes (NAlmacen,Nombre) VALUES ('98','ALMACEN PDA')")
        For Altura = 1 To 2
            ModuloComun.EjecutaSQL("INSERT INTO Alturas (NAlmacen,NPasillo,Hilera,Altura,Activo,EAN) VALUES ('98','1',1," & Altura & ",1,'98-1-1-" & Altura & "')")
            clsDatosArticulo.OperacionStock("8106", "NINGUNA", "NINGUNO", "98", "1", "1", Altura, 9, clsDatosArticulo.OperacionesStock.Sumar,
                                            clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Next
        ' The timer lambda captures this variable by reference. Setting it before each selection
        ' makes the count dialog of level n receive "1n", giving 11 and then 12.
        Dim Cuenta As String = ""
        Dim Atendidas As New HashSet(Of Form)
        ' Each location's dialog modifies its article's line with the count, confirmed, and closes (Salir).
        Dim Reloj As New Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   ' Every visible open form is examined, but Atendidas makes sure
                                   ' each dialog is handled on one tick only.
                                   For Each d As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       If Not d.Visible OrElse Not Atendidas.Add(d) Then Continue For
                                       If TypeOf d Is dlgArticuloInventario Then
                                           Escribir(d, "txtStock", Cuenta)
                                           Miembro(Of CheckBox)(d, "chConfirmacion").Checked = True
                                           Miembro(Of Button)(d, "btnAceptar").PerformClick()
                                       ElseIf TypeOf d Is dlgInventarioUbicacion Then
                                           Dim Lineas = Miembro(Of ListView)(d, "Tabla")
                                           ' BeginInvoke posts the actions to the location
                                           ' dialog's message queue, so they run after this tick
                                           ' returns, inside that dialog's own modal loop. The
                                           ' Modificar click opens the article's count dialog
                                           ' modally, and a later tick answers it.
                                           d.BeginInvoke(Sub()
                                                             ' With the single-line If, both the selection and
                                                             ' the Modificar click depend on the list having
                                                             ' lines, while Salir is clicked in every case.
                                                             If Lineas.Items.Count > 0 Then Lineas.Items(0).Selected = True : Miembro(Of Button)(d, "btnModificar").PerformClick()
                                                             Miembro(Of Button)(d, "btnSalir").PerformClick()
                                                         End Sub)
                                       End If
                                   Next
                               End Sub
        Dim Ventana As frmInventarioPDA = Nothing
        Try
            ' The question shown while frmInventarioPDA opens is answered Yes.
            Using New Avisos(DialogResult.Yes)
                Ventana = Abrir(New frmInventarioPDA)
            End Using
            Elegir(Ventana, "cbAlmacen", "ALMACEN PDA")
            Reloj.Start()
            ' Level 1 is counted as 11 units, level 2 as 12 (9 of each in stock before).
            For Each Ubicacion In {"1", "2"}
                Cuenta = "1" & Ubicacion
                Dim Lista = Miembro(Of ListView)(Ventana, "Tabla")
                ' SubItems(3) is compared with the level number; Single throws if no line, or more
                ' than one line, matches, which fails the test.
                Lista.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(3).Text = Ubicacion).Selected = True
                Miembro(Of Button)(Ventana, "btnSeleccionar").PerformClick()
            Next
            ' 9 in stock at each level is replaced by the counts: 11 at level 1 and 12 at level 2.
            Assert.Equal(11D, clsDatosArticulo.StockArticulo("8106", "NINGUNA", "NINGUNO", "98", "1", "1", "1"))
            Assert.Equal(12D, clsDatosArticulo.StockArticulo("8106", "NINGUNA", "NINGUNO", "98", "1", "1", "2"))
        Finally
            Reloj.Dispose()
            ' The inventory the window opened is read from its private field and finished before
            ' disposal, and warehouse 98 with its levels is then removed.
            If Ventana IsNot Nothing Then Miembro(Of clsInventario)(Ventana, "Inventario").FinalizarInventario() : Ventana.Dispose()
            ModuloComun.EjecutaSQL("DELETE FROM Almacenes WHERE NAlmacen='98'")
            ModuloComun.EjecutaSQL("DELETE FROM Alturas WHERE NAlmacen='98'")
        End Try
    End Sub

    ''' <summary>An emptied quantity in the PDA's move and count dialogs (dlgStockUbicacionPDA, dlgInventarioUbicacion) is
    ''' refused with a message, and the dialog stays open.</summary>
    <Fact>
    Public Sub UnaCantidadVaciaSeRechazaAlMoverOContarUnArticulo()
        ' The dialogs exercised are dlgArticuloMover and dlgArticuloInventario. Both are built for
        ' article 8190, which no test creates, and each is opened and tried in turn.
        For Each Dialogo As Form In {New dlgArticuloMover With {.NArticulo = "8190", .Talla = "NINGUNA", .Color = "NINGUNO"},
                                     New dlgArticuloInventario With {.NArticulo = "8190", .Talla = "NINGUNA", .Color = "NINGUNO"}}
            Try
                Using Aviso As New Avisos(DialogResult.OK)
                    Abrir(Dialogo)
                    Escribir(Dialogo, "txtStock", "")
                    Miembro(Of Button)(Dialogo, "btnAceptar").PerformClick()
                    ' Exactly one message, with this text, must appear for the emptied quantity.
                    Assert.Equal({"Debe indicar una cantidad valida"}, Aviso.Textos)
                End Using
                ' The dialog's private ok field stays False, so the refused quantity is not
                ' reported as accepted.
                Assert.False(Miembro(Of Boolean)(Dialogo, "ok"))
            Finally
                Dialogo.Dispose()
            End Try
        Next
    End Sub

    ''' <summary>A new warehouse saved in frmAlmacenes gets a zero-stock row for each article size and colour the others
    ''' hold. The demo allows one warehouse: the test begins behind that check, where Nuevo goes on.</summary>
    <Fact>
    Public Sub UnAlmacenNuevoRecibeLasCombinacionesDeLosArticulos()
        ' The form is driven through its private members instead of the Nuevo button. It is marked
        ' unmodified and unlocked, then cleared, and the next free code from AsignarCodigo is
        ' typed as the new warehouse's code.
        NuevoArticulo(8107)
        Dim f = FormulariosPrueba.Abrir(New frmAlmacenes)
        Dim Codigo As String = ""
        Try
            Using Aviso As New Avisos(System.Windows.Forms.DialogResult.OK)
                FormulariosPrueba.Asignar(f, "Modificado", False)
                FormulariosPrueba.Llamar(f, "DesBloquear")
                FormulariosPrueba.Llamar(f, "Limpiar")
                Codigo = CStr(FormulariosPrueba.Llamar(f, "AsignarCodigo"))
                FormulariosPrueba.Escribir(f, "txtCodigo", Codigo)
                FormulariosPrueba.Escribir(f, "txtDescripcion", "Almacén " & Codigo)
                ' Saving must show no message at all, which the assertion after it checks.
                FormulariosPrueba.Miembro(Of System.Windows.Forms.ToolStripButton)(f, "btnGuardar").PerformClick()
                Assert.Empty(Aviso.Textos)
            End Using
            ' Article 8107 exists only in warehouse 01, so the new warehouse must receive exactly
            ' one copy of its combination, with zero stock.
            Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM StockArticulos WHERE NArticulo='8107' AND StockAct=0 AND NAlmacen='" & Codigo & "'")))
        Finally
            f.Close()
            ' The rows the save created are removed children first (stock, levels, rows, aisles)
            ' and the warehouse last.
            For Each Tabla In {"StockArticulos", "Alturas", "Hileras", "Pasillos", "Almacenes"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NAlmacen='" & Codigo & "'")
            Next
        End Try
    End Sub

    ''' <summary>Stock put at a level is counted in that level's cell of Almacén > Almacenes (frmAlmacenes joins it on the
    ''' location's EAN, 01-1-1-1 as in Alturas).</summary>
    <Fact>
    Public Sub ElStockDeUnaUbicacionSeCuentaEnSuCeldaDeAlmacenes()
        NuevoArticulo(8108)
        clsDatosArticulo.OperacionStock("8108", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 5, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        ' COUNT(Cantidad) counts the rows with a non-null quantity at 01-1-1-1 for any article,
        ' not their sum. The grid cell is expected to show that row count.
        Dim Registros As Integer = CInt(Valor("SELECT COUNT(Cantidad) FROM StockUbicacion WHERE NAlmacen='01' AND NPasillo='1' AND Hilera=1 AND Altura=1"))
        Assert.True(Registros > 0)
        Dim f = FormulariosPrueba.Abrir(New frmAlmacenes)
        Try
            ' The row grid is loaded for warehouse 01, aisle 1, and the first cell of its first
            ' row is taken as the 1-1 cell.
            FormulariosPrueba.Llamar(f, "CargarTablaHileras", "01", "1")
            Dim Celda = FormulariosPrueba.Miembro(Of DataGridView)(f, "TablaHileras").Rows(0).Cells(0)
            Assert.Equal(Registros.ToString, CStr(Celda.Value))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>An order with two lines of the article reserved in different quantities shows once in the reserves of the
    ''' stock listing (dlgDetalleReservas), with its whole open reserve.</summary>
    <Fact>
    Public Sub LasReservasDeLasLineasDeUnPedidoSeSumanEnUnaFila()
        ' The order and its lines are inserted directly, for customer C100. Article 8131 has no
        ' article rows; only the order lines refer to it.
        Const NPedido As String = "A9998131"
        Dim Pedido = New SqlClient.SqlParameter("@P", NPedido)
        ModuloComun.EjecutaSQL("INSERT INTO Pedidos (NPedido,NCliente,Archivado) VALUES (@P,'C100',0)", False, {Pedido})
        Try
            For Each Linea In {({1, 3}), ({2, 5})}
                ModuloComun.EjecutaSQL("INSERT INTO ArticulosPedidos (NPedido,NConcepto,NArticulo,Talla,Color,Cantidad,CantidadReservada) VALUES (@P,@C,'8131','NINGUNA','NINGUNO',@R,@R)", False,
                                       {New SqlClient.SqlParameter("@P", NPedido), New SqlClient.SqlParameter("@C", Linea(0)), New SqlClient.SqlParameter("@R", Linea(1))})
            Next
            Using d = FormulariosPrueba.Abrir(New dlgDetalleReservas With {.NArticulo = "8131", .Talla = "NINGUNA", .Color = "NINGUNO"})
                Dim Tabla = FormulariosPrueba.Miembro(Of ListView)(d, "Tabla")
                Assert.Equal(1, Tabla.Items.Count)
                ' The two lines collapse into one row showing 3 + 5 = 8.
                Assert.Equal(8D, CDec(Tabla.Items(0).SubItems(1).Text))
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM ArticulosPedidos WHERE NPedido='" & NPedido & "'")
            ModuloComun.EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='" & NPedido & "'")
        End Try
    End Sub

    ''' <summary>The movements of a location up to a past date (dlgMovimientosArticuloUbicacion) start from the stock of that
    ''' date: an entry made after it is not in the first row's stock.</summary>
    <Fact>
    Public Sub LosMovimientosHastaUnDiaPasadoEmpiezanEnElStockDeEseDia()
        NuevoArticulo(8151)
        Try
            ' An entry of 10 ten days ago (the movement takes the server's date), and one of 5 today.
            For Each Cantidad In {10, 5}
                ' Before each entry, every existing movement of the article is backdated ten days.
                ' On the first pass there is none to move. On the second pass the entry of 10 is
                ' moved back, so the entry of 5 is the only one dated today.
                ModuloComun.EjecutaSQL("UPDATE MovimientosArticulos SET Fecha=@F WHERE NArticulo='8151'", False, {New SqlClient.SqlParameter("@F", Now.AddDays(-10))})
                clsDatosArticulo.OperacionStock("8151", "NINGUNA", "NINGUNO", "01", "1", "1", "1", Cantidad, clsDatosArticulo.OperacionesStock.Sumar,
                                                clsDatosArticulo.TiposDocumentos.AjusteStock, "E" & Cantidad, 1, Now, 1)
            Next
            Using d = FormulariosPrueba.Abrir(New dlgMovimientosArticuloUbicacion With {.NArticulo = 8151, .Talla = "NINGUNA", .Color = "NINGUNO",
                                                  .NLote = "", .NAlmacen = "01", .NPasillo = 1, .Hilera = 1, .Altura = 1})
                ' Up to five days ago only the backdated entry of 10 falls in range, so the
                ' regenerated table must have one row with a stock of 10, not 15.
                FormulariosPrueba.Miembro(Of DateTimePicker)(d, "dtHasta").Value = Now.Date.AddDays(-5)
                FormulariosPrueba.Llamar(d, "GeneraTabla")
                Dim Tabla = FormulariosPrueba.Miembro(Of DataGridView)(d, "Tabla")
                Assert.Equal(1, Tabla.Rows.Count)
                Assert.Equal(10D, CDec(Tabla.Rows(0).Cells("cStock").Value))
            End Using
        Finally
            For Each Tabla In {"MovimientosArticulos", "StockUbicacion", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto", "Articulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='8151'")
            Next
        End Try
    End Sub

    ''' <summary>Almacén > Control de Stock regularizes an article whose StockArticulos row has blank size and colour (as the
    ''' article import leaves it; its stock is kept under NINGUNA/NINGUNO): the new stock replaces the old one at the location.</summary>
    <Fact>
    Public Sub RegularizarUnArticuloSinTallaNiColorDejaElStockIndicado()
        NuevoArticulo(8152)
        ' The StockArticulos row gets blank size and colour, while the entry of 5 that follows is
        ' stored at the location under NINGUNA/NINGUNO.
        ModuloComun.EjecutaSQL("UPDATE StockArticulos SET Talla='', Color='' WHERE NArticulo='8152'")
        clsDatosArticulo.OperacionStock("8152", "", "", "01", "1", "1", "1", 5, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        ' moduloAlmacen is a shared flag, so its previous value is kept and restored in Finally
        ' for the tests that follow.
        Dim Modulo = ModuloComun.moduloAlmacen
        ModuloComun.moduloAlmacen = True
        Try
            ' frmStock is opened as an MDI child, so a bare MDI container form is created to be
            ' its parent.
            Using Principal = Abrir(New Form With {.IsMdiContainer = True}), f = Abrir(New frmStock With {.MdiParent = Principal})
                Miembro(Of CheckBox)(f, "ckArticulosSinStock").Checked = True
                Llamar(f, "GeneraTablaArticulos")
                Dim Fila = Miembro(Of DataGridView)(f, "TablaArticulos").Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("cNArticulo").Value) = "8152")
                ' The new stock of 8 typed in the article's row must replace the 5 at the
                ' location, not add to it.
                Fila.Cells("cNStockActArticulo").Value = "8"
                Using New Avisos()
                    Llamar(f, "Regularizar")
                End Using
                ' The child is closed explicitly before its MDI parent is disposed at the end of
                ' the Using.
                f.Close()
            End Using
            Assert.Equal(8D, StockEnUbicacion(8152))
        Finally
            ModuloComun.moduloAlmacen = Modulo
            For Each Tabla In {"HistorialRegulStockArticulos", "MovimientosArticulos", "StockUbicacion", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto", "Articulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='8152'")
            Next
        End Try
    End Sub

    ''' <summary>Almacén > Control de Stock, Materias Primas: answering No to the question of regularizing the raw
    ''' materials stores no date of their last regularization.</summary>
    <Fact>
    Public Sub NoRegularizarLasMateriasPrimasNoAnotaLaFechaDeRegularizacion()
        Dim Antes As New DataTable
        ' The current value of UltimaMaterias is saved so the table can be put back as it was in
        ' Finally.
        ModuloComun.ConsultaSQL("SELECT UltimaMaterias FROM UltimaRegularizacionStock", Antes, -1)
        ModuloComun.EjecutaSQL("UPDATE UltimaRegularizacionStock SET UltimaMaterias=NULL")
        Try
            Using Principal = Abrir(New Form With {.IsMdiContainer = True}), f = Abrir(New frmStock With {.MdiParent = Principal})
                Llamar(f, "GeneraTablaMaterias")
                Using Aviso As New Avisos(DialogResult.No)
                    Llamar(f, "RegularizarM")
                    ' The regularization question is the only message shown, and it is answered
                    ' No.
                    Assert.Single(Aviso.Textos)
                End Using
                f.Close()
            End Using
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM UltimaRegularizacionStock WHERE UltimaMaterias IS NOT NULL")))
        Finally
            ' If the table had no row at the start, any row is deleted; otherwise the saved date
            ' is written back.
            If Antes.Rows.Count = 0 Then
                ModuloComun.EjecutaSQL("DELETE FROM UltimaRegularizacionStock")
            Else
                ModuloComun.EjecutaSQL("UPDATE UltimaRegularizacionStock SET UltimaMaterias=@F", False, {New SqlClient.SqlParameter("@F", Antes.Rows(0)(0))})
            End If
        End Try
    End Sub

    ''' <summary>Movimientos de Stock filtered by part of an article's name, with the reference box left blank, lists that
    ''' article's movements.</summary>
    <Fact>
    Public Sub LosMovimientosSeFiltranPorParteDelNombreSinReferencia()
        ' NuevoArticulo names the article "Artículo 8154". The filter text "culo 8154" appears in
        ' the middle of that name, so the filter must match anywhere in it, and the blank
        ' reference must not narrow the search.
        NuevoArticulo(8154)
        clsDatosArticulo.OperacionStock("8154", "NINGUNA", "NINGUNO", "01", "1", "1", "1", 3, clsDatosArticulo.OperacionesStock.Sumar,
                                        clsDatosArticulo.TiposDocumentos.AjusteStock, "E8154", 1, Now, 1)
        Try
            Using Principal = Abrir(New Form With {.IsMdiContainer = True}), f = Abrir(New frmMovimientos With {.MdiParent = Principal})
                Miembro(Of CheckBox)(f, "chArticulo").Checked = True
                Escribir(f, "txtReferencia", "")
                Escribir(f, "txtArticulo", "culo 8154")
                Llamar(f, "GenerarTabla")
                ' Only the entry made here, with document "E8154", may be listed.
                Assert.Equal({"E8154"}, Miembro(Of DataGridView)(f, "dgMovimientos").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("cNDocumento").Value)).ToArray())
            End Using
        Finally
            For Each Tabla In {"MovimientosArticulos", "StockUbicacion", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto", "Articulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='8154'")
            Next
        End Try
    End Sub

    <Fact>
    Public Sub LaUbicacionBuscadaPorReferenciaDevuelveSuArticuloYSuTotal()
        ' Ubicaciones de un artículo: the reference typed (no article picked), Ver Ubicaciones, the row, Aceptar.
        Try
            ' The article is inserted directly, with no StockArticulos or measure rows, and a
            ' single location row holding 0.5 units.
            ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo,Referencia,Nombre) VALUES (8147,'REF8147X','Artículo 8147')")
            ModuloComun.EjecutaSQL("INSERT INTO StockUbicacion (NArticulo,Color,Talla,Cantidad,NAlmacen,NPasillo,Hilera,Altura) VALUES (8147,'NINGUNO','NINGUNA',0.5,'01','1',1,1)")
            Using d = Abrir(New dlgUbicacionesArticuloAlmacen)
                ' The designer controls are reached directly because the form exposes them.
                d.txtRef.Text = "REF8147X"
                d.btnFiltrar.PerformClick()
                ' The expected "0,5" uses a comma as the decimal separator, so this check relies
                ' on a culture formatted that way.
                Assert.Equal("0,5", d.lbCantTotal.Text)
                d.dgUbicaciones.Rows(0).Selected = True
                d.btnAceptar.PerformClick()
                ' Accepting the selected row hands its article number back through the dialog's
                ' NArticulo property.
                Assert.Equal(8147, d.NArticulo)
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM StockUbicacion WHERE NArticulo=8147")
            ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=8147")
        End Try
    End Sub
End Class
