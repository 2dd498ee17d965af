// Loads BaseDatosTPV.sql into a database of the SQL Server stand-in (made when missing), as the point of sale's
// own database the program's TPV link reads (dlgImportarVentasTPV). Usage: mono CargarTPV.exe SERVER DATABASE SQLFILE
using System;
using System.Data.SqlClient;
using System.IO;
using System.Text.RegularExpressions;

static class CargarTPV
{
    static int Main(string[] a)
    {
        string servidor = a[0], baseDatos = a[1];
        using (var maestra = new SqlConnection("Data Source=" + servidor + ";Initial Catalog=master;User ID=sa;Password=x"))
        {
            maestra.Open();
            var existe = new SqlCommand("SELECT COUNT(*) FROM sysdatabases WHERE name=@n", maestra);
            existe.Parameters.AddWithValue("@n", baseDatos);
            if (Convert.ToInt32(existe.ExecuteScalar()) > 0) return 0;
            new SqlCommand("CREATE DATABASE " + baseDatos, maestra).ExecuteNonQuery();
        }
        using (var tpv = new SqlConnection("Data Source=" + servidor + ";Initial Catalog=" + baseDatos + ";User ID=sa;Password=x"))
        {
            tpv.Open();
            foreach (var lote in Regex.Split(File.ReadAllText(a[2]), @"^GO\r?$", RegexOptions.Multiline))
                if (lote.Trim() != "") new SqlCommand(lote, tpv).ExecuteNonQuery();
        }
        return 0;
    }
}
