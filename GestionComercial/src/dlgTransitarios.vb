''' <summary>
''' Keeps the list of freight forwarders in a dialog: a list view of all records, a detail group
''' box, and buttons to create, edit, save, cancel, delete and search. The Transitario field holds
''' the record on screen. Selecting a row reloads it, and ActualizarDatosControles and
''' ActualizarDatosClase copy it to and from the text boxes. Habilitar switches between browse mode
''' and edit mode, and its Modificar and Eliminar states depend on NTransitarioModificando being
''' above zero. When the owner is the shipments form, double-clicking such a record sets Ok and
''' closes, so the caller can read Transitario.
''' </summary>
Public Class dlgTransitarios

    ''' <summary>
    ''' Set to True only by the double-click accept path, and reset to False on every load.
    ''' </summary>
    Public Ok As Boolean
    Public Transitario As New clsTransitario

    Private Sub dlgTransitarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Shifted keys are ignored, so each shortcut below fires only without Shift.
        If Not e.Shift Then
            Select Case e.KeyCode

                Case Keys.F2 : btnNuevo.PerformClick()
                Case Keys.F3 : btnModificar.PerformClick()
                ' While editing, Cancelar is enabled, so Escape discards the edit; in browse mode
                ' it closes the dialog instead.
                Case Keys.Escape : If btnCancelar.Enabled Then btnCancelar.PerformClick() Else btnCerrar.PerformClick()
                Case Keys.F4 : btnGuardar.PerformClick()
                Case Keys.F5 : btnEliminar.PerformClick()
                Case Keys.F6 : btnBuscar.PerformClick()
                Case Keys.Enter
                    ' Enter in the observations box is left to the box itself; elsewhere SendEnter
                    ' handles it.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub dlgTransitarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starts in browse mode before the list is loaded.
        Habilitar(False)
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Habilit True means edit mode: the list, Nuevo and Buscar are locked while Guardar, Cancelar
    ''' and the detail fields are unlocked. The code box stays read-only in both modes.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)
        Tabla1.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit
        HabilitarControlesForm(gbDatos, Habilit)
        txtCodigo.ReadOnly = True

        ' Modify and delete apply only when NTransitarioModificando is above zero; otherwise both
        ' stay off even in browse mode.
        If Transitario.NTransitarioModificando > 0 Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub ActualizarDatosControles()
        txtCodigo.Text = Transitario.NTransitario
        txtReferencia.Text = Transitario.Referencia
        txtDescripcion.Text = Transitario.Nombre
    End Sub

    Private Sub ActualizarDatosClase()
        ' The read-only code box is parsed back to a number through TextoNumerico before saving.
        Transitario.NTransitario = TextoNumerico(txtCodigo.Text, "0", -1, False)
        Transitario.Referencia = txtReferencia.Text
        Transitario.Nombre = txtDescripcion.Text
    End Sub

    Private Sub GeneraTabla()
        ' Keeps the number of the record being edited, because refilling the list drops the
        ' selection.
        Dim NFormaPagoManteniendo As Integer = 0
        If Transitario.NTransitarioModificando > 0 Then
            NFormaPagoManteniendo = Transitario.NTransitarioModificando
        End If

        Dim d As DataTable = clsTransitario.CargarTablaTransitarios()
        ListaData(d, Tabla, False)

        ' Mantener el elemento que se está editando seleccionado
        If NFormaPagoManteniendo > 0 Then
            ' Row text holds the record number. For example, after saving record 7, the row whose
            ' text is "7" is reselected, which raises SelectedIndexChanged and reloads that
            ' record.
            For Each fi As ListViewItem In Tabla.Items
                If fi.Text = CStr(NFormaPagoManteniendo) Then
                    fi.Selected = True
                End If
            Next
        End If
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' The owner is compared by ToString with frmEmbarques, so double-click acts as accept only
        ' when opened from that form; elsewhere it does nothing.
        If Owner IsNot Nothing AndAlso Owner.ToString() = frmEmbarques.ToString Then
            'Si se había "enganchado" el diálogo al formulario padre, comprobar si nos interesa cerrarlo:
            If Transitario.NTransitarioModificando > 0 Then
                Ok = True 'Indicar que nos hemos salido con 'aceptar'
                Close()
            End If
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' Loads the record whose number is the row text. With no selection, a blank record is
            ' used, and Habilitar then leaves Modificar and Eliminar as that record's
            ' NTransitarioModificando allows.
            Transitario = New clsTransitario(Tabla.SelectedItems(0).Text)
        Else
            Transitario = New clsTransitario()
        End If
        Habilitar(False)
        ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Transitario = New clsTransitario()
        ActualizarDatosControles()
        Habilitar(True)
        txtReferencia.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Transitario.NTransitarioModificando > 0 Then
            Habilitar(True)
            txtReferencia.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Errores As String = ""

        ' Recepción de todos los valores del formulario

        ActualizarDatosClase()

        ' Guardar transitario
        If Transitario.Guardar(Errores) Then
            ' On success, returns to browse mode and rebuilds the list, which reselects the record
            ' when NTransitarioModificando is above zero.
            Habilitar(False)
            GeneraTabla()
        Else
            ' On failure, Guardar's error text is shown and the form stays in edit mode.
            MsgBox(Errores, vbInformation)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)
        ' Discards unsaved edits by reloading the stored record by its number, or blanks the form
        ' when there is none.
        If Transitario.NTransitarioModificando > 0 Then
            Transitario = New clsTransitario(Transitario.NTransitarioModificando)
        Else
            Transitario = New clsTransitario
        End If
        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Desea eliminar el transitario '" & Transitario.Referencia & "'?", vbYesNo Or vbCritical Or vbQuestion) = vbYes Then
            ' Deletion is refused while any shipment still refers to this forwarder.
            If clsTransitario.ExisteTransitarioEnEmbarques(Transitario.NTransitarioModificando) Then
                MsgBox("No se puede eliminar el transitario porque se está utilizando en embarques", vbExclamation)
                Exit Sub
            End If
            clsTransitario.Eliminar(Transitario.NTransitarioModificando)
            Transitario = New clsTransitario()
            Habilitar(False)
            ActualizarDatosControles()
            GeneraTabla()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Transitarios
        f.ShowDialog()
        ' A non-numeric Codigo leaves the selection unchanged; a match is selected and scrolled
        ' into view.
        If IsNumeric(f.Codigo) Then
            For I As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(I).Text = f.Codigo Then
                    Tabla.Items(I).Selected = True
                    Tabla.EnsureVisible(I)
                End If
            Next
        End If
    End Sub

End Class
