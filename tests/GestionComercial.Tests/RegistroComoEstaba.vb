Imports Microsoft.Win32
Imports GestionComercial

''' <summary>
''' The program's registry keys that the tests' jobs write: the web shop's connection under LocalMachine (dlgConfigMySQL,
''' dlgInicio; Mono keeps LocalMachine for the whole machine) and the label sheet's under CurrentUser
''' (dlgImprimirEtiquetasHoja). Made before the tests write them and disposed after: the values that were there are put
''' back, and the keys that were not are removed from the first one missing on the path, so the machine is as found.
''' </summary>
Public NotInheritable Class RegistroComoEstaba
    Implements IDisposable

    Private ReadOnly Restaurar As New List(Of Action)

    Public Sub New()
        Guardar(Registry.LocalMachine, "MySQL")
        Guardar(Registry.CurrentUser, "EtiquetaHoja")
        Guardar(Registry.CurrentUser, "Impresoras")
    End Sub

    Private Sub Guardar(ByVal Raiz As RegistryKey, ByVal Nombre As String)
        Dim Ruta As String() = (Module1.RutaRegistro & Nombre).Split({"\"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim Clave As RegistryKey = Raiz
        For i As Integer = 0 To Ruta.Length - 1
            ' Looked for among the parent's subkeys: Mono's OpenSubKey makes SOFTWARE when it is not there.
            If Not Clave.GetSubKeyNames().Contains(Ruta(i), StringComparer.OrdinalIgnoreCase) Then
                Dim Primera As String = String.Join("\", Ruta, 0, i + 1)
                Restaurar.Add(Sub() Raiz.DeleteSubKeyTree(Primera, False))
                Clave.Close()
                Exit Sub
            End If
            ' Closing the hive's own key (Raiz) leaves it open.
            Dim Hija As RegistryKey = Clave.OpenSubKey(Ruta(i))
            Clave.Close()
            Clave = Hija
        Next
        Dim Valores = Clave.GetValueNames().ToDictionary(Function(n) n, Function(n) Tuple.Create(Clave.GetValue(n, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames), Clave.GetValueKind(n)))
        Clave.Close()
        Restaurar.Add(Sub()
                          Using Abierta As RegistryKey = Raiz.OpenSubKey(String.Join("\", Ruta), True)
                              For Each n As String In Abierta.GetValueNames().Except(Valores.Keys)
                                  Abierta.DeleteValue(n)
                              Next
                              For Each v In Valores
                                  Abierta.SetValue(v.Key, v.Value.Item1, v.Value.Item2)
                              Next
                          End Using
                      End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Accion As Action In Restaurar
            Accion()
        Next
    End Sub
End Class
