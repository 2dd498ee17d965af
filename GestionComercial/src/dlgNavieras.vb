''' <summary>
''' Maintains the naviera records. A list view shows all records, and selecting a row loads that
''' record into a new clsNaviera held in Naviera and copies it to the text boxes. New and Modify
''' switch the form into edit mode, and Save and Cancel return it to browse mode. Habilitar is the
''' single switch between these modes; it is called after Naviera changes because it reads
''' NNavieraModificando to decide whether Modify and Delete are available. When the owner is the
''' shipments form, double-clicking a row sets Ok and closes, leaving the public Naviera field for
''' the owner to read.
''' </summary>
Public Class dlgNavieras
    ''' <summary>
    ''' Set to False on load and to True only by the double-click selection, so any other way of
    ''' closing leaves it False.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Replaced by a new instance on selection change, New, Cancel and Delete rather than cleared
    ''' in place.
    ''' </summary>
    Public Naviera As New clsNaviera

    Private Sub dlgNavieras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Shortcuts apply only when Shift is not held.
        If e.Shift = False Then
            Select Case e.KeyCode

                Case Keys.F2
                    btnNuevo.PerformClick()

                Case Keys.F3
                    btnModificar.PerformClick()

                ' Cancel is enabled only in edit mode, so Escape abandons an edit there and closes
                ' the dialog in browse mode.
                Case Keys.Escape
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

                    ' Enter in the observations box is kept by that box and not passed to
                    ' SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub

                    SendEnter(Me)

            End Select
        End If
    End Sub

    Private Sub dlgNavieras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Habilitar(False)
        Ok = False
        GeneraTabla()
    End Sub

    Private Sub Habilitar(ByVal Habilit As Boolean)
        Tabla1.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit

        HabilitarControlesForm(gbDatos, Habilit)
        ' Set after HabilitarControlesForm so the code box stays read-only in both modes.
        txtCodigo.ReadOnly = True

        ' Modify and Delete need a loaded record, which is one whose NNavieraModificando is above
        ' zero; otherwise they stay off even in browse mode.
        If Naviera.NNavieraModificando > 0 Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub ActualizarDatosControles()
        txtCodigo.Text = Naviera.NNaviera
        txtReferencia.Text = Naviera.Referencia
        txtDescripcion.Text = Naviera.Nombre
    End Sub

    Private Sub ActualizarDatosClase()
        Naviera.NNaviera = CInt(TextoNumerico(txtCodigo.Text, "0", -1, False))
        Naviera.Referencia = txtReferencia.Text
        Naviera.Nombre = txtDescripcion.Text
    End Sub

    Private Sub GeneraTabla()
        Dim itmX As Integer = 0
        ' The current record number is captured before the list is reloaded so its row can be
        ' selected again. For example, after saving record 12, the row whose first column reads
        ' "12" is reselected, which reloads Naviera through Tabla_SelectedIndexChanged.
        If Naviera.NNavieraModificando > 0 Then itmX = Naviera.NNavieraModificando
        ListaData(clsNaviera.CargarTablaNavieras, Tabla, False)

        If itmX > 0 Then
            Dim mItem As ListViewItem
            For Each mItem In Tabla.Items
                If mItem.Text = CStr(itmX) Then
                    mItem.Selected = True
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
        ' Double-click selection applies only when the owner's string form equals frmEmbarques';
        ' otherwise it does nothing.
        If Owner.ToString() = frmEmbarques.ToString() Then
            If Naviera.NNavieraModificando > 0 Then
                Ok = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' The first column text is the record key passed to clsNaviera's constructor.
            Naviera = New clsNaviera(Tabla.SelectedItems(0).Text)
        Else
            Naviera = New clsNaviera
        End If

        ' Every selection change returns to browse mode, so Modify and Delete follow whether a
        ' record is loaded.
        Habilitar(False)
        ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Naviera = New clsNaviera
        ActualizarDatosControles()
        Habilitar(True)
        txtReferencia.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If Naviera.NNavieraModificando > 0 Then
            Habilitar(True)
            txtReferencia.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim mMsg As String = ""
        ' The box contents are copied into Naviera first. If Guardar fails, the form stays in edit
        ' mode with the message shown, so the user can correct the data and retry.
        ActualizarDatosClase()
        If Naviera.Guardar(mMsg) Then
            Habilitar(False)
            GeneraTabla()
        Else
            MsgBox(mMsg, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)
        ' Discards edits by reloading the record from its key, or by blanking the form when no
        ' record was loaded.
        If Naviera.NNavieraModificando > 0 Then
            Naviera = New clsNaviera(Naviera.NNavieraModificando)
        Else
            Naviera = New clsNaviera
        End If
        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Desea eliminar la naviera '" & Naviera.Referencia & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' This check runs only after the user confirms, and deletion is refused while any
            ' shipment uses this record.
            If clsNaviera.ExisteNavieraEnEmbarques(Naviera.NNavieraModificando) Then
                MsgBox("No se puede eliminar la naviera porque se está utilizando en embarques", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            clsNaviera.Eliminar(Naviera.NNavieraModificando)
            ' After deleting, the form is cleared and the list is rebuilt with nothing reselected.
            Naviera = New clsNaviera
            Habilitar(False)
            ActualizarDatosControles()
            GeneraTabla()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim BuscadorColores As New dlgBuscador
        BuscadorColores.Owner = Me
        BuscadorColores.TipoBuscador = dlgBuscador.Buscadores.Navieras
        BuscadorColores.ShowDialog()
        ' Only a numeric code is looked up; its row is selected, which loads it, and then scrolled
        ' into view.
        If IsNumeric(BuscadorColores.Codigo) Then
            For itmX As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(itmX).Text = BuscadorColores.Codigo Then
                    Tabla.Items.Item(itmX).Selected = True
                    Tabla.EnsureVisible(itmX)
                End If
            Next
        End If
        ' Disposed explicitly because a form shown with ShowDialog is not disposed when it closes.
        BuscadorColores.Dispose()
    End Sub
End Class
