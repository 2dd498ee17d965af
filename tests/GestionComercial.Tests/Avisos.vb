Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' While a test drives a form whose code ends in a MsgBox (a confirmation or a notice), this answers each message box
''' on the test's own thread (a WinForms timer ticks inside the box's modal loop) with the given button and keeps its
''' text, so the test never waits on a dialog and can check what the program said.
''' </summary>
Public NotInheritable Class Avisos
    Implements IDisposable

    Public ReadOnly Textos As New List(Of String)
    Private ReadOnly Respuesta As DialogResult
    Private ReadOnly Reloj As New Timer With {.Interval = 100}
    Private ReadOnly Atendidos As New HashSet(Of Form)

    Public Sub New(Optional ByVal Respuesta As DialogResult = DialogResult.Yes)
        Me.Respuesta = Respuesta
        AddHandler Reloj.Tick, AddressOf Responder
        Reloj.Start()
    End Sub

    Private Sub Responder(ByVal sender As Object, ByVal e As EventArgs)
        For Each Ventana As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Ventana.GetType().Name <> "MessageBoxForm" OrElse Atendidos.Contains(Ventana) Then Continue For
            Atendidos.Add(Ventana)
            Textos.Add(VigilanteVentanasAttribute.TextoDe(Ventana))
            Dim Botones = Ventana.Controls.OfType(Of Button)()
            ' Mono's message box gives its buttons no DialogResult: they are then found by their text (Yes/Sí, No, OK...).
            Dim Nombres = If(Respuesta = DialogResult.Yes, {"yes", "sí", "si"}, If(Respuesta = DialogResult.No, {"no"}, {Respuesta.ToString().ToLower()}))
            Dim Boton = If(If(Botones.FirstOrDefault(Function(b) b.DialogResult = Respuesta), Botones.FirstOrDefault(Function(b) Nombres.Contains(b.Text.Replace("&", "").Trim().ToLower()))),
                           Botones.FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK))
            If Boton Is Nothing Then Ventana.Close() Else Boton.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Stop()
        Reloj.Dispose()
    End Sub
End Class
