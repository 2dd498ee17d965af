Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Drawing.Printing

Public Class dlgTipoEnvioTPV
    ''' <summary>
    ''' Set to True only by btnAceptar_Click after the tariff check and the connection test both
    ''' pass and the settings are saved; btnCancelar_Click sets it to False.
    ''' </summary>
    Public destino As Integer
    Public tipoEnvio As Integer
    Public NArticuloIni As Integer
    Public NArticuloFin As Integer
    Public Articulos As String 'enviar los articulos que se escogan
    Public ok As Boolean
    ''' <summary>
    ''' Holds the string built from the stored settings during Load; btnAceptar_Click builds its own
    ''' string from the text boxes and does not update this field.
    ''' </summary>
    Public cadenaConexion As String
    ''' <summary>
    ''' Read once in Load to pick the caption of rbTodos: 0 for articles, 1 for clients, and any
    ''' other value keeps the designer caption.
    ''' </summary>
    Public tipo As Integer
    ''' <summary>
    ''' Filled from lbRefTarifa.Tag on a successful accept, so it holds the tariff number that
    ''' passed the existence check.
    ''' </summary>
    Public NTarifaCostes As Integer

    Private Sub dlgTipoEnvioTPV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    Private Sub dlgTipoEnvioTPV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Select Case tipo
            Case 0
                Me.rbTodos.Text = "Enviar Todos los Artículos al TPV"
            Case 1
                Me.rbTodos.Text = "Enviar Todos los Clientes al TPV"
        End Select

        ' Order matters: the stored connection is tested and, on failure, the configuration dialog
        ' opens before LeerRegistro fills the text boxes from the stored row.
        ConexionSQLTPV()
        CambiarEstilo(Me)
        LeerRegistro()

    End Sub

    Private Sub ConexionSQLTPV()
        Dim DatosLocales As New clsDatosLocales
        ' Expects row 0 of the stored ConexionSQLTPV table to exist; GuardarRegistro keeps exactly
        ' one row there.
        Dim f As dsDatosLocales.ConexionSQLTPVRow = DatosLocales.DatosLocales.ConexionSQLTPV(0)
        Dim cadena = "workstation id=" & ValorCadenaConexion(f.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(f.Servidor) & ";user id=" & ValorCadenaConexion(f.Usuario) & ";pwd=" & ValorCadenaConexion(f.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(f.Base) & ";"

        cadenaConexion = cadena
        'Probamos la conexión con la base de datos del TPV
        Dim bError As Boolean = False
        Dim sError As String = ""
        ' Opening and closing at once only proves the server accepts the credentials; the
        ' exception text is kept for the message box below.
        Try
            ' ConexionTPV is declared outside this class, so this test also replaces whatever
            ' connection it held.
            ConexionTPV = New System.Data.SqlClient.SqlConnection(cadena)
            ConexionTPV.Open()
            ConexionTPV.Close()
        Catch ex As Exception
            bError = True
            sError = ex.Message
        Finally
            ConexionTPV.Close()
        End Try

        If bError = True Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbNewLine & sError & vbNewLine & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
            Dim dlgConfigSQL As New dlgConfigSQLTPV
            dlgConfigSQL.Owner = Me

            dlgConfigSQL.txtServidor.Text = f.Servidor
            dlgConfigSQL.txtBaseDatos.Text = f.Base
            dlgConfigSQL.txtUsuario.Text = f.Usuario
            dlgConfigSQL.txtContraseña.Text = f.Contraseña
            dlgConfigSQL.ShowDialog()

        End If
    End Sub

    Private Sub txtServidor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServidor.TextChanged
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

    Private Sub LeerRegistro()
        Dim DatosLocales As New clsDatosLocales
        Dim r As dsDatosLocales.ConexionSQLTPVRow = DatosLocales.DatosLocales.ConexionSQLTPV(0)
        Dim dr As dsDatosLocales.TarifaCostesTPVRow = DatosLocales.DatosLocales.TarifaCostesTPV(0)

        Dim ds As DataSet
        ' The stored tariff number is checked against the Tarifas table; with no match the three
        ' labels keep their designer values and the Tag stays unset.
        ConsultaSQL("Select * from Tarifas Where NTarifa='" & dr.NTarifa & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' Tag carries the tariff number that btnAceptar_Click and GuardarRegistro read, while
            ' Text shows the reference to the user.
            Me.lbRefTarifa.Tag = ExtraeCampo(ds.Tables(0).Rows(0).Item("NTarifa"), "", "dd/MM/yy")
            Me.lbRefTarifa.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
            Me.lbTarifa.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
        End If

        txtServidor.Text = r.Servidor
        txtBaseDatos.Text = r.Base
        txtUsuario.Text = r.Usuario
        txtContraseña.Text = r.Contraseña
    End Sub

    Private Sub GuardarRegistro()
        Dim DatosLocales As New clsDatosLocales
        ' Rows are cleared before each add so the table holds one row and the readers that take
        ' row 0 get the new values.
        DatosLocales.DatosLocales.ConexionSQLTPV.Rows.Clear()
        DatosLocales.DatosLocales.ConexionSQLTPV.AddConexionSQLTPVRow(txtServidor.Text, txtBaseDatos.Text, txtUsuario.Text, txtContraseña.Text)

        DatosLocales.DatosLocales.TarifaCostesTPV.Rows.Clear()
        DatosLocales.DatosLocales.TarifaCostesTPV.AddTarifaCostesTPVRow(lbRefTarifa.Tag)


        ' Nothing is written to storage until this call, so a failure before it leaves the old
        ' settings in place.
        DatosLocales.Guardar()

    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Dim ds As DataSet

        ' With the Tag holding 3, the query asks for NTarifa='3'; an empty Tag or one with no
        ' matching row keeps the dialog open with a warning.
        ConsultaSQL("Select * from Tarifas Where NTarifa='" & lbRefTarifa.Tag & "'", ds)
        If ds.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe seleccionar la tarifa para los precios de coste del TPV.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        NTarifaCostes = lbRefTarifa.Tag

        ' Unlike the string built at load, this one turns pooling off and sets no Connect Timeout,
        ' so the provider's default timeout applies.
        Dim cadena As String = "workstation id=" & ValorCadenaConexion(txtServidor.Text) & ";packet size=4096;data source=" & ValorCadenaConexion(txtServidor.Text) & ";user id=" & ValorCadenaConexion(txtUsuario.Text) & ";pwd=" & ValorCadenaConexion(txtContraseña.Text) & "; Pooling= false;initial catalog=" & ValorCadenaConexion(txtBaseDatos.Text) & ";"

        'Probamos la conexión con la base de datos del TPV
        Dim bError As Boolean = False
        Dim sError As String = ""
        Try
            ConexionTPV = New System.Data.SqlClient.SqlConnection(cadena)
            ConexionTPV.Open()
            ConexionTPV.Close()

        Catch ex As Exception
            bError = True
            sError = ex.Message
        End Try

        ' Settings are saved only after the test succeeds, so the stored values are always ones
        ' that opened a connection.
        If bError = True Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & vbNewLine & sError & vbNewLine & "Revise que los datos introducidos sean correctos", MsgBoxStyle.Critical)
            SetFocus2(txtServidor)
        Else
            GuardarRegistro()
            ' DataBaseTPV is declared outside this class and is updated here together with the
            ' saved settings.
            DataBaseTPV = Me.txtBaseDatos.Text
            ok = True
            Me.Close()
        End If


    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnBuscarServidor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarServidor.Click
        Dim dlg As New dlgListaSQLServ
        dlg.Owner = Me
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The server name is copied only when the list dialog returns OK; the dialog is
            ' disposed afterwards because a form shown with ShowDialog is not disposed on close.
            txtServidor.Text = dlg.lstServidores.SelectedItem
        End If
        dlg.Dispose()
    End Sub

    Private Sub btnBuscarBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarBD.Click
        ' The database list needs a server name, so an empty box shows a notice instead of opening
        ' the list.
        If txtServidor.Text <> "" Then
            Dim dlg As New dlgListaBaseDatos
            dlg.Owner = Me
            dlg.Servidor = txtServidor.Text
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtBaseDatos.Text = dlg.lstBases.SelectedItem
            End If
            dlg.Dispose()
        Else
            MsgBox("Introduzca un nombre de servidor para consultar las bases de datos", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub lbCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub lbCodigo2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 2)
    End Sub

    Private Sub rbUnico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub rbTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTodos.CheckedChanged

    End Sub

    Private Sub btnBuscarTarifa_Click(sender As Object, e As EventArgs) Handles btnBuscarTarifa.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Tarifas
        dlg.ShowDialog()

        ' The result is read whatever way the search dialog closed; a non-numeric code keeps the
        ' previous tariff, and the Tag set here is what btnAceptar_Click validates.
        If IsNumeric(dlg.Codigo) Then
            Me.lbRefTarifa.Tag = dlg.Codigo
            Me.lbRefTarifa.Text = dlg.Referencia
            Me.lbTarifa.Text = dlg.Nombre
        End If
    End Sub
End Class
