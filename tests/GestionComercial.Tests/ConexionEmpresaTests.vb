Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GestionComercial

' Connection and company: dlgConfigSQL (the server, database and user go to the local settings and the
' connection is tried), dlgConfiguracionGeneral (settings saved and read back), dlgDatosEmpresa (company data and
' logo saved and read back) and the statements dlgEmpresas and dlgCopiasSeguridad send for a new company
' database and a backup.
Public Class ConexionEmpresaTests

    ''' <summary>
    ''' Stores the server, the test database, a user and a password through dlgConfigSQL. It then
    ''' checks that the stored settings and the program's connection string both reflect them.
    ''' </summary>
    <Fact>
    Public Sub LaConfiguracionSQLSeGuardaEnLosDatosLocalesYConecta()
        BaseDatosPruebas.Preparar()
        Try
            Using d = Abrir(New dlgConfigSQL)
                Escribir(d, "txtServidor", Servidor)
                Escribir(d, "txtBaseDatos", BaseDatosPruebas.Base)
                Escribir(d, "txtUsuario", "operador")
                Escribir(d, "txtContraseña", "secreta")
                Miembro(Of Button)(d, "btnAceptar").PerformClick()
                ' Lets pending window messages run after the click, so the dialog's visibility
                ' reflects the outcome of the connection attempt before the assertion.
                Application.DoEvents()
                ' A connection that opens closes the dialog.
                Assert.False(d.Visible)
            End Using
            ' A new clsDatosLocales instance is used, so the values checked are the ones the
            ' dialog stored, not the dialog's own fields.
            Dim Fila = New clsDatosLocales().DatosLocales.ConexionSQL(0)
            Assert.Equal(Servidor, Fila.Servidor)
            Assert.Equal("operador", Fila.Usuario)
            Assert.Equal("secreta", Fila.Contraseña)
            ' The check expects the database keyword in lowercase form inside
            ' ModuloComun.CadenaConexion.
            Assert.Contains("initial catalog=" & BaseDatosPruebas.Base, ModuloComun.CadenaConexion)
        Finally
            ' Puts back the user and password that Cadena uses and saves them, so later tests
            ' connect with the usual credentials even when an assertion above failed.
            Dim Locales As New clsDatosLocales
            Locales.DatosLocales.ConexionSQL(0).Usuario = "sa"
            Locales.DatosLocales.ConexionSQL(0).Contraseña = "x"
            Locales.Guardar()
        End Try
    End Sub

    <Fact>
    Public Sub UnaContraseñaConPuntoYComaConectaYSirveAlArrancar()
        BaseDatosPruebas.Preparar()
        Try
            ' Avisos is built to answer OK; an empty Textos afterwards means no message came up
            ' during the connection or the start.
            Using d = Abrir(New dlgConfigSQL), Respuestas As New Avisos(DialogResult.OK)
                Escribir(d, "txtServidor", Servidor)
                Escribir(d, "txtBaseDatos", BaseDatosPruebas.Base)
                Escribir(d, "txtUsuario", "operador")
                ' The semicolon and equals sign are connection-string separators. The connection
                ' only opens if the password is kept as one value rather than split into extra
                ' keywords.
                Escribir(d, "txtContraseña", "sec;reta=1")
                Miembro(Of Button)(d, "btnAceptar").PerformClick()
                Application.DoEvents()
                Assert.Empty(Respuestas.Textos)
                Assert.False(d.Visible)
                ' The start reads the stored settings back into its own connection string.
                Module1.CargaConexionPrincipal()
                Assert.Empty(Respuestas.Textos)
            End Using
            Assert.Equal("sec;reta=1", New clsDatosLocales().DatosLocales.ConexionSQL(0).Contraseña)
        Finally
            Dim Locales As New clsDatosLocales
            Locales.DatosLocales.ConexionSQL(0).Usuario = "sa"
            Locales.DatosLocales.ConexionSQL(0).Contraseña = "x"
            Locales.Guardar()
        End Try
    End Sub

    <Fact>
    Public Sub LaConfiguracionGeneralSeGuardaYSeVuelveALeer()
        BaseDatosPruebas.Preparar()
        Using d = Abrir(New dlgConfiguracionGeneral)
            Miembro(Of NumericUpDown)(d, "numVentas").Value = 3
            Miembro(Of CheckBox)(d, "ckReferenciaVentas").Checked = True
            Llamar(d, "GuardarDatos")
            d.Close()
        End Using
        ' Saving leaves exactly one row in ConfiguracionGeneral.
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM ConfiguracionGeneral")))
        Using d = Abrir(New dlgConfiguracionGeneral)
            Assert.Equal(3D, Miembro(Of NumericUpDown)(d, "numVentas").Value)
            Assert.True(Miembro(Of CheckBox)(d, "ckReferenciaVentas").Checked)
            ' The second session saves 2 and unchecked, so the stored configuration ends with
            ' these values.
            Miembro(Of NumericUpDown)(d, "numVentas").Value = 2
            Miembro(Of CheckBox)(d, "ckReferenciaVentas").Checked = False
            Llamar(d, "GuardarDatos")
            d.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UnaEmpresaNuevaTieneSuBaseConLasTablasDeActuBDYSeCopia()
        BaseDatosPruebas.Preparar()
        Dim Nueva = "PruebasEmpresa01"
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "gc-empresas")
        IO.Directory.CreateDirectory(Carpeta)
        Using Maestra As New SqlConnection(Cadena("master"))
            ' Drops any database left by an earlier run, so the CREATE below does not fail on an
            ' existing name.
            ModuloComun.EjecutaSQL("IF EXISTS (SELECT name FROM sysdatabases WHERE name='" & Nueva & "') DROP DATABASE " & Nueva, Maestra)
            ' The statement dlgEmpresas.CrearBBDD sends, then the script it runs statement by statement.
            Assert.Equal("", ModuloComun.EjecutaSQL("CREATE DATABASE " & Nueva & " ON PRIMARY (NAME = " & Nueva & "_Data,  FILENAME = '" & Carpeta & "\" & Nueva & ".mdf',  SIZE = 3MB,  FILEGROWTH = 10%)  LOG ON (NAME = " & Nueva & "_Log,  FILENAME = '" & Carpeta & "\" & Nueva & ".ldf',  SIZE = 1MB,  FILEGROWTH = 10%) ", Maestra))
        End Using
        ' Each statement runs separately, and blank entries are skipped. Errors are collected
        ' rather than thrown, so one run reports every failing statement. Each report carries at
        ' most the first 80 characters of the statement; Math.Min covers statements shorter than
        ' that.
        Dim Script = Module1.GetTableGenerationSQL()
        Dim Fallos As New List(Of String)
        Using Con As New SqlConnection(Cadena(Nueva))
            Con.Open()
            For Each Sentencia In Script
                If Sentencia = "" Then Continue For
                Try
                    Dim Comando As New SqlCommand(Sentencia, Con)
                    Comando.ExecuteNonQuery()
                Catch ex As SqlException
                    Fallos.Add(ex.Message & ": " & Sentencia.Substring(0, Math.Min(80, Sentencia.Length)))
                End Try
            Next
            Assert.Empty(Fallos)
            Dim Tablas As New DataTable
            ' Counting rows in Clientes fails if the table was not created, and a count of 0 shows
            ' it starts empty.
            Dim ad As New SqlDataAdapter("SELECT COUNT(*) FROM Clientes", Con)
            ad.Fill(Tablas)
            Assert.Equal(0, CInt(Tablas.Rows(0)(0)))
            ' The backup of dlgCopiasSeguridad.
            Dim Copia = IO.Path.Combine(Carpeta, Nueva & ".bak")
            ' Removes an old backup file so the existence check below proves this run wrote it.
            If IO.File.Exists(Copia) Then IO.File.Delete(Copia)
            ' The file path goes in as a parameter while the database name is bracketed in the
            ' text; WITH FORMAT lets the backup overwrite the media.
            Dim Backup As New SqlCommand("BACKUP DATABASE [" & Nueva & "] TO DISK = @Ruta WITH FORMAT", Con)
            Backup.Parameters.AddWithValue("@Ruta", Copia)
            Backup.ExecuteNonQuery()
            Assert.True(IO.File.Exists(Copia))
        End Using
    End Sub

    <Fact>
    Public Sub LosDatosYElLogoDeLaEmpresaSeGuardanYSeVuelvenALeer()
        BaseDatosPruebas.Preparar()
        Using d = Abrir(New dlgDatosEmpresa)
            Escribir(d, "txtTelefono", "910123456")
            Escribir(d, "txtTexto", "CABECERA DE PRUEBA")
            ' The logo the file dialog would load (Abrir_FileOk).
            d.Imagen1 = New Drawing.Bitmap(120, 60)
            Llamar(d, "GuardaDatos")
            d.Close()
        End Using
        ' Saving leaves exactly one row in DatosEmpresa.
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM DatosEmpresa")))
        Using d = Abrir(New dlgDatosEmpresa)
            Assert.Equal("910123456", Miembro(Of TextBox)(d, "txtTelefono").Text)
            Assert.Equal("CABECERA DE PRUEBA", Miembro(Of TextBox)(d, "txtTexto").Text)
            Assert.NotNull(d.Imagen1)
            d.Close()
        End Using
    End Sub

    ''' <summary>dlgEmpresas: a listed company whose database is missing is refused, and the program stays on the
    ''' company it was on.</summary>
    <Fact>
    Public Sub UnaEmpresaSinBaseDeDatosNoSustituyeALaActiva()
        BaseDatosPruebas.Preparar()
        Dim Cadena = ModuloComun.CadenaConexion
        Try
            ' Company 97 is listed in Empresas but has no database of its own.
            ModuloComun.EjecutaSQL("INSERT INTO Empresas (NEmpresa,Empresa) VALUES ('97','SIN BASE')")
            Using Aviso As New Avisos(DialogResult.OK), d = Abrir(New dlgEmpresas)
                Miembro(Of ListView)(d, "Tabla").Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "97").Selected = True
                Miembro(Of ToolStripButton)(d, "btnSeleccionar").PerformClick()
                ' Exactly one message is shown, and both the active company and the connection
                ' string stay as they were.
                Assert.Single(Aviso.Textos)
                Assert.Equal("00", ModuloComun.Empresa)
                Assert.Equal(Cadena, ModuloComun.CadenaConexion)
            End Using
        Finally
            ' Preparar runs again before the DELETE, so the row is removed from the test database
            ' even if the selection had changed the connection.
            BaseDatosPruebas.Preparar()
            ModuloComun.EjecutaSQL("DELETE FROM Empresas WHERE NEmpresa='97'")
        End Try
    End Sub
End Class
