''' <summary>
''' Maintains the TCodes table through a dialog that pairs a list of codes (Tabla) with a one-field
''' editor (txtCodigo). Toolbar buttons or function keys switch between a browsing state (Bloquear)
''' and an editing state (DesBloquear). Selecting a row loads its code into the editor. Nuevo and
''' Modificar open editing, Guardar inserts or renames after a duplicate check, and Eliminar refuses
''' to delete a code that Articulos still uses. The Modificado flag tells Guardar whether to insert
''' or rename, and CodigoAnt keeps the code being renamed. When owned by frmArticulos, the dialog
''' can return a code through Codigo with Ok set to True.
''' </summary>
Public Class dlgTCodes
    ''' <summary>
    ''' Code shown when Modificar began; Guardar uses it to tell whether the code changed and as the
    ''' WHERE key of the UPDATE.
    ''' </summary>
    Public CodigoAnt As String
    ''' <summary>
    ''' Returned to the owning form, and set only when the owner is frmArticulos, together with Ok.
    ''' </summary>
    Public Codigo As String
    ''' <summary>
    ''' Cleared on load and on Escape-close; set True only immediately before closing with a chosen
    ''' code.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; it decides between INSERT and UPDATE in Guardar.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean

    ''' <summary>
    ''' A non-empty result selects each list row whose text matches exactly and scrolls to it.
    ''' Setting Selected raises Tabla_SelectedIndexChanged, which loads that code into the editor.
    ''' An empty result leaves the selection as it was.
    ''' </summary>
    Private Sub Buscar()
        Dim Frm As dlgBuscador

        Frm = New dlgBuscador
        Frm.Owner = Me
        Frm.TipoBuscador = dlgBuscador.Buscadores.TCodes
        Frm.ShowDialog()

        If Frm.Codigo <> "" Then
            Dim I As Int32

            For I = 0 To Tabla.Items.Count - 1
                If Tabla.Items(I).Text = Frm.Codigo Then
                    Tabla.Items(I).Selected() = True
                    Tabla.EnsureVisible(I)
                End If
            Next
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after Codigo has been read.
        Frm.Dispose()
    End Sub

    ''' <summary>
    ''' Each function key runs the same action as its toolbar button, but only while that button is
    ''' enabled and visible, so shortcuts follow the current browse or edit state. Any key pressed
    ''' with Shift is ignored.
    ''' </summary>
    Private Sub dlgTCodes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim oBoton As ToolStripButton = Nothing

        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    oBoton = btnNuevo
                    If oBoton IsNot Nothing Then
                        If (oBoton.Enabled = True) And (oBoton.Visible = True) Then
                            Nuevo()
                        End If
                    End If

                Case Keys.F3
                    oBoton = btnModificar
                    If oBoton IsNot Nothing Then
                        If (oBoton.Enabled = True) And (oBoton.Visible = True) Then
                            Modificar()
                        End If
                    End If

                ' While editing, Cancelar is enabled and Escape abandons the edit. While browsing,
                ' Escape closes the dialog with Ok False.
                Case Keys.Escape
                    If btnCancelar.Enabled = True Then
                        oBoton = btnCancelar
                        If oBoton IsNot Nothing Then
                            If (oBoton.Enabled = True) And (oBoton.Visible = True) Then
                                Cancelar(sender, e)
                            End If
                        End If
                    Else
                        oBoton = btnCerrar
                        If oBoton IsNot Nothing Then
                            If (oBoton.Enabled = True) And (oBoton.Visible = True) Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If

                Case Keys.F4
                    oBoton = btnGuardar
                    If oBoton IsNot Nothing Then
                        If (oBoton.Enabled = True) And (oBoton.Visible = True) Then
                            Guardar()
                        End If
                    End If

                Case Keys.F5
                    oBoton = btnEliminar
                    If oBoton IsNot Nothing Then
                        If (oBoton.Enabled = True) And (oBoton.Visible = True) Then
                            Eliminar()
                        End If
                    End If

                Case Keys.F6
                    oBoton = btnBuscar
                    If oBoton IsNot Nothing Then
                        If (oBoton.Enabled = True) And (oBoton.Visible = True) Then
                            Buscar()
                        End If
                    End If

                ' Enter goes to SendEnter, except when txtObservaciones has focus, where the key
                ' is left to that control.
                Case Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If

                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts in browsing state with Ok cleared, so closing without choosing returns no
    ''' code.
    ''' </summary>
    Private Sub dlgTCodes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        Ok = False

        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Modificado False makes Guardar insert. Eliminar is turned off because the editor holds
    ''' nothing saved yet.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False

        DesBloquear()

        txtCodigo.Enabled = True

        btnEliminar.Enabled = False

        Limpiar()
    End Sub

    ''' <summary>
    ''' btnModificar is enabled only after a row has loaded, so CodigoAnt holds an existing code
    ''' that Guardar can rename.
    ''' </summary>
    Private Sub Modificar()

        Modificado = True
        CodigoAnt = txtCodigo.Text

        DesBloquear()

        btnEliminar.Enabled = False
    End Sub

    Private Sub Guardar()

        Dim Encontrados As DataSet

        Encontrados = New DataSet
        '---------por si el codigo esta repetido---------
        If Modificado = False Then
            ConsultaSQL("SELECT TCode FROM TCodes  WHERE TCode='" & Replace(txtCodigo.Text, "'", "''") & "'", Encontrados)
            If Encontrados.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO TCodes (TCode)" & _
                               " VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "')", True, Nothing, Nothing)
            Else
                MsgBox("El T-Code ya existe en la base de datos, cámbielo.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' The comparison ignores case. Renaming 'ab' to 'AB' therefore runs no query and no
            ' UPDATE, and falls through to the reset below as if it had been saved.
            If CodigoAnt.ToUpper <> txtCodigo.Text.ToUpper Then
                ConsultaSQL("SELECT TCode FROM TCodes WHERE TCode='" & Replace(txtCodigo.Text, "'", "''") & "'", Encontrados)
                If Encontrados.Tables(0).Rows.Count = 0 Then
                    EjecutaSQL("UPDATE TCodes SET " & _
                               " TCode='" & Replace(txtCodigo.Text, "'", "''") & "'" & _
                               " WHERE TCode='" & Replace(CodigoAnt, "'", "''") & "'", True, Nothing, Nothing)
                Else
                    MsgBox("El T-Code ya existe en la base de datos, cámbielo.", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
        End If

        ' Close does not end this method, so Bloquear, Limpiar and GeneraTabla below still run on
        ' the closing form.
        If Me.Owner.Name = "frmArticulos" Then
            Codigo = txtCodigo.Text.Trim
            Ok = True
            Me.Close()
        End If

        ' Back to browsing, with the editor cleared and the list reloaded so a new or renamed code
        ' appears in its sorted place.
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Returns to browsing and reloads the editor from the current list selection. With no row
    ''' selected, the typed text stays visible in the now-disabled editor.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Deletion happens only after a Yes answer and only if no Articulos row carries the code; a
    ''' code in use is never deleted.
    ''' </summary>
    Private Sub Eliminar()
        Dim Res As Object
        Dim Encontrados As DataSet

        Encontrados = New DataSet

        Res = MsgBox("¿Desea eliminar el T-Code '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Res = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM Articulos WHERE TCode='" & Replace(txtCodigo.Text, "'", "''") & "'", Encontrados)

            If Encontrados.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el T-Code porque existen articulos con este asignado.", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                EjecutaSQL("DELETE TCodes WHERE TCode='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Browsing state: the editor container is disabled and Tabla1 is usable. Modificar and
    ''' Eliminar stay off until a row selection turns them on.
    ''' </summary>
    Private Sub Bloquear()
        Me.Datos.Enabled = False
        Tabla1.Enabled = True

        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnBuscar.Enabled = True
    End Sub

    ''' <summary>
    ''' Editing state, the inverse of Bloquear: the list and the navigation buttons are locked so
    ''' the selection cannot change mid-edit. Eliminar is enabled here, but both Nuevo and Modificar
    ''' switch it off again.
    ''' </summary>
    Private Sub DesBloquear()
        Me.Datos.Enabled = True
        Tabla1.Enabled = False

        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnBuscar.Enabled = False
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the list with every code in TCode order, taken from column 0 of the result.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Encontrados As DataSet

        Encontrados = New DataSet

        ConsultaSQL("SELECT TCode FROM TCodes order by TCode", Encontrados)

        ListaData(Encontrados, Tabla, 0, False)
    End Sub


    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub
    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub
    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
    End Sub


    ''' <summary>
    ''' Selects the whole text on focus so typing replaces the code; the calls are late-bound
    ''' through sender.
    ''' </summary>
    Private Sub txtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Call FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Picking a code by double-click works only when the owner's ToString matches that of
    ''' frmArticulos; for any other owner it does nothing.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Me.Owner.ToString = frmArticulos.ToString Then
            If Tabla.SelectedItems.Count > 0 Then
                Ok = True
                Codigo = Tabla.SelectedItems(0).Text
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Re-reads the selected code from TCodes instead of trusting the list text. If the row is
    ''' gone, the editor is cleared and Modificar and Eliminar are disabled. With an empty selection
    ''' nothing changes.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Encontrados As DataSet

        Encontrados = New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM TCodes WHERE TCode='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Encontrados)

            If Encontrados.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Encontrados.Tables(0).Rows(0).Item("TCode"), "", "dd/MM/yy")

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ok is left untouched, and since it is set True only right before a close elsewhere, it is
    ''' False here.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

End Class
