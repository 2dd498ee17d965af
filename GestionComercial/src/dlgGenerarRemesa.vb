''' <summary>
''' Modal dialog that gathers the bank entity, remittance number and remittance type, then exposes
''' them through public fields that the caller reads once it closes. The entity code can come from
''' the search dialog, the entity maintenance dialog, or typing a code and pressing Enter. Accepting
''' checks the code against the Entidades table before filling the fields and setting Ok.
''' </summary>
Public Class dlgGenerarRemesa

    ''' <summary>
    ''' Stays False unless Aceptar passes validation, so the caller should check it before reading
    ''' the other fields.
    ''' </summary>
    Public Ok As Boolean
    Public NEntidad As String
    Public NRemesa As String
    Public TipoRemesa As String

    Private Sub btnBuscarEntidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarEntidad.Click

        Dim dlg As New dlgBuscador
        Dim dts As New DataSet

        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.EntidadesBancarias
        dlg.Cargar = True
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            txtNEntidad.Text = dlg.Codigo
            lbEntidad.Text = dlg.Nombre
        End If

    End Sub

    Private Sub btnEntidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntidades.Click
        Dim dlg As New dlgEntidadesBancarias
        Dim dts As New DataSet

        dlg.Owner = Me
        dlg.Origen = True
        dlg.ShowDialog()

        If dlg.Ok Then
            txtNEntidad.Text = dlg.NEntidad
            lbEntidad.Text = dlg.Nombre
        End If
    End Sub

    Private Sub txtNEntidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNEntidad.KeyDown
        Dim dts As New DataSet

        If e.KeyCode = Keys.Enter And txtNEntidad.Text <> "" Then
            ' The LIKE pattern has a leading wildcard only, so it matches codes ending in the
            ' typed text, and the first row returned is used. Typing "12" could resolve to "0012".
            ConsultaSQL("SELECT * FROM Entidades WHERE Codigo LIKE '%" & Replace(Trim(txtNEntidad.Text), "'", "''") & "'", dts)
            If dts.Tables(0).Rows.Count > 0 Then
                txtNEntidad.Text = ExtraeCampo(dts.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                lbEntidad.Text = ExtraeCampo(dts.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                txtNEntidad.Text = ""
                ' With no match the code is cleared and focus moves away from the text box.
                lbEntidad.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And txtNEntidad.Text = "" Then
            ' Enter on an empty box opens the search dialog instead of querying.
            btnBuscarEntidad.PerformClick()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Dim dts As New DataSet

        ' Uses an exact match, so a code is accepted only if it exists exactly as typed or as
        ' resolved by the lookups above.
        ConsultaSQL("SELECT * FROM Entidades WHERE Codigo = '" & Replace(Trim(txtNEntidad.Text), "'", "''") & "'", dts)

        If dts.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe elegir la cuenta bancaria donde presentar la remesa", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.NEntidad = txtNEntidad.Text
        ' "19" requires both the option and a visible pNorma19 panel. With op19 checked but the
        ' panel hidden, neither branch applies and the type becomes "68".
        If op19.Checked And pNorma19.Visible Then
            Me.TipoRemesa = "19"
        ElseIf op58.Checked Then
            Me.TipoRemesa = "58"
        Else
            Me.TipoRemesa = "68"
        End If
        Me.NRemesa = txtNRemesa.Text
        Me.Ok = True
        Me.Close()

    End Sub

    Private Sub dlgGenerarRemesa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub txtNRemesa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNRemesa.TextChanged
        FormatoTextBox(sender, TiposFormatoTextBox.NumeroRemesa)
    End Sub

    Private Sub dlgGenerarRemesa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Lets the caller preset NRemesa before showing the dialog. Setting Text here also raises
        ' TextChanged, so the preset value gets formatted.
        txtNRemesa.Text = Me.NRemesa
    End Sub

End Class
