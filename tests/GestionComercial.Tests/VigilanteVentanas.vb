Imports System.Threading
Imports System.Windows.Forms
Imports Xunit.Sdk

<Assembly: VigilanteVentanas>

''' <summary>
''' No test waits on a window: while each test runs, a thread looks every second for a modal window (a MsgBox the
''' test does not answer, a dialog nothing closes) that has stayed up for a minute. It closes it on the window's own
''' thread (BeginInvoke, which the modal loop runs), and the test fails at its end, naming the window it waited on.
''' </summary>
<AttributeUsage(AttributeTargets.Assembly)>
Public NotInheritable Class VigilanteVentanasAttribute
    Inherits BeforeAfterTestAttribute

    Private Const Segundos As Integer = 60
    Private Shared ReadOnly Esperadas As New List(Of String)
    Private Shared Prueba As String
    Private Shared Vigilante As Thread

    Public Overrides Sub Before(ByVal Metodo As Reflection.MethodInfo)
        SyncLock Esperadas
            Esperadas.Clear()
            Prueba = Metodo.DeclaringType.Name & "." & Metodo.Name
        End SyncLock
        If Vigilante Is Nothing Then
            Vigilante = New Thread(AddressOf Vigilar) With {.IsBackground = True}
            Vigilante.Start()
        End If
    End Sub

    Public Overrides Sub After(ByVal Metodo As Reflection.MethodInfo)
        SyncLock Esperadas
            Prueba = Nothing
            If Esperadas.Count > 0 Then Throw New TimeoutException("La prueba se quedó esperando " & Segundos & " s en: " & String.Join("; ", Esperadas))
        End SyncLock
    End Sub

    Private Shared Sub Vigilar()
        Dim Vistas As New Dictionary(Of Form, Date)
        Do
            Thread.Sleep(1000)
            Dim Abiertas As Form() = {}
            Try
                Abiertas = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso (f.Modal OrElse f.GetType().Name = "MessageBoxForm")).ToArray()
            Catch ex As InvalidOperationException
                ' The list changed while it was read: read again on the next round.
                Continue Do
            End Try
            For Each f In Vistas.Keys.Except(Abiertas).ToArray()
                Vistas.Remove(f)
            Next
            For Each f In Abiertas
                If Not Vistas.ContainsKey(f) Then Vistas(f) = Now
                If Prueba Is Nothing OrElse Now.Subtract(Vistas(f)).TotalSeconds < Segundos Then Continue For
                Vistas(f) = Date.MaxValue
                Dim Ventana As Form = f
                Try
                    Ventana.BeginInvoke(New MethodInvoker(Sub() Cerrar(Ventana)))
                Catch ex As Exception
                    ' Closed meanwhile (its handle is gone): nothing waits on it.
                End Try
            Next
        Loop
    End Sub

    ''' <summary>Notes the window (a MsgBox by its text) and closes it (a MsgBox as its Cancel, No or first button does).</summary>
    Private Shared Sub Cerrar(ByVal Ventana As Form)
        If Ventana.IsDisposed OrElse Not Ventana.Visible Then Exit Sub
        Dim Texto As String = Ventana.GetType().Name & " """ & TextoDe(Ventana).Replace(vbCrLf, " ") & """"
        SyncLock Esperadas
            Esperadas.Add(Texto)
        End SyncLock
        Console.WriteLine("    " & Prueba & ": cerrada la ventana que esperaba, " & Texto)
        If Ventana.GetType().Name = "MessageBoxForm" Then Rechazar(Ventana) Else Ventana.Close()
    End Sub

    ''' <summary>A message box's text, or a window's title.</summary>
    Friend Shared Function TextoDe(ByVal f As Form) As String
        Dim Campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(Campo Is Nothing, f.Text, CStr(Campo.GetValue(f)))
    End Function

    ''' <summary>Answers a message box as its Cancel, No or first button does (one with no button is closed).</summary>
    Friend Shared Sub Rechazar(ByVal f As Form)
        Dim Botones = f.Controls.OfType(Of Button)().ToList()
        Dim Boton = If(Botones.FirstOrDefault(Function(b) b.DialogResult = DialogResult.Cancel), If(Botones.FirstOrDefault(Function(b) b.DialogResult = DialogResult.No), Botones.FirstOrDefault()))
        If Boton Is Nothing Then f.Close() Else Boton.PerformClick()
    End Sub
End Class
