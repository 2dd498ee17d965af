''' <summary>
''' The dialog's event handlers and the helpers the other pieces call (CargarPlantilla, Bloquear,
''' CambioTipoProceso): the template list, the tool bar (new, modify, save, cancel, delete, close)
''' and the buttons and cells of the process, parameter, balance-level and machine grids.
''' </summary>
Partial Public Class dlgAsociacionParametrosProcesosProduccion

#Region " Plantillas "

    ''' <summary>
    ''' Shows one template: general data, phases, parameters, balance levels and machines.
    ''' </summary>
    Private Sub CargarPlantilla(ByVal NPlantilla As Integer)
        CargarDatosPlantilla(NPlantilla)
        CargarProcesos(NPlantilla)
        CargarComboProcesos()
        CargarTablaParametros(NPlantilla)
        CargarNiveles(NPlantilla)
        CargarMaquinas(NPlantilla)
        btnModificar.Enabled = True
        btnEliminar.Enabled = True
    End Sub

    ''' <summary>
    ''' The process combos of the parameter and machine grids offer the template's phases, plus
    ''' "&lt;SIN DEFINIR&gt;", the value new rows start with.
    ''' </summary>
    Private Sub CargarComboProcesos()
        cProcesoParametro.Items.Clear()
        cProcesoMaquina.Items.Clear()
        cProcesoParametro.Items.Add("<SIN DEFINIR>")
        cProcesoMaquina.Items.Add("<SIN DEFINIR>")
        For Each Fila As DataGridViewRow In dgFasesProceso.Rows
            Dim Proceso As String = CStr(ExtraeCampo(Fila.Cells(cProceso.Name).Value, "", "dd/MM/yy"))
            If Proceso <> "" AndAlso Not cProcesoParametro.Items.Contains(Proceso) Then
                cProcesoParametro.Items.Add(Proceso)
                cProcesoMaquina.Items.Add(Proceso)
            End If
        Next
        ' Rows whose process is no longer a phase of the template go back to undefined.
        For Each Fila As DataGridViewRow In dgParametros.Rows
            If Not cProcesoParametro.Items.Contains(CStr(ExtraeCampo(Fila.Cells(cProcesoParametro.Name).Value, "", "dd/MM/yy"))) Then Fila.Cells(cProcesoParametro.Name).Value = "<SIN DEFINIR>"
        Next
        For Each Fila As DataGridViewRow In dgMaquinas.Rows
            If Not cProcesoMaquina.Items.Contains(CStr(ExtraeCampo(Fila.Cells(cProcesoMaquina.Name).Value, "", "dd/MM/yy"))) Then Fila.Cells(cProcesoMaquina.Name).Value = "<SIN DEFINIR>"
        Next
    End Sub

    ''' <summary>
    ''' True while a template is being created or modified: the tool bar then only offers save and
    ''' cancel, and the template list can't change the record being edited.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnEliminar.Enabled = Not activo
        Tabla.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' A review phase shows only the labelling column and has no raw-material consumption.
    ''' </summary>
    Private Sub CambioTipoProceso(ByVal TipoProceso As String)
        Dim Visible As Boolean = (TipoProceso <> "REVISIÓN")
        cCreacion.Visible = Visible
        cValidacion.Visible = Visible
        cEnvase1.Visible = Visible
        cModEnvase1.Visible = Visible
        cEnvase2.Visible = Visible
        cModEnvase2.Visible = Visible
        cEnvase3.Visible = Visible
        cModEnvase3.Visible = Visible
        cFinalizacion.Visible = Visible
        cEtiquetado.Visible = True
        cConexionMaquinas.Visible = Visible
        If Visible Then
            If Not TabControl1.TabPages.Contains(tpConsumoMP) Then TabControl1.TabPages.Add(tpConsumoMP)
        Else
            If TabControl1.TabPages.Contains(tpConsumoMP) Then TabControl1.TabPages.Remove(tpConsumoMP)
        End If
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
        chConsumoAutomaticoMP.Checked = False
        dgFasesProceso.Rows.Clear()
        dgParametros.Rows.Clear()
        dgNivelSaldo.Rows.Clear()
        dgMaquinas.Rows.Clear()
        cEnvase1.HeaderText = "Envase 1: "
        cEnvase2.HeaderText = "Envase 2: "
        cEnvase3.HeaderText = "Envase 3: "
        CambioTipoProceso("INTERNO")
        CargarComboProcesos()
    End Sub

    Private Sub Tabla_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectionChanged
        If Tabla.SelectedRows.Count > 0 Then
            CargarPlantilla(CInt(ExtraeCampo(Tabla.SelectedRows(0).Cells(cNPlantilla.Index).Value, 0, "dd/MM/yy")))
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick
        ' The list is read-only; selecting the row (SelectionChanged) already loads the template.
    End Sub

#End Region

#Region " Barra "

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Dim dt As New DataTable

        Modificado = False
        Bloquear(True)
        Habilitar(True)
        Limpiar()
        ' The new template takes the next free code.
        ConsultaSQL("SELECT MAX(Codigo) AS Maximo FROM GruposProduccion", dt, -1)
        If dt.Rows.Count > 0 Then
            txtCodigo.Text = CInt(ExtraeCampo(dt.Rows(0)("Maximo"), 0, "dd/MM/yy")) + 1
        Else
            txtCodigo.Text = "1"
        End If
        txtCodigo.Enabled = False
        TabControl1.SelectedTab = tpGeneral
        SetFocus2(txtNombre)
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If txtCodigo.Text = "" Then Exit Sub
        Modificado = True
        Bloquear(True)
        Habilitar(True)
        txtCodigo.Enabled = False
        SetFocus2(txtNombre)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Bloquear(False)
        Habilitar(False)
        ' An edit goes back to the stored template; a new one that was never saved is cleared.
        If Tabla.SelectedRows.Count > 0 Then
            CargarPlantilla(CInt(ExtraeCampo(Tabla.SelectedRows(0).Cells(cNPlantilla.Index).Value, 0, "dd/MM/yy")))
        Else
            Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If txtCodigo.Text = "" Then Exit Sub
        If MsgBox("¿Desea eliminar la plantilla seleccionada?", vbYesNo + vbInformation) = vbYes Then
            Dim NPlantilla As String = TextoSQL(txtCodigo.Text)
            EjecutaSQL("DELETE FROM ProduccionProcesosGrupos WHERE NGrupo='" & NPlantilla & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE FROM ProduccionGrupos WHERE NGrupo='" & NPlantilla & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE FROM ProduccionNivelesSaldo WHERE NGrupo='" & NPlantilla & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE FROM ProduccionMaquinas WHERE NGrupo='" & NPlantilla & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE FROM GruposProduccion WHERE Codigo='" & NPlantilla & "'", True, Nothing, Nothing)
            Limpiar()
            Bloquear(False)
            GeneraTablaPlantillas()
            If Tabla.Rows.Count > 0 Then
                Tabla.ClearSelection()
                Tabla.Rows(0).Selected = True
            Else
                btnModificar.Enabled = False
                btnEliminar.Enabled = False
            End If
        End If
    End Sub

    Private Sub dlgAsociacionParametrosProcesosProduccion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the title bar without system buttons after any resize; the dialog closes from its
        ' tool bar.
        Me.ControlBox = False
    End Sub

#End Region

#Region " Procesos "

    Private Sub btnMasProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasProceso.Click
        Dim dlg As New dlgProcesosProduccion
        dlg.Owner = Me
        dlg.Origen = True
        dlg.ShowDialog()
        If dlg.Ok Then
            Dim nfila As Integer = dgFasesProceso.Rows.Add
            dgFasesProceso.Item(cNProceso.Index, nfila).Value = dlg.Codigo
            dgFasesProceso.Item(cProceso.Index, nfila).Value = dlg.Nombre
            Select Case dlg.TipoProceso
                Case 1
                    dgFasesProceso.Item(cTipoProceso.Index, nfila).Value = "EXTERNO"
                Case 2
                    dgFasesProceso.Item(cTipoProceso.Index, nfila).Value = "REVISIÓN"
                Case Else
                    dgFasesProceso.Item(cTipoProceso.Index, nfila).Value = "INTERNO"
            End Select
            For Each Columna As DataGridViewColumn In New DataGridViewColumn() {cCreacion, cValidacion, cEnvase1, cEnvase2, cEnvase3, cFinalizacion, cConexionMaquinas, cEspecificarUnidadesMolde, cOcultarNivelesSaldo, cEspecificarMotivoSaldo}
                dgFasesProceso.Item(Columna.Index, nfila).Value = False
            Next
            CambioTipoProceso(dgFasesProceso.Item(cTipoProceso.Index, nfila).Value)
            CargarComboProcesos()
        End If
    End Sub

    Private Sub btnMenosProceso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenosProceso.Click
        If dgFasesProceso.SelectedCells.Count > 0 Then
            dgFasesProceso.Rows.RemoveAt(dgFasesProceso.SelectedCells(0).RowIndex)
            CargarComboProcesos()
        End If
    End Sub

    Private Sub dgFasesProceso_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFasesProceso.CellClick
        ' RowIndex is -1 for the column header row; nothing is configured while the template is
        ' not being edited.
        If e.RowIndex < 0 Or dgFasesProceso.ReadOnly Then Exit Sub

        ' Each modify-button column sits right of its checkbox column, so Index - 1 reaches the
        ' checkbox whose value and Tag ("creation/quantity") belong to that packaging level.
        If e.ColumnIndex = cModEnvase1.Index Or e.ColumnIndex = cModEnvase2.Index Or e.ColumnIndex = cModEnvase3.Index Then
            If ExtraeCampo(dgFasesProceso.Item(e.ColumnIndex - 1, e.RowIndex).Value, False, "dd/MM/yy") = True Then
                Dim f As New dlgCambiarNombreEnvase
                f.Owner = Me
                f.NombreEnvase1 = Mid(cEnvase1.HeaderText, cEnvase1.HeaderText.IndexOf(":") + 3)
                f.NombreEnvase2 = Mid(cEnvase2.HeaderText, cEnvase2.HeaderText.IndexOf(":") + 3)
                f.NombreEnvase3 = Mid(cEnvase3.HeaderText, cEnvase3.HeaderText.IndexOf(":") + 3)
                Select Case e.ColumnIndex
                    Case cModEnvase1.Index
                        f.TipoEnvase = 1
                    Case cModEnvase2.Index
                        f.TipoEnvase = 2
                    Case cModEnvase3.Index
                        f.TipoEnvase = 3
                End Select
                If CStr(dgFasesProceso.Item(e.ColumnIndex - 1, e.RowIndex).Tag) <> "" Then
                    Dim parametros() As String = dgFasesProceso.Item(e.ColumnIndex - 1, e.RowIndex).Tag.ToString.Split("/"c)
                    f.CreacionAutomatica = parametros(0)
                    f.CantidadAutomatica = parametros(1)
                End If
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The header belongs to the whole column, so the name is shared by every phase;
                    ' the creation/quantity Tag is kept per cell.
                    Select Case e.ColumnIndex
                        Case cModEnvase1.Index
                            cEnvase1.HeaderText = "Envase 1: " & f.NombreEnvase1
                        Case cModEnvase2.Index
                            cEnvase2.HeaderText = "Envase 2: " & f.NombreEnvase2
                        Case cModEnvase3.Index
                            cEnvase3.HeaderText = "Envase 3: " & f.NombreEnvase3
                    End Select
                    dgFasesProceso.Item(e.ColumnIndex - 1, e.RowIndex).Tag = f.CreacionAutomatica.ToString & "/" & f.CantidadAutomatica.ToString
                End If
            Else
                MsgBox("Debe marcar el proceso para poder modificar acceder a su configuración", MsgBoxStyle.Information)
            End If

        ElseIf e.ColumnIndex = cEtiquetado.Index Then
            ' The labelling flags live in the Tags of the labelling and modify-button cells.
            Dim f As New dlgConfiguracionEtiquetadoPlantillaProduccion
            f.Owner = Me
            f.Unidades = ExtraeCampo(dgFasesProceso.Item(cEtiquetado.Index, e.RowIndex).Tag, False, "dd/MM/yy")
            f.Envasado1 = ExtraeCampo(dgFasesProceso.Item(cModEnvase1.Index, e.RowIndex).Tag, False, "dd/MM/yy")
            f.Envasado2 = ExtraeCampo(dgFasesProceso.Item(cModEnvase2.Index, e.RowIndex).Tag, False, "dd/MM/yy")
            f.Envasado3 = ExtraeCampo(dgFasesProceso.Item(cModEnvase3.Index, e.RowIndex).Tag, False, "dd/MM/yy")
            f.TieneEnvasado1 = ExtraeCampo(dgFasesProceso.Item(cEnvase1.Index, e.RowIndex).Value, False, "dd/MM/yy")
            f.TieneEnvasado2 = ExtraeCampo(dgFasesProceso.Item(cEnvase2.Index, e.RowIndex).Value, False, "dd/MM/yy")
            f.TieneEnvasado3 = ExtraeCampo(dgFasesProceso.Item(cEnvase3.Index, e.RowIndex).Value, False, "dd/MM/yy")
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                dgFasesProceso.Item(cEtiquetado.Index, e.RowIndex).Tag = f.Unidades
                dgFasesProceso.Item(cModEnvase1.Index, e.RowIndex).Tag = f.Envasado1
                dgFasesProceso.Item(cModEnvase2.Index, e.RowIndex).Tag = f.Envasado2
                dgFasesProceso.Item(cModEnvase3.Index, e.RowIndex).Tag = f.Envasado3
            End If

        Else
            CambioTipoProceso(CStr(ExtraeCampo(dgFasesProceso.Item(cTipoProceso.Index, e.RowIndex).Value, "INTERNO", "dd/MM/yy")))
        End If
    End Sub

    Private Sub dgFasesProceso_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFasesProceso.CellContentClick
        ' A ticked checkbox is committed at once, so the modify buttons see the new value.
        If dgFasesProceso.IsCurrentCellDirty Then dgFasesProceso.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub dgFasesProceso_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgFasesProceso.DataError
        ' Stops the grid's own error dialog.
        e.Cancel = True
    End Sub

#End Region

#Region " Parámetros "

    Private Sub dgParametros_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgParametros.DataError
        ' Stops the grid's own error dialog, for example for a process not in the combo's list.
        e.Cancel = True
    End Sub

    Private Sub dgParametros_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgParametros.DragDrop
        ' The parameters are stored in grid order (Indice), so a dropped row moves just above the
        ' row it was dropped on.
        Dim clientPoint As Point = dgParametros.PointToClient(New Point(e.X, e.Y))
        Dim filaDestino As Integer = dgParametros.HitTest(clientPoint.X, clientPoint.Y).RowIndex
        If filaDestino < 0 Then Exit Sub
        Dim filaEnDestino As DataGridViewRow = dgParametros.Rows(filaDestino)
        Dim filaArrastrada As DataGridViewRow = CType(e.Data.GetData(GetType(DataGridViewRow)), DataGridViewRow)
        If filaArrastrada IsNot Nothing AndAlso filaEnDestino.Index <> filaArrastrada.Index Then
            dgParametros.Rows.RemoveAt(filaArrastrada.Index)
            dgParametros.Rows.Insert(filaEnDestino.Index, filaArrastrada)
        End If
    End Sub

    Private Sub dgParametros_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgParametros.DragEnter
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub dgParametros_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgParametros.MouseDown
        ' As in the program's other ordered grids, the drag starts from the row header (the leftmost 38 pixels).
        Dim fila As Integer = dgParametros.HitTest(e.X, e.Y).RowIndex
        If e.Button = MouseButtons.Left AndAlso e.X < 38 AndAlso fila >= 0 Then dgParametros.DoDragDrop(dgParametros.Rows(fila), DragDropEffects.Copy)
    End Sub

#End Region

#Region " Niveles de saldo "

    Private Sub btnMasNivelSaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasNivelSaldo.Click
        Dim dlg As New dlgNivelesSaldo
        dlg.Owner = Me
        dlg.Origen = True
        dlg.ShowDialog()
        If dlg.Ok Then
            dgNivelSaldo.Rows.Add(dlg.NNivel, dlg.Nombre)
        End If
    End Sub

    Private Sub btnMenosNivelSaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenosNivelSaldo.Click
        If dgNivelSaldo.SelectedCells.Count > 0 Then
            dgNivelSaldo.Rows.RemoveAt(dgNivelSaldo.SelectedCells(0).RowIndex)
        End If
    End Sub

#End Region

#Region " Máquinas "

    Private Sub btnMasMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasMaquina.Click
        Dim dlg As New dlgMaquinas
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.OK Then
            Dim dt As New DataTable
            ConsultaSQL("SELECT Nombre FROM Maquinas WHERE Codigo='" & dlg.NMaquina & "'", dt, -1)
            Dim Nombre As String = ""
            If dt.Rows.Count > 0 Then Nombre = ExtraeCampo(dt.Rows(0)("Nombre"), "", "dd/MM/yy")
            dgMaquinas.Rows.Add(dlg.NMaquina, Nombre, "<SIN DEFINIR>")
        End If
    End Sub

    Private Sub btnMenosMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenosMaquina.Click
        If dgMaquinas.SelectedCells.Count > 0 Then
            dgMaquinas.Rows.RemoveAt(dgMaquinas.SelectedCells(0).RowIndex)
        End If
    End Sub

    Private Sub dgMaquinas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMaquinas.CellContentClick
        ' A process picked in the combo is committed at once.
        If dgMaquinas.IsCurrentCellDirty Then dgMaquinas.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub dgMaquinas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMaquinas.DataError
        e.Cancel = True
    End Sub

#End Region

End Class
