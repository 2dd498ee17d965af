''' <summary>
''' Maintains machine records in a form that pairs a list grid with an edit panel. Loading, saving
''' and deleting all refresh the grid from clsMaquina.ObtenerListado and then select a row, whose
''' code loads the record into the text boxes. The Modificado flag records whether the current edit
''' is a change or a new record; Guardar and Cancelar read it to decide how to save or undo.
''' Bloquear toggles the action buttons and Habilitar swaps between the edit panel and the grid, so
''' while editing the grid can't change the loaded record.
''' </summary>
Public Class frmMaquinas
    Private Modificado, Bloqueado As Boolean
    Private Maquina As New clsMaquina
    Private Codigo As Integer

#Region "Funcionalidad"
    Private Sub CargarDatosRegistro(ByVal NMaquina)
        ' Replaces the shared Maquina instance, so later Guardar and Eliminar calls act on the
        ' record loaded most recently.
        Maquina = New clsMaquina(NMaquina)
        txtCodigo.Text = Maquina.Codigo
        txtNombre.Text = Maquina.Nombre
        txtObservaciones.Text = Maquina.Observaciones
    End Sub
#End Region

#Region "Operaciones del formulario"
    Private Sub frmMaquinas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Habilitar(False)

        'Establezco las propiedades de la tabla
        Tabla.AutoGenerateColumns = False
        ' The grid only shows these bound columns; cCodigo's cell value is what every other method
        ' reads to identify a record.
        cCodigo.DataPropertyName = "Codigo"
        cDescripcion.DataPropertyName = "Nombre"

        GeneraTabla()

        If Tabla.Rows.Count > 0 Then
            Tabla.Rows(0).Selected = True
            ' Loads the first row explicitly so the edit panel isn't empty on opening.
            CargarDatosRegistro(Tabla.Rows(0).Cells(cCodigo.Index).Value)
        End If
    End Sub

    Private Sub GeneraTabla()
        Tabla.DataSource = clsMaquina.ObtenerListado()
        ' Both stay off after a reload until a selection event turns them back on.
        btnModificar.Enabled = False
        btnEliminar.Enabled = False
    End Sub

    Private Sub Nuevo()
        Modificado = False
        ' Called before Limpiar, so the fields are cleared only once the grid is locked.
        Bloquear(True)
        Habilitar(True)
        Limpiar()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        txtCodigo.Enabled = False
        ' The new code comes from Maquina and is shown read-only; Guardar is then called with
        ' Modificado False.
        txtCodigo.Text = AsignarCodigo()
    End Sub

    Private Function AsignarCodigo() As Integer
        Return Maquina.AsignarCodigo()
    End Function

    Private Sub Modificar()
        Modificado = True
        Bloquear(True)
        Habilitar(True)
        txtCodigo.Enabled = False
        txtNombre.Focus()
        ' Selects the whole name so typing replaces it.
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
        Modificado = True
    End Sub

    Private Sub Guardar()
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir la descripción", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        ElseIf Maquina.ComprobarNombreRepetido(txtNombre.Text, txtCodigo.Text) Then
            MsgBox("Ya existe otro registro con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        Maquina.Nombre = txtNombre.Text
        Maquina.Observaciones = txtObservaciones.Text
        Maquina.Guardar(Modificado)

        ' The code is kept before the grid reload so Buscar can reselect the saved record
        ' afterwards.
        Dim NMaquina = Maquina.Codigo

        GeneraTabla()
        Bloquear(False)
        Habilitar(False)
        Buscar(NMaquina)
    End Sub

    Private Sub Buscar(ByVal Codigo As Integer)
        ' If no row matches, the grid is left with nothing selected.
        Tabla.ClearSelection()

        For Each fila As DataGridViewRow In Tabla.Rows
            If fila.Cells(cCodigo.Index).Value = Codigo Then
                fila.Selected = True
                ' Scrolls the grid so the match is visible.
                Tabla.FirstDisplayedCell = fila.Cells(cCodigo.Index)
                Exit For
            End If
        Next
    End Sub

    Private Sub Cancelar()
        Bloquear(False)
        Habilitar(False)

        ' After a change, the record is reloaded from the selected row to throw away the edits.
        ' After a new record there is nothing to restore, so the fields are cleared instead.
        ' Habilitar(False) runs first, so the grid is enabled again by then.
        If Modificado Then
            CargarDatosRegistro(Tabla.Rows(Tabla.SelectedRows(0).Index).Cells(cCodigo.Index).Value)
        Else
            Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub Eliminar()
        If MsgBox("¿Desea eliminar los registros seleccionados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Each selected row is deleted one at a time by its code.
            For Each fila As DataGridViewRow In Tabla.SelectedRows
                Maquina.Eliminar(fila.Cells(cCodigo.Index).Value)
            Next

            Limpiar()
            Bloquear(False)
            GeneraTabla()

            If Tabla.Rows.Count > 0 Then
                Tabla.Rows(0).Selected = True
                CargarDatosRegistro(Tabla.Rows(0).Cells(cCodigo.Index).Value)
            End If
        End If
    End Sub
#End Region

#Region "Procedimientos auxiliares"
    Private Sub Habilitar(ByVal activo As Boolean)
        HabilitarControlesForm(TabControl1, activo)
        ' The grid is disabled while editing, so selection can't reload the record underneath the
        ' edit.
        Tabla.Enabled = Not activo
    End Sub

    Private Sub Bloquear(ByVal activo As Boolean)
        ' Every button but Guardar and Cancelar is the inverse of the editing state.
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnEliminar.Enabled = Not activo
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub frmMaquinas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                btnNuevo.PerformClick()
            Case Keys.F3
                btnModificar.PerformClick()
            Case Keys.Escape
                ' Escape cancels an edit in progress, otherwise it closes the form.
                If btnCancelar.Enabled Then
                    btnCancelar.PerformClick()
                Else
                    btnCerrar.PerformClick()
                End If
            Case Keys.F5
                btnGuardar.PerformClick()
            Case Keys.F6
                btnEliminar.PerformClick()
            Case Keys.Enter
                ' Si estoy en el control de observaciones, dejo continuar con el normal funcionamiento
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Select
                SendEnter(Me)
        End Select
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
#End Region

#Region "Eventos de los botones"
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub
#End Region

    Private Sub frmMaquinas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hides the control box again on every resize.
        ControlBox = False
    End Sub

    Private Sub Tabla_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectionChanged
        ' Bloqueado is only read here, not set in this class.
        If Bloqueado Then Exit Sub

        If Tabla.SelectedRows.Count > 0 Then
            ' With several rows selected, only the first is loaded; if none is selected, the panel
            ' and buttons are left as they are.
            CargarDatosRegistro(CInt(Tabla.SelectedRows(0).Cells(cCodigo.Index).Value))
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
        End If
    End Sub
End Class
