''' <summary>
''' Maintains the list of Intrastat incoterms: a list view shows every stored code, and choosing a
''' row loads that record into the shared Incoterm object, whose fields are then copied into the
''' edit controls. Habilitar switches the form between browse mode (list, new and search active) and
''' edit mode (data group, save and cancel active). Modify and delete are offered only while the
''' object carries a NIncotermModificando code. Saving copies the controls back into the object and
''' calls Guardar; on success the list is rebuilt and the edited code reselected. Deletion is
''' refused while the code appears in invoices.
''' </summary>
Public Class dlgIncotermIntrastat
    Public Ok As Boolean
    Public Incoterm As New clsIncotermIntrastat

    ''' <summary>
    ''' Keystrokes with Shift held are ignored. Each shortcut goes through PerformClick, which
    ''' raises no Click on a disabled button, so the shortcuts follow the current mode.
    ''' </summary>
    Private Sub dlgIncotermIntrastat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Llama automáticamente al evento Click del botón de la barra de
        ' herramientas asociado:
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btnNuevo.PerformClick()
                Case Keys.F3
                    btnModificar.PerformClick()
                ' Cancel is enabled only in edit mode, so Escape first abandons an edit and, on a
                ' second press in browse mode, closes the form.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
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
                    ' Enter is left alone in the observations box so it is not handed to
                    ' SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens in browse mode before the list is filled.
    ''' </summary>
    Private Sub dlgIncotermIntrastat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Habilitar(False)
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Habilit True means edit mode; most toolbar buttons take the opposite state of the data
    ''' controls.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)
        Tabla1.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit
        HabilitarControlesForm(Me.gbDatos, Habilit)

        txtCodigo.ReadOnly = Not Habilit
        ' A non-empty NIncotermModificando marks a stored record as loaded; without one there is
        ' nothing to modify or delete, so both stay off even in browse mode.
        If Incoterm.NIncotermModificando <> "" Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub


    Private Sub ActualizarDatosControles()
        With Incoterm
            txtCodigo.Text = .NIncoterm
            txtDescripcion.Text = .Nombre
            ckDefecto.Checked = .Defecto
        End With
    End Sub

    Private Sub ActualizarDatosClase()
        With Incoterm
            .NIncoterm = txtCodigo.Text
            .Nombre = txtDescripcion.Text
            .Defecto = ckDefecto.Checked
        End With
    End Sub
    ''' <summary>
    ''' The code being edited is captured before the list is reloaded, so the same row can be
    ''' selected again afterwards.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Tbl As DataTable
        Dim elemento_tabla As ListViewItem
        Dim codigo_modif As String = ""

        If Incoterm.NIncotermModificando <> "" Then
            codigo_modif = Incoterm.NIncotermModificando
        End If

        Tbl = clsIncotermIntrastat.CargarTablaIncoterms
        ListaData(Tbl, Tabla, False)
        ' Only the first row whose default column reads "Sí" is highlighted, because the loop
        ' exits on the first match.
        For Each elemento_tabla In Tabla.Items
            If elemento_tabla.SubItems(cDefecto.Index).Text = "Sí" Then
                elemento_tabla.BackColor = Color.LightGreen
                Exit For
            End If
        Next
        If codigo_modif <> "" Then

            For Each elemento_tabla In Tabla.Items
                If elemento_tabla.Text = codigo_modif Then
                    ' Selecting the row raises SelectedIndexChanged, which reloads Incoterm from
                    ' the store and refreshes the controls.
                    elemento_tabla.Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, TipoLetra.Altas)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, TipoLetra.Altas)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, TipoLetra.Incoterms)
    End Sub

    ''' <summary>
    ''' A selection change can fire with nothing selected, for example while the old row is being
    ''' deselected; in that case a blank object is shown. Either way the form drops back to browse
    ''' mode.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            Incoterm = New clsIncotermIntrastat(Tabla.SelectedItems(0).Text)
        Else
            Incoterm = New clsIncotermIntrastat
        End If
        Habilitar(False)
        ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' Cierra el Formulario.
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Incoterm = New clsIncotermIntrastat()
        ActualizarDatosControles()
        Habilitar(True)
        txtCodigo.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Incoterm.NIncotermModificando <> "" Then
            Habilitar(True)
            txtCodigo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Guardar returns its failure reason through Msg. On failure the form stays in edit mode so
    ''' the user can correct the data.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Msg As String = ""

        ActualizarDatosClase()

        If Incoterm.Guardar(Msg) Then
            Habilitar(False)
            GeneraTabla()
        Else
            MsgBox(Msg, MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Cancelling rereads the record from its stored code, discarding unsaved edits, or clears the
    ''' form when the record was new.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)
        If Incoterm.NIncotermModificando <> "" Then
            Incoterm = New clsIncotermIntrastat(Incoterm.NIncotermModificando)
        Else
            Incoterm = New clsIncotermIntrastat
        End If
        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Desea eliminar el incoterm '" + Incoterm.NIncotermModificando + "'?", _
                        MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The invoice check runs only after the user confirms, and a used code leaves
            ' everything unchanged.
            If clsIncotermIntrastat.ExisteIncotermEnFacturas(Incoterm.NIncotermModificando) Then
                MsgBox("No se puede eliminar el incoterm porque se está utilizando en facturas", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            clsIncotermIntrastat.Eliminar(Incoterm.NIncotermModificando)
            ' A blank object has no NIncotermModificando, so modify and delete become disabled
            ' after the deletion.
            Incoterm = New clsIncotermIntrastat()
            Habilitar(False)
            ActualizarDatosControles()
            GeneraTabla()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Dim dlg As New dlgBuscador
        Dim NumeroRegistro As Integer

        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.IncotermsIntrastat

        dlg.ShowDialog()

        ' An empty Codigo means the search was closed without a choice.
        If dlg.Codigo <> "" Then
            For NumeroRegistro = 0 To Tabla.Items.Count - 1
                If Tabla.Items(NumeroRegistro).Text = dlg.Codigo Then
                    ' Selecting the matching row triggers SelectedIndexChanged, which loads that
                    ' record.
                    Tabla.Items(NumeroRegistro).Selected = True
                    Tabla.EnsureVisible(NumeroRegistro)
                End If
            Next
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its Codigo has been read.
        dlg.Dispose()

    End Sub

End Class
