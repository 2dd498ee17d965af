using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using Xunit;

// The installer class run by its host, Mono's installutil, against the SQL Server stand-in. The installer's
// connection names the instance "(local)\QUAVORIA"; the stand-in answers the SQL Server Browser request for it.
public class InstaladorTests
{
    static string Servidor => "127.0.0.1," + (Environment.GetEnvironmentVariable("GC_TEST_SQL_PORT") ?? "14339");

    static bool ExisteBase()
    {
        using (var con = new SqlConnection("Data Source=" + Servidor + ";Initial Catalog=master;User ID=sa;Password=x"))
        using (var cmd = new SqlCommand("SELECT COUNT(*) FROM sysdatabases WHERE name='GestionComercial'", con))
        {
            con.Open();
            return Convert.ToInt32(cmd.ExecuteScalar()) > 0;
        }
    }

    static string InstallUtil(string opcion)
    {
        var psi = new ProcessStartInfo("mono", "/usr/lib/mono/4.5/installutil.exe " + opcion + "BDGestionComercial.dll")
        {
            UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true,
            WorkingDirectory = Path.GetDirectoryName(typeof(InstaladorTests).Assembly.Location)
        };
        using (var p = Process.Start(psi))
        {
            // On an error the installer shows a message box and waits: give it two minutes.
            if (!p.WaitForExit(120000)) { p.Kill(); Assert.True(false, "installutil did not end"); }
            var salida = p.StandardOutput.ReadToEnd() + p.StandardError.ReadToEnd();
            Assert.True(p.ExitCode == 0, salida);
            return salida;
        }
    }

    [Fact]
    public void InstalarCreaLaBaseYDesinstalarLaBorra()
    {
        Assert.False(ExisteBase());
        InstallUtil("");
        Assert.True(ExisteBase());
        InstallUtil("/u ");
        Assert.False(ExisteBase());
    }
}
