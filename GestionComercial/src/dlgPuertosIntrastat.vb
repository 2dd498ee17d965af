''' <summary>
''' A form for keeping the list of Intrastat ports and airports: it lists them, loads the selected
''' one into the edit fields, and creates, edits, saves, deletes or searches for records. All
''' handlers share the Puerto field as the record on screen. A non-empty NPuertoModificando on
''' Puerto marks a stored record, and only then are Modificar and Eliminar enabled. Habilitar
''' switches between browse mode and edit mode. GeneraTabla rebuilds the list after each change and
''' reselects the current code, which reloads Puerto through the selection handler. Function keys
''' and Escape are routed to the buttons.
''' </summary>
Public Class dlgPuertosIntrastat

    Public Ok As Boolean
    ''' <summary>
    ''' Replaced on each selection, new, cancel and delete rather than cleared, so controls are
    ''' always refilled from a fresh object.
    ''' </summary>
    Public Puerto As New clsPuertoIntrastat

    Private Sub dlgPuertosIntrastat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Holding Shift turns off every shortcut below.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    Me.btnNuevo.PerformClick()
                Case Keys.F3
                    Me.btnModificar.PerformClick()
                Case Keys.Escape
                    ' Escape cancels an edit in progress, and otherwise closes the form.
                    If Me.btnCancelar.Enabled = True Then
                        Me.btnCancelar.PerformClick()
                    Else
                        Me.btnCerrar.PerformClick()
                    End If
                Case Keys.F4
                    Me.btnGuardar.PerformClick()
                Case Keys.F5
                    Me.btnEliminar.PerformClick()
                Case Keys.F6
                    Me.btnBuscar.PerformClick()
                Case Keys.Enter
                    ' Enter is left to txtObservaciones itself; everywhere else SendEnter handles
                    ' it.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub dlgPuertosIntrastat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens in browse mode before the list is filled.
        Call Habilitar(False)
        Me.Ok = False
        Call GeneraTabla()
    End Sub

    ''' <summary>
    ''' Habilitar(True) is edit mode: the list and browse buttons lock and Guardar, Cancelar and the
    ''' data fields open. Modificar and Eliminar follow browse mode only when a stored record is
    ''' loaded.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)
        Me.Tabla1.Enabled = Not Habilit

        Me.btnNuevo.Enabled = Not Habilit
        Me.btnGuardar.Enabled = Habilit
        Me.btnCancelar.Enabled = Habilit
        Me.btnBuscar.Enabled = Not Habilit
        HabilitarControlesForm(gbDatos, Habilit)
        txtCodigo.ReadOnly = Not Habilit
        If Puerto.NPuertoModificando <> "" Then
            Me.btnModificar.Enabled = Not Habilit
            Me.btnEliminar.Enabled = Not Habilit
        Else
            Me.btnModificar.Enabled = False
            Me.btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub ActualizarDatosControles()
        Me.txtCodigo.Text = Puerto.NPuerto
        Me.txtDescripcion.Text = Puerto.Nombre
        Me.ckDefecto.Checked = Puerto.Defecto
    End Sub

    Private Sub ActualizarDatosClase()
        Puerto.NPuerto = Me.txtCodigo.Text
        Puerto.Nombre = Me.txtDescripcion.Text
        Puerto.Defecto = Me.ckDefecto.Checked
    End Sub

    Private Sub GeneraTabla()
        Dim dt As DataTable
        Dim Item As ListViewItem
        Dim Cual As String = ""
        ' The code is kept before reloading so the same row can be selected again afterwards.
        If Puerto.NPuertoModificando <> "" Then Cual = Puerto.NPuertoModificando

        dt = clsPuertoIntrastat.CargarTablaPuertos

        ListaData(dt, Me.Tabla, False)

        ' Only the first row whose default column reads "Sí" is highlighted.
        For Each Item In Me.Tabla.Items
            If Item.SubItems(cDefecto.Index).Text = "Sí" Then
                Item.BackColor = Color.LightGreen
                Exit For
            End If
        Next

        ' Selecting the row raises SelectedIndexChanged, which reloads Puerto and returns to
        ' browse mode.
        If Cual <> "" Then
            For Each Item In Me.Tabla.Items
                If Item.Text = Cual Then
                    Item.Selected = True
                    Exit For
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

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' The row's first-column text is the code used to build the record. With no selection,
            ' an empty record keeps Modificar and Eliminar disabled.
            Puerto = New clsPuertoIntrastat(Tabla.SelectedItems(0).Text)
        Else
            Puerto = New clsPuertoIntrastat
        End If
        Call Habilitar(False)
        Call ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Puerto = New clsPuertoIntrastat()
        Call ActualizarDatosControles()
        Call Habilitar(True)
        Me.txtCodigo.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Puerto.NPuertoModificando <> "" Then
            Call Habilitar(True)
            Me.txtCodigo.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Err As String = ""
        ' The fields must be copied into Puerto before Guardar. On failure the Err message is
        ' shown and edit mode stays on so the user can correct the data.
        Call ActualizarDatosClase()
        If Puerto.Guardar(Err) = True Then
            Call Habilitar(False)
            ' The list is rebuilt and the saved code is reselected.
            Call GeneraTabla()
        Else
            MsgBox(Err, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Habilitar(False)
        If Puerto.NPuertoModificando <> "" Then
            ' The edits are discarded by rebuilding from the stored code, or by clearing the
            ' fields for a record that was never saved.
            Puerto = New clsPuertoIntrastat(Puerto.NPuertoModificando)
        Else
            Puerto = New clsPuertoIntrastat()
        End If
        Call ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Desea eliminar el puerto/aeropuerto '" & Puerto.NPuertoModificando & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' This check runs only after the user confirms, and it stops deletion of a port used
            ' in invoices.
            If clsPuertoIntrastat.ExistePuertoEnFacturas(Puerto.NPuertoModificando) Then
                MsgBox("No se puede eliminar el puerto/aeropuerto porque se está utilizando en facturas", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            clsPuertoIntrastat.Eliminar(Puerto.NPuertoModificando)
            ' A blank record after deletion leaves Modificar and Eliminar disabled.
            Puerto = New clsPuertoIntrastat()
            Call Habilitar(False)
            Call ActualizarDatosControles()
            Call GeneraTabla()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim frm As New dlgBuscador
        frm.Owner = Me
        frm.TipoBuscador = dlgBuscador.Buscadores.PuertosIntrastat
        frm.ShowDialog()
        ' Only a numeric code returned by the search dialog is matched against the list's first
        ' column.
        If IsNumeric(frm.Codigo) Then
            For Contador As Integer = 0 To Me.Tabla.Items.Count - 1
                If Me.Tabla.Items.Item(Contador).Text = frm.Codigo Then
                    ' Selecting the row loads it through SelectedIndexChanged, and EnsureVisible
                    ' scrolls it into view.
                    Me.Tabla.Items.Item(Contador).Selected = True
                    Me.Tabla.EnsureVisible(Contador)
                End If
            Next
        End If
    End Sub
End Class
