Imports System.Reflection
Imports System.Windows.Forms
Imports GestionComercial

' Every form class of the program opens from the main window's own AbrirVentana (the path a menu item takes:
' the type found by name, made with no argument or with the item's one string, shown modally or as a tab) without an
' error. Each dialog is closed from a timer once it is shown, each tab after it opens; a MsgBox a form shows on opening
' (a notice, "no data") is its behaviour: it is answered the same way and the form counts as opened. The test never
' waits on a window: one left up longer than EsperaMaxima is the form's failure, named, and is closed (Vigilar).
' A form no menu row names opens as its callers open it: a dlg as a dialog, a frm as a tab (Principal.AbrirForm),
' a form of the PDA menu (MenuPDA) as a dialog, as frmPrincipalPDA opens it.
' Forms left out, each for its reason:
'   frmPrincipal: the main window itself, the one that opens the others (ArranqueTests opens it).
'   The forms in NoEnMono: what Mono's own libraries lack keeps them from opening here.
'   The forms in PorQuienLosLlama: opened by their caller, which sets the data they show before showing them
'   (public fields, not constructor arguments); made without it their Load fails on the missing data.
' Forms with no constructor the menu can call (neither none nor one String): none in this build; such a form would be
' "opened by its caller" and is named in the log (AperturaFormularios-<pid>.log in the temp folder) with the rest.
<Collection("Programa")>
Public Class AperturaFormulariosTests
    Private ReadOnly Programa As ProgramaFixture

    Public Sub New(ByVal Programa As ProgramaFixture)
        Me.Programa = Programa
    End Sub

    ''' <summary>Forms whose closing ends the whole program (VB End in FormClosing: the PDA, trade-fair and production
    ''' terminal modes, the licence dialog outside licence change). They are closed without that handler.</summary>
    Private Shared ReadOnly TerminanElPrograma As String() = {"frmPedidosFeria", "frmPrincipalPDA", "frmTerminalProduccion", "dlgActivacionyDemo"}

    ''' <summary>The one String the menu gives a form that has no other constructor, where no menu row names it:
    ''' dlgActivacionyDemo("0") is the licence dialog outside licence change, as Module1 opens it;
    ''' dlgColumnasFTArticulos("0") the columns of a product type.</summary>
    Private Const ParametroPorDefecto As String = "0"

    ''' <summary>Forms opened by their caller, and what that caller gives them before ShowDialog/AbrirForm.</summary>
    Private Shared ReadOnly PorQuienLosLlama As New Dictionary(Of String, String) From {
        {"dlgAñadirArticuloBultoPreparacionTermAlm", "dlgDetalleArticulosBultosPreparacionTermAlm: PreparacionPedido, dtDetalleBultos, NCliente"},
        {"dlgAñadirArticuloUbicacionInventario", "frmInventario: NAlmacen, NPasillo, Hilera"},
        {"dlgAñadirMPConsumo", "dlgMateriasPrimasOrdenTProd: NOrden, IDLinea"},
        {"dlgBultosAlbaranEnvioTermAlm", "frmDetalleEnvioTermAlm: Envio, NAlbaran"},
        {"dlgCambioNAlbaran", "frmAlbaranes: NAlbaran, Fecha"},
        {"dlgCambioNFactura", "frmFacturas: NFactura, Fecha"},
        {"dlgCobrarVencimiento", "dlgVencimientos2: FechaVto, Tipo, the due date's amounts"},
        {"dlgCobrarVencimientoFacturaRecibida", "dlgVencimientosFacturasProveedor: FechaVto, Tipo, the due date's amounts"},
        {"dlgDetalleArticulosBultosPreparacionTermAlm", "dlgDetalleBultosPreparacionTermAlm: PreparacionPedido, dtDetalleBultos"},
        {"dlgDetalleBultosPreparacionTermAlm", "frmIndicarArticulosPreparacionPedidosSalidaTermAlm: PreparacionPedidos"},
        {"dlgEntregaRecepcionConsumoMP", "dlgMateriasPrimasOrdenTProd: Accion, NOrden, IDLinea"},
        {"dlgInventarioUbicacion", "frmInventarioPDA: NAlmacen, NPasillo, Hilera, Inventario"},
        {"dlgPedidos", "dlgInicio (WEB mode): connects the web shop's MySQL (MSConexion) first"},
        {"dlgPedidosOrdenesGenerados", "dlgGenerarPedidosOrdenesArticulos: dtPedidos, dtOrdenes"},
        {"dlgRevisionUnidades", "frmDatosOrdenProduccion: NOrden, IDLinea"},
        {"dlgValidacionOperariosProcesos", "frmTerminalProduccion: NOrden, IDLinea, NProceso"},
        {"frmDetalleAlbaran", "frmAlbaranes and others: NAlbaranCargar ("""" for a new delivery note)"},
        {"frmDetalleFacturaEntrada", "frmAlbaranesEntrada, frmFacturas: NProveedor, NFactura ("""" for a new invoice), ..."},
        {"frmDetalleProcesoOrden", "frmTerminalProduccion: NOrden, IDLinea, NProceso"},
        {"frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm", "frmSelecPreparacionArticulosCompuestosSalidaTermAlm: NPreparacion"},
        {"frmIndicarArticulosPreparacionPedidosSalidaTermAlm", "frmSelecPreparacionPedidosSalidaTermAlm: NPreparacion"},
        {"frmPreparacion", "frmBuscadorPreparaciones: NPreparacion"}}

    ''' <summary>Forms that Mono itself can't show, and why: none now. The chart windows draw with the
    ''' chart stand-in (stubs/DataVisualization), which Mono loads before its own chart assembly.</summary>
    Private Shared ReadOnly NoEnMono As New Dictionary(Of String, String)

    Private Const NoAbre As String = "No se ha podido acceder a la ventana solicitada"

    Private Principal As frmPrincipal
    Private Previas As HashSet(Of Form)
    Private Actual As String
    Private ReadOnly Fallos As New List(Of String)
    Private ReadOnly Avisos As New List(Of String)
    ''' <summary>The windows the form under test opened; each is disposed after it closes (a closed dialog is not, and
    ''' Mono's finalizer of an undisposed owned form fails once its owner is gone).</summary>
    Private ReadOnly Vistas As New List(Of Form)
    Private ReadOnly Registro As String = IO.Path.Combine(IO.Path.GetTempPath(), "AperturaFormularios-" & Diagnostics.Process.GetCurrentProcess().Id & ".log")
    Private Intentos As Integer
    ''' <summary>True while Cerrar's tick runs: Mono doesn't tick a timer again inside its own tick, so a MsgBox opened
    ''' inside it (by a close's Validating) is answered by the watchdog.</summary>
    Private EnCerrar As Boolean
    ''' <summary>The watchdog's modal window and since when it is up; one up longer than EsperaMaxima fails.</summary>
    Private Esperando As Form
    Private EsperandoDesde As Date
    Private Shared ReadOnly EsperaMaxima As TimeSpan = TimeSpan.FromSeconds(30)

    <Fact>
    Public Sub CadaFormularioAbreDesdeAbrirVentana()
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        Dim Menu As New DataTable
        ModuloComun.ConsultaSQL("SELECT Formulario, Dialogo, ParametroFormulario FROM Menu WHERE Formulario IS NOT NULL ORDER BY ID", Menu, -1)
        Dim MenuPDA As New DataTable
        ModuloComun.ConsultaSQL("SELECT Formulario FROM MenuPDA WHERE Formulario IS NOT NULL", MenuPDA, -1)

        Dim Ensamblado As Assembly = GetType(frmPrincipal).Assembly
        Dim Formularios = Ensamblado.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso t IsNot GetType(frmPrincipal)).OrderBy(Function(t) t.FullName).ToList()
        Assert.NotEmpty(Formularios)

        ' The seeded operator logs in (his permissions build the menu), then the main window opens as the splash opens it.
        Assert.True(ModuloComun.Validar("admin", "admin"))
        Dim AbrirVentana As MethodInfo = GetType(frmPrincipal).GetMethod("AbrirVentana", BindingFlags.Instance Or BindingFlags.NonPublic)
        Assert.NotNull(AbrirVentana)

        Dim Reloj As New Timer With {.Interval = 150}
        AddHandler Reloj.Tick, AddressOf Cerrar
        Dim Vigia As New Timer With {.Interval = 500}
        AddHandler Vigia.Tick, AddressOf Vigilar
        AddHandler Application.ThreadException, AddressOf ErrorEnBucle
        Dim Abiertos As Integer = 0
        IO.File.WriteAllText(Registro, "")
        Dim Guardada As frmPrincipal = ModuloComun.Principal
        ' The program's module state (version switches, operator, connection, ...) as it is now: the windows opened here
        ' change it (frmSplash runs the start again), so it is given back at the end for the tests that follow.
        Dim Estado As New Dictionary(Of FieldInfo, Object)
        For Each Modulo As Type In {GetType(ModuloComun), GetType(Module1)}
            For Each Campo As FieldInfo In Modulo.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
                If Not Campo.IsLiteral AndAlso Not Campo.IsInitOnly Then Estado(Campo) = Campo.GetValue(Nothing)
            Next
        Next
        ' A company in use has a representative: the commission windows (frmLiquidaciones,
        ' frmObjetivosVentasRepresentantes) select the first one when they open.
        Dim Representante As String = If(CInt(FormulariosPrueba.Valor("SELECT COUNT(*) FROM Representantes")) = 0, "01", Nothing)
        If Representante IsNot Nothing Then Ejecutar("INSERT INTO Representantes (NRepresentante, Nombre) VALUES (@p0, @p1)", Representante, "REPRESENTANTE DE PRUEBA")
        Try
            Reloj.Start()
            Vigia.Start()
            Actual = "frmPrincipal"
            Previas = New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
            Principal = New frmPrincipal
            ModuloComun.Principal = Principal
            Principal.Show()
            Application.DoEvents()
            Assert.True(Fallos.Count = 0, String.Join(vbLf, Fallos))
            For Each Tipo As Type In Formularios
                Dim Nombre As String = Tipo.FullName.Substring(Ensamblado.GetName().Name.Length + 1)
                Dim Fila As DataRow = Menu.Rows.Cast(Of DataRow).FirstOrDefault(Function(f) String.Equals(CStr(f("Formulario")), Nombre, StringComparison.OrdinalIgnoreCase))
                If PorQuienLosLlama.ContainsKey(Nombre) OrElse NoEnMono.ContainsKey(Nombre) Then Continue For
                Dim Dialogo As Boolean = Not Nombre.StartsWith("frm", StringComparison.OrdinalIgnoreCase) OrElse MenuPDA.Rows.Cast(Of DataRow).Any(Function(f) String.Equals(CStr(f("Formulario")), Nombre, StringComparison.OrdinalIgnoreCase))
                Dim Parametro As String = ""
                If Fila IsNot Nothing Then
                    Dialogo = Not IsDBNull(Fila("Dialogo")) AndAlso CBool(Fila("Dialogo"))
                    Parametro = If(IsDBNull(Fila("ParametroFormulario")), "", CStr(Fila("ParametroFormulario")))
                End If
                Dim SinArgumento As Boolean = Tipo.GetConstructor(Type.EmptyTypes) IsNot Nothing
                Dim ConTexto As Boolean = Tipo.GetConstructor({GetType(String)}) IsNot Nothing
                If Parametro = "" AndAlso Not SinArgumento Then Parametro = ParametroPorDefecto
                If Not SinArgumento AndAlso Not ConTexto Then
                    Avisos.Add(Nombre & ": abierto por quien lo llama (su constructor pide datos)")
                    Continue For
                End If

                Actual = Nombre
                Previas = New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
                Dim Antes As Integer = Fallos.Count
                Try
                    AbrirVentana.Invoke(Principal, {Nombre, Dialogo, Parametro})
                    For i As Integer = 1 To 5
                        Application.DoEvents()
                    Next
                Catch ex As TargetInvocationException
                    Anotar("excepción fuera de AbrirVentana: " & Describir(ex.InnerException))
                End Try
                If Fallos.Skip(Antes).Any(Function(x) x.Contains(NoAbre)) Then
                    ' AbrirVentana's message gives only the error's text: where it comes from, making the form again.
                    Try
                        Using Otra As Form = CType(If(Parametro = "", Activator.CreateInstance(Tipo), Activator.CreateInstance(Tipo, Parametro)), Form)
                        End Using
                    Catch ex As Exception
                        Fallos(Fallos.Count - 1) &= " <- " & Describir(ex)
                    End Try
                End If
                ' The tab (and any window the form opened beside it) is closed once it has opened.
                For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToArray()
                    If Previas.Contains(f) OrElse f Is Principal Then Continue For
                    If Not Vistas.Contains(f) Then Vistas.Add(f)
                    Try
                        CerrarVentana(f)
                        Application.DoEvents()
                        If Not f.IsDisposed AndAlso f.Visible Then f.Dispose()
                    Catch ex As Exception
                        Anotar("al cerrar " & f.GetType().Name & ": " & Describir(ex))
                    End Try
                Next
                Application.DoEvents()
                For Each f As Form In Vistas
                    Try
                        If Not f.IsDisposed Then f.Dispose()
                    Catch ex As Exception
                        Anotar("al liberar " & f.GetType().Name & ": " & Describir(ex))
                    End Try
                Next
                Vistas.Clear()
                If Fallos.Count = Antes Then Abiertos += 1
                IO.File.AppendAllText(Registro, Nombre & If(Fallos.Count = Antes, " abre", " FALLA") & If(Dialogo, " (diálogo)", " (pestaña)") & vbLf & String.Join(vbLf, Fallos.Skip(Antes)) & If(Fallos.Count = Antes, "", vbLf))
            Next
        Finally
            Reloj.Stop()
            Reloj.Dispose()
            Vigia.Stop()
            Vigia.Dispose()
            RemoveHandler Application.ThreadException, AddressOf ErrorEnBucle
            Actual = Nothing
            If Principal IsNot Nothing Then Principal.Dispose()
            If Representante IsNot Nothing Then Ejecutar("DELETE FROM Representantes WHERE NRepresentante=@p0", Representante)
            For Each Campo In Estado
                Campo.Key.SetValue(Nothing, Campo.Value)
            Next
            ModuloComun.Principal = Guardada
            IO.File.AppendAllText(Registro, String.Join(vbLf, Avisos))
        End Try

        Assert.True(Fallos.Count = 0, Abiertos & " de " & (Formularios.Count - PorQuienLosLlama.Count - NoEnMono.Count) & " formularios abren (y " & PorQuienLosLlama.Count & " los abre quien los llama); fallan " & Fallos.Count & ":" & vbLf & String.Join(vbLf, Fallos))
    End Sub

    Private Shared Sub Ejecutar(ByVal SQL As String, ParamArray Valores() As Object)
        Using Con As New SqlClient.SqlConnection(conexionPrincipal.ConnectionString), Cmd As New SqlClient.SqlCommand(SQL, Con)
            For i As Integer = 0 To Valores.Length - 1
                Cmd.Parameters.AddWithValue("@p" & i, Valores(i))
            Next
            Con.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub Anotar(ByVal Texto As String)
        Fallos.Add(Actual & ": " & Texto)
    End Sub

    ''' <summary>The type, message and innermost place of an exception.</summary>
    Private Shared Function Describir(ByVal ex As Exception) As String
        While TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing
            ex = ex.InnerException
        End While
        Dim Lugar As String = If(ex.StackTrace, "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim()).FirstOrDefault(Function(l) l.Contains("GestionComercial."))
        Return ex.GetType().Name & ": " & ex.Message & If(Lugar Is Nothing, "", " [" & Lugar & "]")
    End Function

    ''' <summary>An error raised in the window's message loop (Shown, a timer, painting) while the form opens.</summary>
    Private Sub ErrorEnBucle(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        If Actual IsNot Nothing Then Anotar("error en su bucle de mensajes: " & Describir(e.Exception))
    End Sub

    ''' <summary>Closes, one a tick, the newest window the form under test opened modally: a MsgBox (AbrirVentana's own
    ''' "no se ha podido acceder" is the form's failure; any other is the form's behaviour, answered Cancel/No/OK) or
    ''' the dialog itself once it is shown.</summary>
    Private Sub Cerrar(ByVal sender As Object, ByVal e As EventArgs)
        If Actual Is Nothing Then Exit Sub
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToArray()
            If Previas.Contains(f) OrElse f Is Principal Then Continue For
            If Not Vistas.Contains(f) Then Vistas.Add(f)
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Responder(f)
            Else
                Intentos += 1
                If Intentos > 20 Then
                    Anotar("no se cierra: " & f.GetType().Name)
                    Intentos = 0
                    f.Dispose()
                Else
                    EnCerrar = True
                    Try
                        CerrarVentana(f)
                    Finally
                        EnCerrar = False
                    End Try
                    If f.IsDisposed OrElse Not f.Visible Then Intentos = 0
                End If
            End If
            Exit Sub
        Next
    End Sub

    ''' <summary>Answers a MsgBox with Cancel/No/OK and notes its text (AbrirVentana's "no se ha podido acceder" as a failure).</summary>
    Private Sub Responder(ByVal f As Form)
        Dim Texto As String = VigilanteVentanasAttribute.TextoDe(f)
        If Texto.StartsWith(NoAbre) Then
            Anotar(Texto.Replace(vbCrLf, " "))
        Else
            Avisos.Add(Actual & ": MsgBox """ & Texto.Replace(vbCrLf, " ") & """")
        End If
        VigilanteVentanasAttribute.Rechazar(f)
    End Sub

    ''' <summary>The watchdog, a second timer that calls nothing that can wait: it answers a MsgBox opened inside
    ''' Cerrar's tick; a modal window up longer than EsperaMaxima is a failure naming it, and is disposed, so the test
    ''' ends by itself.</summary>
    Private Sub Vigilar(ByVal sender As Object, ByVal e As EventArgs)
        If Actual Is Nothing Then Exit Sub
        Dim f As Form = Application.OpenForms.Cast(Of Form).Reverse().FirstOrDefault(Function(x) Not Previas.Contains(x) AndAlso x IsNot Principal AndAlso x.Visible AndAlso x.Modal)
        If f IsNot Esperando Then
            Esperando = f
            EsperandoDesde = Now
        End If
        If f Is Nothing Then Exit Sub
        If EnCerrar AndAlso f.GetType().Name = "MessageBoxForm" Then
            Responder(f)
        ElseIf Now - EsperandoDesde > EsperaMaxima Then
            Anotar("se queda esperando en " & f.GetType().Name & " """ & VigilanteVentanasAttribute.TextoDe(f).Replace(vbCrLf, " ") & """" & If(f.Owner Is Nothing, "", " sobre " & f.Owner.GetType().Name))
            Esperando = Nothing
            ' Only the newest window: one under it may be inside a call (its Close) that would undo its disposal. Cerrar's
            ' next tick disposes a dialog still up, outside any call, instead of closing it again.
            f.Dispose()
            Intentos = 20
        End If
    End Sub

    ''' <summary>Closes a window as its close box does; the windows whose closing ends the program lose that handler.</summary>
    Private Shared Sub CerrarVentana(ByVal f As Form)
        If TerminanElPrograma.Contains(f.GetType().Name) Then
            Dim Evento As EventInfo = GetType(Form).GetEvent("FormClosing")
            For Each m As MethodInfo In f.GetType().GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                Dim p = m.GetParameters()
                If p.Length = 2 AndAlso p(1).ParameterType Is GetType(FormClosingEventArgs) Then
                    Evento.RemoveEventHandler(f, [Delegate].CreateDelegate(GetType(FormClosingEventHandler), f, m))
                End If
            Next
        End If
        ' As a close box with no validation: a field whose Validating keeps a message up must not keep the window open.
        f.AutoValidate = AutoValidate.Disable
        f.Close()
    End Sub
End Class
