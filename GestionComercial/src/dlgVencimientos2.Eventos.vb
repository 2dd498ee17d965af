' Event handlers for a due-dates dialog: each filter control shows or hides its input, then calls
' inicializeTimer, which restarts the tComp timer. When tComp ticks, it stops itself and calls
' Filtrar, so a quick run of changes leads to a single refresh. Client and representative fields
' are filled either by a SQL lookup or by a modal dlgBuscador. The action buttons and menu items
' pass the grid selection to Cobrado, CobrarVarios, Remesar, Devolucion, Eliminar and the print
' routines. The Bloquear flag lets code change some controls without toggling panels or scheduling
' a refresh.
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    Private Sub chNFactura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNFactura.CheckedChanged
        ' Checking shows the invoice-number box and moves focus to it so the user can type at
        ' once; unchecking hides it. Both cases schedule a refilter.
        If chNFactura.Checked Then
            txtNFactura.Visible = True
            txtNFactura.Focus()
        Else
            txtNFactura.Visible = False
        End If

        inicializeTimer()
    End Sub

    Private Sub chTipo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTipo.CheckedChanged
        ' The class panel is visible only while its checkbox is ticked.
        If chTipo.Checked Then
            PanelClase.Visible = True
        Else
            PanelClase.Visible = False
        End If
        inicializeTimer()
    End Sub


    Private Sub dtVencimientoDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtVencimientoDesde.ValueChanged
        inicializeTimer()
    End Sub
    Private Sub dtVencimientoHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtVencimientoHasta.ValueChanged
        inicializeTimer()
    End Sub


    Private Sub txtNFactura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNFactura.TextChanged
        inicializeTimer()
    End Sub

    Private Sub opRemesados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        inicializeTimer()

    End Sub

    Private Sub opSinRemesar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        inicializeTimer()

    End Sub

    Private Sub opTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        inicializeTimer()
    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        Dim DsClientes As New DataSet

        ' On Enter with text, the client is looked up by code. The pattern has only a leading
        ' wildcard, so typing "12" matches codes such as "12", "012" or "0012", and the first row
        ' returned is used. Apostrophes are doubled so the quoted SQL literal stays intact.
        If e.KeyCode = Keys.Enter And txtNCliente.Text <> "" Then
            Call ConsultaSQL("SELECT * FROM Clientes WHERE NCliente LIKE '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "'", DsClientes)
            If DsClientes.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(DsClientes.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                lblNombre.Text = ExtraeCampo(DsClientes.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                inicializeTimer()
            Else
                txtNCliente.Text = ""
                txtNCliente.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And txtNCliente.Text = "" Then
            btnBuscarCliente.PerformClick()
        End If
    End Sub

    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Fdi As dlgBuscador
        Fdi = New dlgBuscador
        Fdi.Owner = Me
        Fdi.TipoBuscador = dlgBuscador.Buscadores.Clientes
        Fdi.Cargar = True
        Fdi.ShowDialog()

        ' An empty Codigo means the dialog closed without a choice, so the fields stay unchanged.
        If Fdi.Codigo <> "" Then
            txtNCliente.Text = Fdi.Codigo
            lblNombre.Text = Fdi.Nombre
            inicializeTimer()
        End If
    End Sub

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' While Bloquear is set, selection changes made by code neither toggle the panel nor
        ' trigger a refilter.
        If Not Bloquear Then
            ' The panel appears only when the selected text is exactly "Pagaré".
            If cmbTipo.Text = "Pagaré" Then
                PanelPagareAlaOrden.Visible = True
            Else
                PanelPagareAlaOrden.Visible = False
            End If
            inicializeTimer()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Cobrado()
    End Sub

    Private Sub btnSeleccionarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo.Click
        ' This selects every grid row, so the action buttons act on all listed due dates.
        dgVencimientos.SelectAll()
    End Sub

    ''' <summary>
    ''' The longer caption needs all three options ticked together; if any one is cleared, the
    ''' caption goes back to the short form.
    ''' </summary>
    Private Sub ActualizarTextoFechaCobro()
        If chCobrados.Checked And opCobrados.Checked And ckIncluirTalonesPagaresRecibidos.Checked Then
            chFechaCobro.Text = "Fecha Cobro / Recepción"
        Else
            chFechaCobro.Text = "Fecha Cobro"
        End If
    End Sub

    Private Sub chCobrados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCobrados.CheckedChanged
        If chCobrados.Checked Then
            PanelCobradosPendientes.Visible = True
            opCobrados.Focus()
        Else
            PanelCobradosPendientes.Visible = False
        End If
        ' This runs on both check and uncheck so the caption always matches the current options.
        ActualizarTextoFechaCobro()
        inicializeTimer()
    End Sub

    Private Sub opCobrados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCobrados.CheckedChanged
        ' This exits before scheduling when Bloquear is set, so state changes made by code do not
        ' refilter.
        If Bloquear Then Exit Sub

        inicializeTimer()
        ' The visibility update runs only once the form's handle exists, not while controls are
        ' still being set up.
        If Me.Created Then
            ckIncluirTalonesPagaresRecibidos.Visible = opCobrados.Checked
            ActualizarTextoFechaCobro()
        End If
    End Sub

    Private Sub opNoCobrados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opNoCobrados.CheckedChanged
        inicializeTimer()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 acts once per start: it stops itself and hands over to tComp, so its tick becomes
        ' a delayed Filtrar.
        Timer1.Stop()
        Timer1.Enabled = False
        inicializeTimer()
    End Sub
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnBuscarCliente_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim Fdi As dlgBuscador
        Fdi = New dlgBuscador
        Fdi.Owner = Me
        Fdi.TipoBuscador = dlgBuscador.Buscadores.Clientes
        Fdi.Cargar = True
        Fdi.ShowDialog()

        If Fdi.Codigo <> "" Then
            txtNCliente.Text = Fdi.Codigo
            lblNombre.Text = Fdi.Nombre
            inicializeTimer()
        End If
    End Sub

    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        ' The representative box and its search button appear and disappear together.
        If chRepresentante.Checked Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If

        inicializeTimer()
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        inicializeTimer()
    End Sub

    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim Fdi As dlgBuscador
        Fdi = New dlgBuscador
        Fdi.Owner = Me
        ' The representative search returns a name, and that name rather than the code goes into
        ' the filter box.
        Fdi.TipoBuscador = dlgBuscador.Buscadores.Representantes
        Fdi.ShowDialog()

        If Fdi.Codigo <> "" Then
            txtRepresentante.Text = Fdi.Nombre
            inicializeTimer()
        End If
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
    ''' <summary>
    ''' Stopping and restarting resets tComp's countdown, so each change pushes the refresh back.
    ''' For example, three changes in quick succession lead to one Filtrar call, one interval after
    ''' the last change.
    ''' </summary>
    Private Sub inicializeTimer()
        tComp.Stop()
        tComp.Enabled = False
        tComp.Enabled = True
        tComp.Start()
    End Sub

    Private Sub tComp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tComp.Tick
        ' tComp is stopped before Filtrar so it fires only once; another change must call
        ' inicializeTimer to run it again.
        tComp.Stop()
        tComp.Enabled = False
        Filtrar()
    End Sub

    Private Sub Tabla_DoubleClick1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cobrado()
    End Sub

    ''' <summary>
    ''' Each change of selection recalculates through CalcularSeleccionados.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcularSeleccionados()
    End Sub

    Private Sub dlgVencimientos2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Every resize hides the title-bar control box, which leaves btnCerrar as the visible
        ' close button.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Me.Eliminar()

    End Sub

    Private Sub ImprimirListadoVencimientosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirListadoVencimientosToolStripMenuItem.Click
        Imprimir()
    End Sub

    Private Sub ImprimirRecibosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirRecibosToolStripMenuItem.Click
        ImprimirRecibos()
    End Sub

    Private Sub ImprimirRemesaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirRemesaToolStripMenuItem.Click
        ' Only the first selected row is used; with nothing selected, the menu item does nothing.
        If dgVencimientos.SelectedRows.Count > 0 Then
            ' The late-bound Row reaches the DataRow behind the grid's bound item.
            Dim Row As DataRow = dgVencimientos.SelectedRows.Item(0).DataBoundItem.Row
            ' An empty NRemesa means the due date is not in a remesa, so the user sees a message
            ' instead of a print.
            If ExtraeCampo(Row.Item("NRemesa"), "", "dd/MM/yy") = "" Then
                MsgBox("El vencimiento seleccionado no forma parte de una remesa", MsgBoxStyle.Information)
            Else
                ImprimirRemesa(ExtraeCampo(Row.Item("NRemesa"), "", "dd/MM/yy"))
            End If
        End If
    End Sub

    Private Sub btnContabilidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilidad.Click

    End Sub

    Private Sub btnRemesar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemesar.Click
        Remesar()
    End Sub

    Private Sub btnDevolucion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDevolucion.Click
        Devolucion()
    End Sub

    Private Sub btnCobrado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCobrado.Click
        ' One selected row goes to Cobrado and several go to CobrarVarios; with no selection
        ' nothing happens.
        If dgVencimientos.SelectedRows.Count = 1 Then
            Cobrado()
        ElseIf dgVencimientos.SelectedRows.Count > 1 Then
            CobrarVarios()
        End If
    End Sub
End Class
