''' <summary>
''' Maintains the list of Intrastat transaction natures: a ListView shows every record, and the
''' controls in gbDatos edit the one held in NaturalezaTransaccion. The form has two modes, set by
''' Habilitar. In browse mode you pick, search, or delete a record; in edit mode you enter a new one
''' or change the current one. Selecting a row reloads the object from its code. Saving copies the
''' controls into the object, stores it, and rebuilds the list, which re-selects the saved code. The
''' form treats a non-empty NNaturalezaTransaccionModificando as meaning an existing record is
''' loaded, and the button states and the delete and cancel paths depend on it.
''' </summary>
Public Class dlgNaturalezasTransaccionesIntrastat
    ' Para saber si se ha pulsado en ok o en cancel
    Public Ok As Boolean
    ''' <summary>
    ''' Current record. It is replaced on selection, New, Cancel and Delete, so no edits survive
    ''' those actions.
    ''' </summary>
    Public NaturalezaTransaccion As New clsNaturalezaTransaccionIntrastat

#Region "procedimientos del programa"

    Private Sub dlgNaturalezasTransaccionesIntrastat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Shortcuts apply only when Shift is not held.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                        btnNuevo.PerformClick()
                    Case Keys.F3
                        btnModificar.PerformClick()
                    Case Keys.Escape
                        ' Cancelar is enabled only in edit mode, so Escape abandons an edit there
                        ' and closes the form in browse mode.
                        If btnCancelar.Enabled = True Then btnCancelar.PerformClick() Else btnCerrar.PerformClick()
                    Case Keys.F4
                        btnGuardar.PerformClick()
                    Case Keys.F5
                        btnEliminar.PerformClick()
                    Case Keys.F6
                        btnBuscar.PerformClick()
                    Case Keys.Enter
                        ' Enter in txtObservaciones is left to the box itself; in every other
                        ' control it goes to SendEnter.
                        If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                        SendEnter(Me)
                End Select
            End If
    End Sub

    Private Sub dlgNaturalezasTransaccionesIntrastat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Habilitar(False)
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' True means edit mode: the list, New and Search are disabled, Save and Cancel are enabled,
    ''' and the fields become editable.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)
        Tabla1.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit
        HabilitarControlesForm(gbDatos, Habilit)
        Me.txtCodigo.ReadOnly = Not Habilit

        ' Modify and Delete are enabled only in browse mode with a loaded record. For example,
        ' after New the key is empty, so both stay off even once browse mode returns.
        If NaturalezaTransaccion.NNaturalezaTransaccionModificando <> "" Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

#End Region

#Region "Funciones"

    Private Sub ActualizarDatosControles()
        txtCodigo.Text = NaturalezaTransaccion.NNaturalezaTransaccion
        txtDescripcion.Text = NaturalezaTransaccion.Nombre
        ckDefecto.Checked = NaturalezaTransaccion.Defecto
    End Sub

    ''' <summary>
    ''' Must run before Guardar, because Guardar works from the object, not from the controls.
    ''' </summary>
    Private Sub ActualizarDatosClase()
        NaturalezaTransaccion.NNaturalezaTransaccion = txtCodigo.Text
        NaturalezaTransaccion.Nombre = txtDescripcion.Text
        NaturalezaTransaccion.Defecto = ckDefecto.Checked
    End Sub


    Private Sub GeneraTabla()
        Dim Datos As DataTable
        Dim elemento As ListViewItem
        Dim CodigoSeleccionado As String = ""
        ' The key is saved before the list is reloaded so the same row can be selected again
        ' afterwards.
        If Me.NaturalezaTransaccion.NNaturalezaTransaccionModificando <> "" Then CodigoSeleccionado = Me.NaturalezaTransaccion.NNaturalezaTransaccionModificando
        Datos = clsNaturalezaTransaccionIntrastat.CargarTablaNaturalezasTransacciones()
        ListaData(Datos, Tabla, False)

        ' Cambia el color de las filas cuando se trata de la naturaleza de transaccion por defecto
        For Each elemento In Tabla.Items
            ' Only the first row whose default column reads "Sí" is highlighted, because Exit For
            ' stops the search there.
            If elemento.SubItems.Item(cDefecto.Index).Text = "Sí" Then
                elemento.BackColor = System.Drawing.Color.LightGreen
                Exit For
            End If
        Next

        If CodigoSeleccionado <> "" Then
            For Each objeto As ListViewItem In Tabla.Items
                If objeto.Text = CodigoSeleccionado Then
                    ' Setting Selected raises SelectedIndexChanged, which reloads the record and
                    ' returns the form to browse mode.
                    objeto.Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

#End Region

#Region "controles del formulario"

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ' Calls the same helper as the description box, but with 1 instead of 55.
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' Any change of selection discards unsaved edits. An empty selection leaves a blank
            ' object, which disables Modify and Delete.
            NaturalezaTransaccion = New clsNaturalezaTransaccionIntrastat(Tabla.SelectedItems.Item(0).Text)
        Else
            NaturalezaTransaccion = New clsNaturalezaTransaccionIntrastat
        End If
        Habilitar(False)
        ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' A fresh object clears the fields and leaves the key empty.
        NaturalezaTransaccion = New clsNaturalezaTransaccionIntrastat
        ActualizarDatosControles()
        Habilitar(True)
        txtCodigo.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Guards against entering edit mode when no stored record is loaded.
        If NaturalezaTransaccion.NNaturalezaTransaccionModificando <> "" Then
            Habilitar(True)
            txtCodigo.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim msg As String = ""
        ActualizarDatosClase()
        ' On success the list is rebuilt and the saved row re-selected. On failure the form stays
        ' in edit mode and shows the text Guardar placed in msg.
        If NaturalezaTransaccion.Guardar(msg) Then
            Habilitar(False)
            GeneraTabla()
        Else
            MsgBox(msg, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)
        ' Reloads the stored values by code, so edits are dropped. An unsaved new record falls
        ' back to a blank object.
        If NaturalezaTransaccion.NNaturalezaTransaccionModificando <> "" Then
            NaturalezaTransaccion = New clsNaturalezaTransaccionIntrastat(NaturalezaTransaccion.NNaturalezaTransaccionModificando)
        Else
            NaturalezaTransaccion = New clsNaturalezaTransaccionIntrastat
        End If
        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Desea eliminar la naturaleza de la transacción '" & NaturalezaTransaccion.NNaturalezaTransaccionModificando & "'?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The invoice check runs after the user confirms and aborts the delete without
            ' changing anything.
            If clsNaturalezaTransaccionIntrastat.ExisteNaturalezaTransaccionEnFacturas(NaturalezaTransaccion.NNaturalezaTransaccionModificando) Then
                MsgBox("No se puede eliminar la naturaleza de la transacción porque se está utilizando en facturas", MsgBoxStyle.Exclamation)
                Return
            End If

            clsNaturalezaTransaccionIntrastat.Eliminar(NaturalezaTransaccion.NNaturalezaTransaccionModificando)
            ' The blank object empties the key, so GeneraTabla has no row to re-select.
            NaturalezaTransaccion = New clsNaturalezaTransaccionIntrastat
            Habilitar(False)
            ActualizarDatosControles()
            GeneraTabla()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.NaturalezasTransaccionesIntrastat
        dlg.ShowDialog()
        ' Only numeric codes are looked up, so an empty result leaves the selection as it was. The
        ' loop does not stop at a match; each matching row is selected and scrolled into view.
        If IsNumeric(dlg.Codigo) Then
            For indice As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(indice).Text = dlg.Codigo Then
                    Tabla.Items(indice).Selected = True
                    Tabla.EnsureVisible(indice)
                End If
            Next
        End If
    End Sub

#End Region

End Class
