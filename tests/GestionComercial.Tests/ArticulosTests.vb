Imports System.IO
Imports System.Windows.Forms
Imports GestionComercial

' Articles and tariffs: the code generation of a new article (reference from the configured levels,
' automatic EAN-13), the price an article takes for a customer (own price, tariff, default tariff, tariff group),
' a family made in dlgFamilias from the article's own Familia button, and the documents frmArticulos keeps with an
' article.
Public Class ArticulosTests

    Private Shared Sub Configurar(ByVal TipoNumeracion As Integer)
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionCodigosArticulos")
        ModuloComun.EjecutaSQL("INSERT INTO ConfiguracionCodigosArticulos (ReferenciaAuto,Cod1Referencia,Cod2Referencia,Cod3Referencia,LongitudNArticuloReferencia,TipoNumeracionArticulo,UsarSeparadorReferencia,TextoSeparadorReferencia,EANAuto,PrefijoEAN,CodigoInicialEAN,AprovecharHuecosEAN) " &
                               "VALUES (1,'Familia','Nº Artículo','Marca',4," & TipoNumeracion & ",1,'.',1,'84370','0000100',0)")
    End Sub

    <Fact>
    Public Sub LaReferenciaAutomaticaSigueLosNivelesConfigurados()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE Referencia LIKE 'CAM.%'")
        Configurar(0)
        ' Numbering by article number: the number padded to the configured length.
        Assert.Equal("CAM.0042.ZAR", clsDatosArticulo.GenerarReferenciaArticuloAutomatica("42", "", "CAM", "", "ZAR", "", ""))
        ' Numbering relative to the references already given with the same levels.
        Configurar(1)
        Assert.Equal("CAM.0001.ZAR", clsDatosArticulo.GenerarReferenciaArticuloAutomatica("42", "", "CAM", "", "ZAR", "", ""))
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo,Nombre,Referencia) VALUES (901,'CAMISA','CAM.0007.ZAR')")
        Assert.Equal("CAM.0008.ZAR", clsDatosArticulo.GenerarReferenciaArticuloAutomatica("42", "", "CAM", "", "ZAR", "", ""))
        ' Without the automatic reference switched on there is none.
        ModuloComun.EjecutaSQL("UPDATE ConfiguracionCodigosArticulos SET ReferenciaAuto=0")
        Assert.Equal("", clsDatosArticulo.GenerarReferenciaArticuloAutomatica("42", "", "CAM", "", "ZAR", "", ""))
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=901")
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionCodigosArticulos")
    End Sub

    <Fact>
    Public Sub ElCodigoEANAutomaticoSigueAlUltimoDelPrefijo()
        BaseDatosPruebas.Preparar()
        Configurar(0)
        ModuloComun.EjecutaSQL("DELETE FROM StockArticulos WHERE CodBarras LIKE '84370%'")
        Dim Inicial As String = ""
        Dim Primero = clsDatosArticulo.GenerarCodigoEANAutomatico(Inicial)
        Assert.Equal("0000100", Inicial)
        Assert.Equal("843700000100" & ModuloComun.CalculaDigitoEAN13("843700000100"), Primero)
        ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo,Talla,Color,CodBarras) VALUES ('901','NINGUNA','NINGUNO','" & Primero & "')")
        Dim Segundo = clsDatosArticulo.GenerarCodigoEANAutomatico(Inicial)
        Assert.Equal("843700000101" & ModuloComun.CalculaDigitoEAN13("843700000101"), Segundo)
        ModuloComun.EjecutaSQL("DELETE FROM StockArticulos WHERE NArticulo='901'")
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionCodigosArticulos")
    End Sub

    <Fact>
    Public Sub ElPrecioDeUnClienteVieneDeSuPrecioDeSuTarifaODeLaTarifaPorDefecto()
        BaseDatosPruebas.Preparar()
        ' The application settings, as frmSplash loads them at the start.
        ModuloComun.Aplicacion = New clsAplicacion
        ' The tariff the first start leaves (1, TARIFA GENERAL, by default) and a wholesale one.
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=907")
        ModuloComun.EjecutaSQL("DELETE FROM TarifasArticulos WHERE NArticulo='907'")
        ModuloComun.EjecutaSQL("DELETE FROM Tarifas WHERE NTarifa IN (922,923)")
        ModuloComun.EjecutaSQL("DELETE FROM DetalleGruposTarifas WHERE NGrupo='907'")
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo,Nombre,PreciosUnicos) VALUES (907,'PANTALON',1)")
        ModuloComun.EjecutaSQL("INSERT INTO Tarifas (NTarifa,Referencia,Nombre,Defecto) VALUES (922,'MAY','MAYORISTAS',0)")
        ModuloComun.EjecutaSQL("INSERT INTO TarifasArticulos (NTarifa,NArticulo,Precio,PrecioOferta,OfertaActiva) VALUES ('1','907',30,0,0)")
        ModuloComun.EjecutaSQL("INSERT INTO TarifasArticulos (NTarifa,NArticulo,Precio,PrecioOferta,OfertaActiva) VALUES ('922','907',21.5,19,1)")
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente IN ('000201','000202','000203')")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente,Nombre,NTarifa) VALUES ('000201','SIN TARIFA',NULL)")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente,Nombre,NTarifa) VALUES ('000202','MAYORISTA',922)")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente,Nombre,NTarifa) VALUES ('000203','PRECIO PROPIO',922)")
        ModuloComun.EjecutaSQL("DELETE FROM PreciosClientes WHERE NCliente='000203'")
        ModuloComun.EjecutaSQL("INSERT INTO PreciosClientes (NCliente,NArticulo,Precio) VALUES ('000203','907',18)")

        Assert.Equal(30D, clsDatosArticulo.PrecioCombinacionCliente("000201", "907", "", "").Precio)
        Dim Mayorista = clsDatosArticulo.PrecioCombinacionCliente("000202", "907", "", "")
        Assert.Equal(21.5D, Mayorista.Precio)
        Assert.Equal(19D, Mayorista.PrecioOferta)
        Assert.True(Mayorista.OfertaActiva)
        Assert.Equal(18D, clsDatosArticulo.PrecioCombinacionCliente("000203", "907", "", "").Precio)
        ' A tariff given explicitly, and one that doesn't list the article (price 0).
        Assert.Equal(30D, clsDatosArticulo.PrecioCombinacionTarifa(1, "907", "", "").Precio)
        Assert.Equal(0D, clsDatosArticulo.PrecioCombinacionTarifa(923, "907", "", "").Precio)
        ' A group of tariffs: the first tariff of the group (by Indice) that lists the article.
        ModuloComun.EjecutaSQL("INSERT INTO DetalleGruposTarifas (NTarifa,NGrupo,Indice) VALUES ('923','907',0)")
        ModuloComun.EjecutaSQL("INSERT INTO DetalleGruposTarifas (NTarifa,NGrupo,Indice) VALUES ('922','907',1)")
        ModuloComun.EjecutaSQL("INSERT INTO DetalleGruposTarifas (NTarifa,NGrupo,Indice) VALUES ('1','907',2)")
        Assert.Equal(21.5D, clsDatosArticulo.PrecioCombinacionGrupoTarifas(907, "907", "", "").Precio)
    End Sub

    <Fact>
    Public Sub UnaFamiliaHechaDesdeElArticuloNuevoSeGuardaConEl()
        BaseDatosPruebas.Preparar()
        ' The application settings, as frmSplash loads them at the start.
        ModuloComun.Aplicacion = New clsAplicacion
        ' The seeded operator logs in: his permissions let the article be saved.
        Assert.True(ModuloComun.Validar("admin", "admin"))
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE Referencia='FAM18-ART'")
        ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE Referencia='FAM18'")
        ' The accounting set up (dlgConfigContabilidad's rows), so that Nuevo asks for nothing.
        Dim SinContabilidad As Boolean = CInt(FormulariosPrueba.Valor("SELECT COUNT(*) FROM ConfigContabilidad")) = 0
        If SinContabilidad Then
            ModuloComun.EjecutaSQL("INSERT INTO ConfigContabilidad (TipoTraspaso) VALUES (0)")
            ModuloComun.EjecutaSQL("INSERT INTO Subcuentas (Digitos) VALUES (8)")
        End If
        Dim Esperada As String = CStr(ModuloComun.ExtraeCampo(FormulariosPrueba.Valor("SELECT MAX(CAST(NFamilia AS int))+1 FROM Familias"), "1"))

        ' The dialogs the article's buttons open modally are answered from a timer, as a user would: the new
        ' article's definition is accepted; in dlgFamilias a new family is typed and saved. Past 15 s any dialog
        ' left open is closed, so the test never waits on a window.
        Dim Vistos As New List(Of System.Windows.Forms.Form)
        Dim Ticks As Integer = 0
        Dim Reloj As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler Reloj.Tick, Sub()
                                   Ticks += 1
                                   For Each d As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToArray()
                                       If Not d.Visible OrElse Not d.Modal Then Continue For
                                       If Ticks > 100 Then d.Close() : Continue For
                                       If Vistos.Contains(d) Then Continue For
                                       If TypeOf d Is dlgNuevoArticulo Then
                                           Vistos.Add(d)
                                           FormulariosPrueba.Miembro(Of System.Windows.Forms.Button)(d, "btnAceptar").PerformClick()
                                       ElseIf TypeOf d Is dlgFamilias Then
                                           Vistos.Add(d)
                                           FormulariosPrueba.Miembro(Of System.Windows.Forms.ToolStripButton)(d, "btnNuevo").PerformClick()
                                           FormulariosPrueba.Escribir(d, "txtReferencia", "FAM18")
                                           FormulariosPrueba.Escribir(d, "txtDescripcion", "FAMILIA DEL DIALOGO")
                                           FormulariosPrueba.Miembro(Of System.Windows.Forms.ToolStripButton)(d, "btnGuardar").PerformClick()
                                       End If
                                   Next
                               End Sub
        Dim f = FormulariosPrueba.Abrir(New frmArticulos)
        Try
            Using Mensajes As New Avisos(System.Windows.Forms.DialogResult.OK)
                Reloj.Start()
                FormulariosPrueba.Llamar(f, "Nuevo")
                FormulariosPrueba.Escribir(f, "txtReferencia", "FAM18-ART")
                FormulariosPrueba.Escribir(f, "txtNombre", "ARTICULO CON FAMILIA NUEVA")
                FormulariosPrueba.Llamar(f, "btnFamilias_Click", Nothing, EventArgs.Empty)
                Reloj.Stop()
                ' The saved family came back to the article.
                Assert.Equal(Esperada, CStr(FormulariosPrueba.Miembro(Of System.Windows.Forms.Label)(f, "lbRefFamilia").Tag))
                Assert.Equal("FAMILIA DEL DIALOGO", FormulariosPrueba.Miembro(Of System.Windows.Forms.Label)(f, "lbFamilia").Text)
                FormulariosPrueba.Llamar(f, "Guardar")
                Assert.Empty(Mensajes.Textos)
            End Using
            Assert.Equal("FAMILIA DEL DIALOGO", CStr(FormulariosPrueba.Valor("SELECT Nombre FROM Familias WHERE NFamilia='" & Esperada & "'")))
            Assert.Equal(Esperada, CStr(FormulariosPrueba.Valor("SELECT NFamilia FROM Articulos WHERE Referencia='FAM18-ART'")))
        Finally
            Reloj.Dispose()
            f.Close()
            f.Dispose()
            ' The rows the saved article left, and its family.
            Dim NArticulo = FormulariosPrueba.Valor("SELECT NArticulo FROM Articulos WHERE Referencia='FAM18-ART'")
            For Each Tabla As String In {"MedidasArticulos", "MedidasArticulosPorDefecto", "PreciosCosteArticulos", "StockArticulos", "TarifasArticulos", "Articulos"}
                If NArticulo IsNot Nothing Then ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='" & CStr(NArticulo) & "'")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE Referencia='FAM18'")
            If SinContabilidad Then
                ModuloComun.EjecutaSQL("DELETE FROM ConfigContabilidad")
                ModuloComun.EjecutaSQL("DELETE FROM Subcuentas")
            End If
        End Try
    End Sub

    <Fact>
    Public Sub LosDocumentosDeUnArticuloVuelvenByteAByteYSiguenTrasOtroGuardado()
        DatosAlmacenPruebas.Preparar()
        ' The operator logs in (his permissions let him save articles).
        Assert.True(ModuloComun.Validar("admin", "admin"))
        DatosAlmacenPruebas.NuevoArticulo(91001)
        ModuloComun.EjecutaSQL("DELETE FROM Documentacion WHERE NArticulo='91001'")
        ' frmArticulos saves an article of a family, with its sizes and colours (the first start's "none" groups).
        ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE NFamilia='91'")
        ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia,Referencia,Nombre) VALUES ('91','CAM','CAMISAS')")
        ModuloComun.EjecutaSQL("UPDATE Articulos SET NFamilia='91', NGrupoTallas='00', NGrupoColores='00' WHERE NArticulo=91001")
        Dim Fichero = Path.Combine(Path.GetTempPath(), "ficha_" & Guid.NewGuid().ToString("N") & ".pdf")
        Dim Bytes As Byte() = {37, 80, 68, 70, 0, 1, 200, 255}
        File.WriteAllBytes(Fichero, Bytes)
        Dim f = FormulariosPrueba.Abrir(New frmArticulos With {.NArticuloInicial = 91001})
        Using Aviso As New Avisos(DialogResult.OK)
            Try
                f.btnModificar.PerformClick()
                ' The file chosen in the Documentos tab, then Añadir and Guardar.
                f.AbrirDocumento.FileName = Fichero
                FormulariosPrueba.Llamar(f, "AbrirDocumento_FileOk", f.AbrirDocumento, New System.ComponentModel.CancelEventArgs)
                FormulariosPrueba.Llamar(f, "btnAñadirDocumento_Click_1", f.btnAñadirDocumento, EventArgs.Empty)
                f.btnGuardar.PerformClick()
                ' Saving reloads the article: its document comes back from the database as it was.
                Assert.Equal(1, f.TablaDocumentacion.Items.Count)
                Assert.Equal(Bytes, CType(f.TablaDocumentacion.Items(0).Tag, Byte()))
                ' Another Modificar + Guardar writes it again instead of losing it.
                f.btnModificar.PerformClick()
                f.btnGuardar.PerformClick()
                Assert.Equal(Bytes, CType(FormulariosPrueba.Valor("SELECT Documento FROM Documentacion WHERE NArticulo='91001'"), Byte()))
                Assert.Empty(Aviso.Textos)
            Finally
                f.Close()
                File.Delete(Fichero)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A price typed in a new article's tariff grid, still being edited when Guardar is pressed, is saved (under
    ''' Mono the grid's 0 was a number the typed "0,10" could not be parsed into, so the edit never ended).
    ''' </summary>
    <Fact>
    Public Sub UnPrecioEscritoEnLaRejillaDeUnArticuloNuevoSeGuarda()
        DatosAlmacenPruebas.Preparar()
        ' The operator logs in (his permissions let him save articles).
        Assert.True(ModuloComun.Validar("admin", "admin"))
        ' The accounting set up and a family, as dlgConfigContabilidad and dlgFamilias leave them.
        If CInt(Valor("SELECT COUNT(*) FROM ConfigContabilidad")) = 0 Then ModuloComun.EjecutaSQL("INSERT INTO ConfigContabilidad (TipoTraspaso) VALUES (0)")
        If CInt(Valor("SELECT COUNT(*) FROM Subcuentas")) = 0 Then ModuloComun.EjecutaSQL("INSERT INTO Subcuentas (Digitos) VALUES (8)")
        ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE NFamilia='922'")
        ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia,Referencia,Nombre) VALUES ('922','F922','FAMILIA 922')")
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE Referencia='PRECIO22'")
        ' dlgNuevoArticulo, which Nuevo opens modally, is accepted from a timer; one left open is closed.
        Using Reloj As New Timer With {.Interval = 100}, f = Abrir(New frmArticulos), Avisos As New Avisos(DialogResult.OK)
            AddHandler Reloj.Tick, Sub()
                                       For Each d In Application.OpenForms.OfType(Of dlgNuevoArticulo)().ToArray()
                                           If d.Tag Is Nothing Then d.Tag = "" : Miembro(Of Button)(d, "btnAceptar").PerformClick() Else d.Close()
                                       Next
                                   End Sub
            Reloj.Start()
            Llamar(f, "Nuevo")
            Reloj.Stop()
            Escribir(f, "txtReferencia", "PRECIO22")
            Escribir(f, "txtNombre", "ARTICULO CON PRECIO")
            Miembro(Of Label)(f, "lbRefFamilia").Tag = "922"
            Dim Rejilla = Miembro(Of DataGridView)(f, "dgTarifas")
            Rejilla.CurrentCell = Rejilla(Miembro(Of DataGridViewColumn)(f, "cPrecioTarifa").Index, 0)
            Rejilla.BeginEdit(True)
            Rejilla.EditingControl.Text = "0,10"
            Llamar(f, "Guardar")
            Assert.Empty(Avisos.Textos)
            Assert.Equal(0.1D, CDec(Valor("SELECT t.Precio FROM TarifasArticulos t INNER JOIN Articulos a ON t.NArticulo=a.NArticulo WHERE a.Referencia='PRECIO22' AND t.NTarifa='1'")))
            f.Close()
        End Using
    End Sub

    ''' <summary>dlgCalidades saves a quality whose reference and name hold an underscore beside one that the underscore
    ''' would match as a pattern: references and names are compared as they are.</summary>
    <Fact>
    Public Sub UnaCalidadConGuionBajoSeGuardaJuntoAOtraParecida()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO Calidades (NCalidad, Referencia, Calidad) VALUES (9301, 'T9X1', 'ALGODON 9X1')")
            Using Aviso As New Avisos(DialogResult.OK), Dueño As New Form, d As New dlgCalidades
                d.Owner = Dueño
                Abrir(d)
                Llamar(d, "Nuevo")
                Escribir(d, "txtReferencia", "T9_1")
                Escribir(d, "txtDescripcion", "ALGODON 9_1")
                Llamar(d, "Guardar")
                Assert.Empty(Aviso.Textos)
            End Using
            Assert.Equal("ALGODON 9_1", Valor("SELECT Calidad FROM Calidades WHERE Referencia='T9_1'"))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Calidades WHERE Referencia IN ('T9X1','T9_1')")
        End Try
    End Sub

    ''' <summary>A cost field modified in dlgCamposEscandallo leaves the field of the same code of another product type as
    ''' it was.</summary>
    <Fact>
    Public Sub UnCampoDeEscandalloModificadoNoCambiaElDeOtroTipoDeProducto()
        BaseDatosPruebas.Preparar()
        Try
            For Each Fila In {"'9301','MERMA',1", "'9301','EMBALAJE',2"}
                ModuloComun.EjecutaSQL("INSERT INTO CaracteristicasEspecialesEscandallo (Codigo,Nombre,TipoProducto,TipoDato,SobreMateriaPrima) VALUES (" & Fila & ",0,0)")
            Next
            Using d = Abrir(New dlgCamposEscandallo)
                d.Tabla.Items.Cast(Of ListViewItem).First(Function(x) x.Text = "9301").Selected = True
                Application.DoEvents()
                Llamar(d, "Modificar")
                d.txtNombre.Text = "MERMA FIJA"
                Llamar(d, "Guardar")
            End Using
            Assert.Equal("MERMA FIJA", Valor("SELECT Nombre FROM CaracteristicasEspecialesEscandallo WHERE Codigo='9301' AND TipoProducto=1"))
            Assert.Equal("EMBALAJE", Valor("SELECT Nombre FROM CaracteristicasEspecialesEscandallo WHERE Codigo='9301' AND TipoProducto=2"))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM CaracteristicasEspecialesEscandallo WHERE Codigo='9301'")
        End Try
    End Sub

    <Fact>
    Public Sub UnPorcentajeEnCascadaEnLaPrimeraFilaDelEscandalloSeTomaDelCosteBase()
        BaseDatosPruebas.Preparar()
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        ModuloComun.EjecutaSQL("INSERT INTO CaracteristicasEspecialesEscandallo (Codigo,Nombre,tipoproducto,TipoDato,SobreMateriaPrima) VALUES ('PRU45','MARGEN',1,1,0)")
        Try
            Using d = Abrir(New dlgCombinacionEscandallo)
                Dim Rejilla = Miembro(Of DataGridView)(d, "dgEscandallo")
                Miembro(Of TextBox)(d, "lbPrecioCoste").Text = "20"
                Rejilla.Rows.Add("PRU45", "Valor Porcentual", "MARGEN", 0, "2", 1, "20")
                ' The amount typed in the first row's value cell, as its end of edit hands it on.
                Llamar(d, "dgEscandallo_CellEndEdit", Rejilla, New DataGridViewCellEventArgs(Miembro(Of DataGridViewColumn)(d, "cValorEscandallo").Index, 0))
                ' 2 on a base cost of 20 is 10 %, and the total is 22.
                Assert.Equal(10D, CDec(Rejilla.Rows(0).Cells(Miembro(Of DataGridViewColumn)(d, "cPorcentajeEscandallo").Index).Value))
                Assert.Equal(22D, CDec(Miembro(Of Label)(d, "lbTotalPrecioCoste").Text))
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM CaracteristicasEspecialesEscandallo WHERE Codigo='PRU45'")
        End Try
    End Sub

    ''' <summary>The template taken off a ticked article in dlgFiltroPlantilla leaves it with one sheet for all its
    ''' combinations (FichaUnica 1), as the list shows it, then and when read again: NO.</summary>
    <Fact>
    Public Sub QuitarLaPlantillaDejaElArticuloSinCombinaciones()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo,Nombre,Referencia,FichaUnica) VALUES (945,'FALDA','PLT945',0)")
        Dim d = Abrir(New dlgFiltroPlantilla)
        Try
            Escribir(d, "txtReferencia", "PLT945")
            Llamar(d, "RedibujaTabla")
            Dim Tabla = Miembro(Of ListView)(d, "Tabla")
            Tabla.Items(0).Checked = True
            Using New Avisos(DialogResult.Yes)
                Llamar(d, "btnEliminar_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Equal("NO", Tabla.Items(0).SubItems(4).Text)
            Llamar(d, "RedibujaTabla")
            Assert.Equal("NO", Tabla.Items(0).SubItems(4).Text)
        Finally
            d.Dispose()
            ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=945")
        End Try
    End Sub

    ''' <summary>An article to import whose reference and family hold an apostrophe is checked like any other in
    ''' dlgImpArticulos: its family is found by name.</summary>
    <Fact>
    Public Sub LaComprobacionDeUnaImportacionAceptaApostrofos()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia,Referencia,Nombre) VALUES ('946','F946','D''ORO')")
        Dim d = Abrir(New dlgImpArticulos)
        Try
            Dim Rejilla = Miembro(Of DataGridView)(d, "dgArticulos")
            Dim Fila = Rejilla.Rows(Rejilla.Rows.Add())
            Fila.Cells("cMarcar").Value = True
            Fila.Cells("cReferencia").Value = "O'NEILL"
            Fila.Cells("cFamilia").Value = "D'ORO"
            Llamar(d, "ComprobarDatos")
            Assert.Equal("946", CStr(Fila.Cells("cFamilia").Tag))
        Finally
            d.Dispose()
            ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE NFamilia='946'")
        End Try
    End Sub

    ''' <summary>An article of sizes and colours, opened with Modificar, saved with a new size and a new colour added
    ''' together: the new colour gets its stock rows with the sizes it already had too.</summary>
    <Fact>
    Public Sub UnaTallaYUnColorNuevosGuardadosJuntosTienenTodasSusCombinaciones()
        DatosAlmacenPruebas.Preparar()
        Assert.True(ModuloComun.Validar("admin", "admin"))
        DatosAlmacenPruebas.NuevoArticulo(91047)
        Dim f As frmArticulos = Nothing
        Try
            ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia,Referencia,Nombre) VALUES ('9147','F9147','FAMILIA 9147')")
            ModuloComun.EjecutaSQL("INSERT INTO Tallas (NGrupoTallas,Talla,TallaIngles,Orden) VALUES (0,'T47','T47',1)")
            ModuloComun.EjecutaSQL("INSERT INTO Colores (NGrupoColores,Color,ColorIngles) VALUES (0,'C47','C47')")
            ModuloComun.EjecutaSQL("UPDATE Articulos SET NFamilia='9147', NGrupoTallas='00', NGrupoColores='00' WHERE NArticulo=91047")
            f = Abrir(New frmArticulos With {.NArticuloInicial = 91047})
            Using Aviso As New Avisos(DialogResult.OK)
                f.btnModificar.PerformClick()
                For Each Rejilla In {"dgTallas|cTallaTallas|T47", "dgColores|cColorColores|C47"}.Select(Function(x) x.Split("|"c))
                    Dim g = Miembro(Of DataGridView)(f, Rejilla(0))
                    g.Rows(g.Rows.Add()).Cells(Miembro(Of DataGridViewColumn)(f, Rejilla(1)).Index).Value = Rejilla(2)
                Next
                f.btnGuardar.PerformClick()
                Assert.Empty(Aviso.Textos)
            End Using
            Assert.True(CInt(Valor("SELECT COUNT(*) FROM StockArticulos WHERE NArticulo='91047' AND Talla='NINGUNA' AND Color='C47'")) > 0)
        Finally
            If f IsNot Nothing Then f.Close()
            For Each Tabla As String In {"MedidasArticulos", "MedidasArticulosPorDefecto", "PreciosCosteArticulos", "StockArticulos", "StockUbicacion", "MovimientosArticulos", "TarifasArticulos", "Articulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='91047'")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM Tallas WHERE Talla='T47'")
            ModuloComun.EjecutaSQL("DELETE FROM Colores WHERE Color='C47'")
            ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE NFamilia='9147'")
        End Try
    End Sub

    ''' <summary>Copiar on the size column of the measures' combinations copies nothing, so Pegar on a combination
    ''' keeps its measures (the column's name was taken as a colour that has none, and the paste deleted them).</summary>
    <Fact>
    Public Sub CopiarLaColumnaDeTallasNoBorraLasMedidasAlPegar()
        DatosAlmacenPruebas.Preparar()
        Assert.True(ModuloComun.Validar("admin", "admin"))
        DatosAlmacenPruebas.NuevoArticulo(91048)
        Dim f As frmArticulos = Nothing
        Try
            ModuloComun.EjecutaSQL("UPDATE Articulos SET Tallas=1, NGrupoTallas='00', NGrupoColores='00' WHERE NArticulo=91048")
            f = Abrir(New frmArticulos With {.NArticuloInicial = 91048})
            f.btnModificar.PerformClick()
            Dim g = Miembro(Of DataGridView)(f, "dgCombinacionesMedidas")
            Using New Avisos(DialogResult.Yes)
                g.CurrentCell = g(0, 0)
                Llamar(f, "mnuCopiarMedidasCombinacion_Click", Nothing, EventArgs.Empty)
                g.CurrentCell = g(1, 0)
                Llamar(f, "mnuPegarMedidasCombinacion_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM MedidasArticulos WHERE NArticulo='91048'")))
        Finally
            If f IsNot Nothing Then f.Close()
            For Each Tabla As String In {"MedidasArticulos", "MedidasArticulosPorDefecto", "StockArticulos", "Articulos"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='91048'")
            Next
        End Try
    End Sub
End Class
