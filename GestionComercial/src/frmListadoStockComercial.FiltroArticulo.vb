' Filters a stock listing by article. A reference typed in txtRefArticulo is looked up in the
' Articulos table, or picked from a search dialog when the box is empty. The article code is kept
' in the box's Tag and its name is shown in lbNomArticulo. A separate multi-selection dialog edits
' dtFiltroArticulos, and its result decides whether those edits are kept. The checkbox shows or
' hides the filter panel, and the filter button passes a column list to Filtrar.
Partial Public Class frmListadoStockComercial
    Inherits System.Windows.Forms.Form

    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty box opens the search dialog; otherwise the typed reference is
            ' looked up directly.
            If txtRefArticulo.Text = "" Then
                Dim buscador As New dlgBuscadorArticulos
                buscador.Owner = Me
                buscador.ShowDialog()
                ' Only an accepted selection fills the box, so cancelling leaves Text, Tag and
                ' label as they were.
                If buscador.OK = True Then
                    txtRefArticulo.Text = buscador.Referencia
                    txtRefArticulo.Tag = buscador.Codigo
                    CargarDatosArticulo()
                End If
                buscador.Dispose()
            Else
                CargarDatosArticulo()
            End If
        End If

    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)

        ' Clearing the text also clears Tag, so an erased reference leaves no stale article code
        ' behind.
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    Private Sub CargarDatosArticulo()
        Dim ds As New DataSet
        If txtRefArticulo.Text <> "" Then
            ' Single quotes are doubled so a reference such as O'NEIL stays inside the SQL string
            ' literal.
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" + txtRefArticulo.Text.Replace("'", "''") + "'", ds)
            ' If several rows share the reference, only the first one is used.
            If ds.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(ds.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                ' With no match, the typed text stays but Tag and label are cleared.
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim frm As New dlgFiltroMultipleArticulos
        frm.dtElementos = dtFiltroArticulos
        frm.Owner = Me
        frm.Text = dlgBuscador.Buscadores.Marcas.ToString + " a Filtrar"
        ' The dialog edits dtFiltroArticulos in place. AcceptChanges keeps those edits, and
        ' RejectChanges restores the last accepted rows on cancel.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtFiltroArticulos.AcceptChanges()
            lbNomArticulo.Text = CargarReferenciaElementosFiltro(dtFiltroArticulos)
        Else
            dtFiltroArticulos.RejectChanges()
        End If
        frm.Dispose()
    End Sub

    Private Function CargarReferenciaElementosFiltro(ByVal dt As dsAplicacion.ElementosDataTable) As String

        ' For references A1 and B2 this returns "A1; B2"; an empty table returns "<NINGUNO>".
        If dt.Count > 0 Then
            Dim buffer As String = ""
            For Each d As dsAplicacion.ElementosRow In dt
                If buffer = "" Then
                    buffer = d.Referencia
                Else
                    buffer += "; " + d.Referencia
                End If
            Next
            Return buffer
        Else
            Return "<NINGUNO>"
        End If

    End Function

    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked = True Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar(" Articulos.Referencia,CombinacionesArticulo.Color,CombinacionesArticulo.Talla")
    End Sub

    Private Function CargarCodigoElementosFiltro(ByVal dt As dsAplicacion.ElementosDataTable) As String

        ' For codes 5 and 7 this returns "'5', '7'", a quoted list; an empty table returns
        ' "<NINGUNO>" instead of an empty string.
        If dt.Count > 0 Then
            Dim buffer As String = ""
            For Each d As dsAplicacion.ElementosRow In dt
                If buffer = "" Then
                    buffer = "'" + d.Codigo + "'"
                Else
                    buffer += ", '" + d.Codigo + "'"
                End If
            Next
            Return buffer
        Else
            Return "<NINGUNO>"
        End If

    End Function
End Class
