Imports System.Windows.Forms
Imports GestionComercial

' Customers: frmClientes as the menu opens it (new, save with contacts and a bank account, find, modify),
' the rules its save and delete rest on, and dlgImportacionClientes reading the customers of a dBASE table.
Public Class ClientesTests

    Private Shared Function NuevoCliente(ByVal f As frmClientes, ByVal Nombre As String, ByVal NIF As String) As String
        Llamar(f, "Nuevo")
        Dim Codigo = Miembro(Of TextBox)(f, "txtCodigo").Text
        Escribir(f, "txtNombre", Nombre)
        Escribir(f, "txtNIF", NIF)
        Escribir(f, "txtDireccion", "CALLE MAYOR 1")
        ' Country, province and town are chosen so that the save asks nothing.
        Elegir(f, "cbPais", "ESPAÑA")
        Elegir(f, "cbProvincia", "MADRID")
        Elegir(f, "cbPoblacion", "MADRID")
        Return Codigo
    End Function

    <Fact>
    Public Sub UnClienteNuevoSeGuardaConContactosYCuentaSeBuscaYSeModifica()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE Nombre IN ('TEJIDOS DEL NORTE SL','MODAS LUCIA') OR NIF IN ('B95000006','12345678Z')")
        ' The program numbers customers from the highest code, so codes that are not numbers (other tests' rows) go.
        QuitarCodigosNoNumericos("Clientes", "NCliente")
        ' The next code follows the highest one (000001 on an empty table).
        Dim Siguiente = CInt(ModuloComun.ExtraeCampo(Valor("SELECT MAX(NCliente) FROM Clientes"), "0")) + 1
        Using f = Abrir(New frmClientes)
            Dim Codigo = NuevoCliente(f, "TEJIDOS DEL NORTE SL", "B95000006")
            Assert.Equal(Format(Siguiente, "000000"), Codigo)
            ' A contact and a bank account as their dialogs leave them in the lists.
            Dim Contacto = Miembro(Of ListView)(f, "ListaContactos").Items.Add("1")
            For Each s In {"ANA PEREZ", "COMPRAS", "910000001", "", "ana@tejidos.es"}
                Contacto.SubItems.Add(s)
            Next
            Dim Cuenta = Miembro(Of ListView)(f, "TablaCuentas").Items.Add("1")
            Cuenta.SubItems.Add("PRINCIPAL")
            Cuenta.SubItems.Add(ModuloComun.CalculoIBAN("2100", "0418", "45", "0200051332"))
            Cuenta.SubItems.Add("2100 0418 45 0200051332")
            Llamar(f, "Guardar")
            Assert.True(Miembro(Of Boolean)(f, "ok"))

            Assert.Equal("TEJIDOS DEL NORTE SL", Valor("SELECT Nombre FROM Clientes WHERE NCliente='" & Codigo & "'"))
            Assert.Equal("B95000006", Valor("SELECT NIF FROM Clientes WHERE NCliente='" & Codigo & "'"))
            Assert.Equal("28", CStr(Valor("SELECT NProvincia FROM Clientes WHERE NCliente='" & Codigo & "'")))
            Assert.Equal("ANA PEREZ", Valor("SELECT Nombre FROM ContactosCliente WHERE NCliente='" & Codigo & "'"))
            Assert.Equal("0418", Valor("SELECT Oficina FROM CuentasBancarias WHERE NCliente='" & Codigo & "'"))
            Assert.Equal("ES9121000418450200051332", Valor("SELECT IBAN FROM CuentasBancarias WHERE NCliente='" & Codigo & "'"))

            ' A second customer takes the next code.
            ' (The highest code is compared as text, as the program does.)
            Dim Esperado = Format(CInt(Valor("SELECT MAX(NCliente) FROM Clientes")) + 1, "000000")
            Dim Codigo2 = NuevoCliente(f, "MODAS LUCIA", "12345678Z")
            Assert.Equal(Esperado, Codigo2)
            If Codigo2 <> Codigo Then
                Llamar(f, "Guardar")
                Assert.Equal("MODAS LUCIA", Valor("SELECT Nombre FROM Clientes WHERE NCliente='" & Codigo2 & "'"))
            End If

            ' Found again and changed.
            ' As the search does: the customer, its accounts, contacts and addresses.
            Llamar(f, "CargarCliente", Codigo)
            Llamar(f, "CargarCuentasBancarias", Codigo)
            Llamar(f, "CargarContactos", Codigo)
            Llamar(f, "CargarDirecciones", Codigo)
            Assert.Equal("TEJIDOS DEL NORTE SL", Miembro(Of TextBox)(f, "txtNombre").Text)
            Assert.Equal(1, Miembro(Of ListView)(f, "ListaContactos").Items.Count)
            Llamar(f, "Modificar")
            Escribir(f, "txtTelefono", "944000000")
            Llamar(f, "Guardar")
            Assert.Equal("944000000", Valor("SELECT Telefono FROM Clientes WHERE NCliente='" & Codigo & "'"))
            Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM ContactosCliente WHERE NCliente='" & Codigo & "'")))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UnClienteConDocumentosNoSePuedeEliminar()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre) VALUES ('000090', 'CON PEDIDOS')")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre) VALUES ('000091', 'SIN DOCUMENTOS')")
        ModuloComun.EjecutaSQL("INSERT INTO Pedidos (NPedido, NCliente) VALUES ('P-90', '000090')")
        Assert.False(clsCliente.ComprobarPosibleEliminacionCliente("000090"))
        Assert.True(clsCliente.ComprobarPosibleEliminacionCliente("000091"))
        ModuloComun.EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='P-90'")
    End Sub

    <Fact>
    Public Sub UnClienteGuardadoSinPaisSeCargaEntero()
        BaseDatosPruebas.Preparar()
        ' The save writes null for a country left empty (it only asks to confirm); loading must not stop there.
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NIF, CPostal, Telefono, NPais) VALUES ('000096', 'SIN PAIS', '12345678Z', '28001', '911234567', NULL)")
        Using f = Abrir(New frmClientes)
            Llamar(f, "CargarCliente", "000096")
            Assert.Equal("12345678Z", Miembro(Of TextBox)(f, "txtNIF").Text)
            Assert.Equal("911234567", Miembro(Of TextBox)(f, "txtTelefono").Text)
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Buscar loads the customer's documents: an invoice made from a delivery note, and the order made from a quote, carry
    ''' heading and closing lines with no reference, concept, size or colour; the Artículos tabs list them with the
    ''' invoiced and ordered articles (a null there went to the list's Add as Nothing, which matches two overloads).
    ''' </summary>
    <Fact>
    Public Sub UnClienteConUnaFacturaDeAlbaranSeCargaConSusArticulos()
        DatosVentasPruebas.Preparar()
        DatosVentasPruebas.NuevoCliente("001104")
        NuevoArticulo(9203)
        NuevoArticulo(9204)
        AlbaranesTests.Existencias(9203, 10)
        AlbaranesTests.Existencias(9204, 10)
        Dim Pedido = PedidosTests.PedidoDesdePresupuesto("001104", 9203, 9204)
        Dim Factura = FacturasTests.FacturaDesdeAlbaran(AlbaranesTests.AlbaranDesdePedido(Pedido.NPedido).NAlbaran)
        Using f = Abrir(New frmClientes)
            Llamar(f, "CargarCliente", "001104")
            ' Read under the lists' own column headers, as the tabs show them.
            Dim Columna = Function(Tabla As ListView, Texto As String) Tabla.Columns.Cast(Of ColumnHeader)().Single(Function(c) c.Text = Texto).Index
            Dim Lista = Miembro(Of ListView)(f, "TablaArticulos")
            Dim Facturados = Lista.Items.Cast(Of ListViewItem)().Where(Function(i) i.SubItems(Columna(Lista, "Nº Factura")).Text = Factura.NFactura).ToList()
            Assert.Equal({"REF9203 10 112,50", "REF9204 4 100,00"}, Facturados.Where(Function(i) i.Text <> "").Select(Function(i) i.Text & " " & CInt(i.SubItems(Columna(Lista, "Cantidad")).Text) & " " & i.SubItems(Columna(Lista, "Importe")).Text))
            Assert.Contains(Facturados, Function(i) i.Text = "" AndAlso i.SubItems(1).Text.StartsWith("ALBARAN Nº "))
            Dim Pedidos = Miembro(Of ListView)(f, "tablaArticulosPedidos").Items.Cast(Of ListViewItem)().Where(Function(i) i.SubItems(10).Text = Pedido.NPedido)
            Assert.Equal({"REF9203", "REF9204"}, Pedidos.Where(Function(i) i.Text <> "").Select(Function(i) i.Text))
            ' The invoices' tab, under its headers too.
            Dim Facturas = Miembro(Of ListView)(f, "TablaFacturas")
            Dim Fila = Facturas.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(1).Text = Factura.NFactura)
            Assert.Equal({"212,50", Format(CDec(Valor("SELECT Total FROM Facturas WHERE NFactura='" & Factura.NFactura & "'")), "0.00")}, {Fila.SubItems(Columna(Facturas, "Base Imponible")).Text, Fila.SubItems(Columna(Facturas, "Total")).Text})
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LaDireccionDeEntregaYLaCuentaSeLeenDelCliente()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("INSERT INTO DireccionesEntregaCliente (NCliente,NDireccion,Nombre,Direccion,CPostal) VALUES ('000095','01','ALMACEN','POLIGONO 3','48001')")
        ModuloComun.EjecutaSQL("INSERT INTO CuentasBancarias (NCliente,NCuenta,Nombre,IBAN,Entidad,Oficina,DC,Cuenta) VALUES ('000095','1','CAJA','ES9121000418450200051332','2100','0418','45','0200051332')")
        Dim Direccion = clsCliente.CargarDireccionEntregaCliente("000095", "1")
        Assert.Equal("POLIGONO 3", Direccion.Direccion)
        Dim Cuenta = clsCliente.CargarCuentaBancariaCliente("000095", "1")
        Assert.Equal("0200051332", Cuenta.Cuenta)
        Assert.True(ModuloComun.CalcularCuentaCorrecta(Cuenta.Entidad, Cuenta.Oficina, Cuenta.DC, Cuenta.Cuenta))
    End Sub

    ''' <summary>A bank account stored with its code alone (no name, IBAN or account number) is listed with the customer.</summary>
    <Fact>
    Public Sub UnaCuentaGuardadaSinSusDatosSeListaConElCliente()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("INSERT INTO CuentasBancarias (NCliente,NCuenta) VALUES ('000098','1')")
        Try
            Using f = Abrir(New frmClientes)
                Llamar(f, "CargarCuentasBancarias", "000098")
                Assert.Equal("1", Miembro(Of ListView)(f, "TablaCuentas").Items.Cast(Of ListViewItem)().Single().Text)
                f.Close()
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM CuentasBancarias WHERE NCliente='000098'")
        End Try
    End Sub

    <Fact>
    Public Sub LaImportacionLeeLosClientesDeLaTablaDBaseDeLaContabilidad()
        BaseDatosPruebas.Preparar()
        ' The customers table (CLIENTES.DBF) in the folder the dialog is given, with the columns it selects.
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "gc-importacion-clientes")
        IO.Directory.CreateDirectory(Carpeta)
        Dim Campos = {"CCODCLI", "CNOMCLI", "CDIRCLI", "CPOBCLI", "CCODPROV", "CPTLCLI", "CTFO1CLI", "CTFO2CLI", "CFAXCLI", "CDNICIF",
                      "CCONTACTO", "EMAIL", "CNOMCOM", "COBSCLI", "CSUBCTA", "NRIESGO", "CNBRBCO", "CENTIDAD", "CAGENCIA", "CCUENTA"}
        TablaDBase(IO.Path.Combine(Carpeta, "CLIENTES.DBF"), Campos,
                   {"430002", "PINTURAS GARCIA SA", "AVENIDA DEL MAR 5", "VALENCIA", "46", "46001", "960000002", "", "", "A58818501"},
                   {"430001", "FERRETERIA LOPEZ SL", "CALLE ALCALA 10", "MADRID", "28", "28001", "910000001", "", "", "B12345674", "ANA LOPEZ"})
        Using d = Abrir(New dlgImportacionClientes)
            Escribir(d, "txtRuta", Carpeta)
            Llamar(d, "CargaClientesContaplus", Carpeta)
            Dim Origen = Miembro(Of ListView)(d, "TablaOrigen")
            ' In code order (ORDER BY CCODCLI), each column where the transfer reads it.
            Assert.Equal(2, Origen.Items.Count)
            Assert.Equal("430001", Origen.Items(0).Text)
            Assert.Equal("FERRETERIA LOPEZ SL", Origen.Items(0).SubItems(1).Text)
            Assert.Equal("B12345674", Origen.Items(0).SubItems(2).Text)
            Assert.Equal("28", Origen.Items(0).SubItems(5).Text)
            Assert.Equal("28001", Origen.Items(0).SubItems(6).Text)
            Assert.Equal("ANA LOPEZ", Origen.Items(0).SubItems(13).Text)
            Assert.Equal("PINTURAS GARCIA SA", Origen.Items(1).SubItems(1).Text)
            d.Close()
        End Using
    End Sub

    ''' <summary>A dBASE table: text fields 20 wide (N... fields numbers with 2 decimals); the values a row leaves out are empty.</summary>
    Private Shared Sub TablaDBase(ByVal Fichero As String, ByVal Campos() As String, ParamArray Filas()() As String)
        Const Ancho As Integer = 20
        Using w As New IO.BinaryWriter(IO.File.Create(Fichero))
            w.Write(New Byte() {3, 126, 12, 14})
            w.Write(Filas.Length) : w.Write(CShort(33 + 32 * Campos.Length)) : w.Write(CShort(1 + Ancho * Campos.Length))
            w.Write(New Byte(19) {})
            For Each Campo In Campos
                Dim Descriptor(31) As Byte
                Text.Encoding.ASCII.GetBytes(Campo).CopyTo(Descriptor, 0)
                Descriptor(11) = CByte(AscW(If(Campo.StartsWith("N"), "N"c, "C"c)))
                Descriptor(16) = Ancho : Descriptor(17) = CByte(If(Campo.StartsWith("N"), 2, 0))
                w.Write(Descriptor)
            Next
            w.Write(CByte(13))
            For Each Fila In Filas
                w.Write(CByte(AscW(" "c)))
                For i = 0 To Campos.Length - 1
                    Dim Texto = If(i < Fila.Length, Fila(i), "")
                    w.Write(Text.Encoding.ASCII.GetBytes(If(Campos(i).StartsWith("N"), Texto.PadLeft(Ancho), Texto.PadRight(Ancho))))
                Next
            Next
            w.Write(CByte(26))
        End Using
    End Sub

    ''' <summary>Provinces are numbered per country: deleting one in dlgProvincias leaves the province of another country
    ''' with the same code, and that province's towns.</summary>
    <Fact>
    Public Sub UnaProvinciaEliminadaDejaLaDeOtroPaisConElMismoCodigo()
        BaseDatosPruebas.Preparar()
        Try
            For Each Pais In {"901", "902"}
                ModuloComun.EjecutaSQL("INSERT INTO Provincias (Codigo, NPais, Nombre) VALUES ('97', '" & Pais & "', 'PROVINCIA " & Pais & "')")
                ModuloComun.EjecutaSQL("INSERT INTO Poblaciones (Codigo, NPais, NProvincia, Nombre) VALUES (97, '" & Pais & "', '97', 'PUEBLO " & Pais & "')")
            Next
            Using d = Abrir(New dlgProvincias With {.NPais = "901"}), Mensajes As New Avisos
                Escribir(d, "txtCodigo", "97")
                Llamar(d, "Eliminar")
            End Using
            Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM Provincias WHERE Codigo='97' AND NPais='901'")))
            Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM Poblaciones WHERE NProvincia='97' AND NPais='901'")))
            Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM Provincias WHERE Codigo='97' AND NPais='902'")))
            Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM Poblaciones WHERE NProvincia='97' AND NPais='902'")))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Provincias WHERE Codigo='97' AND NPais IN ('901','902')")
            ModuloComun.EjecutaSQL("DELETE FROM Poblaciones WHERE NProvincia='97' AND NPais IN ('901','902')")
        End Try
    End Sub

    ''' <summary>dlgPaises > Buscar lists the countries: the one chosen there is selected in the dialog with its data.</summary>
    <Fact>
    Public Sub ElPaisElegidoEnElBuscadorQuedaSeleccionado()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO Paises (Codigo, Nombre) VALUES ('934', 'PAIS DEL BUSCADOR')")
            Using d = Abrir(New dlgPaises)
                ElegirEnElBuscador("PAIS DEL BUSCADOR", Sub() Llamar(d, "Buscar"))
                Assert.Equal("PAIS DEL BUSCADOR", Miembro(Of TextBox)(d, "txtNombre").Text)
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM Paises WHERE Codigo='934'")
        End Try
    End Sub
End Class
