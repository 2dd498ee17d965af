' Edits the SQL Server connection settings for the TPV side of the program. On load, the four text
' boxes are filled from the single ConexionSQLTPV row of the local data set. They are written back
' only after a test connection opens. The tested connection goes into ConexionTPV and the database
' name into DataBaseTPV, both assigned here but declared outside this class. Helper dialogs pick a
' server and then a database on it, and the backup dialog opens only after a test connection to
' Master succeeds.
Imports System.Data.SqlClient

Public Class dlgConfigSQLTPV

    ''' <summary>
    ''' When True, Cancel ends the whole process instead of closing the form.
    ''' </summary>
    Public InicioAplicacion As Boolean = False

    Private Sub txtServidor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServidor.TextChanged
        ' All four text-change handlers make the same FormatoTextBox call with 55.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtBaseDatos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBaseDatos.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtUsuario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtContraseña_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContraseña.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgConfigSQLTPV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)
        LeerRegistro()
    End Sub

    Private Sub dlgConfigSQLTPV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then SendEnter(Me)
    End Sub

    Private Sub LeerRegistro()
        Dim clsDatL As New clsDatosLocales
        Dim dataRowCon As dsDatosLocales.ConexionSQLTPVRow

        ' Item(0) throws when the table has no rows; GuardarRegistro leaves exactly one row, which
        ' this read relies on.
        dataRowCon = clsDatL.DatosLocales.ConexionSQLTPV.Item(0)
        txtServidor.Text = dataRowCon.Servidor
        txtBaseDatos.Text = dataRowCon.Base
        txtUsuario.Text = dataRowCon.Usuario
        txtContraseña.Text = dataRowCon.Contraseña
    End Sub

    Private Sub GuardarRegistro()
        Dim clsDatL As New clsDatosLocales

        ' Clearing first replaces the previous row rather than appending to it, keeping the single
        ' row that LeerRegistro reads at index 0.
        clsDatL.DatosLocales.ConexionSQLTPV.Rows.Clear()

        clsDatL.DatosLocales.ConexionSQLTPV.AddConexionSQLTPVRow(txtServidor.Text, txtBaseDatos.Text, txtUsuario.Text, txtContraseña.Text)

        clsDatL.Guardar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The settings are stored only after the connection test succeeds.
        Dim ConnString As String
        Dim bolError As Boolean
        Dim strError As String

        ' The server name fills both workstation id and data source, and each value passes through
        ' ValorCadenaConexion before being joined. With Pooling=false, Open makes a new physical
        ' connection and Close releases it, so the test reflects the typed settings rather than a
        ' pooled connection.
        ConnString = "workstation id=" & ValorCadenaConexion(txtServidor.Text) & _
                     ";packet size=4096;data source=" & ValorCadenaConexion(txtServidor.Text) & _
                     ";user id=" & ValorCadenaConexion(txtUsuario.Text) & _
                     ";pwd=" & ValorCadenaConexion(txtContraseña.Text) & _
                     "; Pooling= false;initial catalog=" & ValorCadenaConexion(txtBaseDatos.Text) & ";"

        bolError = False
        strError = ""

        Try
            ' ConexionTPV is replaced by the new connection object even when Open then fails.
            ConexionTPV = New SqlConnection(ConnString)
            ConexionTPV.Open()
            ConexionTPV.Close()
        Catch objError As Exception
            bolError = True
            strError = objError.Message
        End Try

        If bolError = True Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbCrLf & _
                    strError & vbCrLf & _
                    "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
            ' After a failed test the form stays open with focus on the server box, so the values
            ' can be corrected and tried again.
            SetFocus2(txtServidor)
            Exit Sub
        End If

        ' This keeps the typed name only when the test succeeds.
        DataBaseTPV = txtBaseDatos.Text
        GuardarRegistro()

        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' End terminates the application at once, so cancelling during startup runs no further
        ' code.
        If InicioAplicacion = True Then
            End
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopia.Click
        Dim ConnString As String
        Dim bolError As Boolean
        Dim strError As String

        ' This is the same string as in Accept, except the catalog is fixed to Master, so the test
        ' checks only the server and credentials and not the typed database.
        ConnString = "workstation id=" & ValorCadenaConexion(txtServidor.Text) & _
                     ";packet size=4096;data source=" & ValorCadenaConexion(txtServidor.Text) & _
                     ";user id=" & ValorCadenaConexion(txtUsuario.Text) & _
                     ";pwd=" & ValorCadenaConexion(txtContraseña.Text) & _
                     "; Pooling= false;initial catalog=Master;"

        ' DataBaseTPV takes the typed name before the test and keeps it even if the connection
        ' fails.
        DataBaseTPV = txtBaseDatos.Text

        bolError = False
        strError = ""

        Try
            ConexionTPV = New SqlConnection(ConnString)
            ConexionTPV.Open()
            ConexionTPV.Close()
        Catch objError As Exception
            bolError = True
            strError = objError.Message
            ' Unlike Accept, the error is shown inside the Catch and the method leaves there, so
            ' the backup dialog is not opened.
            MsgBox("No se ha podido establecer una conexión con el servidor de base de datos, compruebe que los datos introducidos sean corectos" & vbCrLf & _
                   "Error: " & strError, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        ' The backup dialog runs after the Try, so only the connection check is reported as a
        ' connection failure.
        Using dlgCopias As New dlgCopiasSeguridad
            dlgCopias.Owner = Me
            dlgCopias.ShowDialog()
        End Using

    End Sub

    Private Sub btnBuscarServidor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarServidor.Click
        Dim dlgLista As New dlgListaSQLServ

        dlgLista.Owner = Me

        If dlgLista.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The entry selected in the list dialog replaces the server text only when the dialog
            ' returns OK.
            txtServidor.Text = dlgLista.lstServidores.SelectedItem
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after its selection has been read.
        dlgLista.Dispose()
    End Sub

    Private Sub btnBuscarBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarBD.Click
        ' Listing databases needs a server, so an empty server box shows a message instead of
        ' opening the dialog.
        If txtServidor.Text <> "" Then
            Dim dlgLista As New dlgListaBaseDatos

            dlgLista.Owner = Me
            ' The list dialog receives the typed server name through its Servidor member before it
            ' is shown.
            dlgLista.Servidor = txtServidor.Text
            If dlgLista.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtBaseDatos.Text = dlgLista.lstBases.SelectedItem
            End If
            dlgLista.Dispose()
        Else
            MsgBox("Introduzca un nombre de servidor para consultar las bases de datos", _
                   MsgBoxStyle.Information)
        End If
    End Sub

End Class
