' Start-up form that reads the MySQL connection settings from the registry, then shows the last
' web export date and a local path. It tests the connection and opens the configuration dialog on
' failure. The ExportacionFichero flag, set while reading settings, decides whether the articles
' button writes a SQL data file or runs the direct export. Closing through btnCerrar saves
' settings before the form closes.
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32
Partial Public Class dlgInicio
    Inherits System.Windows.Forms.Form

    ' Date of the last export to the web shop (table ActualizacionWeb); what changed since goes next.
    Dim FechaUltimaExp As Date

    Private Sub dlgInicio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs first, so that the connection settings and ExportacionFichero are set before the
        ' other steps run.
        ConexionMySQL()
        CargarVersionModulos()

        CargaFechaUltimoTraspaso()
        LeerRegistro()
    End Sub

    Private Sub CargarVersionModulos()
        ' In that version the stock and sales buttons are hidden, and btnArticulos is widened to
        ' 591 to fill the row.
        If VersionArticulosWeb Then
            btnActualizaStock.Visible = False
            btnImportarVentas.Visible = False
            btnArticulos.Width = 591
        End If
    End Sub

    Private Sub CargaFechaUltimoTraspaso()
        Dim ds As New DataSet
        ConsultaSQL("Select * from ActualizacionWeb", ds)
        ' Only the first row's Fecha is used. An empty table falls back to a fixed date string,
        ' converted to Date by the current culture.
        If ds.Tables(0).Rows.Count > 0 Then
            FechaUltimaExp = ds.Tables(0).Rows(0).Item("Fecha")
        Else
            FechaUltimaExp = "01/01/2011 00:00:00"
        End If
        lbFecha.Text = FechaUltimaExp.ToString
    End Sub

    Private Sub LeerRegistro()
        Dim Reg As New clsDatosLocales

        Reg.Cargar()
        ' Only the ruta value is shown here.
        lblRuta.Text = Reg.ruta
    End Sub

    Private Sub ConexionMySQL()
        Dim sConex As String
        Dim sPass As String
        Dim sBase As String
        Dim sServ As String
        Dim sUsuario As String

        Dim Reg As RegistryKey
        ' The key is opened read-only and created if absent, so later runs find it.
        Reg = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL", False)
        If Reg Is Nothing Then
            Reg = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL")
        End If
        If Not (Reg Is Nothing) Then
            ' Each setting falls back to a default when absent.
            sServ = Reg.GetValue("Servidor", "localhost")
            sBase = Reg.GetValue("base", MyBaseDatosApli)
            sUsuario = Reg.GetValue("Usuario", "root")
            sPass = Reg.GetValue("Contraseña", "")
            PrefijoTablas = Reg.GetValue("Prefijo", "")

            ' Only the exact value "1" turns on file export. Any other value, or none, leaves it
            ' off.
            If Reg.GetValue("ExportacionFichero", "0") = "1" Then
                Me.ExportacionFichero = True
            Else
                Me.ExportacionFichero = False
            End If
        End If
        Reg.Close()

        nombreBBDD = sBase
        ' In file-export mode the connection is never built or tested.
        If ExportacionFichero = False Then
            sConex = "server=" & sServ & ";user id=" & sUsuario & ";password=" & ValorCadenaConexion(sPass) & ";database=" & sBase & ""

            Dim mError As Boolean = False
            Dim MensError As String = ""
            Try
                MSConexion = New MySqlConnection(sConex)
                ' Opened and closed at once only to test the settings. The connection object stays
                ' in MSConexion.
                MSConexion.Open()
                MSConexion.Close()
            Catch ex As Exception
                mError = True
                MensError = ex.Message
            Finally
                If MSConexion IsNot Nothing Then MSConexion.Close()
            End Try

            If mError Then
                MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbNewLine & MensError & vbNewLine & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
                ' The dialog is pre-filled with the values just tried, so the user edits them
                ' rather than retyping.
                Dim fConfigMySql As New dlgConfigMySQL
                fConfigMySql.Owner = Me
                fConfigMySql.txtServidor.Text = sServ
                fConfigMySql.txtBaseDatos.Text = sBase
                fConfigMySql.txtUsuario.Text = sUsuario
                fConfigMySql.txtContraseña.Text = sPass
                fConfigMySql.ShowDialog()
            End If
        End If


    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' Settings are saved before closing.
        GuardarRegistro()
        Me.Close()
    End Sub


    Private Sub btnArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArticulos.Click
        If ExportacionFichero Then
            ' File mode asks for confirmation first. Answering No exports nothing.
            If MsgBox("Se va a generar el fichero de datos SQL para importarlo en la web, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CopiarDatos2()
                MsgBox("Exportacion realizada correctamente.")
            End If
        Else
            ExportarArticulos()
        End If
    End Sub


End Class
