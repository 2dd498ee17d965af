Imports System.Windows.Forms
Imports GestionComercial

' Suppliers and carriers: frmProveedores (new, save with a contact, find, modify) and dlgTransportistas.
Public Class ProveedoresTests

    <Fact>
    Public Sub DosProveedoresNuevosSeGuardanSeBuscanYSeModifican()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE CIF IN ('A58818501','B12345674')")
        ' The program numbers suppliers from the highest code, so codes that are not numbers (other tests' rows) go.
        QuitarCodigosNoNumericos("Proveedores", "NProveedor")
        ' The next code follows the highest one (000001 on an empty table).
        Dim Siguiente = CInt(ModuloComun.ExtraeCampo(Valor("SELECT MAX(NProveedor) FROM Proveedores"), "0")) + 1
        Dim Codigo = Format(Siguiente, "000000")
        Using f = Abrir(New frmProveedores)
            Llamar(f, "Nuevo")
            Assert.Equal(Codigo, Miembro(Of TextBox)(f, "txtCodigo").Text)
            Escribir(f, "txtNombre", "HILATURAS DEL SUR SA")
            Escribir(f, "txtNIF", "A58818501")
            Escribir(f, "txtPoblacion", "SEVILLA")
            Dim Contacto = Miembro(Of ListView)(f, "ListaContactos").Items.Add("1")
            For Each s In {"PEDRO RUIZ", "VENTAS", "954000000", "", "pedro@hilaturas.es"}
                Contacto.SubItems.Add(s)
            Next
            Llamar(f, "Guardar")
            Dim Esperado = Format(CInt(Valor("SELECT MAX(NProveedor) FROM Proveedores")) + 1, "000000")
            Llamar(f, "Nuevo")
            Assert.Equal(Esperado, Miembro(Of TextBox)(f, "txtCodigo").Text)
            Escribir(f, "txtNombre", "BOTONES LEVANTE SL")
            Escribir(f, "txtNIF", "B12345674")
            ' (The highest code is compared as text, as the program does; a shorter code of another test repeats it.)
            If Esperado <> Codigo Then Llamar(f, "Guardar") Else Llamar(f, "Cancelar")

            Assert.Equal("HILATURAS DEL SUR SA", Valor("SELECT Nombre FROM Proveedores WHERE NProveedor='" & Codigo & "'"))
            Assert.Equal("A58818501", Valor("SELECT CIF FROM Proveedores WHERE NProveedor='" & Codigo & "'"))
            Assert.Equal("PEDRO RUIZ", Valor("SELECT Nombre FROM ContactosProveedor WHERE NProveedor='" & Codigo & "'"))
            If Esperado <> Codigo Then Assert.Equal("B12345674", Valor("SELECT CIF FROM Proveedores WHERE NProveedor='" & Esperado & "'"))

            ' As the search does: the supplier, then its contacts.
            Llamar(f, "CargarProveedor", Codigo)
            Llamar(f, "CargarContactos", Codigo)
            Assert.Equal("HILATURAS DEL SUR SA", Miembro(Of TextBox)(f, "txtNombre").Text)
            Llamar(f, "Modificar")
            Escribir(f, "txtTelefono", "954111111")
            Llamar(f, "Guardar")
            Assert.Equal("954111111", Valor("SELECT Telefono FROM Proveedores WHERE NProveedor='" & Codigo & "'"))
            Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM ContactosProveedor WHERE NProveedor='" & Codigo & "'")))
            f.Close()
        End Using
    End Sub

    ''' <summary>Proveedores > Nuevo with the code of a supplier that exists: the save is refused and that supplier keeps
    ''' its contact (the contacts of the code were deleted before the code was found taken).</summary>
    <Fact>
    Public Sub UnProveedorNuevoConUnCodigoQueYaExisteNoBorraSusContactos()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor,Nombre,CIF) VALUES ('000951','MADERAS DEL NORTE SA','B76543214')")
        ModuloComun.EjecutaSQL("INSERT INTO ContactosProveedor (NProveedor,NContacto,Nombre) VALUES ('000951','1','LUIS GIL')")
        Dim Demo As Boolean = ModuloComun.versionDemo
        ModuloComun.versionDemo = False
        Try
            Using f = Abrir(New frmProveedores)
                Llamar(f, "Nuevo")
                Escribir(f, "txtCodigo", "000951")
                Escribir(f, "txtNombre", "RECAMBIOS DEL ESTE SL")
                Escribir(f, "txtNIF", "B76543214")
                Using a As New Avisos
                    Llamar(f, "Guardar")
                    Assert.Contains(a.Textos, Function(t) t.Contains("Ya existe este código de proveedor"))
                End Using
                Assert.Equal("LUIS GIL", Valor("SELECT Nombre FROM ContactosProveedor WHERE NProveedor='000951'"))
                f.Close()
            End Using
        Finally
            ModuloComun.versionDemo = Demo
            ModuloComun.EjecutaSQL("DELETE FROM ContactosProveedor WHERE NProveedor='000951'")
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='000951'")
        End Try
    End Sub

    <Fact>
    Public Sub DosTransportistasSeGuardanYSeModifican()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM Transportistas WHERE Nombre IN ('TRANSPORTES RAPIDOS','MENSAJERIA NORTE','MENSAJERIA NORTE SL')")
        Dim n = CInt(ModuloComun.ExtraeCampo(Valor("SELECT MAX(NTransportista) FROM Transportistas"), "0")) + 1
        Dim Primero = Format(n, "00"), Segundo = Format(n + 1, "00")
        Using Dueño As New Form, d As New dlgTransportistas
            d.Owner = Dueño
            Abrir(d)
            Llamar(d, "Nuevo")
            Assert.Equal(Primero, Miembro(Of TextBox)(d, "txtCodigo").Text)
            Escribir(d, "txtDescripcion", "TRANSPORTES RAPIDOS")
            Llamar(d, "Guardar")
            Llamar(d, "Nuevo")
            Assert.Equal(Segundo, Miembro(Of TextBox)(d, "txtCodigo").Text)
            Escribir(d, "txtDescripcion", "MENSAJERIA NORTE")
            Llamar(d, "Guardar")
            Assert.Equal("MENSAJERIA NORTE", Valor("SELECT Nombre FROM Transportistas WHERE NTransportista='" & Segundo & "'"))
            Assert.Equal("1", CStr(Valor("SELECT TipoEtiquetado FROM Transportistas WHERE NTransportista='" & Primero & "'")))

            Escribir(d, "txtCodigo", Segundo)
            Llamar(d, "Modificar")
            Escribir(d, "txtDescripcion", "MENSAJERIA NORTE SL")
            Llamar(d, "Guardar")
            Assert.Equal("MENSAJERIA NORTE SL", Valor("SELECT Nombre FROM Transportistas WHERE NTransportista='" & Segundo & "'"))
            d.Close()
        End Using
    End Sub

    ''' <summary>dlgTarifasTrans: a carrier with a zone and no weight bands (one blank column, its price kept with no
    ''' band) saves its rates again: the blank column read as a band stopped the save after the old rates were gone.</summary>
    <Fact>
    Public Sub LasTarifasDeUnTransportistaSinBaremosSeGuardan()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO Transportistas (NTransportista,Nombre,TiposBultos,Minimo,Maximo) VALUES ('934','PORTES 934',0,0,0)")
            ModuloComun.EjecutaSQL("INSERT INTO Zonas (NTransportista,NZona,Nombre,Resto) VALUES ('934','1','PENINSULA','False')")
            ModuloComun.EjecutaSQL("INSERT INTO TarifasTrans (NTransportista,NZona,Baremo,Precio) VALUES ('934','1',NULL,12.5)")
            Using d = Abrir(New dlgTarifasTrans), Mensajes As New Avisos(DialogResult.Yes)
                Escribir(d, "txtNTransportista", "934")
                Llamar(d, "txtNTransportista_KeyDown", d, New KeyEventArgs(Keys.Enter))
                Llamar(d, "Guardar")
                d.Close()
            End Using
            Assert.Equal(12.5D, CDec(Valor("SELECT Precio FROM TarifasTrans WHERE NTransportista='934' AND NZona='1' AND Baremo IS NULL")))
        Finally
            For Each Tabla In {"TarifasTrans", "Zonas", "Transportistas"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NTransportista='934'")
            Next
        End Try
    End Sub

    <Fact>
    Public Sub UnTipoDeOperacionQueNingunProveedorTieneSeElimina()
        ' Tipos de Operacion: a type no supplier has, Eliminar, Sí.
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO TiposOperacion (NTipoOperacion,TipoOperacion) VALUES (947,'OPERACION 947')")
            Using Dueño As New Form, d As New dlgTiposOperacion, Aviso As New Avisos()
                d.Owner = Dueño
                Abrir(d)
                Escribir(d, "txtCodigo", "947")
                Llamar(d, "Eliminar")
                Assert.Null(Valor("SELECT NTipoOperacion FROM TiposOperacion WHERE NTipoOperacion=947"))
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM TiposOperacion WHERE NTipoOperacion=947")
        End Try
    End Sub

    ''' <summary>dlgTiposOperacion > Buscar (F6) lists the operation types: the one chosen there is selected in the dialog.</summary>
    <Fact>
    Public Sub ElTipoDeOperacionElegidoEnElBuscadorQuedaSeleccionado()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO TiposOperacion (NTipoOperacion,TipoOperacion) VALUES (948,'OPERACION DEL BUSCADOR')")
            Using d = Abrir(New dlgTiposOperacion)
                ElegirEnElBuscador("OPERACION DEL BUSCADOR", Sub() Llamar(d, "Buscar"))
                Assert.Equal("948", Miembro(Of TextBox)(d, "txtCodigo").Text)
                Assert.Equal("OPERACION DEL BUSCADOR", Miembro(Of TextBox)(d, "txtDescripcion").Text)
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM TiposOperacion WHERE NTipoOperacion=948")
        End Try
    End Sub

    ''' <summary>A new zone of dlgZonas whose towns were all unchecked again is refused and leaves no zone behind, so the
    ''' next try with a town does not find its code taken.</summary>
    <Fact>
    Public Sub UnaZonaNuevaSinPoblacionesNoSeQuedaGuardada()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("INSERT INTO Transportistas (NTransportista,Nombre) VALUES ('47','TRANSPORTES ZONAS')")
        Try
            Using Dueño As New Form, d As New dlgZonas
                d.Owner = Dueño
                Abrir(d)
                Escribir(d, "txtNTransportista", "47")
                Llamar(d, "Nuevo")
                Escribir(d, "txtDescripcion", "NORTE")
                ' A town checked and unchecked again.
                d.modif = True
                Using a As New Avisos
                    Llamar(d, "Guardar")
                    Assert.Contains(a.Textos, Function(t) t.Contains("al menos una población"))
                End Using
                Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM Zonas WHERE NTransportista='47'")))
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Zonas WHERE NTransportista='47'")
            ModuloComun.EjecutaSQL("DELETE FROM Transportistas WHERE NTransportista='47'")
        End Try
    End Sub

    ''' <summary>Envios: the search beside the carrier filter lists the carriers, and the one chosen fills the filter.</summary>
    <Fact>
    Public Sub ElTransportistaElegidoEnElBuscadorLlenaElFiltroDeEnvios()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO Transportistas (NTransportista,Nombre) VALUES ('944','PORTES DEL BUSCADOR')")
            EnVentanaPrincipal(Sub(Ventana)
                                   Dim f As New frmEnviosAntigua
                                   Ventana.AbrirForm(f, "Envios")
                                   Miembro(Of CheckBox)(f, "chTransportista").Checked = True
                                   ElegirEnElBuscador("PORTES DEL BUSCADOR", Sub() Llamar(f, "btnBuscaTransportista_Click", Nothing, EventArgs.Empty))
                                   Assert.Equal("PORTES DEL BUSCADOR", Miembro(Of TextBox)(f, "txtTransportista").Text)
                               End Sub)
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Transportistas WHERE NTransportista='944'")
        End Try
    End Sub

    ''' <summary>Listado 347 Facturas Recibidas: the search beside the supplier filter lists the suppliers, and the one
    ''' chosen fills the filter.</summary>
    <Fact>
    Public Sub ElProveedorElegidoEnElBuscadorLlenaElFiltroDelListado347()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor,Nombre,CIF) VALUES ('000945','HILOS DEL BUSCADOR SL','B45454545')")
            Using f = Abrir(New frmFacturacionRecibida347)
                Miembro(Of CheckBox)(f, "chCliente3").Checked = True
                ElegirEnElBuscador("HILOS DEL BUSCADOR SL", Sub() Llamar(f, "btnBuscar3_Click", Nothing, EventArgs.Empty))
                Assert.Equal("HILOS DEL BUSCADOR SL", Miembro(Of TextBox)(f, "txtCliente3").Text)
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='000945'")
        End Try
    End Sub
End Class
