''' <summary>
''' Manages currencies in a dialog. The list shows every row from clsDivisa.CargarTablaDivisas, and
''' selecting a row loads that currency into the shared Divisa field and its text boxes. Habilitar
''' switches between browse mode and edit mode. New and Modify enter edit mode, Save copies the
''' boxes into Divisa and stores it, and Cancel reloads the stored copy. After a save or delete the
''' list is rebuilt and the edited currency's row is reselected, while code 0 is refused by Modify
''' and Delete.
''' </summary>
Public Class dlgDivisas
    Public Ok As Boolean
    Public Divisa As New clsDivisa

    Private Sub dlgDivisas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Shifted keys are ignored. PerformClick raises no Click on a disabled button, so each
        ' shortcut only works in the mode that enables its button.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btnNuevo.PerformClick()
                Case Keys.F3
                    btnModificar.PerformClick()
                Case Keys.Escape
                    ' Cancelar is enabled only in edit mode, so Escape first abandons an edit and,
                    ' in browse mode, closes the dialog.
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
                    ' Enter is left alone inside txtObservaciones; in any other control it goes to
                    ' SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    Private Sub dlgDivisas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Browse mode is set before the list is filled.
        Habilitar(False)
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' True gives edit mode, with the data boxes editable and the list, New and Search locked;
    ''' False gives the reverse.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)
        Tabla1.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit

        HabilitarControlesForm(gbDatos, Habilit)

        ' The code box stays read-only in both modes, whatever HabilitarControlesForm set for
        ' gbDatos.
        txtCodigo.ReadOnly = True

        ' Modify and Delete are offered only in browse mode, and only when Divisa holds a stored
        ' currency.
        If Divisa.NDivisaModificando > 0 Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If

    End Sub

    Private Sub ActualizarDatosControles()
        txtCodigo.Text = Divisa.NDivisa
        txtSimbolo.Text = Divisa.Simbolo
        txtDescripcion.Text = Divisa.Nombre
    End Sub

    Private Sub ActualizarDatosClase()
        Divisa.NDivisa = CInt(TextoNumerico(txtCodigo.Text, "0", -1, False))
        Divisa.Simbolo = txtSimbolo.Text
        Divisa.Nombre = txtDescripcion.Text
    End Sub

    Private Sub GeneraTabla()
        Dim Elemento As ListViewItem
        Dim valor As Integer = 0

        ' The current number is kept before reloading so its row can be reselected afterwards.
        If Divisa.NDivisaModificando > 0 Then valor = Divisa.NDivisa

        Dim DT As DataTable = clsDivisa.CargarTablaDivisas
        ListaData(DT, Tabla, False)

        If valor > 0 Then
            For Each Elemento In Tabla.Items
                ' Rows match by their first-column text, so currency 3 selects the row whose text
                ' is "3".
                If Elemento.Text = CStr(valor) Then
                    Elemento.Selected = True
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' A selected row is loaded by its code text, and an empty selection gives a blank
            ' currency; either way the form returns to browse mode.
            Divisa = New clsDivisa(Tabla.SelectedItems(0).Text)
        Else
            Divisa = New clsDivisa
        End If
        Habilitar(False)
        ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Divisa = New clsDivisa
        ActualizarDatosControles()
        Habilitar(True)
        txtSimbolo.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Code 0 is refused here, and Delete refuses it the same way.
        If txtCodigo.Text = "0" Then
            MsgBox("No se puede modificar esta divisa", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Divisa.NDivisa > 0 Then
            Habilitar(True)
            txtSimbolo.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Error_Renamed As String = ""
        ActualizarDatosClase()
        ' Guardar reports failure through Error_Renamed. On success the form returns to browse
        ' mode and the list is rebuilt around the saved currency.
        If Divisa.Guardar(Error_Renamed) Then
            Habilitar(False)
            GeneraTabla()
        Else
            MsgBox(Error_Renamed, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)
        ' Edits are discarded by reloading the currency from its number, or by clearing to a blank
        ' one when it was new.
        If Divisa.NDivisaModificando > 0 Then
            Divisa = New clsDivisa(Divisa.NDivisa)
        Else
            Divisa = New clsDivisa
        End If
        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If txtCodigo.Text = "0" Then
            MsgBox("No se puede eliminar esta divisa", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("¿Está seguro de eliminar la divisa '" & Divisa.Nombre & "'?", _
            MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The delete uses NDivisaModificando, after which the form is cleared and the list
            ' rebuilt.
            clsDivisa.Eliminar(Divisa.NDivisaModificando)
            Divisa = New clsDivisa
            Habilitar(False)
            ActualizarDatosControles()
            GeneraTabla()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim F As New dlgBuscador
        Dim Valor As Integer
        F.Owner = Me
        F.TipoBuscador = dlgBuscador.Buscadores.Divisas
        F.ShowDialog()
        ' Only a numeric code from the search dialog is looked up. The matching row is selected
        ' and scrolled into view, and that selection loads it through Tabla_SelectedIndexChanged.
        If IsNumeric(F.Codigo) Then
            For Valor = 0 To Tabla.Items.Count - 1
                If Tabla.Items(Valor).Text = F.Codigo Then
                    Tabla.Items(Valor).Selected = True
                    Tabla.EnsureVisible(Valor)
                End If
            Next
        End If
    End Sub
End Class
