Imports System.Reflection
Imports System.Windows.Forms
Imports GestionComercial

''' <summary>
''' Drives a window of the program as its own code does: the form is shown (its Load handler fills the combos), its
''' controls are reached by name (the designer's Friend WithEvents members) and its private handlers are called by name.
''' The inputs the tests give are chosen so that no MsgBox or modal dialog opens.
''' </summary>
Public Module FormulariosPrueba
    Private Const Todo As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.FlattenHierarchy

    ''' <summary>Runs Prueba in a new main window with the operator logged in, where the windows open one another (AbrirForm) as
    ''' in the program. An error in a window's handler is kept and fails the test instead of showing the error window. The
    ''' window is disposed, not closed (closing asks whether to leave the program); its windows go with it.</summary>
    Public Sub EnVentanaPrincipal(ByVal Prueba As Action(Of frmPrincipal))
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        Assert.True(ModuloComun.Validar("admin", "admin"))
        Dim Guardada As frmPrincipal = ModuloComun.Principal
        Dim Ventana As New frmPrincipal
        ModuloComun.Principal = Ventana
        Dim Errores As New List(Of String)
        Dim AlFallar As Threading.ThreadExceptionEventHandler = Sub(o, e) Errores.Add(e.Exception.Message)
        AddHandler Application.ThreadException, AlFallar
        Try
            Ventana.Show()
            Application.DoEvents()
            Try
                Prueba(Ventana)
                Application.DoEvents()
            Finally
                ' An error in a window's handler is told first: a later failure follows from it.
                Assert.Empty(Errores)
            End Try
        Finally
            RemoveHandler Application.ThreadException, AlFallar
            Ventana.Dispose()
            ModuloComun.Principal = Guardada
        End Try
    End Sub

    ''' <summary>A member of the form (a control, a field) by its name.</summary>
    Public Function Miembro(Of T)(ByVal Formulario As Object, ByVal Nombre As String) As T
        Dim Tipo = Formulario.GetType()
        Dim Propiedad = Tipo.GetProperty(Nombre, Todo)
        If Propiedad IsNot Nothing Then Return CType(Propiedad.GetValue(Formulario, Nothing), T)
        Dim Campo = Tipo.GetField(Nombre, Todo)
        If Campo Is Nothing Then Campo = Tipo.GetField("_" & Nombre, Todo)
        Assert.True(Campo IsNot Nothing, Tipo.Name & " no tiene " & Nombre)
        Return CType(Campo.GetValue(Formulario), T)
    End Function

    Public Sub Escribir(ByVal Formulario As Object, ByVal Nombre As String, ByVal Texto As String)
        Miembro(Of Control)(Formulario, Nombre).Text = Texto
    End Sub

    Public Sub Asignar(ByVal Formulario As Object, ByVal Nombre As String, ByVal Valor As Object)
        Dim Campo = Formulario.GetType().GetField(Nombre, Todo)
        Assert.True(Campo IsNot Nothing, Formulario.GetType().Name & " no tiene " & Nombre)
        Campo.SetValue(Formulario, Valor)
    End Sub

    ''' <summary>Calls a method of the form (private ones too) by its name.</summary>
    Public Function Llamar(ByVal Formulario As Object, ByVal Metodo As String, ParamArray Argumentos() As Object) As Object
        Dim m = Formulario.GetType().GetMethods(Todo).FirstOrDefault(Function(x) x.Name = Metodo AndAlso x.GetParameters().Length = Argumentos.Length)
        Assert.True(m IsNot Nothing, Formulario.GetType().Name & " no tiene " & Metodo)
        Try
            Return m.Invoke(Formulario, Argumentos)
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Throw
        End Try
    End Function

    ''' <summary>Shows the form without a modal loop, as the menu opens a window, and lets it paint.</summary>
    Public Function Abrir(Of T As Form)(ByVal Formulario As T) As T
        ' The application settings frmSplash loads at the start, which the windows read.
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        Formulario.Show()
        Application.DoEvents()
        Return Formulario
    End Function

    ''' <summary>Selects the combo entry whose text starts with Texto.</summary>
    Public Sub Elegir(ByVal Formulario As Object, ByVal Nombre As String, ByVal Texto As String)
        Dim Combo = Miembro(Of ComboBox)(Formulario, Nombre)
        For i As Integer = 0 To Combo.Items.Count - 1
            If Combo.GetItemText(Combo.Items(i)).StartsWith(Texto, StringComparison.OrdinalIgnoreCase) Then
                Combo.SelectedIndex = i
                Application.DoEvents()
                Return
            End If
        Next
        Assert.True(False, Nombre & " no tiene " & Texto)
    End Sub

    ''' <summary>Deletes the rows of Tabla whose code is not a number (the window numbers a new record from the highest code).</summary>
    Public Sub QuitarCodigosNoNumericos(ByVal Tabla As String, ByVal Campo As String)
        Dim Filas As New DataTable
        ModuloComun.ConsultaSQL("SELECT " & Campo & " FROM " & Tabla, Filas, -1)
        For Each Fila As DataRow In Filas.Rows
            Dim Codigo = CStr(ModuloComun.ExtraeCampo(Fila(0), ""))
            If Not IsNumeric(Codigo) Then ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE " & Campo & "='" & Codigo.Replace("'", "''") & "'")
        Next
    End Sub

    ''' <summary>Deletes the orders that Condicion picks, whole, as the program deletes one (clsPedidoSalida.Eliminar: lines,
    ''' due dates, VAT, taxes and history), so a later order that takes the same number finds none of them.</summary>
    Public Sub EliminarPedidos(ByVal Condicion As String)
        Dim Pedidos As New DataTable
        ModuloComun.ConsultaSQL("SELECT NPedido FROM Pedidos WHERE " & Condicion, Pedidos, -1)
        For Each Fila As DataRow In Pedidos.Rows
            clsPedidoSalida.Eliminar(CStr(Fila(0)))
        Next
    End Sub

    ''' <summary>One value of the company database (Nothing when no row).</summary>
    Public Function Valor(ByVal SQL As String) As Object
        Dim Tabla As New DataTable
        ModuloComun.ConsultaSQL(SQL, Tabla, -1)
        If Tabla.Rows.Count = 0 Then Return Nothing
        Return Tabla.Rows(0)(0)
    End Function

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal Nombre As IntPtr) As IntPtr
    Private Declare Function XFlush Lib "libX11.so.6" (ByVal Pantalla As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal Pantalla As IntPtr) As Integer
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (ByVal Pantalla As IntPtr, ByVal Monitor As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal Retardo As ULong) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (ByVal Pantalla As IntPtr, ByVal Boton As UInteger, ByVal Pulsado As Boolean, ByVal Retardo As ULong) As Integer

    ''' <summary>
    ''' Drags with the left mouse button as a user does, from one point of a control to another (client coordinates):
    ''' the X server gets the pointer's moves and the button (XTest) from another thread, a step every 300 ms, while this
    ''' thread keeps the windows' messages going until the button is released.
    ''' </summary>
    Public Sub Arrastrar(ByVal Control As Control, ByVal Desde As Drawing.Point, ByVal Hasta As Drawing.Point)
        Dim Origen = Control.PointToScreen(Desde), Destino = Control.PointToScreen(Hasta)
        Dim Pantalla = XOpenDisplay(IntPtr.Zero)
        Assert.True(Pantalla <> IntPtr.Zero, "sin pantalla X")
        Dim Raton As New Threading.Thread(
            Sub()
                Dim Paso = Sub(Accion As Action)
                               Accion()
                               XFlush(Pantalla)
                               Threading.Thread.Sleep(300)
                           End Sub
                Paso(Sub() XTestFakeMotionEvent(Pantalla, -1, Origen.X, Origen.Y, 0))
                Paso(Sub() XTestFakeButtonEvent(Pantalla, 1, True, 0))
                For i = 1 To 4
                    Dim k = i
                    Paso(Sub() XTestFakeMotionEvent(Pantalla, -1, Origen.X + (Destino.X - Origen.X) * k \ 4, Origen.Y + (Destino.Y - Origen.Y) * k \ 4, 0))
                Next
                Paso(Sub() XTestFakeButtonEvent(Pantalla, 1, False, 0))
            End Sub)
        Raton.Start()
        Do While Raton.IsAlive
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        XCloseDisplay(Pantalla)
        Application.DoEvents()
    End Sub

    ''' <summary>Runs Buscar (a search button's click) and answers the dlgBuscador it opens modally from a timer, as a user
    ''' does: Nombre is typed and the first row listed accepted; a list without it is closed.</summary>
    Public Sub ElegirEnElBuscador(ByVal Nombre As String, ByVal Buscar As Action)
        Using Reloj As New Timer With {.Interval = 100}
            AddHandler Reloj.Tick, Sub()
                                       For Each b In Application.OpenForms.OfType(Of dlgBuscador)().Where(Function(x) x.Visible).ToArray()
                                           Escribir(b, "txtNombre", Nombre)
                                           Llamar(b, "RedibujaTabla")
                                           Dim Lista = Miembro(Of DataGridView)(b, "Tabla")
                                           If Lista.Rows.Count = 0 Then b.Close() : Continue For
                                           Lista.Rows(0).Selected = True
                                           Miembro(Of Button)(b, "btnAceptar").PerformClick()
                                       Next
                                   End Sub
            Reloj.Start()
            Buscar()
        End Using
    End Sub
End Module
