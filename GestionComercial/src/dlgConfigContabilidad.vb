''' <summary>
''' Edits the accounting setup: subaccount codes stored in the Subcuentas table, and transfer and
''' collection options stored in ConfigContabilidad. On load, every combo box is first set to index
''' 0, and then the first row of each table, if there is one, overwrites the controls. Accept checks
''' the digit count and the length of every account code against it. It then deletes and reinserts
''' one row in each table and closes. Account text boxes are formatted through FormatoTextBox, and
''' most of them pass their text through CodigoContable when Enter is pressed.
''' </summary>
Public Class dlgConfigContabilidad


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' This check comes first so the CInt conversions below never receive an empty string.
        If txtDigitos.Text = "" Then
            MsgBox("Debe introducir el número de dígitos con los que trabaja en contabilidad.", MsgBoxStyle.Exclamation)
            txtDigitos.Focus()
            Exit Sub
        End If
        ' Valid digit counts are 6 to 12 inclusive, so 8 passes while 5 or 13 shows the warning
        ' and keeps the dialog open.
        If CInt(txtDigitos.Text) < 6 Or CInt(txtDigitos.Text) > 12 Then
            MsgBox("El número de dígitos debe estar comprendido entre 6 y 12", MsgBoxStyle.Exclamation)
            txtDigitos.Focus()
            Exit Sub
        End If

        ' The sales account has no empty-text exemption, so it is mandatory: an empty box has
        ' length 0, which can never equal a count of at least 6. With 8 digits, "4300000" (7
        ' characters) is also rejected.
        If txtVentas.Text.Length <> CInt(txtDigitos.Text) Then
            MsgBox("El número de dígitos para la cuenta de ventas debe ser " & txtDigitos.Text, MsgBoxStyle.Exclamation)
            txtVentas.Focus()
            Exit Sub
        End If

        ' The remaining accounts are optional: an empty box skips the length check and is stored
        ' as an empty string.
        If txtCobro.Text <> "" Then
            If txtCobro.Text.Length <> CInt(txtDigitos.Text) Then
                MsgBox("El número de dígitos para la cuenta de cobro debe ser " & txtDigitos.Text, MsgBoxStyle.Exclamation)
                txtCobro.Focus()
                Exit Sub
            End If
        End If


        If txtCompras.Text <> "" Then
            If txtCompras.Text.Length <> CInt(txtDigitos.Text) Then
                MsgBox("El número de dígitos para la cuenta de compras debe ser " & txtDigitos.Text, MsgBoxStyle.Exclamation)
                txtCompras.Focus()
                Exit Sub
            End If
        End If

        If txtSuplidos.Text <> "" Then
            If txtSuplidos.Text.Length <> CInt(txtDigitos.Text) Then
                MsgBox("El número de dígitos para la cuenta de suplidos debe ser " & txtDigitos.Text, MsgBoxStyle.Exclamation)
                txtSuplidos.Focus()
                Exit Sub
            End If
        End If

        ' The returns-expense box is checked here but is stored in the INSERT ahead of the
        ' collection account, following the column list rather than this order.
        If txtSubDevoluciones.Text <> "" Then
            If txtSubDevoluciones.Text.Length <> CInt(txtDigitos.Text) Then
                MsgBox("El número de dígitos para la cuenta de gastos de devoluciones debe ser " & txtDigitos.Text, MsgBoxStyle.Exclamation)
                txtSubDevoluciones.Focus()
                Exit Sub
            End If
        End If
        If txtPagoContado.Text <> "" Then
            If txtPagoContado.Text.Length <> CInt(txtDigitos.Text) Then
                MsgBox("El número de dígitos para la cuenta de pago contado en compras debe ser " & txtDigitos.Text, MsgBoxStyle.Exclamation)
                txtPagoContado.Focus()
                Exit Sub
            End If
        End If


        'Configuración de subcuentas
        EjecutaSQL("DELETE FROM Subcuentas", True, Nothing, Nothing)
        ' Coming right after the unconditional delete, this leaves Subcuentas with exactly one
        ' row, which the load handler reads as row 0. Single quotes are doubled so user text stays
        ' inside the SQL literals. SubDescuento and SubDtoPPagoCompras have no controls here and
        ' are always written as empty strings. The assignment type is saved as the combo's index.
        EjecutaSQL("INSERT INTO Subcuentas (Digitos,SubEmitidas,SubDevoluciones,SubDescuento,SubCobros,SubCompras,SubSuplidoCompras,SubDtoPPagoCompras,SubPagoContado,TipoAsignacionSubcuentaCliente) VALUES (" & _
                "'" & Replace(txtDigitos.Text, "'", "''") & "'," & _
                "'" & Replace(txtVentas.Text, "'", "''") & "'," & _
                "'" & Replace(txtSubDevoluciones.Text, "'", "''") & "',''," & _
                "'" & Replace(txtCobro.Text, "'", "''") & "'," & _
                "'" & Replace(txtCompras.Text, "'", "''") & "'," & _
                "'" & Replace(txtSuplidos.Text, "'", "''") & "'," & _
                "''," & _
                "'" & Replace(txtPagoContado.Text, "'", "''") & "'," & _
                "'" & cbAsignacion.SelectedIndex & "')", True, Nothing, Nothing)

        'Configuración de la empresa/contabilidad
        EjecutaSQL("DELETE ConfigContabilidad", True, Nothing, Nothing)
        ' ConfigContabilidad is rebuilt the same way as a single row. Combo choices are stored as
        ' indices and the grouping radio button goes through SqlBooleano. IdEmpresaA3 and the
        ' three grouping indices are written even when their controls are hidden or disabled.
        EjecutaSQL("Insert into ConfigContabilidad (TipoTraspaso,IdEmpresaA3,TipoContabCobros,AgruparCobros,Agrupacion1Cobros,Agrupacion2Cobros,Agrupacion3Cobros) values ('" & cbTraspaso.SelectedIndex & "','" & Replace(txtIdEmpresaA3.Text, "'", "''") & "','" & cbTipoContab.SelectedIndex & "','" & SqlBooleano(rbAgruparCobros.Checked) & "','" & cbAgrupacion1Cobros.SelectedIndex & "','" & cbAgrupacion2Cobros.SelectedIndex & "','" & cbAgrupacion3Cobros.SelectedIndex & "')", True, Nothing, Nothing)

        ' This point is reached only when every validation above has passed, so a failed check
        ' leaves the dialog open with focus on the offending box.
        Close()
    End Sub


    ''' <summary>
    ''' Closes the dialog without touching either table.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub


    Private Sub txtDigitos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDigitos.TextChanged
        ' The digit box is formatted with mode 1, while the account boxes use 57.
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub dlgConfigContabilidad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These defaults cover the case where a table has no rows. Setting cbTraspaso here also
        ' raises its SelectedIndexChanged, which hides the A3 company field.
        cbTraspaso.SelectedIndex = 0
        cbAsignacion.SelectedIndex = 0
        cbTipoContab.SelectedIndex = 0
        cbAgrupacion1Cobros.SelectedIndex = 0
        cbAgrupacion2Cobros.SelectedIndex = 0
        cbAgrupacion3Cobros.SelectedIndex = 0
        Dim dt As New DataSet
        ' Only row 0 is read. Missing or null values fall back to the default passed to
        ' ExtraeCampo: "" for text, 0 for indices.
        ConsultaSQL("SELECT * FROM Subcuentas", dt)
        If dt.Tables(0).Rows.Count > 0 Then
            'Configuración de subcuentas
            txtDigitos.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("Digitos"), "", "dd/MM/yy")
            txtVentas.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("SubEmitidas"), "", "dd/MM/yy")
            txtCobro.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("SubCobros"), "", "dd/MM/yy")
            txtCompras.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("SubCompras"), "", "dd/MM/yy")
            txtSuplidos.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("SubSuplidoCompras"), "", "dd/MM/yy")
            txtPagoContado.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("SubPagoContado"), "", "dd/MM/yy")
            txtSubDevoluciones.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("SubDevoluciones"), "", "dd/MM/yy")
            ' The stored index text is converted implicitly to the combo's SelectedIndex, so a
            ' saved "2" selects the third item.
            cbAsignacion.SelectedIndex = ExtraeCampo(dt.Tables(0).Rows(0).Item("TipoAsignacionSubcuentaCliente"), 0, "dd/MM/yy")
        End If

        ' The same DataSet is passed again and the result is read from Tables(0).
        ConsultaSQL("SELECT * FROM ConfigContabilidad", dt)
        If dt.Tables(0).Rows.Count > 0 Then
            'Configuración de la empresa/contabilidad
            cbTraspaso.SelectedIndex = ExtraeCampo(dt.Tables(0).Rows(0).Item("TipoTraspaso"), 0, "dd/MM/yy")
            txtIdEmpresaA3.Text = ExtraeCampo(dt.Tables(0).Rows(0).Item("IdEmpresaA3"), "", "dd/MM/yy")
            cbTipoContab.SelectedIndex = ExtraeCampo(dt.Tables(0).Rows(0).Item("TipoContabCobros"), 0, "dd/MM/yy")
            ' With no stored value the default is False, which checks rbNoAgruparCobros.
            If ExtraeCampo(dt.Tables(0).Rows(0).Item("AgruparCobros"), False, "dd/MM/yy") Then
                rbAgruparCobros.Checked = True
            Else
                rbNoAgruparCobros.Checked = True
            End If
            cbAgrupacion1Cobros.SelectedIndex = ExtraeCampo(dt.Tables(0).Rows(0).Item("Agrupacion1Cobros"), 0, "dd/MM/yy")
            cbAgrupacion2Cobros.SelectedIndex = ExtraeCampo(dt.Tables(0).Rows(0).Item("Agrupacion2Cobros"), 0, "dd/MM/yy")
            cbAgrupacion3Cobros.SelectedIndex = ExtraeCampo(dt.Tables(0).Rows(0).Item("Agrupacion3Cobros"), 0, "dd/MM/yy")
        End If

    End Sub

    Private Sub dlgConfigContabilidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter returns early so it never falls through to the Escape test. Escape routes through
        ' the Cancel button, closing without saving.
        If e.KeyCode = Keys.Enter Then Exit Sub
        If e.KeyCode = Keys.Escape Then btnCancelar.PerformClick()
    End Sub

    Private Sub txtDescuento2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtVentas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVentas.KeyDown
        ' Pressing Enter replaces the typed text with CodigoContable's result. The accept check
        ' then measures that result against the digit count.
        If e.KeyCode = Keys.Enter Then txtVentas.Text = CodigoContable(txtVentas.Text)
    End Sub

    Private Sub txtVentas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVentas.TextChanged
        ' Every account box uses the same formatting mode 57.
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtCompras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompras.KeyDown
        If e.KeyCode = Keys.Enter Then txtCompras.Text = CodigoContable(txtCompras.Text)
    End Sub

    Private Sub txtCompras_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompras.TextChanged
        FormatoTextBox(sender, 57)
    End Sub


    Private Sub txtCobro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCobro.KeyDown
        If e.KeyCode = Keys.Enter Then txtCobro.Text = CodigoContable(txtCobro.Text)
    End Sub

    Private Sub txtCobro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCobro.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtDescuentos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtSuplidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSuplidos.KeyDown
        If e.KeyCode = Keys.Enter Then txtSuplidos.Text = CodigoContable(txtSuplidos.Text)
    End Sub

    Private Sub txtSuplidos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuplidos.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtPagoContado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPagoContado.KeyDown
        If e.KeyCode = Keys.Enter Then txtPagoContado.Text = CodigoContable(txtPagoContado.Text)
    End Sub

    Private Sub txtPagoContado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPagoContado.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub cbTraspaso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTraspaso.SelectedIndexChanged
        ' The A3 company identifier is shown only for transfer types other than index 0. Hiding it
        ' does not clear its text.
        If cbTraspaso.SelectedIndex = 0 Then
            Label8.Visible = False
            txtIdEmpresaA3.Visible = False
        Else
            Label8.Visible = True
            txtIdEmpresaA3.Visible = True
        End If
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Unlike the other account boxes, the returns box has no KeyDown handler, so Enter does not
    ''' pass its text through CodigoContable.
    ''' </summary>
    Private Sub txtSubDevoluciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubDevoluciones.TextChanged
        FormatoTextBox(sender, 57)
    End Sub



    Private Sub rbAgruparCobros_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbAgruparCobros.CheckedChanged
        ' The three grouping combos sit in gbAgrupacionCobros and can be edited only while "group
        ' collections" is checked. Their indices are still saved in either state.
        gbAgrupacionCobros.Enabled = rbAgruparCobros.Checked
    End Sub

End Class
