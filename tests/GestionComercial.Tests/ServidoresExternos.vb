Imports System.IO

''' <summary>
''' The outside servers some jobs talk to, started for the tests from the scripts in stubs/ (Debian's own servers with
''' a private configuration): mail (SMTP by python3-aiosmtpd, POP3 by dovecot) and the web shop's MySQL (mariadb).
''' Each is started once per run, on its own ports and in a temporary folder, and stopped at the end.
''' </summary>
Public Module ServidoresExternos
    Public ReadOnly PuertoSMTP As Integer = Puerto("GC_TEST_SMTP_PORT")
    Public ReadOnly PuertoPOP3 As Integer = Puerto("GC_TEST_POP3_PORT")
    Public ReadOnly PuertoMySQL As Integer = Puerto("GC_TEST_MYSQL_PORT")
    ''' <summary>The mailbox dovecot serves (servidores-correo.sh): every message the SMTP server accepts lands in it.</summary>
    Public Const BuzonUsuario As String = "pedidos"
    Public Const BuzonClave As String = "pedidos"

    ''' <summary>The port named by the variable, else a free one (several runs may share the machine).</summary>
    Private Function Puerto(ByVal Variable As String) As Integer
        Dim Valor As String = Environment.GetEnvironmentVariable(Variable)
        If Not String.IsNullOrEmpty(Valor) Then Return CInt(Valor)
        Dim Escucha As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Escucha.Start()
        Dim Libre As Integer = CType(Escucha.LocalEndpoint, Net.IPEndPoint).Port
        Escucha.Stop()
        Return Libre
    End Function

    ''' <summary>The repository's root folder (the one holding stubs/), found upwards from the tests' folder (or GC_RAIZ).</summary>
    Public Function Raiz() As String
        If Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("GC_RAIZ")) Then Return Environment.GetEnvironmentVariable("GC_RAIZ")
        Dim Carpeta As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Carpeta IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(Carpeta.FullName, "stubs"))
            Carpeta = Carpeta.Parent
        End While
        Return Carpeta.FullName
    End Function

    Public Sub EjecutarGuion(ByVal Script As String, ByVal ParamArray Argumentos() As String)
        Dim Info As New ProcessStartInfo("bash", """" & Path.Combine(Raiz(), Script) & """ " & String.Join(" ", Argumentos.Select(Function(a) """" & a & """")))
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Info.RedirectStandardError = True
        Using Proceso As Process = Process.Start(Info)
            Dim Salida As String = Proceso.StandardOutput.ReadToEnd() & Proceso.StandardError.ReadToEnd()
            Proceso.WaitForExit()
            If Proceso.ExitCode <> 0 Then Throw New InvalidOperationException(Script & " " & String.Join(" ", Argumentos) & ": " & Salida)
        End Using
    End Sub

    Public Function CarpetaTemporal(ByVal Nombre As String) As String
        Dim Carpeta As String = Path.Combine(Path.GetTempPath(), "gc-" & Nombre & "-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Carpeta)
        Return Carpeta
    End Function
End Module

''' <summary>SMTP and POP3 on 127.0.0.1 for the mail jobs (stubs/Correo/servidores-correo.sh).</summary>
Public Class ServidoresCorreo
    Implements IDisposable
    Public ReadOnly Carpeta As String = CarpetaTemporal("correo")

    Public Sub New()
        EjecutarGuion("stubs/Correo/servidores-correo.sh", "start", Carpeta, CStr(PuertoSMTP), CStr(PuertoPOP3))
    End Sub

    ''' <summary>Empties the mailbox, so a test reads only what it sent.</summary>
    Public Sub VaciarBuzon()
        For Each Subcarpeta As String In {"new", "cur"}
            For Each Fichero As String In Directory.GetFiles(Path.Combine(Carpeta, "Maildir", Subcarpeta))
                File.Delete(Fichero)
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        EjecutarGuion("stubs/Correo/servidores-correo.sh", "stop", Carpeta)
    End Sub
End Class

<CollectionDefinition("Correo")>
Public Class ColeccionCorreo
    Implements ICollectionFixture(Of ServidoresCorreo)
End Class

''' <summary>The web shop's MySQL on 127.0.0.1 for the web link (stubs/MySQLTienda: mariadb, database "tienda"); the
''' program's connection to it, which the tests write in the registry, is given back as it was at the end.</summary>
Public Class ServidorMySQL
    Implements IDisposable
    Public ReadOnly Carpeta As String = CarpetaTemporal("mysql")
    Private ReadOnly Registro As New RegistroComoEstaba

    Public Sub New()
        EjecutarGuion("stubs/MySQLTienda/servidor-mysql.sh", "start", Carpeta, CStr(PuertoMySQL))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        EjecutarGuion("stubs/MySQLTienda/servidor-mysql.sh", "stop", Carpeta)
        Registro.Dispose()
    End Sub
End Class
