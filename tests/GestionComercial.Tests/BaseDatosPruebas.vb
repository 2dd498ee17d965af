Imports System.Data.SqlClient
Imports GestionComercial

''' <summary>
''' The company database "GestionComercial" on the tests' SQL Server stand-in, made once per run the way a first install
''' and a first start make it: the installer's CREATE DATABASE, the program's local settings (DatosLocales.xml beside the
''' tests) pointing at the server, then the program's own Module1.ConexionSQL and Module1.ActualizarBD (ActuBD.sql).
''' Every test that needs the database calls Preparar first: it points the program's connection back at this database.
''' </summary>
Public Module BaseDatosPruebas
    Public Const Base As String = "GestionComercial"
    Private Creada As Boolean

    Public Sub Preparar()
        If Not Creada Then
            Dim Locales As New clsDatosLocales
            Dim Fila = Locales.DatosLocales.ConexionSQL(0)
            Fila.Servidor = Servidor
            Fila.Base = Base
            Fila.Usuario = "sa"
            Fila.Contraseña = "x"
            Locales.DatosLocales.Empresa(0).Empresa = "00"
            Locales.Guardar()
            Using Maestra As New SqlConnection(Cadena("master"))
                ModuloComun.EjecutaSQL("IF EXISTS (SELECT name FROM sysdatabases WHERE name='" & Base & "') DROP DATABASE " & Base, Maestra)
                Assert.Equal("", ModuloComun.EjecutaSQL("CREATE DATABASE " & Base, Maestra))
            End Using
        End If
        Module1.ComprobarEmpresa()
        Module1.ConexionSQL()
        ' As frmSplash.CargaConexionPrincipal: the main database is the one in the local settings.
        BasePrincipal = BaseDatosApli
        conexionPrincipal = New SqlConnection(CadenaConexion)
        If Not Creada Then
            Module1.ActualizarBD()
            Creada = True
        End If
    End Sub
End Module
