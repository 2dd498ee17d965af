' Implements the client form's general controls: the toolbar actions (cancel, delete, search,
' print), keyboard shortcuts, and the start-up loading of lookup combos and module-dependent
' visibility. On Load, the module configuration runs first, then the tariff configuration, then
' the edit panels are disabled and every combo is filled with its placeholder entry selected.
' Cancelar and Eliminar share a reset path: they disable the edit panels, clear or reload the
' fields, and refill the contact, bank account, price and delivery grids. Keyboard shortcuts go
' through the same routines as the toolbar buttons, and only when the matching button is enabled
' and visible.
Imports GestionComercial.ModuloComun

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSiguiente As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cbFormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents cbMesNoPago As System.Windows.Forms.ComboBox
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodContable As System.Windows.Forms.TextBox
    Friend WithEvents tpPreciosEspeciales As System.Windows.Forms.TabPage

    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtObservacionesPresupuesto As System.Windows.Forms.TextBox
    Friend WithEvents txtObservacionesFactura As System.Windows.Forms.TextBox
    Friend WithEvents txtObservacionesAlbaran As System.Windows.Forms.TextBox
    Friend WithEvents txtObservacionesPedido As System.Windows.Forms.TextBox
    Friend WithEvents pPorcB As System.Windows.Forms.Panel
    Friend WithEvents cbEstadoPres As System.Windows.Forms.ComboBox
    Friend WithEvents pEDI As System.Windows.Forms.Panel
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox

#Region "Controles Generales del Formulario"

    ''' <summary>
    ''' When True, Cancelar reloads the client from storage by its code instead of clearing the
    ''' form.
    ''' </summary>
    Private Modificado As Boolean
    Public ok As Boolean
    ''' <summary>
    ''' Tracks the Ctrl+Alt+N toggle. It stays in step with pPorcB.Visible and
    ''' Aplicacion.MostrarSeriesOcultas.
    ''' </summary>
    Private verB As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    ''' <summary>
    ''' Permite cancelar la operacion correspondiente a su estado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Cancelar()
        ' Locks the fields and disables the edit panels before either branch, so both leave the
        ' form read-only.
        Bloquear(False)
        Habilitar(False)
        ' If the client was being modified, each block is reloaded from storage by txtCodigo,
        ' discarding the edits. Otherwise the form is emptied and the buttons that need a loaded
        ' client are disabled.
        If Modificado Then
            'Recargamos los datos guardados
            CargarCliente(txtCodigo.Text)
            CargarCuentasBancarias(txtCodigo.Text)
            CargarContactos(txtCodigo.Text)
            CargarPrecios(txtCodigo.Text)
            'DireccionesEntrega
            CargarListaEntregas()
        Else
            Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnImprimir.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False
            CargarContactos("")
            CargarCuentasBancarias("")
            CargarContactos("")
            CargarPrecios("")
            CargarListaEntregas()
        End If
    End Sub


    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    ''' <summary>
    ''' Realiza el proceso de borrado de un registro determinado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Eliminar()

        Dim sSQL As String

        ' Answering No aborts before anything is touched. Only Yes continues.
        If MsgBox("¿Desea eliminar el cliente '" + txtCodigo.Text + "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The delete is refused while the client has documents linked to it. Nothing is deleted in
        ' that case.
        If clsCliente.ComprobarPosibleEliminacionCliente(txtCodigo.Text) = False Then
            MsgBox("Atención: No se puede eliminar el cliente porque tiene dados de alta documentos asociados a él", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Each statement deletes every row for this NCliente. Single quotes in the code are
        ' doubled, so a code like O'B is sent as 'O''B'. The client row goes first, then contacts,
        ' bank accounts, delivery addresses, payments on account and special prices, each through
        ' its own EjecutaSQL call.
        sSQL = "DELETE Clientes WHERE NCliente='" + txtCodigo.Text.Replace("'", "''") + "'"
        EjecutaSQL(sSQL, True, Nothing, Nothing)
        sSQL = "DELETE ContactosCliente WHERE NCliente='" + txtCodigo.Text.Replace("'", "''") + "'"
        EjecutaSQL(sSQL, True, Nothing, Nothing)
        sSQL = "DELETE CuentasBancarias WHERE NCliente='" + txtCodigo.Text.Replace("'", "''") + "'"
        EjecutaSQL(sSQL, True, Nothing, Nothing)
        sSQL = "DELETE DireccionesEntregaCliente WHERE NCliente='" + txtCodigo.Text.Replace("'", "''") + "'"
        EjecutaSQL(sSQL, True, Nothing, Nothing)
        sSQL = "DELETE EntregasACuenta WHERE NCliente='" + txtCodigo.Text.Replace("'", "''") + "'"
        EjecutaSQL(sSQL, True, Nothing, Nothing)
        sSQL = "DELETE PreciosClientes WHERE NCliente='" + txtCodigo.Text.Replace("'", "''") + "'"
        EjecutaSQL(sSQL, True, Nothing, Nothing)
        ' Resets the form like a cancel without modification. It also clears the delivery
        ' addresses grid, because the client it showed no longer exists.
        Bloquear(False)
        btnModificar.Enabled = False
        btnEliminar.Enabled = False
        btnImprimir.Enabled = False
        btnAnterior.Enabled = False
        btnSiguiente.Enabled = False
        Limpiar()
        CargarContactos("")
        CargarCuentasBancarias("")
        CargarPrecios("")
        CargarDirecciones("")
        CargarListaEntregas()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub


    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub


    ''' <summary>
    ''' Reloads the delivery list every time the form regains focus, so changes made while another
    ''' window was active are shown.
    ''' </summary>
    Private Sub frmClientes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CargarListaEntregas()
    End Sub

    Private Sub frmClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+Alt+N is a toggle. The first press shows pPorcB and turns on MostrarSeriesOcultas,
        ' the next press reverts both. DatosDocumentosCliente then reloads the document data under
        ' the new setting.
        If e.Control And e.Alt And e.KeyCode = Keys.N And verB = False Then
            pPorcB.Visible = True
            Aplicacion.MostrarSeriesOcultas = True
            verB = True
            DatosDocumentosCliente()
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.N And verB = True Then
            pPorcB.Visible = False
            Aplicacion.MostrarSeriesOcultas = False
            verB = False
            DatosDocumentosCliente()
        End If

        Dim btn As ToolStripButton = Nothing

        ' Each function key mirrors a toolbar button and fires only when that button is enabled
        ' and visible. When a module configuration hides a button, for example Nuevo in the
        ' representatives version, its shortcut does nothing.
        Select Case e.KeyCode
            Case Keys.F2
                btn = btnNuevo
                If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Nuevo()
            Case Keys.F3
                btn = btnModificar
                If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Modificar()
            ' Escape cancels the current operation while Cancel is available. Otherwise it closes
            ' the form, provided the close button is usable.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    btn = btnCancelar
                    If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Cancelar()
                Else
                    btn = btnCerrar
                    If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Me.Close()
                End If

            Case Keys.F4
                btn = btnGuardar
                If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Guardar()
            Case Keys.F5
                btn = btnEliminar
                If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Eliminar()
            Case Keys.F6
                btn = btnBuscar
                If Not btn Is Nothing AndAlso (btn.Enabled And btn.Visible) Then Buscar()
            ' Enter is left alone in the observations, accounting code, return account and norm
            ' code boxes, so they keep their own Enter behaviour. In any other control SendEnter
            ' is called.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                If Me.ActiveControl.Name = "txtCodContable" Then Exit Sub
                If Me.ActiveControl.Name = "txtCuentaDev" Then Exit Sub
                If Me.ActiveControl.Name = "txtCodNorma" Then Exit Sub
                If Me.ActiveControl.Name = "txtObservacionesPresupuesto" Then Exit Sub
                If Me.ActiveControl.Name = "txtObservacionesPedido" Then Exit Sub
                If Me.ActiveControl.Name = "txtObservacionesAlbaran" Then Exit Sub
                If Me.ActiveControl.Name = "txtObservacionesFactura" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub frmClientes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marks the Enter character as handled, so the focused control does not receive it. The
        ' observation boxes are exempt, which lets them accept Enter as typed input.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            If Me.ActiveControl.Name = "txtObservacionesPresupuesto" Then Exit Sub
            If Me.ActiveControl.Name = "txtObservacionesPedido" Then Exit Sub
            If Me.ActiveControl.Name = "txtObservacionesAlbaran" Then Exit Sub
            If Me.ActiveControl.Name = "txtObservacionesFactura" Then Exit Sub
            e.Handled = True
        End If
    End Sub

    Private Sub frmClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The module configuration must run before the tariff configuration, since both set
        ' pTarifa.Visible and the later call's choice is the one that remains.
        ConfiguracionVersionModulos()

        CargarConfiguracionTarifas()

        Habilitar(False)
        CargarTiposClientes()
        ' ok starts as False each time the form loads.
        Me.ok = False

        CargaComboEstado()
        CargarComboIVA()
        CargarComboPaises()
        CargarComboRetencion()
        CargarComboRepresentantes()
        CargarComboRepresentantes2()

        CargaComboDiseños()

        ' Both combos start on their first entry. This relies on items already present when Load
        ' runs, since none are added here.
        Me.cbMesNoPago.SelectedIndex = 0
        Me.cbFormaPago.SelectedIndex = 0
    End Sub

    Private Sub CargaComboEstado()
        cbEstadoPres.Items.Clear()
        cbEstadoPres.Items.Add(" - Todos - ")
        cbEstadoPres.Items.Add("PENDIENTE")
        cbEstadoPres.Items.Add("ACEPTADO")
        cbEstadoPres.Items.Add("RECHAZADO")
        cbEstadoPres.Items.Add("PASADO A PEDIDO")

        cbEstadoPres.SelectedIndex = 0
    End Sub

    Private Sub CargaComboDiseños()
        Dim dt As New DataTable
        ' The UNION adds a leading row (NDiseño 0, empty name), so "no design" is available and is
        ' selected by default.
        ConsultaSQL("SELECT 0 as NDiseño, '' as Nombre UNION ALL SELECT NDiseño,Nombre FROM DiseñosImpresiones", dt, -1)

        ' ValueMember and DisplayMember are set before DataSource, so the binding uses the right
        ' columns as soon as the table is attached.
        cbDiseño.ValueMember = "NDiseño"
        cbDiseño.DisplayMember = "Nombre"
        cbDiseño.DataSource = dt

        cbDiseño.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads the general configuration and shows either the tariff group panel or the single tariff
    ''' panel, never both. If ConfiguracionGeneral has no rows, both panels keep their current
    ''' visibility.
    ''' </summary>
    Private Sub CargarConfiguracionTarifas()
        Dim ds As DataSet

        '***** CARGA LA CONFIGURACION QUE UTLIZA TARIFAS O GRUPOS DE TARIFAS
        ConsultaSQL("SELECT * FROM ConfiguracionGeneral", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' The AplicarGruposTarifas flag is read through ExtraeCampo with 0 as its fallback
            ' argument, and the result is used as a Boolean.
            If ExtraeCampo(ds.Tables(0).Rows(0)("AplicarGruposTarifas"), 0, "dd/MM/yy") Then
                pGrupoTarifa.Visible = True
                pTarifa.Visible = False
            Else
                pTarifa.Visible = True
                pGrupoTarifa.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides panels, tabs and buttons according to the ModuloComun module flags.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        ' The autonomous version hides both agents and tariff. Without it, agents are hidden only
        ' when the representatives module is off.
        If ModuloComun.VersionAutonomos Then
            pAgentes.Visible = False
            pTarifa.Visible = False
        ElseIf ModuloComun.moduloRepresentantes = False Then
            pAgentes.Visible = False
        End If

        If ModuloComun.moduloEDI Then
            pEDI.Visible = True
        Else
            pEDI.Visible = False
        End If

        If ModuloComun.moduloTPV Then
            btnExportar.Visible = True
        Else
            btnExportar.Visible = False
        End If

        ' The representatives version removes the delivery note, invoice, special price and sold
        ' item tabs, and hides every editing and import/export button. In that version the F2–F5
        ' shortcuts therefore do nothing.
        If ModuloComun.VersionRepresentantes Then
            pDatosNoRepresentante.Visible = False
            pDatosFNoRepresentantes.Visible = False
            Me.TabControl1.TabPages.Remove(tpAlbaranes)
            Me.TabControl1.TabPages.Remove(tpFacturas)
            Me.TabControl1.TabPages.Remove(tpPreciosEspeciales)
            Me.TabControl1.TabPages.Remove(tpArticulosVendidos)

            btnModificar.Visible = False
            btnNuevo.Visible = False
            btnEliminar.Visible = False
            btnCancelar.Visible = False
            btnGuardar.Visible = False
            ToolStripSeparator2.Visible = False
            btnImportar.Visible = False
            btnExportar.Visible = False
            btnImportarDir.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Starts with an empty item so a client can have no type, followed by the type names in
    ''' alphabetical order.
    ''' </summary>
    Private Sub CargarTiposClientes()
        Dim ds As DataSet
        ConsultaSQL("SELECT Nombre FROM TiposClientes ORDER BY Nombre", ds)

        Me.cbTipoCliente.Items.Clear()
        Me.cbTipoCliente.Items.Add("")
        For Each dr As DataRow In ds.Tables(0).Rows
            Me.cbTipoCliente.Items.Add(ExtraeCampo(dr("Nombre"), "", "dd/MM/yy"))
        Next
    End Sub

    Private Sub CargarComboRepresentantes()
        Dim dt As New DataTable
        ' The constant Tabla column (1 for the placeholder, 2 for real rows) makes ORDER BY Tabla
        ' keep '<NINGUNO>' first, with representatives ordered by number after it. Its empty
        ' NRepresentante means no representative.
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'' as NRepresentante, 1 AS Tabla UNION ALL SELECT Nombre,NRepresentante, 2 AS Tabla FROM Representantes ORDER BY Tabla,NRepresentante", dt, -1)

        cbRepresentante.ValueMember = "NRepresentante"
        cbRepresentante.DisplayMember = "Nombre"
        cbRepresentante.DataSource = dt

        cbRepresentante.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Same query and placeholder as CargarComboRepresentantes, bound to the second representative
    ''' combo from its own DataTable.
    ''' </summary>
    Private Sub CargarComboRepresentantes2()
        Dim dt As New DataTable
        ConsultaSQL("SELECT '<NINGUNO>' AS Nombre,'' as NRepresentante, 1 AS Tabla UNION ALL SELECT Nombre,NRepresentante, 2 AS Tabla FROM Representantes ORDER BY Tabla,NRepresentante", dt, -1)

        cbRepresentante2.ValueMember = "NRepresentante"
        cbRepresentante2.DisplayMember = "Nombre"
        cbRepresentante2.DataSource = dt

        cbRepresentante2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Filters provinces by the country currently selected in cbPais, so cbPais must already be
    ''' bound. The placeholder uses Codigo '0'.
    ''' </summary>
    Private Sub CargarComboProvincias()
        Dim dt As New DataTable

        ' The selected country value is concatenated into the SQL text as it comes from
        ' ExtraeCampo.
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'0' as Codigo, 1 AS Tabla UNION ALL SELECT Nombre, Codigo, 2 AS Tabla FROM Provincias WHERE NPais='" & ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy") & "' ORDER BY Tabla,Nombre", dt, -1)

        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        cbProvincia.DataSource = dt

        cbProvincia.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Depends on both cbPais and cbProvincia being selected first. Each entry is shown as name and
    ''' postal code, so Nombre 'Centro' with CPostal '12345' appears as "Centro - 12345".
    ''' </summary>
    Private Sub CargarComboPoblaciones()
        Dim dt As New DataTable

        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'0' as Codigo,'' as CPostal, 1 AS Tabla UNION ALL SELECT Nombre + ' - ' + CPostal as Nombre, Codigo,CPostal, 2 AS Tabla FROM Poblaciones WHERE NPais='" & ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy") & "' AND NProvincia='" & ExtraeCampo(cbProvincia.SelectedValue, "", "dd/MM/yy") & "' ORDER BY Tabla,Nombre,CPostal", dt, -1)

        cbPoblacion.ValueMember = "Codigo"
        cbPoblacion.DisplayMember = "Nombre"
        cbPoblacion.DataSource = dt

        cbPoblacion.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Country list with a '&lt;NINGUNO&gt;' placeholder (Codigo '0') kept first by the Tabla sort
    ''' column and selected by default.
    ''' </summary>
    Private Sub CargarComboPaises()
        Dim dt As New DataTable

        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'0' as Codigo, 1 AS Tabla UNION ALL SELECT Nombre, Codigo, 2 as Tabla FROM Paises ORDER BY Tabla,Nombre", dt, -1)

        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = dt

        cbPais.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' One switch for edit mode: it enables the data group boxes, Barra and the observations tab.
    ''' It also makes the price column editable exactly when activo is True, since ReadOnly is set
    ''' to its negation.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        Me.GroupBox1.Enabled = activo
        Me.GroupBox5.Enabled = activo
        Me.GroupBox6.Enabled = activo
        Me.GroupBox2.Enabled = activo
        Me.GroupBox15.Enabled = activo
        Me.Tabla1.Enabled = activo
        Me.cPrecio.ReadOnly = Not activo
        Me.Barra.Enabled = activo
        HabilitarControlesForm(Me.tpObservacionesDocumentos, activo)
    End Sub

#End Region


End Class
