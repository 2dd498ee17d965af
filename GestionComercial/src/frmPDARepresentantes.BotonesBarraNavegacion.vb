' Edits the terminal records listed in the Tabla grid, each of them a PDA, PC or web terminal tied
' to a representative, and saves them through the form-level terminal object. The toolbar handlers
' switch between browse mode and edit mode with Bloquear and Habilitar, which are always called
' together with the same flag. Guardar validates the controls, copies them onto terminal, refills
' its observation, news, article-selection and tariff detail tables from the lists, saves, then
' regenerates the grid and reselects the saved code. Selecting a grid row loads that record unless
' bloqueado is set. The remaining handlers keep panels visible according to terminal type and
' options, build the article-selection list and start synchronisation by cable (0) or by email
' (1).
Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Imports GestionComercial.ModuloFunciones
Imports GestionComercial.ModuloComun
Imports GestionComercial.ModuloCrystalReports
Imports GestionComercial.ModuloListView


Partial Public Class frmPDARepresentantes
    Inherits System.Windows.Forms.Form

#Region "BOTONES DE LA BARRA DE NAVEGACION"

    ''' <summary>
    ''' Checks run in a fixed order and the first failure shows a message, moves focus and leaves
    ''' without saving: name present, name not used by another code, representative for web
    ''' terminals, nonzero quantities for the two enabled stock options, and at least one selection
    ''' row when selected or excluded articles are chosen. Only then are the controls copied onto
    ''' terminal and saved.
    ''' </summary>
    Private Sub Guardar()
        Dim Codigo, Res As Object
        Dim Fila As DataGridViewRow
        Dim Fila2 As ListViewItem

        ' Commits any cell still being edited in the news grid, so its value is read by the loop
        ' further down.
        dgNoticiero.EndEdit()

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir la descripción", MsgBoxStyle.Information)
            SetFocus2(txtNombre) : Exit Sub
        End If

        ' The current code is passed along with the name, so the record being edited is not
        ' reported as its own duplicate.
        Res = terminal.ComprobarNombreRepetido(txtNombre.Text, txtCodigo.Text) ' comprobamos que no este repetido el nombre
        If Res Then MsgBox("Ya existe otro registro con el mismo nombre", MsgBoxStyle.Information) : SetFocus2(txtNombre) : Exit Sub

        If rbWeb.Checked Then
            If cbRepresentante.SelectedValue = 0 Then
                MsgBox("Debe seleccionar el representante", MsgBoxStyle.Information)
                cbRepresentante.Focus()
                Exit Sub
            End If
        End If

        If chMostrarStockCondicional.Checked Then
            ' TextoNumerico turns the text into a number, so empty or non-numeric text fails this
            ' check the same way as a typed 0.
            If TextoNumerico(txtCantidadStock.Text) = 0 Then
                MsgBox("Debe especificar la cantidad de stock", MsgBoxStyle.Information)
                SetFocus2(txtCantidadStock)
                Exit Sub

            End If
        End If

        If chImpedirUnidades.Checked Then
            If TextoNumerico(txtCantidadImpedirUnidades.Text) = 0 Then
                MsgBox("Debe especificar la cantidad de unidades", MsgBoxStyle.Information)
                SetFocus2(txtCantidadImpedirUnidades)
                Exit Sub

            End If
        End If


        If opArticulosSeleccionados.Checked Then
            If TablaSeleccion.Items.Count = 0 Then
                MsgBox("Debe elegir los artículos a actualizar", MsgBoxStyle.Information)
                TabControl1.SelectedTab = tpSelección
                Exit Sub

            End If
        End If

        If opExcluirArticulos.Checked Then
            If TablaSeleccion.Items.Count = 0 Then
                MsgBox("Debe elegir los artículos a excluir", MsgBoxStyle.Information)
                TabControl1.SelectedTab = tpSelección
                Exit Sub

            End If
        End If

        terminal.Nombre = txtNombre.Text
        terminal.RutaSincronizacion = txtRutaSincronizacion.Text
        terminal.RutaHistorico = txtRutaHistorico.Text
        terminal.SincronizacionEmail = chSincronizacionEmail.Checked
        terminal.EmailRepresentante = txtEmailRepresentante.Text
        terminal.AsuntoOficinaPDA = txtAsuntoOficinaPDA.Text
        terminal.AsuntoPdaOficina = txtAsuntoPDAOficina.Text
        terminal.ModificarPrecio = chModificarPrecio.Checked
        terminal.PermitirDescuentos = chPermitirDescuentos.Checked
        terminal.MostrarClientesRepresentante = chMostrarClientesAgente.Checked
        terminal.MostrarIndicadoresStock = chMostrarIndicadoresStock.Checked
        terminal.MostrarArticulosFamilia = chMostrarArticulosFamilia.Checked
        terminal.ImpedirUnidades = chImpedirUnidades.Checked
        terminal.CantidadImpedirUnidades = CInt(TextoNumerico(txtCantidadImpedirUnidades.Text))
        terminal.ImpedirArticuloSinStock = chImpedirArticuloSinStock.Checked
        terminal.EnvioAutomaticoActualizaciones = chEnvioAutomaticoActualizaciones.Checked
        terminal.Observaciones = txtObservaciones.Text
        ' Terminal type is stored as 0 for PDA, 1 for PC and 2 for web; if none of the three is
        ' checked, TipoTerminal keeps the value terminal already had.
        If rbPDA.Checked Then
            terminal.TipoTerminal = 0
        ElseIf rbPC.Checked Then
            terminal.TipoTerminal = 1
        ElseIf rbWeb.Checked Then
            terminal.TipoTerminal = 2
        End If

        ' For non-web terminals the combo may still hold 0, which is stored as-is because only the
        ' web type requires a representative.
        terminal.NRepresentante = cbRepresentante.SelectedValue
        terminal.StockCondicional = chMostrarStockCondicional.Checked
        terminal.CantidadStockCondicional = CInt(TextoNumerico(txtCantidadStock.Text))
        terminal.TipoStockCondicional = cbTipoStock.SelectedIndex

        ' Article and tariff selection modes use the same coding: 0 for all, 1 for only the listed
        ' items, 2 for all except the listed items.
        If opTodosArticulos.Checked Then
            terminal.TipoSeleccionArticulos = 0
        ElseIf opArticulosSeleccionados.Checked Then
            terminal.TipoSeleccionArticulos = 1
        ElseIf opExcluirArticulos.Checked Then
            terminal.TipoSeleccionArticulos = 2
        End If

        If opTodasTarifas.Checked Then
            terminal.TipoSeleccionTarifas = 0
        ElseIf opTarifasSeleccionadas.Checked Then
            terminal.TipoSeleccionTarifas = 1
        ElseIf opExcluirTarifas.Checked Then
            terminal.TipoSeleccionTarifas = 2
        End If

        ' Each detail table is cleared and rebuilt from its list, so the saved rows always mirror
        ' what is on screen and the item index becomes the stored order; for example, three
        ' observations are saved with positions 0, 1 and 2.
        terminal.dtListaObservacionesPredefinidas.Clear()
        For Each Fila2 In TablaObservaciones.Items
            terminal.dtListaObservacionesPredefinidas.AddObservacionesPredefinidasPDARepresentanteRow(terminal.Codigo, Fila2.Index, Fila2.Text)
        Next

        terminal.dtDetalleNoticiero.Clear()
        For Each Fila In dgNoticiero.Rows
            ' The blank new-row placeholder of the grid is skipped, and every news row gets the
            ' current time as its stamp on each save, whether or not it changed.
            If Not Fila.IsNewRow Then terminal.dtDetalleNoticiero.AddDetalleNoticieroRow(Fila.Index, Fila.Cells(cNoticia.Index).Value, Fila.Cells(cDescripcionNoticia.Index).Value, Fila.Cells(cFechaNoticiero.Index).Value, Date.Now)
        Next

        terminal.dtSeleccionDatos.Clear()
        For Each Fila2 In TablaSeleccion.Items
            ' Tag holds the choice type and SubItems(1).Tag holds the choice code, as set in
            ' btnAñadirSeleccion_Click.
            terminal.dtSeleccionDatos.AddSeleccionDatosPDARepresentantesRow(terminal.Codigo, Fila2.Index, Fila2.Tag, Fila2.SubItems(1).Tag)

        Next

        terminal.dtSeleccionTarifas.Clear()
        For Each Fila2 In TablaTarifas.Items
            ' Tariff rows store the item Tag as the code along with the visible text of the first
            ' two columns.
            terminal.dtSeleccionTarifas.AddSeleccionTarifasPDARepresentantesRow(terminal.Codigo, Fila2.Index, Fila2.Tag, Fila2.Text, Fila2.SubItems(1).Text)

        Next

        ' Guardar reports failure through a non-empty message; on failure the form stays in edit
        ' mode, so the user can correct the data and save again.
        Dim Mens As String = terminal.Guardar(Modificado)
        If Mens <> "" Then
            MsgBox("Se ha producido un error al guardar, " & vbNewLine & Mens, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The code is read from terminal after the save and used once GeneraTabla has rebuilt the
        ' grid, so the saved record ends up selected and scrolled into view.
        Codigo = terminal.Codigo

        GeneraTabla()

        Bloquear(False)
        Habilitar(False)
        Buscar(Codigo)

    End Sub

    ''' <summary>
    ''' Walks the grid rows in order and selects the first one whose code cell equals Codigo, making
    ''' it the first displayed row; when no row matches, the selection is left as it was.
    ''' </summary>
    Private Sub Buscar(ByVal Codigo As Integer)

        For Each Fila As DataGridViewRow In Tabla.Rows
            If Fila.Cells(cCodigo.Index).Value = Codigo Then

                Fila.Selected = True
                Tabla.FirstDisplayedCell = Fila.Cells(cCodigo.Index)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' The sender and event arguments are not used, which lets the Escape key handler call this
    ''' directly.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear(False)
        Habilitar(False)

        ' When an existing record was being edited, its stored values are reloaded from the
        ' selected grid row, which assumes a row is still selected; a cancelled new record just
        ' clears the form and disables the buttons that need a current record.
        If Modificado Then
            CargarDatosRegistro(Tabla.Rows(Tabla.SelectedRows(0).Index).Cells(cCodigo.Index).Value)
        Else
            Limpiar()

            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnActualizarActual.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Deletes every selected grid row by code and stops at the first row whose Eliminar returns a
    ''' message.
    ''' </summary>
    Private Sub Eliminar()
        Dim resp As Integer
        Dim Fila As DataGridViewRow

        resp = MsgBox("¿Desea eliminar los registros seleccionados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo)

        If resp = MsgBoxResult.Yes Then


            For Each Fila In Tabla.SelectedRows
                If terminal.Eliminar(Fila.Cells(cCodigo.Index).Value) <> "" Then
                    MsgBox("Atención, no se ha podido eliminar el registro '" & txtCodigo.Text & "'", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next

            ' After all deletions succeed the grid is regenerated and its first row, if any, is
            ' selected and loaded, so the detail panel never shows a deleted record.
            Limpiar()
            Bloquear(False)
            GeneraTabla()
            If Tabla.Rows.Count > 0 Then
                Tabla.Rows(0).Selected = True
                CargarDatosRegistro(Tabla.Rows(0).Cells(cCodigo.Index).Value)
            End If

        End If

    End Sub

    ''' <summary>
    ''' activo True means edit mode: the tab contents become editable while the record grid and the
    ''' date filters are disabled, so the current record cannot change under an unsaved edit.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        HabilitarControlesForm(TabControl1, activo)

        dgNoticiero.ReadOnly = Not activo
        Tabla.Enabled = Not activo

        dtDesde.Enabled = Not activo
        dtHasta.Enabled = Not activo

    End Sub

    ''' <summary>
    ''' activo True means edit mode, in which only Guardar and Cancelar are enabled; False restores
    ''' the browse buttons and disables those two.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnEliminar.Enabled = Not activo
        btnActualizarActual.Enabled = Not activo
        btnActualizarTodas.Enabled = Not activo
    End Sub

#End Region

    ''' <summary>
    ''' Resets the visible fields to their defaults, with PDA as terminal type and no
    ''' representative.
    ''' </summary>
    Private Sub Limpiar()

        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtRutaSincronizacion.Text = ""
        txtRutaHistorico.Text = ""
        chSincronizacionEmail.Checked = False
        txtEmailRepresentante.Text = ""
        txtAsuntoOficinaPDA.Text = ""
        txtAsuntoPDAOficina.Text = ""
        chEnvioAutomaticoActualizaciones.Checked = False
        txtObservaciones.Text = ""
        chModificarPrecio.Checked = False
        chPermitirDescuentos.Checked = False
        chMostrarClientesAgente.Checked = False
        chMostrarIndicadoresStock.Checked = False
        chMostrarArticulosFamilia.Checked = False
        chImpedirArticuloSinStock.Checked = False
        chImpedirUnidades.Checked = False
        txtCantidadImpedirUnidades.Text = ""
        rbPDA.Checked = True
        cbRepresentante.SelectedValue = 0

        ' Conditional stock and the two selection modes are reset on terminal itself instead of on
        ' their controls.
        terminal.StockCondicional = False
        terminal.CantidadStockCondicional = 0
        terminal.TipoStockCondicional = 0

        terminal.TipoSeleccionArticulos = 0
        terminal.TipoSeleccionTarifas = 0

        TablaSeleccion.Items.Clear()
        TablaObservaciones.Items.Clear()
        dgNoticiero.Rows.Clear()

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub frmPDARepresentantes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The function keys act through PerformClick, which does nothing while the button is
        ' disabled, so F5 only saves in edit mode and F2, F3 and F6 only work in browse mode.
        Select Case e.KeyCode
            Case Keys.F2
                btnNuevo.PerformClick()
            Case Keys.F3
                btnModificar.PerformClick()

            ' Escape cancels the edit when one is open and otherwise closes the form.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    Cancelar(sender, e)
                Else
                    Me.Close()
                End If
            Case Keys.F5
                btnGuardar.PerformClick()
            Case Keys.F6
                btnEliminar.PerformClick()
            Case Keys.Enter
                ' Enter is left alone in the observations box so it can hold line breaks;
                ' everywhere else it is passed to SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selects all of the name on focus, so typing replaces it; sender is used late-bound as
        ' the text box.
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub frmPDARepresentantes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is turned off again on every resize, so it stays hidden whatever the
        ' window state.
        Me.ControlBox = False

    End Sub

    Private Sub Tabla_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectionChanged
        ' While bloqueado is set, selection changes are ignored and the detail panel is not
        ' reloaded.
        If bloqueado Then Exit Sub

        If Tabla.SelectedRows.Count > 0 Then
            ' Only the first selected row is loaded, even when several rows are selected for
            ' deletion.
            CargarDatosRegistro(CInt(Tabla.SelectedRows(0).Cells(cCodigo.Index).Value))
            btnModificar.Enabled = True
            btnEliminar.Enabled = True

        End If

    End Sub

    Private Sub btnBuscarRuta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarRuta.Click
        abrirDirectorio.ShowDialog()

        ' An empty SelectedPath leaves the current synchronisation path unchanged.
        If abrirDirectorio.SelectedPath <> "" Then txtRutaSincronizacion.Text = abrirDirectorio.SelectedPath

    End Sub

    ''' <summary>
    ''' Disables the record buttons and shows the status group while a send is in progress; DoEvents
    ''' lets the form repaint before the caller starts its work.
    ''' </summary>
    Private Sub BloquearEnvio(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnActualizarActual.Enabled = Not activo
        btnActualizarTodas.Enabled = Not activo
        btnEliminar.Enabled = Not activo
        btnModificar.Enabled = Not activo

        gbEstado.Visible = activo
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The email synchronisation frame is shown only while the option is checked.
    ''' </summary>
    Private Sub chSincronizacionEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSincronizacionEmail.CheckedChanged
        If chSincronizacionEmail.Checked Then frSincronizacionEmail.Visible = True Else frSincronizacionEmail.Visible = False
    End Sub

    Private Sub btnBuscarRutaHistorico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRutaHistorico.Click
        abrirDirectorio.ShowDialog()

        ' Same as the synchronisation path browse, but fills the history path.
        If abrirDirectorio.SelectedPath <> "" Then txtRutaHistorico.Text = abrirDirectorio.SelectedPath

    End Sub

    ''' <summary>
    ''' The menu items pass 0 for cable and 1 for email; ActualizarPDAS takes only that mode, while
    ''' ActualizarPDA also needs the code of the selected grid row.
    ''' </summary>
    Private Sub SincronizarPorCableToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizarPorCableToolStripMenuItem1.Click
        ActualizarPDAS(0)
    End Sub

    Private Sub SincronizarPorCableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizarPorCableToolStripMenuItem.Click
        ' Without a selected terminal, only a message is shown and nothing is sent.
        If Tabla.SelectedRows.Count > 0 Then ActualizarPDA(Tabla.SelectedRows(0).Cells(cCodigo.Index).Value, 0) Else MsgBox("Debe seleccionar un terminal", MsgBoxStyle.Information)

    End Sub

    Private Sub SincronicarPorCorreoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronicarPorCorreoToolStripMenuItem.Click
        If Tabla.SelectedRows.Count > 0 Then ActualizarPDA(Tabla.SelectedRows(0).Cells(cCodigo.Index).Value, 1) Else MsgBox("Debe seleccionar un terminal", MsgBoxStyle.Information)

    End Sub

    Private Sub SincronizarPorCorreoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizarPorCorreoToolStripMenuItem.Click
        ActualizarPDAS(1)

    End Sub

    ''' <summary>
    ''' An empty answer, which includes cancelling the box, adds nothing; longer text is cut to its
    ''' first 200 characters, so a 250-character entry is stored as characters 1 to 200.
    ''' </summary>
    Private Sub btnAñadirObservaciones_Click(sender As System.Object, e As System.EventArgs) Handles btnAñadirObservaciones.Click
        Dim Op As String = InputBox("Observaciones", "Añadir Observaciones Predefinidas")
        If Op <> "" Then
            TablaObservaciones.Items.Add(IIf(Len(Op) > 200, Mid(Op, 1, 200), Op))
        End If
    End Sub

    Private Sub btnEliminarObservaciones_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarObservaciones.Click
        Dim Fila As ListViewItem
        For Each Fila In TablaObservaciones.SelectedItems
            TablaObservaciones.Items.Remove(Fila)
        Next
    End Sub

    Private Sub btnBuscarRepresentante_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim dlgT As New dlgBuscador

        dlgT.Owner = Me
        dlgT.TipoBuscador = dlgBuscador.Buscadores.Representantes

        dlgT.ShowDialog()

        ' An empty code means the search was closed without a choice, and the combo is left
        ' unchanged.
        If dlgT.Codigo <> "" Then
            cbRepresentante.SelectedValue = dlgT.Codigo
        End If

    End Sub

    ''' <summary>
    ''' On Ok, the combo is reloaded before the returned code is selected, so a representative just
    ''' added in the dialog is already in the list.
    ''' </summary>
    Private Sub btnRepresentantes_Click(sender As System.Object, e As System.EventArgs) Handles btnRepresentantes.Click
        Dim dlgT As New dlgRepresentantes

        dlgT.Origen = True
        dlgT.Owner = Me
        dlgT.ShowDialog()

        If dlgT.Ok Then
            CargarComboRepresentantes()
            cbRepresentante.SelectedValue = dlgT.Codigo
        End If
    End Sub

    Private Sub rbPDA_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbPDA.CheckedChanged
        CambioTipoTerminal()

    End Sub

    ''' <summary>
    ''' PC terminals hide the predefined observations tab and the PDA group and show the image-file
    ''' item and email synchronisation; web terminals hide the synchronisation paths and the clients
    ''' group. For example, with web checked, the observations tab and PDA group are shown while the
    ''' email option, paths and clients group are hidden.
    ''' </summary>
    Private Sub CambioTipoTerminal()
        MostrarOcultarTabPage(TabControl1, tpObservacionesPredefinidas, Not rbPC.Checked)

        gbPDA.Visible = Not rbPC.Checked

        tsCrearFicheroImagenes.Visible = rbPC.Checked

        chSincronizacionEmail.Visible = rbPC.Checked

        pRutasSincronizacion.Visible = Not rbWeb.Checked

        gbClientes.Visible = Not rbWeb.Checked

    End Sub

    Private Sub rbPC_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbPC.CheckedChanged
        CambioTipoTerminal()

    End Sub

    ''' <summary>
    ''' Both date filters reload the history on every value change, so moving either end of the
    ''' range refreshes it at once.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtDesde.ValueChanged
        ActualizarHistorico()

    End Sub

    Private Sub dtHasta_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtHasta.ValueChanged
        ActualizarHistorico()

    End Sub

    ''' <summary>
    ''' The conditional-stock panel is shown only while stock indicators are checked.
    ''' </summary>
    Private Sub chMostrarIndicadoresStock_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chMostrarIndicadoresStock.CheckedChanged
        If chMostrarIndicadoresStock.Checked Then pStockCondicional.Visible = True Else pStockCondicional.Visible = False
    End Sub

    Private Sub txtCantidadStock_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCantidadStock.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Opens the article-selection dialog and, on Ok, adds its choice to TablaSeleccion unless it
    ''' breaks the mixing rule or repeats an entry. Each new item holds the label in Text and the
    ''' choice type in Tag, the reference in SubItems(1) with the choice code in its Tag, and the
    ''' description in SubItems(2).
    ''' </summary>
    Private Sub btnAñadirSeleccion_Click(sender As System.Object, e As System.EventArgs) Handles btnAñadirSeleccion.Click
        Dim TipoOpcion As String
        Dim Fila As ListViewItem

        Dim Selecc As New dlgSeleccionArticulosSincronizacion

        Selecc.Owner = Me
        Selecc.ShowDialog()

        If Selecc.Ok Then
            For Each Fila In TablaSeleccion.Items
                ' Types 3 to 5 (category, quality, season) cannot be mixed with any other type.
                ' For example, with a Familia (1) entry present, adding Categoría (3) is rejected,
                ' while Artículo (6) or Subfamilia (2) is accepted; with a Categoría (3) entry
                ' present, adding Familia (1) is rejected too.
                If Selecc.TipoEleccion <> Fila.Tag And ((Selecc.TipoEleccion > 2 And Selecc.TipoEleccion <> 6) Or (Fila.Tag > 2 And Fila.Tag <> 6)) Then
                    MsgBox("No se pueden mezclar este tipo de elección con los ya introducidos", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next

            For Each Fila In TablaSeleccion.Items
                ' A repeat needs both the same type and the same code, so the same code under a
                ' different type is still accepted.
                If Selecc.TipoEleccion = Fila.Tag And Selecc.CodigoEleccion = Fila.SubItems(1).Tag Then
                    MsgBox("Atención: Ya se le ha especificado una operación a la elección actual", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next

            ' Labels follow the type codes from the dialog, 0 for all articles through 6 for a
            ' single article.
            Select Case Selecc.TipoEleccion
                Case 0
                    TipoOpcion = "Todos los artículos"
                Case 1
                    TipoOpcion = "Familia"
                Case 2
                    TipoOpcion = "Subfamilia"
                Case 3
                    TipoOpcion = "Categoría"
                Case 4
                    TipoOpcion = "Calidad"
                Case 5
                    TipoOpcion = "Temporada"
                Case 6
                    TipoOpcion = "Artículo"
            End Select
            TablaSeleccion.Items.Add(TipoOpcion)
            TablaSeleccion.Items(TablaSeleccion.Items.Count - 1).Tag = Selecc.TipoEleccion
            TablaSeleccion.Items(TablaSeleccion.Items.Count - 1).SubItems.Add(Selecc.Referencia)
            TablaSeleccion.Items(TablaSeleccion.Items.Count - 1).SubItems.Add(Selecc.Eleccion)
            TablaSeleccion.Items(TablaSeleccion.Items.Count - 1).SubItems(1).Tag = Selecc.CodigoEleccion
        End If

    End Sub

    ''' <summary>
    ''' Removes every selected item, leaving the others in their current order.
    ''' </summary>
    Private Sub btnEliminarOperacion_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarOperacion.Click
        Dim Fila As ListViewItem

        For Each Fila In TablaSeleccion.SelectedItems
            Fila.Remove()
        Next
    End Sub

    ''' <summary>
    ''' Switching to all articles is handled by CambioSeleccionArticulos.
    ''' </summary>
    Private Sub opTodosArticulos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opTodosArticulos.CheckedChanged
        CambioSeleccionArticulos()

    End Sub


End Class
