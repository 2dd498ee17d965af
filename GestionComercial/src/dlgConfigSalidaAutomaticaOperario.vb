Public Class dlgConfigSalidaAutomaticaOperario

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If chSalidaAutomatica.Checked Then  'debe ingresar los minutos de inactividad
            ' Only checked when automatic sign-out is on, so an empty or zero value is rejected in
            ' that case alone.
            If CDbl(TextoNumerico(txtInactividad.Text, "0", -1)) = 0 Then
                MsgBox("Atención: Debe indicar los minutos de inactividad", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        Dim iMinutos As Short = 0
        ' Empty text saves 0 minutes. The minutes are stored even when automatic sign-out is off.
        ' Text that does not fit in a Short is refused with a message.
        Try
            If txtInactividad.Text.Trim <> "" Then iMinutos = CShort(txtInactividad.Text)
        Catch ex As OverflowException
            MsgBox("Atención: La cantidad de minutos de inactividad es demasiado grande", MsgBoxStyle.Information)
            Exit Sub
        End Try

        Dim oDatos As New clsDatosLocales
        ' Clearing before adding keeps the table at one row, which the loader relies on by reading
        ' only Item(0).
        oDatos.DatosLocales.SalidaAutomaticaOperario.Rows.Clear()   'solo debe existir 1 registro en la tabla
        oDatos.DatosLocales.SalidaAutomaticaOperario.AddSalidaAutomaticaOperarioRow(chSalidaAutomatica.Checked, iMinutos)

        oDatos.Guardar()

        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgConfigSalidaAutomaticaOperario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' This only fires because KeyPreview is True.
        If e.KeyCode = Keys.Enter Then  'permite pasar de un objeto a otro con la tecla enter
            SendEnter(Me)
        End If
    End Sub

    Private Sub dlgConfigSalidaAutomaticaOperario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarConfigSalidaAutomaticaOperario()

    End Sub

    Private Sub CargarConfigSalidaAutomaticaOperario()
        'Cargo las definiciones locales definidas en la tabla SalidaAutomaticaOperario
        Dim oDatos As New clsDatosLocales

        ' With no row, the designer defaults remain: unchecked, with the minutes fields hidden.
        If oDatos.DatosLocales.SalidaAutomaticaOperario.Rows.Count > 0 Then  'hay un registro
            Dim oFila As dsDatosLocales.SalidaAutomaticaOperarioRow = oDatos.DatosLocales.SalidaAutomaticaOperario.Item(0)

            ' Setting Checked to True raises CheckedChanged, which shows the minutes field.
            chSalidaAutomatica.Checked = oFila.ActivarSalidaAutomatica
            txtInactividad.Text = oFila.MinutosInactividad

        End If

    End Sub

    Private Sub txtInactividad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInactividad.TextChanged
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub chSalidaAutomatica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSalidaAutomatica.CheckedChanged
        If chSalidaAutomatica.Checked Then
            Label1.Visible = True
            Label2.Visible = True
            txtInactividad.Visible = True

        Else
            Label1.Visible = False
            Label2.Visible = False
            txtInactividad.Visible = False

        End If

    End Sub
End Class
