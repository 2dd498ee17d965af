' Loads the article-coding settings from the ConfiguracionCodigosArticulos table into the dialog
' and shows live previews of the reference format and the EAN code while the user edits. Load
' fills the controls from the first row, falls back to index 0 for any code combo left unmatched,
' and then hides the EAN group when VersionArticulosWeb is set. Every change handler ends by
' calling GenerarReferenciaArticulo or GenerarCodigoEAN, which rebuild the preview labels from the
' current control state. Accept validates the input, deletes every stored row, inserts one new row
' and updates the shared CategoriaComoNivel3 flag.
Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient

Public Class dlgConfigCodificacionArticulos

    ''' <summary>
    ''' Only Enter is handled, by passing the form to SendEnter; other keys pass through unchanged.
    ''' </summary>
    Private Sub dlgConfigCodificacionArticulos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    Private Sub dlgConfigCodificacionArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbTipoEAN.SelectedIndex = 0
        Dim Dt As New DataTable
        ' Only row 0 is read, so the table is treated as holding a single configuration row;
        ' btnAceptar keeps it that way by deleting before it inserts.
        ConsultaSQL("SELECT * FROM ConfiguracionCodigosArticulos", Dt, -1)
        If Dt.Rows.Count > 0 Then
            ckReferenciaAuto.Checked = ExtraeCampo(Dt.Rows(0).Item("ReferenciaAuto"), False, "dd/MM/yy")
            cbCodigoArticulo1.SelectedIndex = cbCodigoArticulo1.FindStringExact(ExtraeCampo(Dt.Rows(0).Item("Cod1Referencia"), "", "dd/MM/yy"))
            cbCodigoArticulo2.SelectedIndex = cbCodigoArticulo2.FindStringExact(ExtraeCampo(Dt.Rows(0).Item("Cod2Referencia"), "", "dd/MM/yy"))
            cbCodigoArticulo3.SelectedIndex = cbCodigoArticulo3.FindStringExact(ExtraeCampo(Dt.Rows(0).Item("Cod3Referencia"), "", "dd/MM/yy"))
            cbCodigoArticulo4.SelectedIndex = cbCodigoArticulo4.FindStringExact(ExtraeCampo(Dt.Rows(0).Item("Cod4Referencia"), "", "dd/MM/yy"))
            cbCodigoArticulo5.SelectedIndex = cbCodigoArticulo5.FindStringExact(ExtraeCampo(Dt.Rows(0).Item("Cod5Referencia"), "", "dd/MM/yy"))
            cbCodigoArticulo6.SelectedIndex = cbCodigoArticulo6.FindStringExact(ExtraeCampo(Dt.Rows(0).Item("Cod6Referencia"), "", "dd/MM/yy"))
            chCategoriaComoNivel3.Checked = ExtraeCampo(Dt.Rows(0).Item("UsarCategoriaComo3Nivel"), False, "dd/MM/yy")
            ' Defaults to 6 when the field is empty; setting Text fires
            ' txtLongitudNArticulo_TextChanged, which formats the box and refreshes the preview.
            txtLongitudNArticulo.Text = ExtraeCampo(Dt.Rows(0).Item("LongitudNArticuloReferencia"), 6, "dd/MM/yy")
            ' A stored 0 means absolute numbering and any other value means relative, matching the
            ' save in btnAceptar, which writes 0 for absolute and 1 otherwise.
            rbNumeracionAbsoluta.Checked = IIf(ExtraeCampo(Dt.Rows(0).Item("TipoNumeracionArticulo"), 0, "dd/MM/yy") = 0, True, False)
            rbNumeracionRelativa.Checked = Not rbNumeracionAbsoluta.Checked
            ckSeparador.Checked = ExtraeCampo(Dt.Rows(0).Item("UsarSeparadorReferencia"), False, "dd/MM/yy")
            txtSeparador.Text = ExtraeCampo(Dt.Rows(0).Item("TextoSeparadorReferencia"), ".", "dd/MM/yy")
            ckEanAuto.Checked = ExtraeCampo(Dt.Rows(0).Item("EANAuto"), False, "dd/MM/yy")
            txtPrefijoEAN.Text = ExtraeCampo(Dt.Rows(0).Item("PrefijoEAN"), "", "dd/MM/yy")
            txtCodigoInicialEAN.Text = ExtraeCampo(Dt.Rows(0).Item("CodigoInicialEAN"), "", "dd/MM/yy")
            chHuecosEAN.Checked = ExtraeCampo(Dt.Rows(0).Item("AprovecharHuecosEAN"), False, "dd/MM/yy")
            ' The EAN type is stored as the combo's index, unlike the six code slots, which are
            ' stored and matched by their text.
            cbTipoEAN.SelectedIndex = ExtraeCampo(Dt.Rows(0).Item("TipoCodificacionEAN"), 0, "dd/MM/yy")
        End If
        ' Covers both a missing row and stored text that no longer matches; index 0 is the value
        ' GenerarReferenciaArticulo treats as taking no separator.
        If cbCodigoArticulo1.SelectedIndex < 0 Then cbCodigoArticulo1.SelectedIndex = 0
        If cbCodigoArticulo2.SelectedIndex < 0 Then cbCodigoArticulo2.SelectedIndex = 0
        If cbCodigoArticulo3.SelectedIndex < 0 Then cbCodigoArticulo3.SelectedIndex = 0
        If cbCodigoArticulo4.SelectedIndex < 0 Then cbCodigoArticulo4.SelectedIndex = 0
        If cbCodigoArticulo5.SelectedIndex < 0 Then cbCodigoArticulo5.SelectedIndex = 0
        If cbCodigoArticulo6.SelectedIndex < 0 Then cbCodigoArticulo6.SelectedIndex = 0

        ' Runs after the values are loaded, so a hidden EAN group still keeps its loaded values,
        ' and they are written back on accept.
        CargarConfiguracion()
    End Sub
    Private Sub CargarConfiguracion()
        If VersionArticulosWeb Then
            gbCodificacionEAN.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' The preview is regenerated because switching the separator on or off changes what is placed
    ''' between the slots.
    ''' </summary>
    Private Sub ckSeparador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSeparador.CheckedChanged
        If ckSeparador.Checked Then
            txtSeparador.Visible = True
        Else
            txtSeparador.Visible = False
        End If
        GenerarReferenciaArticulo()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        GenerarReferenciaArticulo()
    End Sub
    Private Sub cbCodigoArticulo6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCodigoArticulo6.SelectedIndexChanged
        GenerarReferenciaArticulo()
    End Sub

    Private Sub cbCodigoArticulo5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCodigoArticulo5.SelectedIndexChanged
        GenerarReferenciaArticulo()
    End Sub

    Private Sub cbCodigoArticulo4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCodigoArticulo4.SelectedIndexChanged
        GenerarReferenciaArticulo()
    End Sub

    Private Sub cbCodigoArticulo3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCodigoArticulo3.SelectedIndexChanged
        GenerarReferenciaArticulo()
    End Sub

    Private Sub cbCodigoArticulo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCodigoArticulo2.SelectedIndexChanged
        GenerarReferenciaArticulo()
    End Sub

    Private Sub cbCodigoArticulo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCodigoArticulo1.SelectedIndexChanged
        GenerarReferenciaArticulo()
    End Sub
    Private Sub GenerarReferenciaArticulo()
        Dim Ejemplo As String = ""
        Ejemplo = Ejemplo & CodigoCombo(cbCodigoArticulo1.Text) & IIf(cbCodigoArticulo1.SelectedIndex > 0 And ckSeparador.Checked, txtSeparador.Text.Trim, "")
        Ejemplo = Ejemplo & CodigoCombo(cbCodigoArticulo2.Text) & IIf(cbCodigoArticulo2.SelectedIndex > 0 And ckSeparador.Checked, txtSeparador.Text.Trim, "")
        Ejemplo = Ejemplo & CodigoCombo(cbCodigoArticulo3.Text) & IIf(cbCodigoArticulo3.SelectedIndex > 0 And ckSeparador.Checked, txtSeparador.Text.Trim, "")
        Ejemplo = Ejemplo & CodigoCombo(cbCodigoArticulo4.Text) & IIf(cbCodigoArticulo4.SelectedIndex > 0 And ckSeparador.Checked, txtSeparador.Text.Trim, "")
        Ejemplo = Ejemplo & CodigoCombo(cbCodigoArticulo5.Text) & IIf(cbCodigoArticulo5.SelectedIndex > 0 And ckSeparador.Checked, txtSeparador.Text.Trim, "")
        Ejemplo = Ejemplo & CodigoCombo(cbCodigoArticulo6.Text) & IIf(cbCodigoArticulo6.SelectedIndex > 0 And ckSeparador.Checked, txtSeparador.Text.Trim, "")
        ' Mid keeps everything except the last separator's length, which removes the separator
        ' added after the final filled slot.
        If ckSeparador.Checked And Ejemplo.Length > 0 Then Ejemplo = Mid(Ejemplo, 1, Ejemplo.Length - txtSeparador.Text.Trim.Length)
        lbEjemploFormatoArticulo.Text = Ejemplo
    End Sub
    ''' <summary>
    ''' Maps a slot's visible text to its preview placeholder; text it does not know yields an empty
    ''' string, so that slot adds nothing.
    ''' </summary>
    Private Function CodigoCombo(ByVal Campo As String) As String
        Select Case Campo
            Case "Nº Artículo"
                ' The number placeholder shows as many zeros as the configured length, for example
                ' length text 4 gives "[Nº Art.(0000)]".
                Return "[Nº Art.(" & "".PadLeft(CInt(TextoNumerico(txtLongitudNArticulo.Text, "0", -1, False)), "0"c) & ")]"
            Case "Categoría"
                Return "[Categ.]"
            Case "Familia"
                Return "[Fam.]"
            Case "Subfamilia"
                Return "[SubFam.]"
            Case "Marca"
                Return "[Marca]"
            Case "Temporada"
                Return "[Temp.]"
            Case "Calidad"
                Return "[Cal.]"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' The preview is refreshed here because the width of the Nº Artículo placeholder depends on
    ''' this value.
    ''' </summary>
    Private Sub txtLongitudNArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLongitudNArticulo.TextChanged
        FormatoTextBox(sender, 1)
        GenerarReferenciaArticulo()
    End Sub
    ''' <summary>
    ''' The separator text feeds every separator in the reference preview, so it is rebuilt after
    ''' each edit.
    ''' </summary>
    Private Sub txtSeparador_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSeparador.TextChanged
        FormatoTextBox(sender, 55)
        GenerarReferenciaArticulo()
    End Sub
    ''' <summary>
    ''' Both EAN text boxes feed GenerarCodigoEAN, so the EAN preview, and the length check that
    ''' depends on it, stay current after every keystroke.
    ''' </summary>
    Private Sub txtCodigoInicialEAN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoInicialEAN.TextChanged
        FormatoTextBox(sender, 1)
        GenerarCodigoEAN()
    End Sub

    Private Sub txtPrefijoEAN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrefijoEAN.TextChanged
        FormatoTextBox(sender, 1)
        GenerarCodigoEAN()
    End Sub

    ''' <summary>
    ''' Shows the reference-format panel only while automatic references are on; its values are
    ''' still saved either way.
    ''' </summary>
    Private Sub ckReferenciaAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckReferenciaAuto.CheckedChanged
        If ckReferenciaAuto.Checked Then
            PanelReferenciaArticulo.Visible = True
        Else
            PanelReferenciaArticulo.Visible = False
        End If
        GenerarReferenciaArticulo()
    End Sub

    Private Sub ckEanAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckEanAuto.CheckedChanged
        If ckEanAuto.Checked Then
            PanelCodigosEAN.Visible = True
        Else
            PanelCodigosEAN.Visible = False
        End If
        GenerarCodigoEAN()
    End Sub
    ''' <summary>
    ''' Joins the prefix and the initial code, then appends the digit that CalculaDigitoEAN13
    ''' computes from that joined text. btnAceptar checks the length of this label, so the prefix
    ''' and code must together form the 12 digits the message there asks for.
    ''' </summary>
    Private Sub GenerarCodigoEAN()
        Dim Ejemplo As String = ""
        Ejemplo = txtPrefijoEAN.Text & txtCodigoInicialEAN.Text & CalculaDigitoEAN13(txtPrefijoEAN.Text & txtCodigoInicialEAN.Text)
        lbEjemploCodigoEAN.Text = Ejemplo
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The checks run before anything is written, so a failed check leaves the stored configuration
    ''' untouched.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If ckReferenciaAuto.Checked Then
            If Not IsNumeric(txtLongitudNArticulo.Text) Then
                MsgBox("Introduzca una longitud de nº de artículo", MsgBoxStyle.Information)
                txtLongitudNArticulo.Focus()
                Exit Sub
            End If
        End If
        If ckEanAuto.Checked Then
            ' The generated preview is validated rather than the text boxes themselves; this works
            ' because every EAN edit regenerates the label first.
            If lbEjemploCodigoEAN.Text.Length <> 13 Then
                MsgBox("El código ean formado por el prefijo y el código, debe tener 12 Dígitos.", MsgBoxStyle.Information)
                txtPrefijoEAN.Focus()
                Exit Sub
            End If
        End If
        ' Every row is deleted before the single insert, which keeps the one-row shape that Load
        ' relies on.
        EjecutaSQL("DELETE FROM ConfiguracionCodigosArticulos", True, Nothing, Nothing)
        ' Check boxes are written as '1'/'0'. The six slots are saved as their combo text, which
        ' Load matches back with FindStringExact. The number length falls back to "6", mirroring
        ' the load default. The EAN type is saved as its index.
        EjecutaSQL("INSERT INTO ConfiguracionCodigosArticulos(UsarCategoriaComo3Nivel,ReferenciaAuto,Cod1Referencia,Cod2Referencia,Cod3Referencia,Cod4Referencia,Cod5Referencia,Cod6Referencia,LongitudNArticuloReferencia,TipoNumeracionArticulo,UsarSeparadorReferencia,TextoSeparadorReferencia,EANAuto,PrefijoEAN,CodigoInicialEAN,TipoCodificacionEAN,AprovecharHuecosEAN) VALUES('" & IIf(chCategoriaComoNivel3.Checked, "1", "0") & "'," & "'" & IIf(ckReferenciaAuto.Checked, "1", "0") & "'," & "'" & cbCodigoArticulo1.Text & "'," & "'" & cbCodigoArticulo2.Text & "'," & "'" & cbCodigoArticulo3.Text & "'," & "'" & cbCodigoArticulo4.Text & "'," & "'" & cbCodigoArticulo5.Text & "'," & "'" & cbCodigoArticulo6.Text & "'," & "'" & TextoNumerico(txtLongitudNArticulo.Text, "6", -1, False) & "'," & "'" & IIf(rbNumeracionAbsoluta.Checked, "0", "1") & "'," & "'" & IIf(ckSeparador.Checked, "1", "0") & "'," & "'" & txtSeparador.Text.Replace("'", "''") & "'," & "'" & IIf(ckEanAuto.Checked, "1", "0") & "'," & "'" & txtPrefijoEAN.Text.Replace("'", "''") & "'," & "'" & txtCodigoInicialEAN.Text.Replace("'", "''") & "'," & "'" & cbTipoEAN.SelectedIndex & "'," & "'" & IIf(chHuecosEAN.Checked, "1", "0") & "')", True, Nothing, Nothing)
        ' Updates the in-memory setting so it matches the row just saved without the table being
        ' read again.
        CategoriaComoNivel3 = chCategoriaComoNivel3.Checked
        ' Cancel closes without setting a result, so OK lets the caller tell an accepted save
        ' apart from a cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


End Class
