' Lists the custom listings that the current operator may use through their permission groups, and
' lets them view, design, edit or search for one. Each activation restarts Timer1, and its first
' tick stops the timer and reloads the grid through GenerarTabla, so the list refreshes whenever
' the form regains focus. Grid selection enables or disables Modificar and VerListado. Those
' handlers and Buscar read the NListado column of the bound row and open the target forms through
' Principal.AbrirForm.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmListadosPersonalizados
    ''' <summary>
    ''' Rebuilt on every refresh and bound to dgListados. It holds Referencia, Nombre and NListado.
    ''' </summary>
    Dim dtListados As DataTable

    Private Sub frmListadosPersonalizados_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Lets pending window messages run before the timer restarts.
        Application.DoEvents()

        IniciaTimer()
    End Sub

    Private Sub frmListadosPersonalizados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Without designer permission the operator can still view and search listings, but the
        ' create and edit buttons are hidden.
        If Not ValidarPermiso("LISTADOS PERSONALIZADOS", "DISEÑADOR DE LISTADOS", False) Then
            btnNuevo.Visible = False
            btnModificar.Visible = False
        End If
    End Sub

    Private Sub GenerarTabla()
        ' Only the columns defined on the grid are shown. Clearing DataSource drops the old
        ' binding before the new table replaces it.
        dgListados.AutoGenerateColumns = False
        dgListados.DataSource = Nothing
        dtListados = New DataTable
        ' Keeps listings granted to any group the operator belongs to. GROUP BY collapses
        ' duplicates, so listing 7 granted to two of the operator's groups yields one row.
        ' Apostrophes in the operator number are doubled before concatenation.
        ConsultaSQL("SELECT L.Referencia, L.Nombre, L.NListado FROM ListadosDiseñados L INNER JOIN PermisosListadoDiseñado P ON L.NListado=P.NListado WHERE P.NGrupoPermisos IN(SELECT U.NGrupo FROM UsuariosPermisos U WHERE U.NOperario='" & Replace(CStr(NOperarioActual), "'", "''") & "') GROUP BY L.Referencia, L.Nombre, L.NListado ORDER BY L.Nombre ", dtListados, -1)
        dgListados.DataSource = dtListados
    End Sub

    Private Sub frmListadosPersonalizados_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Reapplied on every resize so the window keeps no control box and is closed through
        ' btnCerrar.
        Me.ControlBox = False
    End Sub

    Private Sub IniciaTimer()
        ' Stopping and re-enabling restarts the countdown, so rapid repeated activations end in a
        ' single reload.
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

#Region "Controles del formulario"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer acts as a one-shot: it is stopped before reloading so the grid loads once per
        ' activation.
        Timer1.Stop()
        Timer1.Enabled = False

        GenerarTabla()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        If versionDemo Then
            MsgBox("En la versión demo no es posible crear listados personalizados.", MsgBoxStyle.Information)
        End If

        Dim frmDiseñadorListados As New frmDiseñadorListados
        frmDiseñadorListados.Text = "Diseñador de Listados"

        ' Zero tells the designer to start a new listing rather than load one.
        frmDiseñadorListados.NListadoCargar = 0

        Principal.AbrirForm(frmDiseñadorListados, "Diseñador de Listados")
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If dgListados.SelectedRows.Count > 0 Then
            Dim frmDiseñadorListados As New frmDiseñadorListados
            frmDiseñadorListados.Text = "Diseñador de Listados"

            ' Opens the designer on the first selected row's listing.
            frmDiseñadorListados.NListadoCargar = CInt(dgListados.SelectedRows(0).DataBoundItem("NListado"))

            Principal.AbrirForm(frmDiseñadorListados, "Diseñador de Listados")
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.ListadosDiseñados
        dlg.ShowDialog()

        ' The grid is searched only when the dialog returned a code. The matching row is selected
        ' and scrolled to the top.
        If dlg.Codigo <> "" Then
            If dgListados.Rows.Count > 0 Then
                dgListados.ClearSelection()
                For Each row As DataGridViewRow In dgListados.Rows
                    If row.DataBoundItem("NListado") = dlg.Codigo Then
                        row.Selected = True

                        dgListados.FirstDisplayedCell = row.Cells(0)
                    End If
                Next
            End If
        End If

        dlg.Dispose()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub dgListados_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgListados.CellContentClick

    End Sub

    Private Sub dgListados_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgListados.CellDoubleClick
        If dgListados.SelectedRows.Count > 0 Then
            ' Double-click reuses the view logic instead of duplicating it.
            btnVerListado.PerformClick()
        End If
    End Sub

    Private Sub dgListados_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgListados.SelectionChanged
        ' Edit and view need exactly one selected row.
        If dgListados.SelectedRows.Count = 1 Then
            btnModificar.Enabled = True
            btnVerListado.Enabled = True
        Else
            btnModificar.Enabled = False
            btnVerListado.Enabled = False
        End If
    End Sub

    Private Sub btnVerListado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerListado.Click
        If dgListados.SelectedRows.Count > 0 Then
            ' A listing removed since the grid loaded is skipped without opening anything.
            If clsListadoDiseñado.ExisteListado(CStr(dgListados.SelectedRows(0).DataBoundItem("NListado"))) Then
                Dim frmListado As New frmListadoPersonalizado

                Dim listadoDiseñado As New clsListadoDiseñado(CStr(dgListados.SelectedRows(0).DataBoundItem("NListado")))
                frmListado.Text = "Listado [" & listadoDiseñado.Nombre & "]"

                frmListado.NListadoCargar = listadoDiseñado.NListado

                Principal.AbrirForm(frmListado, "Listado [" & listadoDiseñado.Nombre & "]")
            End If
        End If
    End Sub
#End Region

End Class
