''' <summary>
''' Runs a Windows Forms screen for browsing and editing yearly sales targets for representatives.
''' The current record is held in the Objetivos object: the header controls are copied in and out of
''' it, and the grid binds to its dtDetalle table, which has twelve month columns, matching
''' percentage columns and a Totales column. Habilitar switches between browse mode and edit mode.
''' ActualizarDatosControles repaints the form from Objetivos, and ActualizarDatosClase copies the
''' header controls back into it. After a grid edit or a bulk menu action, the form calls
''' CalcularTotales or CalcularImportes on the object and then recolours any row whose months no
''' longer add up to its total. The Bloqueo flag stops the combo handlers from regenerating the
''' detail table while the form is filling its own controls.
''' </summary>
Public Class frmObjetivosVentasRepresentantes

    ''' <summary>
    ''' Holds the record being shown. Most buttons replace it with a new instance, either empty or
    ''' built from a number, and then call ActualizarDatosControles so the controls and the grid
    ''' binding follow the new object.
    ''' </summary>
    Public Objetivos As New clsObjetivosVentasRepresentantes
    Public NListadoCargar As Integer = 0
    ''' <summary>
    ''' Copies the last value passed to Habilitar. Tabla_SelectionChanged reads it to decide whether
    ''' the assign and increment menu items may be enabled.
    ''' </summary>
    Private Editando As Boolean = False

    ''' <summary>
    ''' Remembers the grid's most recent text editing control so its TextChanged handler can be
    ''' detached before another control is wired up.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Stays True while ActualizarDatosControles writes to the combos, so the two
    ''' SelectedIndexChanged handlers return at once instead of regenerating the detail table.
    ''' </summary>
    Private Bloqueo As Boolean = False

    ''' <summary>
    ''' Sets ControlBox to False on every resize. frmDiseñadorListados_Resize below handles the same
    ''' event and does the same thing.
    ''' </summary>
    Private Sub frmFacturacionEmitida_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' Prints only when NObjetivo equals the value returned by NObjetivoModificando.
        If Objetivos.NObjetivo = Objetivos.NObjetivoModificando() Then
            clsObjetivosVentasRepresentantes.Imprimir(Objetivos.NObjetivo)
        End If
    End Sub

    Private Sub frmObjetivosVentasRepresentantes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills the representative combo before Habilitar(False) runs, so the combo already has a
        ' data source when the form starts in browse mode.
        CargarCombos()

        Habilitar(False)

        ' With automatic column generation off, the grid shows only its designer columns, which
        ' bind to dtDetalle through DataPropertyName.
        Tabla.AutoGenerateColumns = False
    End Sub

    Private Sub CargarCombos()
        Dim dtRepresentantes As New DataTable
        ConsultaSQL("SELECT Nombre,NRepresentante FROM Representantes", dtRepresentantes)
        ' ValueMember and DisplayMember are set before DataSource, so the combo binds once with
        ' the correct members.
        cbRepresentante.ValueMember = "NRepresentante"
        cbRepresentante.DisplayMember = "Nombre"
        cbRepresentante.DataSource = dtRepresentantes
        ' When VersionRepresentantes is set and NRepresentanteActual is not empty, that
        ' representative is preselected. In every other case the first row of the query result is
        ' selected.
        If VersionRepresentantes Then
            If NRepresentanteActual <> "" Then
                cbRepresentante.SelectedValue = NRepresentanteActual
            Else
                cbRepresentante.SelectedIndex = 0
            End If
        Else
            cbRepresentante.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmObjetivosVentasRepresentantes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts apply only when Shift is not held. F2 to F6 press the matching toolbar
        ' buttons, so each button's own enabled state still decides whether anything happens.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btnNuevo.PerformClick()

                Case Keys.F3
                    btnModificar.PerformClick()

                Case Keys.Escape
                    ' Escape cancels while an edit is in progress, because btnCancelar is enabled
                    ' only in edit mode. Otherwise it closes the form.
                    If btnCancelar.Enabled = True Then
                        btnCancelar.PerformClick()
                    Else
                        btnCerrar.PerformClick()
                    End If

                Case Keys.F4
                    btnGuardar.PerformClick()

                Case Keys.F5
                    btnEliminar.PerformClick()

                Case Keys.F6
                    btnBuscar.PerformClick()

                Case Keys.Enter
                    ' Enter is left alone in the two named text boxes so they keep their own Enter
                    ' behaviour. In any other control SendEnter is called.
                    If ActiveControl.Name = "txtConsultaSQL" Then
                        Exit Sub
                    ElseIf ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Habilit = True puts the form in edit mode: navigation, new and search are disabled, while
    ''' save, cancel, the header group box and the grid become editable. False reverses all of this.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)
        Editando = Habilit
        btnAnterior.Enabled = Not Habilit
        btnSiguiente.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit
        HabilitarControlesForm(gbGeneral, Habilit)

        Tabla.ReadOnly = Not Habilit
        btnCargarTablaObjetivos.Enabled = Habilit
        CargarObjetivosdesdeVentasToolStripMenuItem.Enabled = Habilit

        ' Reapplies the read-only third column and the read-only last row after Tabla.ReadOnly has
        ' changed.
        ConfigurarTabla()

        ' The code field stays read-only in both modes because its value always comes from
        ' Objetivos.
        txtCodigo.ReadOnly = True

        ' Modify and delete are offered only in browse mode and only when NObjetivoModificando is
        ' above zero. A new, unsaved object therefore never enables them.
        If Objetivos.NObjetivoModificando > 0 Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If

        ' Mirrors Tabla_SelectionChanged: the assign and increment menu items are enabled only in
        ' edit mode with at least one cell selected.
        If Habilit = True Then
            If Tabla.SelectedCells.Count > 0 Then
                AsignarObjetivoToolStripMenuItem.Enabled = True
                IncrementarObjetivoToolStripMenuItem.Enabled = True
            Else
                AsignarObjetivoToolStripMenuItem.Enabled = False
                IncrementarObjetivoToolStripMenuItem.Enabled = False
            End If
        Else
            AsignarObjetivoToolStripMenuItem.Enabled = False
            IncrementarObjetivoToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Refreshes every control from Objetivos and rebinds the grid to its detail table. The whole
    ''' refresh runs inside the Bloqueo guard, so changing the combo selections here cannot trigger
    ''' GenerarTablaDetalle.
    ''' </summary>
    Private Sub ActualizarDatosControles()

        Bloqueo = True

        lbNombre.Text = Objetivos.Nombre
        lbReferencia.Text = Objetivos.NObjetivo
        txtCodigo.Text = Objetivos.NObjetivo
        txtNombre.Text = Objetivos.Nombre
        udAño.Value = Objetivos.Año
        cbAgrupacion.SelectedIndex = Objetivos.TipoAgrupacion
        ' With the Representantes grouping the representative selector is hidden. Otherwise it is
        ' shown and set to the object's representative.
        If Objetivos.TipoAgrupacion = clsObjetivosVentasRepresentantes.TiposAgrupaciones.Representantes Then
            tlpRepresentante.Visible = False
        Else
            tlpRepresentante.Visible = True
            cbRepresentante.SelectedValue = Objetivos.NRepresentante
        End If

        Tabla.DataSource = Objetivos.dtDetalle

        ' The last row is shaded only when the grid has more than one row, so a single row is
        ' never shaded as the last row. The last column is shaded in the same way.
        If Tabla.Rows.Count > 1 Then
            Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
        End If

        If Tabla.Columns.Count > 1 Then
            Tabla.Columns(Tabla.Columns.Count - 1).DefaultCellStyle.BackColor = Color.LightSteelBlue
        End If

        ' Nombre columns get one background colour. Any column whose DataPropertyName contains
        ' "Porc" is painted grey, so percentage columns stand apart from amount columns.
        For Each Col As DataGridViewColumn In Tabla.Columns
            Select Case Col.Name
                Case "NElemento", "Referencia"
                Case "Nombre"
                    Tabla.Columns(Col.Name).DefaultCellStyle.BackColor = Color.LemonChiffon
            End Select

            If Col.DataPropertyName.Contains("Porc") Then
                Tabla.Columns(Col.Name).DefaultCellStyle.BackColor = Color.LightGray
            End If
        Next

        ' Row colouring runs after binding, because it reads each row's bound DataRow.
        ActualizarColorTotalesFila()

        ConfigurarTabla()

        Bloqueo = False

    End Sub

    ''' <summary>
    ''' For each grid row, adds the twelve month values of the bound DataRow and compares the sum
    ''' with Totales. On a mismatch the total cell turns LightCoral. Otherwise it gets the default
    ''' Color value in ColorAnterior, which removes any earlier highlight. Example: months of 100
    ''' each sum to 1200, so a Totales of 1000 marks the row.
    ''' </summary>
    Private Sub ActualizarColorTotalesFila()
        Dim Suma As Decimal = 0
        Dim ColorAnterior As Color
        For Each Fila As DataGridViewRow In Tabla.Rows
            Dim DatosFila As DataRow = Fila.DataBoundItem.Row
            Suma = DatosFila("Enero") + DatosFila("Febrero") + DatosFila("Marzo") + DatosFila("Abril") + DatosFila("Mayo") + DatosFila("Junio") + DatosFila("Julio") + DatosFila("Agosto") + DatosFila("Septiembre") + DatosFila("Octubre") + DatosFila("Noviembre") + DatosFila("Diciembre")
            If Suma <> DatosFila("Totales") Then
                Fila.Cells(cTotal.Name).Style.BackColor = Color.LightCoral
            Else
                Fila.Cells(cTotal.Name).Style.BackColor = ColorAnterior
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the header controls into Objetivos. It must run before saving or before opening the
    ''' load dialog so the object sees unsaved edits, including the grouping, which is taken as the
    ''' combo's index.
    ''' </summary>
    Private Sub ActualizarDatosClase()
        Objetivos.NObjetivo = txtCodigo.Text
        Objetivos.Nombre = txtNombre.Text
        Objetivos.Año = udAño.Value
        Objetivos.TipoAgrupacion = cbAgrupacion.SelectedIndex
        Objetivos.NRepresentante = cbRepresentante.SelectedValue
    End Sub

    ''' <summary>
    ''' When there are more than three columns, makes the third column read-only and also the last
    ''' row.
    ''' </summary>
    Private Sub ConfigurarTabla()
        If Tabla.Columns.Count > 3 Then
            Tabla.Columns(2).ReadOnly = True
            If Tabla.Rows.Count > 0 Then
                Tabla.Rows(Tabla.Rows.Count - 1).ReadOnly = True
            End If
        End If
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Objetivos = New clsObjetivosVentasRepresentantes
        ActualizarDatosControles()
        Habilitar(True)
        txtNombre.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Objetivos.NObjetivoModificando > 0 Then
            Habilitar(True)
            txtNombre.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Validates the child controls and copies the header into the object before checking or saving
    ''' anything.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim MsgError As String = ""

        ValidateChildren()

        ActualizarDatosClase()

        ' Stops at the first row whose total cell is LightCoral and asks once. Yes leaves the loop
        ' and goes on to save; No ends the handler without saving. The colours are compared with
        ' ToArgb because a cell style colour and the named colour may not be equal as Color values
        ' even when their ARGB values match.
        For Each Fila As DataGridViewRow In Tabla.Rows
            If Fila.Cells(cTotal.Name).Style.BackColor.ToArgb = Color.LightCoral.ToArgb Then
                If MsgBox("Hay filas cuya suma de los importes es distinta al total de la fila (El total se muestra en color rojo). ¿Esta seguro de guardar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Exit For
                End If
                Exit Sub
            End If
        Next

        ' When Guardar fails, it fills MsgError and the form stays in edit mode showing that
        ' message. On success, the object is rebuilt from its number and the controls are
        ' refreshed in browse mode.
        If Objetivos.Guardar(MsgError) Then
            Habilitar(False)
            Objetivos = New clsObjetivosVentasRepresentantes(Objetivos.NObjetivo)
            ActualizarDatosControles()
        Else
            MsgBox(MsgError, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Leaves edit mode and discards the in-memory changes by rebuilding the object. A record that
    ''' was being modified is reloaded from NObjetivoModificando; a new one is replaced by an empty
    ''' object.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)
        If Objetivos.NObjetivoModificando > 0 Then
            Objetivos = New clsObjetivosVentasRepresentantes(Objetivos.NObjetivoModificando)
        Else
            Objetivos = New clsObjetivosVentasRepresentantes
        End If
        ActualizarDatosControles()
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the record by NObjetivoModificando and shows an empty object in
    ''' browse mode.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Está seguro de eliminar el objetivo de ventas '" & Objetivos.Nombre & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then
            clsObjetivosVentasRepresentantes.Eliminar(Objetivos.NObjetivoModificando)
            Objetivos = New clsObjetivosVentasRepresentantes
            Habilitar(False)
            ActualizarDatosControles()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.ObjetivosVentasRepresentantes
        Buscador.ShowDialog()
        ' Only a numeric code from the search dialog loads a record. Any other result leaves the
        ' form as it was.
        If IsNumeric(Buscador.Codigo) Then
            Objetivos = New clsObjetivosVentasRepresentantes(Buscador.Codigo)
            Habilitar(False)
            ActualizarDatosControles()
        End If
    End Sub

    Private Sub frmDiseñadorListados_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Moves to the record with the smallest NObjetivo greater than the current one, the first row
    ''' of the ascending query. At the last record the query returns no rows and nothing changes.
    ''' Nothing happens while NObjetivo is zero or below.
    ''' </summary>
    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        If Objetivos.NObjetivo > 0 Then
            Dim dt As New DataTable
            ConsultaSQL("SELECT NObjetivo FROM ObjetivosVentasRepresentantes WHERE NObjetivo > '" & Objetivos.NObjetivo & "' ORDER BY NObjetivo", dt)
            If dt.Rows.Count > 0 Then
                Objetivos = New clsObjetivosVentasRepresentantes(ExtraeCampo(dt.Rows(0).Item("NObjetivo")))
                ActualizarDatosControles()
                Habilitar(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of btnSiguiente_Click: a descending order picks the nearest lower NObjetivo.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        If Objetivos.NObjetivo > 0 Then
            Dim dt As New DataTable
            ConsultaSQL("SELECT NObjetivo FROM ObjetivosVentasRepresentantes WHERE NObjetivo < '" & Objetivos.NObjetivo & "' ORDER BY NObjetivo DESC", dt)
            If dt.Rows.Count > 0 Then
                Objetivos = New clsObjetivosVentasRepresentantes(ExtraeCampo(dt.Rows(0).Item("NObjetivo")))
                ActualizarDatosControles()
                Habilitar(False)
            End If
        End If
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    ''' <summary>
    ''' An edited month amount recalculates the totals from the months. An edited total or
    ''' percentage recalculates the amounts. Row colouring runs after any edit, including edits in
    ''' columns not listed here.
    ''' </summary>
    Private Sub Tabla_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        If e.ColumnIndex >= 0 Then
            Select Case Tabla.Columns(e.ColumnIndex).Name
                Case cEnero.Name, cFebrero.Name, cMarzo.Name, cAbril.Name, cMayo.Name, cJunio.Name, cJulio.Name, cAgosto.Name, cSeptiembre.Name, cOctubre.Name, cNoviembre.Name, cDiciembre.Name
                    Objetivos.CalcularTotales()
                Case cTotal.Name, cEneroPorc.Name, cFebreroPorc.Name, cMarzoPorc.Name, cAbrilPorc.Name, cMayoPorc.Name, cJunioPorc.Name, cJulioPorc.Name, cAgostoPorc.Name, cSeptiembrePorc.Name, cOctubrePorc.Name, cNoviembrePorc.Name, cDiciembrePorc.Name
                    Objetivos.CalcularImportes()
            End Select
        End If
        ActualizarColorTotalesFila()
    End Sub


    ''' <summary>
    ''' DataGridView can reuse the same editing control, so the handler is always removed from the
    ''' previous control and removed again before adding it. This keeps exactly one subscription and
    ''' stops FormatoTextBox from running several times per keystroke.
    ''' </summary>
    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        If EditingControlTexto IsNot Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        If Tabla.SelectedCells.Count > 0 Then
            Select Case Tabla.Columns(Tabla.SelectedCells(0).ColumnIndex).Name
                ' Editing is ended at once for the NElemento, Referencia and Nombre columns, so
                ' those cells cannot be typed into.
                Case "NElemento", "Referencia", "Nombre"
                    Tabla.EndEdit()
                Case Else
                    EditingControlTexto = e.Control
                    EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                    RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
                    AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If
    End Sub

    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Shows a message when a typed value cannot be stored in the bound column, and cancels the
    ''' error so the cell does not take that value.
    ''' </summary>
    Private Sub Tabla_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles Tabla.DataError
        MsgBox("El valor introducido no es correcto")
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' Ignores changes made during a refresh and also reselection of the current grouping. A real
    ''' change copies the grouping and the selected representative into the object, rebuilds the
    ''' detail table for them and repaints the form.
    ''' </summary>
    Private Sub cbAgrupacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAgrupacion.SelectedIndexChanged
        If Bloqueo Then Exit Sub
        If cbAgrupacion.SelectedIndex >= 0 Then
            If cbAgrupacion.SelectedIndex <> Objetivos.TipoAgrupacion Then
                Objetivos.TipoAgrupacion = cbAgrupacion.SelectedIndex
                Objetivos.NRepresentante = cbRepresentante.SelectedValue
                Objetivos.GenerarTablaDetalle()
                ActualizarDatosControles()
            End If
        End If
    End Sub

    Private Sub btnBuscarRepresentante_Click(sender As Object, e As EventArgs) Handles btnBuscarRepresentante.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Representantes
        Buscador.ShowDialog()
        ' An empty code means the search was closed without choosing anything, so the selection is
        ' kept.
        If Buscador.Codigo <> "" Then
            cbRepresentante.SelectedValue = Buscador.Codigo
        End If
    End Sub

    Private Sub cbRepresentante_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbRepresentante.SelectedIndexChanged
        If Bloqueo Then Exit Sub
        ' A representative change rebuilds the detail table only under the Clientes grouping, and
        ' only when the value differs from the object's current representative.
        If Objetivos.TipoAgrupacion = clsObjetivosVentasRepresentantes.TiposAgrupaciones.Clientes Then
            If cbRepresentante.SelectedValue <> Objetivos.NRepresentante Then
                Objetivos.NRepresentante = cbRepresentante.SelectedValue
                Objetivos.GenerarTablaDetalle()
                ActualizarDatosControles()
            End If
        End If
    End Sub

    Private Sub btnCargarTablaObjetivos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarTablaObjetivos.Click
        Dim dlg As New dlgCargarTablaObjetivos
        dlg.Owner = Me

        ' Copies the header into the object first, so the dialog and CargarTablaDetalleObjetivos
        ' work with the grouping currently on screen.
        ActualizarDatosClase()

        dlg.TipoAgrupacion = Objetivos.TipoAgrupacion
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Passes the dialog's year mode flag, its chosen year and its reference label
            ' converted with TextoNumerico, with 0 as the fallback.
            Objetivos.CargarTablaDetalleObjetivos(dlg.rbVentasAño.Checked, dlg.udAño.Value, TextoNumerico(dlg.lbReferencia.Text, 0))
        End If
    End Sub

    Private Sub CargarObjetivosdesdeVentasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CargarObjetivosdesdeVentasToolStripMenuItem.Click
        btnCargarTablaObjetivos.PerformClick()
    End Sub

    ''' <summary>
    ''' Keeps the assign and increment menu items in step with the selection, using the same rule as
    ''' Habilitar.
    ''' </summary>
    Private Sub Tabla_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectionChanged
        If Editando Then
            If Tabla.SelectedCells.Count > 0 Then
                AsignarObjetivoToolStripMenuItem.Enabled = True
                IncrementarObjetivoToolStripMenuItem.Enabled = True
            Else
                AsignarObjetivoToolStripMenuItem.Enabled = False
                IncrementarObjetivoToolStripMenuItem.Enabled = False
            End If
        Else
            AsignarObjetivoToolStripMenuItem.Enabled = False
            IncrementarObjetivoToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub AsignarObjetivoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            AsignarObjetivoToolStripMenuItem.Click

        If Tabla.SelectedCells.Count > 0 Then
            Dim ASignar As New dlgAsignarObjetivoSeleccion
            ASignar.Owner = Me
            If ASignar.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                For Each celda As DataGridViewCell In Tabla.SelectedCells
                    ' Only cells after the third column and before the last column are written.
                    ' Percentage columns are skipped, so only month amounts get the typed value.
                    If celda.ColumnIndex > 2 And celda.ColumnIndex < Tabla.Columns.Count - 1 Then
                        If Not Tabla.Columns(celda.ColumnIndex).DataPropertyName.Contains("Porc") Then
                            celda.Value = CDec(TextoNumerico(ASignar.txtValor.Text, 0))
                        End If
                    End If
                Next

                ValidateChildren()

                ' Totales are recalculated from the newly assigned month amounts.
                Objetivos.CalcularTotales()
            End If
        Else
            MsgBox("Seleccione una o mas celdas a asignar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub IncrementarObjetivoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    IncrementarObjetivoToolStripMenuItem.Click
        If Tabla.SelectedCells.Count > 0 Then
            Dim Suma As New dlgIncrementarObjetivoSeleccion
            Suma.Owner = Me
            If Suma.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                For Each celda As DataGridViewCell In Tabla.SelectedCells
                    If celda.ColumnIndex > 2 And celda.ColumnIndex < Tabla.Columns.Count - 1 Then
                        If Not Tabla.Columns(celda.ColumnIndex).DataPropertyName.Contains("Porc") Then
                            ' Percentage mode scales each amount, and value mode adds to it.
                            ' Example: with an amount of 200, 10% gives 200 × 1.10 = 220, and a
                            ' value of 50 gives 250.
                            Dim Importe As Decimal = ExtraeCampo(celda.Value, 0)
                            If Suma.rbPorcentaje.Checked Then
                                celda.Value = Importe * (1 + (CDec(TextoNumerico(Suma.txtPorcentaje.Text, 0)) / 100))
                            Else
                                celda.Value = Importe + CDec(TextoNumerico(Suma.txtValor.Text, 0))
                            End If
                        End If
                    End If
                Next
                ValidateChildren()
                Objetivos.CalcularTotales()
            End If
        Else
            MsgBox("Seleccione una o mas celdas a incrementar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub ToolStripSeparator4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSeparator4.Click

    End Sub

    ''' <summary>
    ''' Counterpart of the amount assignment. It writes only to percentage columns within the same
    ''' column range, then calls CalcularImportes so the amounts follow the new percentages.
    ''' </summary>
    Private Sub AsignarObjetivoPorcToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsignarObjetivoPorcToolStripMenuItem.Click
        If Tabla.SelectedCells.Count > 0 Then
            Dim ASignar As New dlgAsignarObjetivoSeleccion
            ASignar.Owner = Me
            ASignar.Porcentaje = True
            If ASignar.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                For Each celda As DataGridViewCell In Tabla.SelectedCells
                    If celda.ColumnIndex > 2 And celda.ColumnIndex < Tabla.Columns.Count - 1 Then
                        If Tabla.Columns(celda.ColumnIndex).DataPropertyName.Contains("Porc") Then
                            celda.Value = CDec(TextoNumerico(ASignar.txtValor.Text, 0))
                        End If
                    End If
                Next

                ValidateChildren()

                Objetivos.CalcularImportes()
            End If
        Else
            MsgBox("Seleccione una o mas celdas a asignar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub Tabla_RowValidated(sender As Object, e As DataGridViewCellEventArgs) Handles Tabla.RowValidated

    End Sub

End Class
