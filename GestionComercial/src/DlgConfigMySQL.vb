' Dialog for editing the MySQL connection settings, kept as values under one key in the local
' machine registry. On load, LeerRegistro fills the fields from that key, using defaults for any
' missing value. On accept, file export mode saves the fields at once. Direct export mode first
' builds a connection string and opens a test connection. Settings are written only if that
' connection opens. The shared BaseDatosApli and MSConexion values are updated along the way.
Imports System.Data.Odbc
Imports Microsoft.Win32
Imports System.Data.SqlClient
Public Class dlgConfigMySQL

    Public principal As Boolean

    Private Sub txtServidor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServidor.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtbasedatos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseDatos.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtusuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtcontraseña_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContraseña.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgConfigMySQL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        ' The style is applied before the fields are filled, and setting each Text here raises
        ' that field's TextChanged handler.
        LeerRegistro()
    End Sub

    Private Sub dlgConfigMySQL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then SendEnter(Me)
    End Sub

    ''' <summary>
    ''' Opens the key read-only, creating it when absent, so a first run gets an empty key and every
    ''' field shows its default, for example "Localhost" as server and "PS" as prefix.
    ''' </summary>
    Private Sub LeerRegistro()
        Dim myKey As RegistryKey
        myKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL", False)
        If myKey Is Nothing Then myKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL")

        If Not myKey Is Nothing Then
            txtServidor.Text = myKey.GetValue("Servidor", "Localhost")
            txtBaseDatos.Text = myKey.GetValue("base", MyBaseDatosApli)
            txtUsuario.Text = myKey.GetValue("Usuario", "root")
            txtContraseña.Text = myKey.GetValue("Contraseña", "")
            txtPrefijo.Text = myKey.GetValue("Prefijo", "PS")
            ' Only the stored string "1" selects file export; a missing value, "0" or anything
            ' else selects direct export.
            If myKey.GetValue("ExportacionFichero", "0") = "1" Then
                rbExportacionFichero.Checked = True
            Else
                rbExportacionDirecta.Checked = True
            End If
        End If
        myKey.Close()
    End Sub
    ''' <summary>
    ''' Writes all six values back under the same names LeerRegistro reads, opening the key writable
    ''' this time.
    ''' </summary>
    Private Sub GuardarRegistro()
        Dim myKey As RegistryKey
        myKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL", True)
        If myKey Is Nothing Then myKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL")

        If Not myKey Is Nothing Then
            myKey.SetValue("Servidor", txtServidor.Text)
            myKey.SetValue("base", txtBaseDatos.Text)
            myKey.SetValue("Usuario", txtUsuario.Text)
            myKey.SetValue("Contraseña", txtContraseña.Text)
            myKey.SetValue("Prefijo", txtPrefijo.Text)
            ' The radio choice is stored as "1" or "0", the form LeerRegistro compares against.
            myKey.SetValue("ExportacionFichero", IIf(rbExportacionFichero.Checked, "1", "0"))
            myKey.Close()
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim SQLConex As String
        Dim error1 As Boolean
        Dim errorr As String

        ' Settings are written only once they are accepted, so values that fail the test are not
        ' stored.
        ' File export needs no server, so no connection is tried.
        If rbExportacionFichero.Checked Then
            GuardarRegistro()
            Close()
            Exit Sub
        End If

        ' Only the password goes through ValorCadenaConexion; server, user and database are
        ' inserted exactly as typed.
        SQLConex = "server=" & txtServidor.Text & ";user id=" & txtUsuario.Text & ";password=" & ValorCadenaConexion(txtContraseña.Text) & ";database=" & txtBaseDatos.Text & ""

        ' This is set before the test, so the shared database name changes even when the
        ' connection then fails.
        BaseDatosApli = txtBaseDatos.Text

        error1 = False
        errorr = ""
        Try

            ' The shared connection is replaced, then opened and closed purely as a test, so it is
            ' left closed.
            MSConexion = New MySql.Data.MySqlClient.MySqlConnection(SQLConex)
            MSConexion.Open()
            MSConexion.Close()

        Catch ex As Exception
            error1 = True
            errorr = ex.Message
        End Try
        ' On failure the dialog stays open with focus on the server field, and nothing is written
        ' to the registry.
        If error1 = True Then
            MsgBox("No se ha podido acceder a la base de datos de MySQL sucedió el siguiente error:" & vbCrLf & errorr &
                   vbCrLf & "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
            SetFocus2(txtServidor)
        Else
            GuardarRegistro()
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes only this dialog, and nothing typed here is saved.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub
End Class
