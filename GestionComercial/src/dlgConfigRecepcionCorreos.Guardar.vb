Imports System.Data.SqlClient

Partial Public Class dlgConfigRecepcionCorreos

    ''' <summary>
    ''' Stores what Load shows: the polling of incoming orders (the local settings file) and the
    ''' mail server of the company (ConfiguracionSincronizacionCorreo, one row), then closes.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The polling settings are kept in the local data set, not in the database. The first row
        ' of ConfiguracionCorreoRecepcionPedido is reused, or a new row is added when the table is
        ' empty, so this path never adds a second row.
        Dim DatosLocales As New clsDatosLocales
        Dim Config As DataTable = DatosLocales.DatosLocales.ConfiguracionCorreoRecepcionPedido
        Dim Fila As DataRow
        If Config.Rows.Count > 0 Then
            Fila = Config.Rows(0)
        Else
            Fila = Config.NewRow
            Config.Rows.Add(Fila)
        End If
        Fila("Activado") = chActivar.Checked
        ' TextoNumerico is given "0" as the fallback text for the polling minutes, and CLng stores
        ' the result in the column as a Long.
        Fila("MinutosConsulta") = CLng(TextoNumerico(txtTSondeo.Text, "0"))
        ' The row's changes are accepted in the DataTable before DatosLocales.Guardar writes the
        ' local settings.
        Config.AcceptChanges()
        DatosLocales.Guardar()

        ' The same eleven parameters serve both the UPDATE and the INSERT below. Port boxes fall
        ' back to "25" for SMTP and "110" for POP3, the standard ports of those protocols.
        Dim Parametros As SqlParameter() = {New SqlParameter("@POP3", txtPop3.Text), New SqlParameter("@SMTP", txtSMTP.Text), New SqlParameter("@Direccion", txtDireccion.Text),
            New SqlParameter("@Usuario", txtUsuario.Text), New SqlParameter("@Contraseña", txtContraseña.Text), New SqlParameter("@HabilitarSSL", chHabilitarSSL.Checked),
            New SqlParameter("@RequerirAutentificacion", chRequerirAutentificacion.Checked), New SqlParameter("@PuertoSMTP", CInt(TextoNumerico(txtPuertoSMTP.Text, "25"))),
            New SqlParameter("@AsuntoPorDefecto", txtAsunto.Text), New SqlParameter("@DireccionEnvio", txtDireccionEnvio.Text), New SqlParameter("@PuertoPOP3", CInt(TextoNumerico(txtPuertoPOP3.Text, "110")))}
        Dim Filas As New DataTable
        ' The row count chooses between UPDATE and INSERT. The UPDATE has no WHERE clause, so it
        ' rewrites every row the table holds. The INSERT runs when the count is zero or the query
        ' returns no row.
        ConsultaSQL("SELECT COUNT(*) AS Filas FROM ConfiguracionSincronizacionCorreo", Filas, -1)
        If Filas.Rows.Count > 0 AndAlso CInt(ExtraeCampo(Filas.Rows(0)("Filas"), 0, "dd/MM/yy")) > 0 Then
            EjecutaSQL("UPDATE ConfiguracionSincronizacionCorreo SET POP3=@POP3, SMTP=@SMTP, Direccion=@Direccion, Usuario=@Usuario, [Contraseña]=@Contraseña, HabilitarSSL=@HabilitarSSL, " &
                "RequerirAutentificacion=@RequerirAutentificacion, PuertoSMTP=@PuertoSMTP, AsuntoPorDefecto=@AsuntoPorDefecto, DireccionEnvio=@DireccionEnvio, PuertoPOP3=@PuertoPOP3", True, Parametros, Nothing)
        Else
            EjecutaSQL("INSERT INTO ConfiguracionSincronizacionCorreo (POP3,SMTP,Direccion,Usuario,[Contraseña],HabilitarSSL,RequerirAutentificacion,PuertoSMTP,AsuntoPorDefecto,DireccionEnvio,PuertoPOP3) " &
                "VALUES (@POP3,@SMTP,@Direccion,@Usuario,@Contraseña,@HabilitarSSL,@RequerirAutentificacion,@PuertoSMTP,@AsuntoPorDefecto,@DireccionEnvio,@PuertoPOP3)", True, Parametros, Nothing)
        End If
        ' The dialog closes only after both the local save and the database write have run.
        Me.Close()
    End Sub

End Class
