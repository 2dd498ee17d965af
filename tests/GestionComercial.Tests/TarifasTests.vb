Imports System.Windows.Forms
Imports GestionComercial

' Tariffs: dlgGruposTarifas (a group of tariffs in order, saved and read back from the list), dlgTarifas.
Public Class TarifasTests

    ''' <summary>Tariff 933 in a second currency, 933 DOLAR, as dlgDivisas and dlgTarifas make them.</summary>
    Private Shared Sub TarifaEnDolares()
        ModuloComun.EjecutaSQL("DELETE FROM Divisas WHERE NDivisa=933")
        ModuloComun.EjecutaSQL("INSERT INTO Divisas (NDivisa,Simbolo,Nombre) VALUES ('933','$','DOLAR')")
        ModuloComun.EjecutaSQL("DELETE FROM Tarifas WHERE NTarifa=933")
        ModuloComun.EjecutaSQL("INSERT INTO Tarifas (NTarifa,Referencia,Nombre,NDivisa,Defecto,Desactivada) VALUES ('933','USD','DOLARES','933',0,0)")
    End Sub

    <Fact>
    Public Sub UnaTarifaModificadaYGuardadaConservaSuDivisa()
        BaseDatosPruebas.Preparar()
        TarifaEnDolares()
        Using d = Abrir(New dlgTarifas)
            Miembro(Of ListView)(d, "Tabla").Items.Cast(Of ListViewItem).First(Function(x) x.Text = "933").Selected = True
            Application.DoEvents()
            Assert.Equal(933, CInt(Miembro(Of ComboBox)(d, "cbDivisa").SelectedValue))
            Llamar(d, "Modificar")
            Llamar(d, "Guardar")
            Assert.Equal(933, CInt(Valor("SELECT NDivisa FROM Tarifas WHERE NTarifa=933")))
            d.Close()
        End Using
    End Sub

    ''' <summary>A new quote for a customer whose tariff is in a second currency takes that currency (the customer's
    ''' tariff, stored as frmClientes stores it, selects the tariff in dlgPresupuesto, and the tariff its currency).</summary>
    <Fact>
    Public Sub UnPresupuestoNuevoTomaLaDivisaDeLaTarifaDelCliente()
        DatosVentasPruebas.Preparar()
        TarifaEnDolares()
        NuevoCliente("C933")
        ModuloComun.EjecutaSQL("UPDATE Clientes SET NTarifa='933' WHERE NCliente='C933'")
        EnVentanaPrincipal(Sub(Ventana)
                               clsPresupuesto.AbrirFormDetallePresupuesto()
                               Dim d = Ventana.MdiChildren.OfType(Of dlgPresupuesto).Single()
                               d.txtNCliente.Text = "C933"
                               Llamar(d, "CargarDatosCliente")
                               Assert.Equal(933, CInt(d.cbDivisa.SelectedValue))
                           End Sub)
    End Sub

    <Fact>
    Public Sub UnGrupoDeTarifasGuardaSusTarifasEnOrdenYSeVuelveALeer()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM DetalleGruposTarifas WHERE NGrupo IN (SELECT NGrupo FROM GruposTarifas WHERE Referencia='NAC')")
        ModuloComun.EjecutaSQL("DELETE FROM GruposTarifas WHERE Referencia='NAC'")
        ModuloComun.EjecutaSQL("DELETE FROM Tarifas WHERE NTarifa IN (931,932)")
        ModuloComun.EjecutaSQL("INSERT INTO Tarifas (NTarifa,Referencia,Nombre,NDivisa,Defecto) VALUES (931,'PVP','PUBLICO','0',0)")
        ModuloComun.EjecutaSQL("INSERT INTO Tarifas (NTarifa,Referencia,Nombre,NDivisa,Defecto) VALUES (932,'MAY','MAYORISTAS','0',0)")
        ' The next group code follows the highest one (1 on an empty table).
        Dim Codigo = CStr(CInt(ModuloComun.ExtraeCampo(Valor("SELECT MAX(NGrupo) FROM GruposTarifas"), 0)) + 1)
        Using d = Abrir(New dlgGruposTarifas)
            Llamar(d, "Nuevo")
            Assert.Equal(Codigo, Miembro(Of TextBox)(d, "txtCodigo").Text)
            Escribir(d, "txtReferencia", "NAC")
            Escribir(d, "txtDescripcion", "NACIONAL")
            Elegir(d, "cbDivisa", "EURO")
            ' The tariffs as the tariff search leaves them in the list: reference, name, currency.
            Dim Lista = Miembro(Of ListView)(d, "TablaTarifas")
            For Each t In {New String() {"932", "MAY", "MAYORISTAS"}, New String() {"931", "PVP", "PUBLICO"}}
                Dim Fila = Lista.Items.Add(t(1))
                Fila.Tag = t(0)
                Fila.SubItems.Add(t(2))
                Fila.SubItems.Add("EURO").Tag = 0
            Next
            Llamar(d, "Guardar")
            Assert.Equal("NACIONAL", Valor("SELECT Nombre FROM GruposTarifas WHERE NGrupo=" & Codigo))
            Assert.Equal("932", CStr(Valor("SELECT NTarifa FROM DetalleGruposTarifas WHERE NGrupo='" & Codigo & "' AND Indice=0")))

            ' Chosen again in the list of groups, its tariffs come back in their order.
            Lista.Items.Clear()
            Dim Grupos = Miembro(Of ListView)(d, "Tabla")
            Grupos.Items.Cast(Of ListViewItem).First(Function(x) x.Text = Codigo).Selected = True
            Application.DoEvents()
            Assert.Equal(2, Lista.Items.Count)
            Assert.Equal("MAY", Lista.Items(0).Text)
            d.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LaVentanaDeTarifasListaLosPreciosDeLaTarifaElegida()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM TarifasArticulos WHERE NArticulo='931'")
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=931")
        ModuloComun.EjecutaSQL("INSERT INTO Articulos (NArticulo,Nombre,Referencia) VALUES (931,'GORRA','GOR931')")
        ModuloComun.EjecutaSQL("INSERT INTO TarifasArticulos (NTarifa,NArticulo,Color,Talla,FijarPrecio,Precio,PrecioOferta,OfertaActiva) VALUES ('1','931','NINGUNO','NINGUNA',0,14.5,0,0)")
        ' The list is one query of two parts joined by UNION ALL: single prices by size and colour, and
        ' articles with one price for all their combinations.
        Using f = Abrir(New frmTarifas)
            Elegir(f, "cbTarifa", "GENERAL")
            Llamar(f, "GeneraTabla")
            Dim Filas = Miembro(Of DataTable)(f, "dtArticulos").Select("Referencia='GOR931'")
            Assert.Single(Filas)
            Assert.Equal(14.5D, CDec(Filas(0)("NuevoPrecio")))
            f.Close()
        End Using
        ModuloComun.EjecutaSQL("DELETE FROM TarifasArticulos WHERE NArticulo='931'")
        ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=931")
    End Sub

    ''' <summary>A group whose reference holds an underscore is saved beside one whose reference differs just there (N_C and
    ''' N1C are two references, not one).</summary>
    <Fact>
    Public Sub UnaReferenciaConGuionBajoNoSeTomaPorOtra()
        BaseDatosPruebas.Preparar()
        Dim Codigo = CInt(ModuloComun.ExtraeCampo(Valor("SELECT MAX(NGrupo) FROM GruposTarifas"), 0)) + 1
        ModuloComun.EjecutaSQL("INSERT INTO GruposTarifas (NGrupo,Referencia,NDivisa,Nombre) VALUES ('" & Codigo & "','N1C','0','NORTE')")
        Try
            Using d = Abrir(New dlgGruposTarifas), Mensajes As New Avisos(DialogResult.OK)
                Llamar(d, "Nuevo")
                Escribir(d, "txtReferencia", "N_C")
                Escribir(d, "txtDescripcion", "NORTE Y CENTRO")
                Elegir(d, "cbDivisa", "EURO")
                Llamar(d, "Guardar")
                Assert.Empty(Mensajes.Textos)
                d.Close()
            End Using
            Assert.Equal("NORTE Y CENTRO", Valor("SELECT Nombre FROM GruposTarifas WHERE Referencia='N_C'"))
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM GruposTarifas WHERE NGrupo IN ('" & Codigo & "','" & (Codigo + 1) & "')")
        End Try
    End Sub

    ''' <summary>A tariff priced from the cost (25% more) follows the cost box of a combination's prices (dlgPreciosCombinacion)
    ''' as it is typed: a lone minus sign counts as cost 0, then 10 gives 12.50.</summary>
    <Fact>
    Public Sub UnCosteAMedioEscribirCuentaComoCero()
        DatosAlmacenPruebas.Preparar()
        ModuloComun.EjecutaSQL("INSERT INTO DetalleTarifas (NTarifa,TipoEleccion,CodigoEleccion,TipoOperacion,ValorOperacion,TipoTarifa) VALUES ('T9471',6,'94701',0,25,0)")
        Try
            Using d As New dlgPreciosCombinacion With {.NArticulo = "94701"}
                Dim Fila = d.dgTarifas.Rows.Add()
                d.dgTarifas.Rows(Fila).Cells(d.cNTarifa.Name).Value = "T9471"
                d.txtPrecioCoste.Text = "-"
                Assert.Equal(Format(0D, "0.00"), CStr(d.dgTarifas.Rows(Fila).Cells(d.cPrecioTarifa.Name).Value))
                d.txtPrecioCoste.Text = "10"
                Assert.Equal(Format(12.5D, "0.00"), CStr(d.dgTarifas.Rows(Fila).Cells(d.cPrecioTarifa.Name).Value))
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM DetalleTarifas WHERE NTarifa='T9471'")
        End Try
    End Sub

    ''' <summary>A new tariff marked default, given the code of the general tariff (1): the save stops with "Ya existe
    ''' este código" and the general tariff stays the default (every tariff's default mark was cleared first).</summary>
    <Fact>
    Public Sub UnCodigoRepetidoNoQuitaLaTarifaPorDefecto()
        BaseDatosPruebas.Preparar()
        Dim Antes = Valor("SELECT Defecto FROM Tarifas WHERE NTarifa=1")
        Try
            Using d = Abrir(New dlgTarifas), Mensajes As New Avisos(DialogResult.OK)
                Llamar(d, "Nuevo")
                Escribir(d, "txtCodigo", "1")
                Escribir(d, "txtReferencia", "T934")
                Escribir(d, "txtDescripcion", "TARIFA 934")
                Miembro(Of CheckBox)(d, "chDefecto").Checked = True
                Llamar(d, "Guardar")
                Assert.Contains("Ya existe este código", String.Join("|", Mensajes.Textos))
                d.Close()
            End Using
            Assert.Equal(Antes, Valor("SELECT Defecto FROM Tarifas WHERE NTarifa=1"))
        Finally
            ModuloComun.EjecutaSQL("UPDATE Tarifas SET Defecto=@D WHERE NTarifa=1", False, {New SqlClient.SqlParameter("@D", Antes)})
        End Try
    End Sub
End Class
