' Edits the SQL Server connection settings stored in a local data set. It tests them by opening a
' connection, and only on success saves them and sets the shared CadenaConexion and BaseDatosApli
' globals. On load the four text boxes are filled from the first stored connection row. On accept
' a connection string is built from the boxes, a connection is opened and closed, and only then is
' the row written back. Other buttons open dialogs to pick a server or database, or open the
' backup dialog after checking the server through its master catalog.
Imports System.Data.SqlClient
Imports System.Data.Sql

Public Class dlgConfigSQL
    ''' <summary>
    ''' Chooses which global connection variable btnAceptar replaces: conexionPrincipal when True,
    ''' Conexion otherwise.
    ''' </summary>
    Public principal As Boolean
    ''' <summary>
    ''' When True, cancelling ends the whole application instead of just closing this dialog.
    ''' </summary>
    Public InicioAplicacion As Boolean = False

    Private Sub txtServidor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServidor.TextChanged
        ' All four boxes pass the same value 55 to FormatoTextBox, so they share one appearance
        ' rule.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtBaseDatos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaseDatos.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtUsuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtContraseña_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContraseña.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgConfigSQL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CambiarEstilo(Me)
        Call LeerRegistro()
    End Sub

    Private Sub dlgConfigSQL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter is handed to SendEnter for the whole form rather than being left to the focused
        ' control.
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub
    Private Sub LeerRegistro()
        Dim datosLocales As New clsDatosLocales
        Dim conus As dsDatosLocales.ConexionSQLRow
        ' Only the first ConexionSQL row is read, so the stored table is expected to hold at least
        ' one row before the dialog loads.
        conus = datosLocales.DatosLocales.ConexionSQL(0)

        txtServidor.Text = conus.Servidor
        txtBaseDatos.Text = conus.Base
        txtUsuario.Text = conus.Usuario
        txtContraseña.Text = conus.Contraseña

    End Sub

    Private Sub GuardarRegistro()
        Dim datosLocales As New clsDatosLocales

        ' Clearing the rows before adding keeps the table at a single row, so LeerRegistro's index
        ' 0 reads back exactly these values next time.
        datosLocales.DatosLocales.ConexionSQL.Rows.Clear()
        datosLocales.DatosLocales.ConexionSQL.AddConexionSQLRow(txtServidor.Text, txtBaseDatos.Text, txtUsuario.Text, txtContraseña.Text)
        datosLocales.Guardar()

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Every field passes through ValorCadenaConexion before joining, and the server value is
        ' written twice, as workstation id and as data source.
        Dim cadena As String = "workstation id=" & ValorCadenaConexion(txtServidor.Text) & ";packet size=4096;data source=" & ValorCadenaConexion(txtServidor.Text) & ";user id=" & ValorCadenaConexion(txtUsuario.Text) & ";pwd=" & ValorCadenaConexion(txtContraseña.Text) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(txtBaseDatos.Text) & ";"

        Dim hayError As Boolean = False
        Dim ErrorDesc As String = ""

        ' Both branches run the same test and save, and differ only in the target variable. The
        ' new connection object stays assigned to that variable even when Open fails.
        If principal = True Then
            Try
                conexionPrincipal = New System.Data.SqlClient.SqlConnection(cadena)
                conexionPrincipal.Open()
                ' Opening and closing at once only checks that the server is reachable and the
                ' login is accepted; the connection is left closed.
                conexionPrincipal.Close()
            Catch ex As Exception
                hayError = True
                ErrorDesc = ex.Message
            End Try

            If hayError Then
                MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbCrLf & ErrorDesc & vbCrLf & "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
                SetFocus2(txtServidor)
            Else
                ' The dialog closes only after a successful open; on failure it stays open with
                ' focus on the server. The settings and the globals take the new values only here.
                Call GuardarRegistro()
                BaseDatosApli = txtBaseDatos.Text
                CadenaConexion = cadena
                Me.Close()
            End If

        Else
            Try
                Conexion = New System.Data.SqlClient.SqlConnection(cadena)
                Conexion.Open()
                Conexion.Close()
            Catch ex As Exception
                hayError = True
                ErrorDesc = ex.Message
            End Try

            If hayError Then
                MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbCrLf & ErrorDesc & vbCrLf & "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
                SetFocus2(txtServidor)
            Else
                Call GuardarRegistro()
                BaseDatosApli = txtBaseDatos.Text
                CadenaConexion = cadena
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' At startup there is nothing to return to without a connection, so End stops the process
        ' immediately.
        If InicioAplicacion Then
            End
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopia.Click
        ' This string uses the master catalog with pooling off, so the check does not need the
        ' typed database to exist. BaseDatosApli is set on the next line even if the check then
        ' fails, and it is how the database name reaches the backup dialog.
        Dim cadena As String = "workstation id=" & ValorCadenaConexion(txtServidor.Text) & ";packet size=4096;data source=" & ValorCadenaConexion(txtServidor.Text) & ";user id=" & ValorCadenaConexion(txtUsuario.Text) & ";pwd=" & ValorCadenaConexion(txtContraseña.Text) & ";Connect Timeout=30; Pooling= false;initial catalog=Master;"
        BaseDatosApli = txtBaseDatos.Text

        Dim hayError As Boolean = False
        Dim ErrorDesc As String = ""
        Try
            Conexion = New System.Data.SqlClient.SqlConnection(cadena)
            Conexion.Open()
            Conexion.Close()
        Catch ex As Exception
            hayError = True
            ErrorDesc = ex.Message
            MsgBox("No se ha podido establecer una conexión con el servidor de base de datos, compruebe que los datos introducidos sean corectos" & vbCrLf & "Error: " & ErrorDesc, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' The backup dialog runs after the Try, so only the connection check is reported as a
        ' connection failure.
        Using f As New dlgCopiasSeguridad
            f.Owner = Me
            f.ShowDialog()
        End Using
    End Sub

    Private Sub btnBuscarServidor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarServidor.Click
        Using dlg As New dlgListaSQLServ
            dlg.Owner = Me
            ' The server box changes only when the list dialog returns OK. Closing it any other
            ' way keeps the current text.
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtServidor.Text = dlg.lstServidores.SelectedItem
            End If
        End Using
    End Sub

    Private Sub btnBuscarBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarBD.Click
        ' The database list needs a server to query, so an empty server box shows a message
        ' instead of opening the dialog.
        If txtServidor.Text <> "" Then

            Using dlg As New dlgListaBaseDatos
                dlg.Owner = Me
                dlg.Servidor = txtServidor.Text
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtBaseDatos.Text = dlg.lstBases.SelectedItem
                End If
            End Using
        Else
            MsgBox("Introduzca un nombre de servidor para consultar las bases de datos", MsgBoxStyle.Information)
        End If
    End Sub
End Class
