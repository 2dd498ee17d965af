' Resolves the article filter of the stock listing form and shows or hides its creation-date
' panel. Pressing Enter in the reference box either opens a search dialog (empty box) or looks up
' the typed reference. The lookup stores the article number in the box's Tag and the name in a
' label.
Imports Controles

Partial Public Class frmListadoStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checking also focuses the "from" date; unchecking only hides the panel, so the dates keep
    ''' their values.
    ''' </summary>
    Private Sub ckFechaCreacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaCreacion.CheckedChanged
        If ckFechaCreacion.Checked = True Then
            PanelFecha.Visible = True
            dtCreacionDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub

    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim frmB As New dlgBuscadorArticulos
                frmB.Owner = Me
                frmB.ShowDialog()
                ' On cancel nothing is copied. On OK, the lookup then overwrites Tag with
                ' NArticulo from the table.
                If frmB.OK Then
                    txtRefArticulo.Text = frmB.Referencia
                    txtRefArticulo.Tag = frmB.Codigo
                    CargarDatosArticulo()
                End If
                frmB.Dispose()
            Else : CargarDatosArticulo()
            End If
        End If
    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, TipoSQL.Articulo)
        ' Clearing the text also clears Tag, so no stale article number stays behind.
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    Private Sub CargarDatosArticulo()
        Dim Ds As New DataSet
        If txtRefArticulo.Text <> "" Then
            ' Doubling quotes keeps a reference like O'B inside the SQL literal.
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", Ds)
            ' Only the first matching row is used. With no match the typed text stays, but Tag and
            ' name are cleared.
            If Ds.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(Ds.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = CStr(ExtraeCampo(Ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy"))
                lbNomArticulo.Text = CStr(ExtraeCampo(Ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy"))
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub

End Class
