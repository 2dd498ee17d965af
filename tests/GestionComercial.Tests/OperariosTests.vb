Imports System.Windows.Forms
Imports GestionComercial

' Operators and permissions: frmOperarios (new, save, find, modify), frmPermisos (a group of permissions
' with its operators), as the menu opens them, and frmControlPresencia showing a day clocked in and out.
Public Class OperariosTests

    <Fact>
    Public Sub DosOperariosNuevosSeGuardanSeBuscanYSeModifican()
        ' Every test in this file starts with BaseDatosPruebas.Preparar before it runs any SQL.
        BaseDatosPruebas.Preparar()
        ' This removes rows left by an earlier run, matched both by the two names and by the NIF
        ' typed below. Afterwards the final count of MARIA LOPEZ rows can only be one if the save
        ' after Modificar updated the row instead of inserting a second one.
        ModuloComun.EjecutaSQL("DELETE FROM Operarios WHERE Nombre IN ('MARIA LOPEZ','JUAN GARCIA') OR NIF='12345678Z'")
        ' The next code follows the highest one (2 after the administrator).
        Dim n = CInt(ModuloComun.ExtraeCampo(Valor("SELECT MAX(NOperario) FROM Operarios"), 0)) + 1
        Using f = Abrir(New frmOperarios)
            ' Nuevo is expected to propose the next free code in txtCodigo. The code it proposes
            ' must match n, which was computed from the table just before.
            Llamar(f, "Nuevo")
            Assert.Equal(CStr(n), Miembro(Of TextBox)(f, "txtCodigo").Text)
            Escribir(f, "txtNombre", "MARIA LOPEZ")
            Escribir(f, "txtNIF", "12345678Z")
            Escribir(f, "txtPas", "clave")
            ' Guardar writes the first operator before the second Nuevo. The next proposed code is
            ' n + 1 only if that row is already in the table.
            Llamar(f, "Guardar")
            Llamar(f, "Nuevo")
            Assert.Equal(CStr(n + 1), Miembro(Of TextBox)(f, "txtCodigo").Text)
            Escribir(f, "txtNombre", "JUAN GARCIA")
            Llamar(f, "Guardar")
            ' These checks read the rows back from the database instead of from the form. The
            ' password column must hold "clave" exactly as typed.
            Assert.Equal("MARIA LOPEZ", Valor("SELECT Nombre FROM Operarios WHERE NOperario=" & n))
            Assert.Equal("clave", Valor("SELECT Password FROM Operarios WHERE NOperario=" & n))
            Assert.Equal("JUAN GARCIA", Valor("SELECT Nombre FROM Operarios WHERE NOperario=" & (n + 1)))

            ' CargarOperario takes the code as text. It refills the form from the stored row,
            ' which the NIF check below proves.
            Llamar(f, "CargarOperario", CStr(n))
            Assert.Equal("12345678Z", Miembro(Of TextBox)(f, "txtNIF").Text)
            ' Modificar comes before editing. Guardar then changes the loaded operator's row: the
            ' phone is stored under code n and the name still appears once.
            Llamar(f, "Modificar")
            Escribir(f, "txtTelefono", "600000000")
            Llamar(f, "Guardar")
            Assert.Equal("600000000", Valor("SELECT Telefono FROM Operarios WHERE NOperario=" & n))
            Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM Operarios WHERE Nombre='MARIA LOPEZ'")))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UnGrupoDePermisosGuardaLosPermisosMarcadosYSusOperarios()
        BaseDatosPruebas.Preparar()
        Using f = Abrir(New frmPermisos)
            ' Nuevo starts an empty group before the name and the permissions are filled in.
            Llamar(f, "Nuevo")
            Escribir(f, "txtNombre", "COMERCIALES")
            Dim Arbol = Miembro(Of TreeView)(f, "ArbolPermisos")
            ' Tree nodes are found by key. With P1 and P3 checked, the stored string lists each
            ' checked permission followed by '#', in the tree's order.
            Arbol.Nodes("P1").Checked = True
            Arbol.Nodes("P3").Checked = True
            ' The list item's text is only the shown name. Its Tag holds operator number 1, which
            ' is what the link row in UsuariosPermisos must carry.
            Dim Usuario = Miembro(Of ListView)(f, "ListaUsuarios").Items.Add("admin")
            Usuario.Tag = 1
            Llamar(f, "Guardar")
            f.Close()
        End Using
        ' The tree lists the permissions by name: ARTICULOS (3) before CLIENTES (1).
        Assert.Equal("3#1#", Valor("SELECT Permisos FROM GruposPermisos WHERE Nombre='COMERCIALES'"))
        ' The group code is generated on save and read back as text. It is expected to be three
        ' characters long, like the '951' used by the next test.
        Dim Grupo = CStr(Valor("SELECT NGrupoPermisos FROM GruposPermisos WHERE Nombre='COMERCIALES'"))
        Assert.Equal(3, Grupo.Length)
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM UsuariosPermisos WHERE NGrupo='" & Grupo & "' AND NOperario=1")))
        ' Both the group and its operator links are removed, keyed by the generated code read
        ' above. This cleanup runs only after every assertion has passed.
        ModuloComun.EjecutaSQL("DELETE FROM GruposPermisos WHERE NGrupoPermisos='" & Grupo & "'")
        ModuloComun.EjecutaSQL("DELETE FROM UsuariosPermisos WHERE NGrupo='" & Grupo & "'")
    End Sub

    ''' <summary>A group shown in frmPermisos, then Modificar and Cancelar (the form is cleared): Eliminar finds no group
    ''' chosen, and the group shown before stays.</summary>
    <Fact>
    Public Sub EliminarTrasCancelarNoBorraElGrupoQueSeMostraba()
        BaseDatosPruebas.Preparar()
        ' The old row is deleted before the insert so that a row left with code '951' cannot clash
        ' with it.
        ModuloComun.EjecutaSQL("DELETE FROM GruposPermisos WHERE NGrupoPermisos='951'")
        ModuloComun.EjecutaSQL("INSERT INTO GruposPermisos (NGrupoPermisos,Nombre,Permisos,Subpermisos) VALUES ('951','ALMACEN','1#','')")
        Try
            ' Mensajes answers Yes to any question Eliminar asks. The group surviving therefore
            ' rests on no group being chosen, not on a refused confirmation.
            Using f = Abrir(New frmPermisos), Mensajes As New Avisos(DialogResult.Yes)
                ' The group is picked by the code kept in the item's Tag. DoEvents lets the
                ' selection handling fill the form before txtNombre is checked.
                Miembro(Of ListView)(f, "ListaGrupos").Items.Cast(Of ListViewItem).First(Function(x) CStr(x.Tag) = "951").Selected = True
                Application.DoEvents()
                Assert.Equal("ALMACEN", Miembro(Of TextBox)(f, "txtNombre").Text)
                Llamar(f, "Modificar")
                Llamar(f, "Cancelar")
                Llamar(f, "Eliminar")
                f.Close()
            End Using
            Assert.Equal("ALMACEN", Valor("SELECT Nombre FROM GruposPermisos WHERE NGrupoPermisos='951'"))
        Finally
            ' The inserted group is removed in Finally, so it goes even when an assertion fails.
            ModuloComun.EjecutaSQL("DELETE FROM GruposPermisos WHERE NGrupoPermisos='951'")
        End Try
    End Sub

    <Fact>
    Public Sub LaEntradaYSalidaDelOperarioSeVenEnElControlDePresencia()
        BaseDatosPruebas.Preparar()
        ' Operator 1's days are cleared so that exactly one open day (FinJornada NULL) exists
        ' after the clock-in.
        ModuloComun.EjecutaSQL("DELETE FROM JornadasOperarios WHERE NOperario=1")
        ' The terminal clocks the operator in on a process (dlgValidacionOperario), out of every process and ends the day.
        clsOrdenProduccion.ValidarOperario(1, 1, "OP-PRESENCIA", 1, 1)
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM JornadasOperarios WHERE NOperario=1 AND FinJornada IS NULL")))
        ' The operator leaves every process before FinalizarJornada closes the day, which is the
        ' order the terminal uses.
        clsOrdenProduccion.SalidaOperarioTodosProcesos(1)
        clsOrdenProduccion.FinalizarJornada(1)
        Using f = Abrir(New frmControlPresencia)
            ' The window opens on today's days: the operator's, closed (end of day shown).
            Dim Fila = Miembro(Of DataGridView)(f, "dgOperarios").Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("cNOperario").Value) = "1")
            ' Both cells must hold text: the start from the clock-in and the end from
            ' FinalizarJornada.
            Assert.NotEqual("", CStr(Fila.Cells("cInicioJornada").Value))
            Assert.NotEqual("", CStr(Fila.Cells("cFinJornada").Value))
            f.Close()
        End Using
        ' Only the validation rows of this order number are removed here. Operator 1's day rows
        ' are cleared at the start of each test that uses them.
        ModuloComun.EjecutaSQL("DELETE FROM ValidacionOperariosProduccion WHERE NOrden='OP-PRESENCIA'")
    End Sub
    <Fact>
    Public Sub UnaJornadaTerminadaSeResumeConSusTareas()
        BaseDatosPruebas.Preparar()
        ' These globals are shared with other tests. The application object is created only if no
        ' earlier test created it.
        Module1.NOperarioActual = "1"
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        ' Both tables are cleared for operator 1 so the summary and detail grids below each hold a
        ' single row.
        ModuloComun.EjecutaSQL("DELETE FROM JornadasOperarios WHERE NOperario=1")
        ModuloComun.EjecutaSQL("DELETE FROM ValidacionOperariosProduccion WHERE NOperario=1")
        Dim Tarea As New clsTareaProduccion
        Tarea.SerieTarea = "A"
        Tarea.FechaTarea = Now.Date
        ' The task number is assigned from the series and the date before Guardar. Mensaje carries
        ' any error text into the assertion.
        Tarea.NTarea = clsTareaProduccion.AsignarCodigo("A", Now.Date)
        Tarea.Descripcion = "LIMPIEZA PRESENCIA"
        Dim Mensaje As String = ""
        Assert.True(Tarea.Guardar(Mensaje), Mensaje)
        ' In the terminal the operator enters a task, leaves it and ends the day.
        clsTareaProduccion.ValidarOperario(1, 1, Tarea.NTarea)
        ' The task number comes first here but last in ValidarOperario.
        clsTareaProduccion.SalidaOperarioTarea(Tarea.NTarea, 1)
        clsOrdenProduccion.FinalizarJornada(1)
        Using f = Abrir(New frmControlPresencia)
            Dim Resumen = Miembro(Of DataGridView)(f, "dgResumenJornada").Rows.Cast(Of DataGridViewRow)().Single()
            Assert.Equal("LIMPIEZA PRESENCIA", CStr(Resumen.Cells("cDescripcionResumen").Value))
            Dim Detalle = Miembro(Of DataGridView)(f, "dgDetalleJornadaTareas").Rows.Cast(Of DataGridViewRow)().Single()
            ' IsDate checks that the detail row has both an entry time and an exit time, not empty
            ' cells.
            Assert.True(IsDate(Detalle.Cells("cFechaEntradaTarea").Value))
            Assert.True(IsDate(Detalle.Cells("cFechaSalidaTarea").Value))
            f.Close()
        End Using
        ' The task is deleted through its class, and operator 1's validation rows through SQL.
        clsTareaProduccion.Eliminar(Tarea.NTarea)
        ModuloComun.EjecutaSQL("DELETE FROM ValidacionOperariosProduccion WHERE NOperario=1")
    End Sub

    ''' <summary>A day of three tasks with a pause before the second and the third: the summary shows each pause (TIEMPO
    ''' MUERTO) between the tasks it parts, in time order.</summary>
    <Fact>
    Public Sub LasPausasDeLaJornadaSeResumenEntreSusTareas()
        BaseDatosPruebas.Preparar()
        ' A fixed day keeps these rows apart from any day recorded for today.
        Dim Dia As New Date(2026, 3, 2)
        Try
            ' Each task lasts one hour: 8 to 9, 10 to 11 and 12 to 13. This leaves the gaps 9 to
            ' 10 and 11 to 12, which become the two TIEMPO MUERTO rows.
            For Each h In {8, 10, 12}
                ' The task code and its description are the same string, e.g. "PAUSAS 10", so the
                ' summary's descriptions can be compared directly.
                ModuloComun.EjecutaSQL("INSERT INTO Tareas (NTarea,Descripcion) VALUES (@T,@T)", False, {New SqlClient.SqlParameter("@T", "PAUSAS " & h)})
                ModuloComun.EjecutaSQL("INSERT INTO ValidacionOperariosProduccion (NOperario,NTarea,FechaEntrada,FechaSalida) VALUES (9801,@T,@E,@S)", False,
                                       {New SqlClient.SqlParameter("@T", "PAUSAS " & h), New SqlClient.SqlParameter("@E", Dia.AddHours(h)), New SqlClient.SqlParameter("@S", Dia.AddHours(h + 1))})
            Next
            Using f = Abrir(New frmControlPresencia)
                ' The arguments are the operator, the day as text, and a window from 7 to 14. The
                ' idle time from 7 to 8 and from 13 to 14 yields no row, since the expected list
                ' starts and ends with a task.
                Llamar(f, "CargarResumenJornada", 9801, "02/03/2026", Dia.AddHours(7), Dia.AddHours(14))
                Assert.Equal({"PAUSAS 8", "TIEMPO MUERTO", "PAUSAS 10", "TIEMPO MUERTO", "PAUSAS 12"},
                             Miembro(Of DataGridView)(f, "dgResumenJornada").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("cDescripcionResumen").Value)))
                f.Close()
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM ValidacionOperariosProduccion WHERE NOperario=9801")
            ' The LIKE pattern matches all three task codes inserted above.
            ModuloComun.EjecutaSQL("DELETE FROM Tareas WHERE NTarea LIKE 'PAUSAS %'")
        End Try
    End Sub
End Class
