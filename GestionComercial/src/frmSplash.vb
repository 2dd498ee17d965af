Imports System.Data.SqlClient

''' <summary>
''' Splash and login form. Load reads the command line, checks the licence and picks the application
''' mode. Shown connects to the databases and starts the database update. tmrBarra then animates the
''' bar and waits until both HiloActuBDActivo and HiloLicenciaActivo are False before running
''' ProcesosInicio, which enables the buttons. btnAceptar validates the user and opens the window
''' for the chosen mode.
''' </summary>
Public NotInheritable Class frmSplash
    ''' <summary>
    ''' When True, Shown does not start mail reception or label printing, a successful login opens
    ''' no main window, and Cancel closes the form instead of ending the process.
    ''' </summary>
    Public CambioUsuario As Boolean
    Public servidor, BaseDatos, Usuario As String
    ''' <summary>
    ''' Result read after the form closes: set to True only after a successful login and to False by
    ''' Cancel.
    ''' </summary>
    Public OK As Boolean
    Dim inicioComprobaciones As Boolean
    ''' <summary>
    ''' Makes the Shown startup run only once. The ENVIODATOS path also sets it so that Shown does
    ''' nothing after that path closes the form.
    ''' </summary>
    Dim FormMostrado As Boolean = False
    ''' <summary>
    ''' Phrase handed to Cifrado both when saving the remembered password in btnAceptar_Click and
    ''' when reading it back in UsuarioInicio. Both sides must use the same phrase or the stored
    ''' password cannot be recovered.
    ''' </summary>
    Dim CadenaParaElCifrado As String = "CLAVE_DE_CIFRADO"

    Private Sub frmSplash_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not FormMostrado Then
            FormMostrado = True
            ' Lets the form paint before the long synchronous connection and update steps block
            ' the UI thread.
            Application.DoEvents()
            ModuloComun.GenerarDatasetEstadoControles()
            ' Fills the user fields from the last saved login before any connection is tried.
            UsuarioInicio()
            lbTexto.Text = "Conectando a la Base de Datos..."
            Application.DoEvents()
            ComprobarEmpresa()
            ' Sets BaseDatosApli and BasePrincipal from the local connection data, then test-opens
            ' the main connection before ConexionSQL runs.
            CargaConexionPrincipal()

            lbTexto.Text = "Conectando Con la Empresa Activa..."
            Application.DoEvents()
            ConexionSQL()

            ' tmrBarra_Tick calls ProcesosInicio only once this flag and HiloLicenciaActivo both
            ' read False, so the flag is raised before the update starts.
            HiloActuBDActivo = True
            inicioComprobaciones = True

            Barra.Visible = True
            ' The tick adds 1 per interval and wraps to 0 after 50, so the bar cycles rather than
            ' showing real progress.
            Barra.Maximum = 50
            Barra.Value = 0
            ' The timer is stopped while ActualizarBD runs so that no tick, and therefore no
            ' ProcesosInicio, fires during the update.
            tmrBarra.Stop()
            tmrBarra.Enabled = False
            lbTexto.Text = "Actualizando Base de Datos..."
            Application.DoEvents()
            ActualizarBD()

            Application.DoEvents()

            ' From here on each tick animates the bar and polls the two flags.
            tmrBarra.Enabled = True
            tmrBarra.Start()

            ' Actualizmos los permisos del usuario
            ActualizarPermisosVersion()

            ' Cargamos la configuración de la Terminal de Producción si se ha ejecutado como modo Terminal
            If ModuloComun.ModoAplicacion = ModosAplicacion.COMUNICACIONMAQUINAS Or ModuloComun.ModoAplicacion = ModosAplicacion.PRODUCCION Then
                ' ProcesosInicio later reads TerminalProduccion.PantallaCompleta in production
                ' mode, so this configuration has to be loaded first.
                CargarConfiguracionTerminalProduccion()
            End If

            ' On a user change the background services are left as they are and not started a
            ' second time.
            If Not CambioUsuario Then
                ' Iniciamos la recepción de archivos
                IniciarRecepcionCorreos()
                IniciarImpresionEtiquetas()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When versionAlvario is set, recolours two panels and swaps the image and icon. The icon path
    ''' is relative, so the file is looked up in the current working directory.
    ''' </summary>
    Private Sub CargaVersionAplicacion()
        If versionAlvario Then
            TableLayoutPanel3.BackColor = Color.FromArgb(255, 156, 211, 65)
            Panel6.BackColor = Color.FromArgb(255, 156, 211, 65)
            PictureBox1.Image = My.Resources.alvaRio04_02
            Me.Icon = New Icon("Alvario.ico")
        End If
    End Sub

    ''' <summary>
    ''' Buttons stay disabled until ProcesosInicio enables them, so no login can be tried before
    ''' startup finishes.
    ''' </summary>
    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        btnAceptar.Enabled = False
        btnCancelar.Enabled = False

        Dim Args() As String
        ' With no arguments this builds a zero-length array (upper bound -1). Args is therefore
        ' never Nothing, every length branch is skipped and the mode stays PC.
        Args = New String(My.Application.CommandLineArgs.Count - 1) {}
        My.Application.CommandLineArgs.CopyTo(Args, 0)

        ' es necesario por si aceptan los usuarios y llamar a no realizar comprobaciones cuando no se validan los usuarios
        HiloLicenciaActivo = True
        lbTexto.Text = "Comprobando Licencia..."
        Application.DoEvents()
        ' The licence check runs before the mode is chosen, so it runs for every mode, ENVIODATOS
        ' included.
        ComprobarLicencia()

        ' Indicamos versión de la aplicación
        CargaVersionAplicacion()

        ' Carmos por defecto modo PC
        ModoAplicacion = ModosAplicacion.PC

        If Not Args Is Nothing Then
            ' A single argument selects the mode: PDA, PROD, MAQ, ENVIODATOS, FER or WEB. Any
            ' other value leaves PC.
            If Args.Length = 1 Then
                If Args(0) = "PDA" Then
                    ModoAplicacion = ModosAplicacion.PDA
                    ' PDA mode shrinks the fonts and resizes the form to 240x300. The "(E)" and
                    ' "(S)" prefixes name the keys that act as the buttons.
                    Me.Font = New Font("Tahoma", 7)
                    lbTexto.Font = New Font("Tahoma", 9, FontStyle.Bold)
                    Label1.Font = New Font("Tahoma", 7)
                    Label2.Font = New Font("Tahoma", 7)
                    ckRecordar.Font = New Font("Tahoma", 7)
                    txtUsuario.Font = New Font("Tahoma", 7)
                    txtLogin.Font = New Font("Tahoma", 7)
                    btnAceptar.Font = New Font("Tahoma", 7, FontStyle.Bold)
                    btnCancelar.Font = New Font("Tahoma", 7, FontStyle.Bold)
                    Me.Size = New Size(240, 300)
                    btnAceptar.Text = "(E) " & btnAceptar.Text
                    btnCancelar.Text = "(S) " & btnCancelar.Text
                ElseIf Args(0) = "PROD" Then
                    ' Production, machine and fair modes hide these two containers. These modes go
                    ' straight to their own windows from ProcesosInicio.
                    TableLayoutPanel2.Visible = False
                    Panel4.Visible = False

                    ModoAplicacion = ModosAplicacion.PRODUCCION
                ElseIf Args(0) = "MAQ" Then
                    TableLayoutPanel2.Visible = False
                    Panel4.Visible = False

                    ModoAplicacion = ModosAplicacion.COMUNICACIONMAQUINAS
                ElseIf Args(0) = "ENVIODATOS" Then
                    ' Generamos los datos ya que es para forzar la generación de datos
                    ConexionSQL()
                    ' Aplicacion must exist before the data generation below, which runs
                    ' synchronously before the form closes.
                    Aplicacion = New clsAplicacion
                    RealizarEnvioActualizacionDatos()
                    ' Shown still comes after a Close in Load (Mono): the start work it guards must not run.
                    FormMostrado = True
                    Me.Close()
                ElseIf Args(0) = "FER" Then
                    TableLayoutPanel2.Visible = False
                    Panel4.Visible = False

                    ModoAplicacion = ModosAplicacion.FERIA
                ElseIf Args(0) = "WEB" Then
                    ModoAplicacion = ModosAplicacion.IMPORTACIONWEB
                End If
            ElseIf Args.Length = 2 Then
                If Args(0) = "PDA" Then
                    ModoAplicacion = ModosAplicacion.PDA
                End If

                Dim asd As String
                asd = Args(1)
                ActualizarAplicacion(asd)
            ElseIf Args.Length = 3 Then
                If Args(0) = "PDA" Then
                    ModoAplicacion = ModosAplicacion.PDA

                    Me.Font = New Font("Tahoma", 7)
                    lbTexto.Font = New Font("Tahoma", 9, FontStyle.Bold)
                    Label1.Font = New Font("Tahoma", 7)
                    Label2.Font = New Font("Tahoma", 7)
                    ckRecordar.Font = New Font("Tahoma", 7)
                    txtUsuario.Font = New Font("Tahoma", 7)
                    txtLogin.Font = New Font("Tahoma", 7)
                    btnAceptar.Font = New Font("Tahoma", 7)
                    btnCancelar.Font = New Font("Tahoma", 7)
                    Me.Size = New Size(240, 300)
                End If
                ' A third argument of "1" sets ModoPda2. This turns off the F21/F22 shortcuts in
                ' dlgLogin_KeyDown and labels the buttons with Enter and Esc instead.
                If Args(2) = "1" Then
                    ModoPda2 = True
                    btnAceptar.Text = "(Enter) " & btnAceptar.Text
                    btnCancelar.Text = "(Esc.) " & btnCancelar.Text
                End If
                Dim asd As String
                asd = Args(1)

                If IO.File.Exists(asd) Then ActualizarAplicacion(asd)

            End If
        End If
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Terminals are processed one at a time. Each generation thread is polled every 100 ms until
    ''' it ends, blocking the calling thread, before the next terminal starts.
    ''' </summary>
    Private Sub RealizarEnvioActualizacionDatos()
        Dim HiloGene As System.Threading.Thread
        ' Obtenemos la lista de terminales que se usan para enviar actualizaciones periódicas
        Dim tabla As New DataTable
        tabla = clsTerminalPDARepresentante.ObtenerListaTerminalesActualizacionDatos
        For Each row As DataRow In tabla.Rows
            Dim Term As New clsTerminalPDARepresentante(row("Codigo"))
            ' Indicamos que es un envio de actualizacíon de datos
            TipoActualizacionPDAS = 1
            MostrarMensajeAvisoActualizacionPDAS = 0

            ' TipoTerminal 1 uses the PC generation and 0 uses the standard one.
            If Term.TipoTerminal = 1 Then
                HiloGene = New System.Threading.Thread(AddressOf Term.GenerarDatosPC)
            ElseIf Term.TipoTerminal = 0 Then
                HiloGene = New System.Threading.Thread(AddressOf Term.GenerarDatos)
            End If

            HiloGene.Start()

            While HiloGene.IsAlive
                Threading.Thread.Sleep(100)
            End While
        Next
    End Sub

    ''' <summary>
    ''' Replaces the running executable only when the source file's last write time is later than
    ''' the executable's. For example, if the source was written after the executable, the swap
    ''' happens; if it is equal or older, nothing happens and startup continues.
    ''' </summary>
    Private Sub ActualizarAplicacion(ByVal RutaOrigen)
        Dim Error_Renamed As Exception
        Dim FechaOrigen As Object
        Dim FechaDestino As Object
        If System.IO.File.Exists(RutaOrigen) = False Then
            MsgBox("Atención: No se encuentra el fichero de actualización de la aplicación", MsgBoxStyle.Information)
            Exit Sub
        End If

        FechaOrigen = System.IO.File.GetLastWriteTime(RutaOrigen)
        FechaDestino = System.IO.File.GetLastWriteTime(Application.ExecutablePath)

        If CDate(FechaOrigen) > CDate(FechaDestino) Then
            Try
                ' para renombrar el ficherod de  aplicación en ejecución a uno de backup.
                System.IO.File.Delete(Application.StartupPath & "\" & "GestionComercial.tmp")
                ' The running executable is renamed rather than overwritten, which frees its path
                ' for the copy.
                System.IO.File.Move(Application.ExecutablePath, Application.StartupPath & "\" & "GestionComercial.tmp")
            Catch Error_Renamed
                MsgBox("Atención: No se ha podido actualizar la aplicación", MsgBoxStyle.Information)
                Exit Sub
            End Try

            Try
                System.IO.File.Copy(RutaOrigen, Application.ExecutablePath)
            Catch
                ' If the copy fails, the backup is moved back so the executable path is never left
                ' empty.
                System.IO.File.Move(Application.StartupPath & "\" & "GestionComercial.tmp", Application.ExecutablePath)
                MsgBox("Atención: No se ha podido actualizar la aplicación", MsgBoxStyle.Information)
                Exit Sub
            End Try
            ' After a successful swap the process ends, because the code still running is the old
            ' version.
            MsgBox("Actualización realizada correctamente. Por favor, vuelva a ejecutar la aplicación", MsgBoxStyle.Information)
            End
        End If
    End Sub

    Private Sub EjemploValidar()
        Dim ClaveOriginal As String
        ClaveOriginal = txtLogin.Text
        Dim ds As DataSet
        Dim Frase As String
        Frase = "FRASE_DE_CIFRADO"

        If txtLogin.Text = "" Then
            MsgBox("La contraseña no puede estar en blanco", MsgBoxStyle.Information)
            Exit Sub
        End If

        ds = New DataSet
        ConsultaSQL("Select * from config", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            Dim obj As New Cifrado(Frase)
            Dim ClaveCifrada As String
            ClaveCifrada = obj.EncriptarDatos(ClaveOriginal)

            If ClaveCifrada = ds.Tables(0).Rows(0).Item(0) Then
                Me.Close()
            Else
                MsgBox("Contraseña incorrecta", MsgBoxStyle.Critical)
            End If
        Else
            End
        End If
    End Sub
    ''' <summary>
    ''' Reads row 0 of the local UsuarioInicio table, so that table must hold at least one row.
    ''' btnAceptar_Click keeps it at exactly one.
    ''' </summary>
    Private Sub UsuarioInicio()
        Dim objDL As New clsDatosLocales
        Dim fila As dsDatosLocales.UsuarioInicioRow
        fila = objDL.DatosLocales.UsuarioInicio(0)
        txtUsuario.Text = fila.Nombre
        If fila.Recordar Then
            Dim obj As New Cifrado(CadenaParaElCifrado)
            Dim ClaveCifrada As String
            ' The password is decrypted only when remembering was on; otherwise the saved value is
            ' an empty string and the field is left alone.
            ClaveCifrada = obj.DesencriptarDatos(fila.Contraseña)
            txtLogin.Text = ClaveCifrada
        End If
        ckRecordar.Checked = fila.Recordar
        ' Focus goes to the password when a user name is already known, otherwise to the user
        ' field.
        If txtUsuario.Text <> "" Then
            txtLogin.Focus()
            txtLogin.SelectAll()
        Else
            txtUsuario.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Copies the three printer names from row 0 of the local Impresoras table into shared
    ''' variables.
    ''' </summary>
    Private Sub CargarDatosRegistro()
        Dim objDL As New clsDatosLocales
        Dim fila As dsDatosLocales.ImpresorasRow
        fila = objDL.DatosLocales.Impresoras(0)
        ImpresoraFax = fila.ImpresoraFAX
        ImpresoraAlbaran = fila.ImpresoraAlbaran
        ImpresoraGeneral = fila.ImpresoraGeneral
    End Sub

    ''' <summary>
    ''' Test-opens the TPV connection with a 1-second timeout. On failure it opens the TPV SQL
    ''' dialog prefilled with the stored values; the connection object stays in ConexionTPV, closed.
    ''' </summary>
    Private Sub ConexionSQLTPV()
        Dim objDL As New clsDatosLocales
        Dim fila As dsDatosLocales.ConexionSQLTPVRow
        fila = objDL.DatosLocales.ConexionSQLTPV(0)

        Dim strConexion As String = "workstation id=" & ValorCadenaConexion(fila.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(fila.Servidor) & ";user id=" & ValorCadenaConexion(fila.Usuario) & ";pwd=" & ValorCadenaConexion(fila.Contraseña) & ";Connect Timeout=1;initial catalog=" & ValorCadenaConexion(fila.Base) & ";"
        Dim hay As Boolean = False
        Dim texto As String = ""
        Try
            ConexionTPV = New SqlConnection(strConexion)
            ConexionTPV.Open()
            ConexionTPV.Close()
        Catch Ex As Exception
            hay = True
            texto = Ex.Message
        Finally
            ' Also runs after a failed Open; Close on a connection that never opened does nothing.
            If Not ConexionTPV Is Nothing Then
                ConexionTPV.Close()
            End If
        End Try

        If hay Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbCrLf & texto & vbCrLf & _
                    "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
            Dim dlg As New dlgConfigSQLTPV
            dlg.Owner = Me
            dlg.InicioAplicacion = True
            dlg.txtServidor.Text = fila.Servidor
            dlg.txtBaseDatos.Text = fila.Base
            dlg.txtUsuario.Text = fila.Usuario
            dlg.txtContraseña.Text = fila.Contraseña
            dlg.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Builds and tests the main connection with a 30-second timeout. On failure it opens
    ''' dlgConfigSQL as the principal connection, prefilled with the stored values.
    ''' </summary>
    Private Sub CargaConexionPrincipal()
        Dim objDL As New clsDatosLocales
        Dim fila As dsDatosLocales.ConexionSQLRow
        fila = objDL.DatosLocales.ConexionSQL(0)

        ' Registry values are read only while the stored server still has this default value. Once
        ' a different server has been saved, later starts skip the registry.
        If fila.Servidor = "(local)\QUAVORIA" Then
            Try
                Dim micolec As Microsoft.Win32.RegistryKey
                micolec = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\SQL", False)
                If micolec IsNot Nothing Then
                    fila.Servidor = micolec.GetValue("Servidor", "(local)\QUAVORIA")
                    ' The registry defaults here are the current values, so a missing registry
                    ' entry keeps the current setting.
                    fila.Base = micolec.GetValue("Base", BaseDatosApli)
                    fila.Usuario = micolec.GetValue("Usuario", "sa")
                    fila.Contraseña = micolec.GetValue("Contraseña", "CONTRASEÑA_SA")
                    ' Persists the registry values into the local data so the next start uses them
                    ' directly.
                    objDL.Guardar()
                    micolec.Close()
                End If
            Catch Exc As Exception
            End Try
        End If

        ' Set before the connection test so the databases are known even if the test fails.
        BaseDatosApli = fila.Base
        BasePrincipal = BaseDatosApli

        Dim strConexion As String = "workstation id=" & ValorCadenaConexion(fila.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(fila.Servidor) & ";user id=" & ValorCadenaConexion(fila.Usuario) & ";pwd=" & ValorCadenaConexion(fila.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(fila.Base) & ";"
        Dim hay As Boolean = False
        Dim texto As String = ""
        Try
            conexionPrincipal = New SqlConnection(strConexion)
            conexionPrincipal.Open()
            conexionPrincipal.Close()
        Catch Ex As Exception
            hay = True
            texto = Ex.Message
        Finally
            If Not conexionPrincipal Is Nothing Then
                conexionPrincipal.Close()
            End If
        End Try

        If hay Then
            MsgBox("No se ha podido acceder a la base de datos principal, sucedió el siguiente error:" & vbCrLf & texto & vbCrLf & _
                    "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
            Dim dlg As New dlgConfigSQL
            dlg.Owner = Me
            dlg.principal = True
            dlg.InicioAplicacion = True
            dlg.txtServidor.Text = fila.Servidor
            dlg.txtBaseDatos.Text = fila.Base
            dlg.txtUsuario.Text = fila.Usuario
            dlg.txtContraseña.Text = fila.Contraseña
            dlg.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' An empty user name is rejected before Validar runs.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtUsuario.Text = "" Then
            MsgBox("Acreditación de usuario no válida", MsgBoxStyle.Critical)
            txtUsuario.Focus()
            Exit Sub
        End If

        If Not Validar(txtUsuario.Text, txtLogin.Text, "") Then
            MsgBox("Acreditación de usuario no válida", MsgBoxStyle.Critical)
            txtUsuario.Focus()
            Exit Sub
        End If

        ' Guardamos el último log
        Dim objDL As New clsDatosLocales
        Dim obj As New Cifrado(CadenaParaElCifrado)
        Dim ClaveCifrada As String
        ClaveCifrada = obj.EncriptarDatos(txtLogin.Text)
        ' Clearing first keeps a single row, which is the row UsuarioInicio reads at index 0.
        objDL.DatosLocales.UsuarioInicio.Rows.Clear()
        ' The encrypted password is stored only when Recordar is checked; otherwise an empty
        ' string is saved with the flag False.
        objDL.DatosLocales.UsuarioInicio.AddUsuarioInicioRow(txtUsuario.Text, CStr(IIf(ckRecordar.Checked, ClaveCifrada, "")), ckRecordar.Checked)
        objDL.Guardar()

        OK = True

        If Not CambioUsuario Then
            If ModoAplicacion = ModosAplicacion.PDA Then
                Dim hoal As New frmPrincipalPDA
                hoal.Show()
            ElseIf ModoAplicacion = ModosAplicacion.IMPORTACIONWEB Then
                ' En este modo arrancamos la pantalla de búsqueda Web, si es versión WEB
                If moduloWeb Then
                    tmrOcultar.Enabled = True

                    Dim hoal As New dlgInicio
                    hoal.Owner = Me
                    hoal.ShowDialog()
                    Me.Close()
                Else
                    End
                End If
            Else
                ' PC and every other mode not handled above open the standard main window.
                Dim hoal As New frmPrincipal
                hoal.Show()
            End If
        End If
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        OK = False
        ' At startup, Cancel ends the whole process. On a user change it only closes the form,
        ' leaving OK False for the caller.
        If Not CambioUsuario Then
            End
        Else
            Me.Close()
        End If
    End Sub

    Private Sub dlgLogin_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Keys pressed with Shift held are ignored.
        If Not e.Shift Then
            Select Case e.KeyCode
                ' The Case value is a bitwise And. With ModoPda2 False, Not gives -1 and the value
                ' is F21 itself; with it True, Not gives 0, so the value is Keys.None and F21/F22
                ' no longer trigger.
                Case (Not ModuloComun.ModoPda2) And Keys.F21
                    btnCancelar.PerformClick()
                Case (Not ModuloComun.ModoPda2) And Keys.F22
                    btnAceptar.PerformClick()
                Case Keys.Enter
                    ' Enter in the password field submits, but only when a user name is present.
                    ' Enter elsewhere is passed to SendEnter.
                    If Me.ActiveControl.Name = txtLogin.Name Then
                        If txtUsuario.Text <> "" Then
                            btnAceptar.PerformClick()
                        End If
                    Else
                        SendEnter(Me)
                    End If
                Case Keys.Escape
                    btnCancelar.PerformClick()
            End Select
        End If
    End Sub

    Private Sub txtLogin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLogin.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtUsuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub tmrBarra_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBarra.Tick
        ' The bar counts 0 to 50 and then restarts at 0.
        If Barra.Value < Barra.Maximum Then
            Barra.Value += 1
        Else
            Barra.Value = 0
        End If

        If Not HiloActuBDActivo And Not HiloLicenciaActivo Then
            ' The timer is stopped before ProcesosInicio because that method calls
            ' Application.DoEvents, and a still-enabled timer could run it a second time.
            tmrBarra.Stop()
            tmrBarra.Enabled = False
            ProcesosInicio()
        End If

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Final startup step, reached only from tmrBarra_Tick. It checks the TPV connection when
    ''' moduloTPV is on, then loads the company name, printers, permissions and Aplicacion, and only
    ''' then enables login.
    ''' </summary>
    Private Sub ProcesosInicio()
        If moduloTPV Then ConexionSQLTPV()

        ' Obtenemos el nombre de la empresa sobre la que se está trabajando
        NombreEmpresa = ModuloComun.ObtenerNombreEmpresa()

        lbTexto.Text = NombreEmpresa
        CargarDatosRegistro()
        BorraLog(BaseDatosApli)
        GenerarDatasetPermisos()

        Aplicacion = New clsAplicacion

        btnAceptar.Enabled = True
        btnCancelar.Enabled = True

        Barra.Value = 0
        Barra.Visible = False
        Application.DoEvents()

        ' Obtenemos si la categoría va como tercer nivel
        Dim dtModelo As New DataTable
        ConsultaSQL("SELECT * FROM ConfiguracionCodigosArticulos", dtModelo, -1)

        ' CategoriaComoNivel3 is changed only when the configuration table has a row; otherwise it
        ' keeps its previous value.
        If dtModelo.Rows.Count > 0 Then
            CategoriaComoNivel3 = CBool(ExtraeCampo(dtModelo.Rows(0)("UsarCategoriaComo3Nivel"), False, "dd/MM/yy"))
        End If

        ' Production, machine and fair modes skip the login and go straight to their windows. PC,
        ' PDA and WEB wait for btnAceptar.
        If ModoAplicacion = ModosAplicacion.PRODUCCION Then
            Dim dlgTerminalProduccion As New frmTerminalProduccion
            ' Full-screen mode shows the terminal window with no caption and no control box.
            If TerminalProduccion.PantallaCompleta Then
                dlgTerminalProduccion.Text = ""
                dlgTerminalProduccion.ControlBox = False
            Else
                dlgTerminalProduccion.Text = NombreEmpresa & " - [Terminal de Producción]"
                dlgTerminalProduccion.ControlBox = True
            End If

            dlgTerminalProduccion.Show()
            Me.Close()
        ElseIf ModoAplicacion = ModosAplicacion.COMUNICACIONMAQUINAS Then
            ' Permitimos que el splash se mantenga de tal modo que se pueda cerrar el programa
            IniciarComunicacionMaquinas()
            ' The splash is hidden through tmrOcultar rather than closed, so its tray icon and
            ' menu stay available.
            tmrOcultar.Enabled = True
        ElseIf ModoAplicacion = ModosAplicacion.FERIA Then
            Dim dlgPedFeria As New frmPedidosFeria
            dlgPedFeria.Show()
            ConsultaSQL("Select min(noperario) as Noperario from operarios", dtModelo, -1)
            If dtModelo.Rows.Count > 0 Then
                ' The lowest operator number becomes the current operator in fair mode.
                NOperarioActual = dtModelo.Rows(0)("Noperario")
            End If

            Me.Close()
        End If
    End Sub

    Private Sub tmrOcultar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOcultar.Tick
        ' Disabling itself makes this timer fire only once per enable.
        tmrOcultar.Enabled = False
        ' In fair mode the tray icon has no context menu, so the Salir and Configuración items are
        ' not offered.
        If ModuloComun.ModoAplicacion = ModuloComun.ModosAplicacion.FERIA Then NotifyIcon1.ContextMenuStrip = Nothing
        NotifyIcon1.Visible = True
        Me.Hide()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        ' Confirming ends the whole process, not just this form.
        If MsgBox("¿Está seguro de salir del programa?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            End
        End If
    End Sub

    Private Sub ConfiguraciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraciónToolStripMenuItem.Click
        ' Opens the production terminal settings modally, owned by this form.
        Dim dlg As New dlgConfiguracionTerminalProduccion
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub
End Class
