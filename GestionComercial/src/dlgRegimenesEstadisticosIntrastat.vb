''' <summary>
''' Maintains Intrastat statistical regimes: a list shows every stored regime, picking a row loads
''' it into the shared Regimen object and copies it to the edit controls, and the buttons switch the
''' form between browsing and editing. Regimen is the one piece of state all handlers share; a
''' non-empty NRegimenModificando means a stored record is loaded, and Habilitar uses that to decide
''' whether the type combo and the modify and delete buttons are usable. Saving copies the controls
''' back into Regimen, calls Guardar and rebuilds the list. Rows are reloaded, reselected and
''' deleted by code together with type.
''' </summary>
Public Class dlgRegimenesEstadisticosIntrastat

    ''' <summary>
    ''' Reset to False every time the form loads.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Replaced with a new instance on selection, new, cancel and delete rather than cleared, so a
    ''' blank instance with an empty NRegimenModificando means no stored record is loaded.
    ''' </summary>
    Public Regimen As New clsRegimenEstadisticoIntrastat

    Private Sub dlgRegimenesEstadisticosIntrastat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts only work when Shift is not held.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2 ' Nuevo Registro
                    btnNuevo.PerformClick()
                Case Keys.F3 ' Modificar Registro
                    btnModificar.PerformClick()
                Case Keys.Escape ' Cancelar Accion
                    ' Cancelar is enabled only while editing, so Escape abandons an edit when one
                    ' is active and otherwise closes the dialog.
                    If btnCancelar.Enabled Then btnCancelar.PerformClick() Else btnCerrar.PerformClick()
                Case Keys.F4 ' Guardar Registro
                    btnGuardar.PerformClick()
                Case Keys.F5 ' Eliminar Registro
                    btnEliminar.PerformClick()
                Case Keys.F6 ' Buscador
                    btnBuscar.PerformClick()
                Case Keys.Enter ' Return key
                    ' Enter inside the observations box is left to that control; elsewhere it is
                    ' passed to ModuloComun.SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        Call ModuloComun.SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    Private Sub dlgRegimenesEstadisticosIntrastat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim DTablaR As DataTable = clsRegimenEstadisticoIntrastat.CargarTablaTiposRegimenes()

        ' ValueMember is set before binding, so SelectedValue holds an NTipo number, which
        ' ActualizarDatosClase later converts with CInt.
        cbTipo.ValueMember = "NTipo"
        cbTipo.DisplayMember = "Nombre"
        cbTipo.DataSource = DTablaR

        ' Starts with the first type chosen, in browse mode, with Ok False and the list filled.
        cbTipo.SelectedIndex = 0
        Call Habilitar(False)
        Ok = False
        Call GeneraTabla()

    End Sub

    ''' <summary>
    ''' Habilit True is edit mode: the list, Nuevo and Buscar are disabled while Guardar and
    ''' Cancelar are enabled; False is the reverse.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)

        Tabla1.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit

        btnBuscar.Enabled = Not Habilit
        ModuloComun.HabilitarControlesForm(gbDatos, Habilit)
        txtCodigo.ReadOnly = Not Habilit
        ' When a stored record is loaded, its type is locked because the type is part of how that
        ' record is reloaded and deleted. When no record is loaded, Modificar and Eliminar stay
        ' disabled in both modes.
        If Regimen.NRegimenModificando <> "" Then
            cbTipo.Enabled = False
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            cbTipo.Enabled = Habilit
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If

    End Sub

    Private Sub ActualizarDatosControles()

        txtCodigo.Text = Regimen.NRegimen
        txtDescripcion.Text = Regimen.Nombre
        ckDefecto.Checked = Regimen.Defecto
        cbTipo.SelectedValue = Regimen.Tipo

    End Sub

    Private Sub ActualizarDatosClase()

        Regimen.NRegimen = txtCodigo.Text
        Regimen.Nombre = txtDescripcion.Text
        Regimen.Defecto = ckDefecto.Checked
        Regimen.Tipo = CInt(cbTipo.SelectedValue)

    End Sub

    Private Sub GeneraTabla()

        Dim DTabla As DataTable
        Dim Item As ListViewItem
        Dim Codigo As String = ""
        Dim TipoComparar As clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos

        ' The code and type are captured before the list is rebuilt, so the same row can be
        ' reselected afterwards, for example after saving.
        If Regimen.NRegimenModificando <> "" Then
            Codigo = Regimen.NRegimenModificando
            TipoComparar = Regimen.Tipo
        End If
        DTabla = clsRegimenEstadisticoIntrastat.CargarTablaRegimenes()
        ModuloComun.ListaData(DTabla, Tabla, False)

        ' Only the first row whose Defecto column reads "Sí" is coloured; Exit For stops there.
        For Each Item In Tabla.Items
            If Item.SubItems(cDefecto.Index).Text = "Sí" Then
                Item.BackColor = Color.LightGreen
                Exit For
            End If
        Next

        If Codigo <> "" Then
            For Each Item In Tabla.Items
                ' The type column holds display text, so the enum is turned into "Introducción" or
                ' "Expedición" before comparing. For example, a loaded code 11 of type Expedicion
                ' matches the row with text 11 and type "Expedición".
                If Item.Text = Codigo And Item.SubItems(cTipo.Index).Text = IIf(TipoComparar = clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Introduccion, "Introducción", "Expedición") Then
                    Item.Selected = True
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ModuloComun.FormatoTextBox(sender, 56)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' Any type text other than "Introducción" is taken as Expedicion.
            Regimen = New clsRegimenEstadisticoIntrastat(Tabla.SelectedItems(0).Text, IIf(Tabla.SelectedItems(0).SubItems(cTipo.Index).Text = "Introducción", clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Introduccion, clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Expedicion))
        Else
            Regimen = New clsRegimenEstadisticoIntrastat()
        End If
        ' Every change of selection drops back to browse mode and shows the newly loaded record.
        Habilitar(False)
        ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' A blank instance has an empty NRegimenModificando, so Habilitar leaves the type combo
        ' editable.
        Regimen = New clsRegimenEstadisticoIntrastat()
        ActualizarDatosControles()
        Habilitar(True)
        txtCodigo.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Does nothing unless a stored record is loaded.
        If Regimen.NRegimenModificando <> "" Then
            Habilitar(True)
            txtCodigo.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim MsgError As String = ""

        ' The controls must be copied into Regimen before Guardar is called. If Guardar fails, its
        ' message is shown and the form stays in edit mode so the input can be corrected.
        ActualizarDatosClase()
        If Regimen.Guardar(MsgError) Then
            Habilitar(False)
            GeneraTabla()
        Else
            MsgBox(MsgError, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)
        If Regimen.NRegimenModificando <> "" Then
            ' Reloads the stored record by its code and type, which discards any unsaved edits in
            ' the controls.
            Regimen = New clsRegimenEstadisticoIntrastat(Regimen.NRegimenModificando, Regimen.Tipo)
        Else
            Regimen = New clsRegimenEstadisticoIntrastat()
        End If
        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        If MsgBox("¿Desea eliminar el régimen estadístico '" & Regimen.NRegimenModificando & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Only Expedicion regimes are checked against invoices; Introduccion regimes are
            ' deleted without that check.
            If Regimen.Tipo = clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Expedicion Then
                'Comprobar en facturas si está siendo utilizado
                If clsRegimenEstadisticoIntrastat.ExisteRegimenEnFacturas(Regimen.NRegimenModificando) Then
                    'Mensaje y salir
                    MsgBox("No se puede eliminar el régimen porque se está utilizando en facturas", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
            clsRegimenEstadisticoIntrastat.Eliminar(Regimen.NRegimenModificando, Regimen.Tipo)
            ' After deleting, NRegimenModificando is empty, so GeneraTabla reselects no row.
            Regimen = New clsRegimenEstadisticoIntrastat()
            Habilitar(False)
            ActualizarDatosControles()
            GeneraTabla()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.RegimenesEstadisticosIntrastat
        Buscador.ShowDialog()
        ' If Codigo is not numeric, the list is left as it was.
        If IsNumeric(Buscador.Codigo) Then
            Dim i As Integer
            For i = 0 To Tabla.Items.Count - 1
                ' Rows are matched by code and name rather than type. Selecting a row raises
                ' SelectedIndexChanged, which loads the record, and EnsureVisible scrolls the list
                ' to it.
                If Tabla.Items.Item(i).Text = Buscador.Codigo And Tabla.Items.Item(i).SubItems(cNombre.Index).Text = Buscador.Nombre Then
                    Tabla.Items.Item(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
    End Sub

End Class
