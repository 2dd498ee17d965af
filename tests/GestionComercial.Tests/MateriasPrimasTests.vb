Imports System.Windows.Forms
Imports GestionComercial

' Raw materials: the material record of frmMateriasPrimas (clsMateriasPrimas) and its stock movements
' (frmMovimientosMP, frmListadoStockMP read MovimientosMateriasPrimas / StockUbicacionMP).
Public Class MateriasPrimasTests

    ' The colours of a material are those of its colour group (dlgColoresMP / dlgColores keep them).
    Private Shared Sub GrupoDeColores()
        ' Colour group 05 is rebuilt from scratch each time, so repeated runs never duplicate
        ' TEXTIL or its three colours.
        ModuloComun.EjecutaSQL("DELETE FROM GruposColores WHERE NGrupoColores='05'")
        ModuloComun.EjecutaSQL("DELETE FROM Colores WHERE NGrupoColores='05'")
        ModuloComun.EjecutaSQL("INSERT INTO GruposColores (NGrupoColores,Nombre) VALUES ('05','TEXTIL')")
        For Each c In {"BLANCO", "NEGRO", "ROJO"}
            ModuloComun.EjecutaSQL("INSERT INTO Colores (NGrupoColores,Color,ColorIngles) VALUES ('05','" & c & "','" & c & "')")
        Next
    End Sub

    ''' <summary>
    ''' Builds an unsaved material in colour group 5, with reference REF- followed by the name and
    ''' one colour row per argument. Calling it with no colours leaves dtColores empty.
    ''' </summary>
    Private Shared Function Nueva(ByVal Nombre As String, ParamArray Colores() As String) As clsMateriasPrimas
        GrupoDeColores()
        Dim mp As New clsMateriasPrimas()
        mp.NGrupoColores = 5
        mp.Nombre = Nombre
        mp.Referencia = "REF-" & Nombre
        For Each c In Colores
            mp.dtColores.AddColoresMateriaPrimaRow(c, c)
        Next
        Return mp
    End Function

    <Fact>
    Public Sub UnaMateriaPrimaSeGuardaSeLeeSeModificaYSeElimina()
        BaseDatosPruebas.Preparar()
        Dim mp = Nueva("HILO ALGODON", "BLANCO", "NEGRO")
        Dim Mensaje As String = ""
        ' Guardar fills NMateriaPrima with the code it assigns, which is read on the next line.
        Assert.True(mp.Guardar(Mensaje), Mensaje)
        Dim Codigo = mp.NMateriaPrima
        Assert.True(Codigo > 0)
        Assert.True(clsMateriasPrimas.ExisteMateriaPrima(Codigo))

        ' A second one takes the next code.
        Dim otra = Nueva("BOTON NACAR", "BLANCO")
        Assert.True(otra.Guardar(Mensaje), Mensaje)
        ' Codes are consecutive, so the save right after the first gets Codigo + 1.
        Assert.Equal(Codigo + 1, otra.NMateriaPrima)

        Dim leida As New clsMateriasPrimas(CStr(Codigo))
        Assert.Equal("HILO ALGODON", leida.Nombre)
        Assert.Equal(2, leida.dtColores.Rows.Count)

        leida.Nombre = "HILO ALGODON 40/2"
        ' RemoveAt takes the row out of the table instead of marking it deleted. The reread with
        ' one colour shows the save still drops that colour from the database.
        leida.dtColores.Rows.RemoveAt(1)
        Assert.True(leida.Guardar(Mensaje), Mensaje)
        Dim otraVez As New clsMateriasPrimas(CStr(Codigo))
        Assert.Equal("HILO ALGODON 40/2", otraVez.Nombre)
        Assert.Equal(1, otraVez.dtColores.Rows.Count)

        clsMateriasPrimas.Eliminar(CStr(Codigo))
        Assert.False(clsMateriasPrimas.ExisteMateriaPrima(Codigo))
        clsMateriasPrimas.Eliminar(CStr(otra.NMateriaPrima))
    End Sub

    <Fact>
    Public Sub LaVentanaDeMateriasPrimasCreaModificaYBorra()
        BaseDatosPruebas.Preparar()
        GrupoDeColores()
        ' The code is read before the window saves, and the window must assign that same code and
        ' show it in txtCodigo.
        Dim Codigo = clsMateriasPrimas.AsignarCodigo()
        Using f = Abrir(New frmMateriasPrimas)
            Llamar(f, "Nuevo")
            Escribir(f, "txtNombre", "FORRO SATEN")
            ' The colour group and a colour, as the group and colour dialogs leave them.
            Escribir(f, "lbCodGrupoColores", "05")
            ' The grid is emptied and given NEGRO alone, so the material's only colour is NEGRO.
            Miembro(Of DataGridView)(f, "dgColores").Rows.Clear()
            Miembro(Of DataGridView)(f, "dgColores").Rows.Add("NEGRO", "NEGRO")
            Llamar(f, "Guardar")
            Assert.Equal(CStr(Codigo), Miembro(Of TextBox)(f, "txtCodigo").Text)
            Assert.Equal("FORRO SATEN", Valor("SELECT Nombre FROM MateriasPrimas WHERE NMateriaPrima=" & Codigo))
            ' Saving a material also creates its StockMateriasPrimas row for each colour.
            Assert.Equal("NEGRO", Valor("SELECT Color FROM StockMateriasPrimas WHERE NMateriaPrima='" & Codigo & "'"))
            Llamar(f, "Modificar")
            Escribir(f, "txtNombre", "FORRO SATEN NEGRO")
            Llamar(f, "Guardar")
            Assert.Equal("FORRO SATEN NEGRO", Valor("SELECT Nombre FROM MateriasPrimas WHERE NMateriaPrima=" & Codigo))
            ' Modifying updates the same record, so exactly one material has a name starting with
            ' FORRO SATEN.
            Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM MateriasPrimas WHERE Nombre LIKE 'FORRO SATEN%'")))
            f.Close()
        End Using
        clsMateriasPrimas.Eliminar(CStr(Codigo))
    End Sub

    <Fact>
    Public Sub SinNombreOSinColoresNoSeGuarda()
        BaseDatosPruebas.Preparar()
        Dim Mensaje As String = ""
        ' A name made only of spaces is refused in the same way as no name.
        Dim SinNombre = Nueva("  ", "BLANCO")
        Assert.False(SinNombre.Guardar(Mensaje))
        Assert.Equal("Debe introducir un nombre", Mensaje)
        Dim SinColores = Nueva("TELA")
        SinColores.dtColores.Clear()
        Assert.False(SinColores.Guardar(Mensaje))
        Assert.Equal("Debe indicar uno o mas colores", Mensaje)
    End Sub

    <Fact>
    Public Sub LasEntradasYSalidasDeStockSeSumanYQuedanEnLosMovimientos()
        BaseDatosPruebas.Preparar()
        Dim mp = Nueva("CREMALLERA", "ROJO")
        Dim Mensaje As String = ""
        Assert.True(mp.Guardar(Mensaje), Mensaje)
        Dim Codigo = CStr(mp.NMateriaPrima)
        ' An entry of 10 and an exit of 2.5 at location 01-1-1-1 for ROJO leave a stock of 7.5 and
        ' two movements, with the exit stored as a negative quantity.
        clsMateriasPrimas.OperacionStock(Codigo, "ROJO", "01", "1", "1", "1", 10D, clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        clsMateriasPrimas.OperacionStock(Codigo, "ROJO", "01", "1", "1", "1", 2.5D, clsMateriasPrimas.OperacionesStock.Restar, clsMateriasPrimas.TiposDocumentos.AjusteStock, "", 0, Now, 1)
        Assert.Equal(7.5D, clsMateriasPrimas.StockMateria(Codigo, "ROJO"))
        Assert.Equal(2L, CLng(Valor("SELECT COUNT(*) FROM MovimientosMateriasPrimas WHERE NMateriaPrima='" & Codigo & "'")))
        Assert.Equal(-2.5D, CDec(Valor("SELECT SUM(Cantidad) FROM MovimientosMateriasPrimas WHERE NMateriaPrima='" & Codigo & "' AND Cantidad<0")))
        ' The inventory sets the stock to the counted quantity.
        clsMateriasPrimas.AjusteStockMateriaPrima(CInt(Codigo), "ROJO", "01", 1, 1, 1, 4D)
        ' The inventory adjustment sets the stock to 4 rather than adding 4 to 7.5.
        Assert.Equal(4D, clsMateriasPrimas.StockMateria(Codigo, "ROJO"))
        clsMateriasPrimas.Eliminar(Codigo)
    End Sub
    <Fact>
    Public Sub ElStockFijadoEnControlDeStockEsElQueGastaLaProduccion()
        BaseDatosPruebas.Preparar()
        Dim mp = Nueva("ETIQUETA TEJIDA", "BLANCO")
        Dim Mensaje As String = ""
        Assert.True(mp.Guardar(Mensaje), Mensaje)
        Dim Codigo = CStr(mp.NMateriaPrima)
        ' Almacén > Control de Stock, tab Materias Primas, location 01-1-1-1: new stock 20, Regularizar.
        Dim Modulos = {ModuloComun.moduloAlmacen, ModuloComun.moduloProduccion}
        ModuloComun.moduloAlmacen = True
        ModuloComun.moduloProduccion = True
        Try
            ' It opens inside the main window (its Load focuses the MDI parent).
            Using Principal = Abrir(New Form With {.IsMdiContainer = True}), f = Abrir(New frmStock With {.MdiParent = Principal})
                ' Listing materials without stock as well puts the new material, which has none,
                ' in the table.
                Miembro(Of CheckBox)(f, "ckMateriasPrimasSinStock").Checked = True
                Llamar(f, "GeneraTablaMaterias")
                Dim Fila = Miembro(Of DataGridView)(f, "TablaMaterias").Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("cNMatPrima").Value) = Codigo)
                Fila.Cells("cNStockMatPrima").Value = "20"
                Using New Avisos()
                    Llamar(f, "RegularizarM")
                End Using
                f.Close()
            End Using
        Finally
            ModuloComun.moduloAlmacen = Modulos(0)
            ModuloComun.moduloProduccion = Modulos(1)
        End Try
        ' The production terminal consumes 4,6 of it there, with no colour and no lot (clsOrdenProduccion).
        clsMateriasPrimas.OperacionStock(Codigo, "", "01", "1", "1", "1", 4.6D, clsMateriasPrimas.OperacionesStock.Restar, clsMateriasPrimas.TiposDocumentos.Consumo, "", 0, Now, 1)
        ' 20 set by the regularisation less 4.6 consumed gives 15.4. The consumption, with no
        ' colour, draws on the same location row, which is why there is a single StockUbicacionMP
        ' row.
        Assert.Equal(15.4D, clsMateriasPrimas.StockMateria(Codigo))
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM StockUbicacionMP WHERE NMateriaPrima='" & Codigo & "'")))
        clsMateriasPrimas.Eliminar(Codigo)
        ' The next material takes this code again.
        ModuloComun.EjecutaSQL("DELETE FROM StockUbicacionMP WHERE NMateriaPrima='" & Codigo & "'")
        ModuloComun.EjecutaSQL("DELETE FROM MovimientosMateriasPrimas WHERE NMateriaPrima='" & Codigo & "'")
    End Sub

    ''' <summary>dlgAñadirMateria: a code typed and Enter takes that material, not a longer code that ends with it.</summary>
    <Fact>
    Public Sub ElCodigoTecleadoEligeEsaMateriaYNoOtraQueAcabeIgual()
        BaseDatosPruebas.Preparar()
        Try
            ' 99347 ends in 9347, so a lookup that matched on the end of the code would find both
            ' materials.
            ModuloComun.EjecutaSQL("INSERT INTO MateriasPrimas (NMateriaPrima,Nombre,Medida) VALUES (99347,'TELA 99347','m')")
            ModuloComun.EjecutaSQL("INSERT INTO MateriasPrimas (NMateriaPrima,Nombre,Medida) VALUES (9347,'TELA 9347','m')")
            Using d = Abrir(New dlgAñadirMateria)
                Escribir(d, "txtNArticulo", "9347")
                Llamar(d, "txtNArticulo_KeyDown", d, New KeyEventArgs(Keys.Enter))
                Assert.Equal("TELA 9347", Miembro(Of Label)(d, "lbArticulo").Text)
            End Using
        Finally
            ' Both materials are removed in Finally, even when the dialog fails.
            ModuloComun.EjecutaSQL("DELETE FROM MateriasPrimas WHERE NMateriaPrima IN (9347,99347)")
        End Try
    End Sub
End Class
