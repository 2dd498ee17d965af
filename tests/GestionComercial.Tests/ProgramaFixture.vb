Imports System.Windows.Forms
Imports GestionComercial

' The program's start as frmSplash runs it, once per test run, for the tests that join the collection "Programa":
' licence check (the licence object always refuses, so the demo is chosen in dlgActivacionyDemo and
' dlgSeleccionarVersionGestion), then the connection and the database the program fills from ActuBD.sql
' (BaseDatosPruebas: local settings pointing at the tests' SQL Server stand-in, Module1.ConexionSQL, ActualizarBD),
' then the permissions of the chosen version (Module1.ActualizarPermisosVersion).
Public Class ProgramaFixture
    Implements IDisposable

    ''' <summary>The program's switches (licence demo, modules of the version, ...) and main window as they were before
    ''' this start, given back when the collection ends so later tests see the program as they found it.</summary>
    Private ReadOnly Antes As New Dictionary(Of Reflection.FieldInfo, Object)
    ''' <summary>The registry keys the windows opened in the collection write, given back at its end.</summary>
    Private ReadOnly Registro As New RegistroComoEstaba

    Public Sub New()
        For Each Modulo As Type In {GetType(ModuloComun), GetType(Module1)}
            For Each Campo As Reflection.FieldInfo In Modulo.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
                If Not Campo.IsLiteral AndAlso Not Campo.IsInitOnly AndAlso (Campo.FieldType Is GetType(Boolean) OrElse Campo.FieldType Is GetType(frmPrincipal)) Then Antes(Campo) = Campo.GetValue(Nothing)
            Next
        Next

        ' frmSplash_Load: the licence check; the demo is chosen in its dialogs as a user does.
        Dim Eleccion As New Timer With {.Interval = 200}
        AddHandler Eleccion.Tick, AddressOf ElegirDemo
        Eleccion.Start()
        Module1.ComprobarLicencia()
        Eleccion.Stop()
        Eleccion.Dispose()

        ' frmSplash_Shown: connection, database update, permissions of the version.
        BaseDatosPruebas.Preparar()
        Module1.ActualizarPermisosVersion()
    End Sub

    ''' <summary>Answers the licence dialogs as a user trying the demo does: "Probar la Versión Demostrativa", then
    ''' Versión Pymes with some modules and Aceptar. Each dialog is answered once; the click is posted so the dialog
    ''' it opens runs its own loop.</summary>
    Private Sub ElegirDemo(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If Not f.Visible OrElse Respondidos.Contains(f) Then Continue For
            If TypeOf f Is dlgSeleccionarVersionGestion Then
                For Each Nombre As String In {"rbVersionPymes", "ckModuloProduccion", "ckModuloAlmacen", "ckModuloRepresentantes", "ckModuloPDARepresentantes", "ckEnlaceWebVenta"}
                    Dim c As Control = f.Controls.Find(Nombre, True)(0)
                    If TypeOf c Is RadioButton Then CType(c, RadioButton).Checked = True Else CType(c, CheckBox).Checked = True
                Next
                Pulsar(f, "btnAceptar")
                Exit Sub
            ElseIf TypeOf f Is dlgActivacionyDemo Then
                Pulsar(f, "btnDemo")
                Exit Sub
            End If
        Next
    End Sub

    Private ReadOnly Respondidos As New List(Of Form)

    Private Sub Pulsar(ByVal f As Form, ByVal Boton As String)
        Respondidos.Add(f)
        Dim b As Button = CType(f.Controls.Find(Boton, True)(0), Button)
        f.BeginInvoke(New MethodInvoker(AddressOf b.PerformClick))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Campo In Antes
            Campo.Key.SetValue(Nothing, Campo.Value)
        Next
        Registro.Dispose()
    End Sub
End Class

<CollectionDefinition("Programa")>
Public Class ProgramaCollection
    Implements ICollectionFixture(Of ProgramaFixture)
End Class
