' Maintains the TiposOperacion table in a dialog: a list shows every row, selecting one loads its
' code and description into the edit fields, and toolbar buttons or function keys drive new,
' modify, save, cancel, delete and search. Bloquear and DesBloquear switch the form between browse
' mode and edit mode by toggling the same set of controls. The Modificado flag, set by Nuevo or
' Modificar, decides whether Guardar inserts or updates. After a save or delete the form returns
' to browse mode, clears the fields and reloads the list. Callers read Ok, Codigo and Descripcion
' once the dialog closes.
Imports System.Data.SqlClient
Public Class dlgTiposOperacion
    ''' <summary>
    ''' Set only when the dialog hands a row back to its owner, either after a save from frmClientes
    ''' or on a double-click from frmMateriasPrimas.
    ''' </summary>
    Public Descripcion As String
    Public Codigo As String
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar, so Guardar knows whether to run an INSERT or an
    ''' UPDATE.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean

    Private Sub Buscar()
        ' The search dialog is owned by this form. If it returns a code, each list row whose first
        ' column matches that code is selected and scrolled into view, and the selection change
        ' loads the row into the fields.
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.TiposOperacion
        Buscador.ShowDialog()

        If Buscador.Codigo <> "" Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(i).Text = Buscador.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        ' Codigo is read before Dispose, because ShowDialog leaves the form undisposed.
        Buscador.Dispose()
    End Sub

    Private Sub dlgTiposOperacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim btn As ToolStripButton = Nothing
        ' With Shift held, no shortcut runs. Each key fires only when its toolbar button is
        ' enabled and visible, so the keys follow the same mode rules as the buttons.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = Me.btnNuevo
                    If Not btn Is Nothing Then If btn.Enabled And btn.Visible Then Nuevo()
                Case Keys.F3
                    btn = Me.btnModificar
                    If Not btn Is Nothing Then If btn.Enabled And btn.Visible Then Modificar()
                ' Escape cancels editing while in edit mode. In browse mode it closes the dialog
                ' with Ok left False.
                Case Keys.Escape
                    If Me.btnCancelar.Enabled Then
                        btn = Me.btnCancelar
                        If Not btn Is Nothing Then If btn.Enabled And btn.Visible Then Cancelar(sender, e)
                    Else
                        btn = Me.btnCerrar
                        If Not btn Is Nothing Then
                            If btn.Enabled And btn.Visible Then
                                Me.Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    btn = Me.btnGuardar
                    If Not btn Is Nothing Then If btn.Enabled And btn.Visible Then Guardar()
                Case Keys.F5
                    btn = Me.btnEliminar
                    If Not btn Is Nothing Then If btn.Enabled And btn.Visible Then Eliminar()
                Case Keys.F6
                    btn = Me.btnBuscar
                    If Not btn Is Nothing Then If btn.Enabled And btn.Visible Then Buscar()
                Case Keys.Enter
                    ' Enter is left alone in txtObservaciones and passed to SendEnter everywhere
                    ' else.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub

    Private Sub dlgTiposOperacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts in browse mode with Ok False, so a dialog closed without choosing anything
        ' reports no result.
        Bloquear()
        Ok = False
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        Modificado = False

        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtDescripcion.Focus()
        ' Limpiar must run before the code is assigned, otherwise it would blank the code just
        ' generated.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    Private Function AsignarCodigo() As String
        Dim Datos As DataSet
        Dim Codigo As String = ""

        ' The next code is the current maximum plus one. For example, a maximum of 7 gives 8. On
        ' an empty table MAX returns NULL, which becomes "1" below.
        ConsultaSQL("SELECT MAX(NTipoOperacion)+1 FROM TiposOperacion", Datos)

        For Each Fila As DataRow In Datos.Tables(0).Rows
            If IsDBNull(Fila.Item(0)) Then
                Codigo = "1"
            Else
                Codigo = ExtraeCampo(Fila.Item(0), "1", "dd/MM/yy")
            End If
        Next
        Return Codigo

    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        ' The code is locked while modifying, so the UPDATE in Guardar targets the same row that
        ' was loaded.
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)
    End Sub

    Private Sub Guardar()
        Dim Datos As DataSet
        ' Checks run in this order: code present, description present, description unique. Each
        ' failure focuses the offending field and aborts.
        If Len(txtCodigo.Text) = 0 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir la descripción del tipo de operación", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' The row being saved is excluded from the check, so saving an edited row under its own
        ' unchanged name passes. Single quotes are doubled before being embedded in the SQL text.
        ConsultaSQL("SELECT TipoOperacion FROM TiposOperacion WHERE TipoOperacion='" & Replace(txtDescripcion.Text, "'", "''") & "' AND NTipoOperacion<>'" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un tipo de operación con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        If Modificado = False Then
            ' In new mode, a code that already exists is rejected instead of being overwritten.
            ConsultaSQL("SELECT NTipoOperacion FROM TiposOperacion  WHERE NTipoOperacion='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO TiposOperacion (NTipoOperacion,TipoOperacion) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtDescripcion.Text, "'", "''") & "')", True)
            Else
                MsgBox("Ya existe este código de tipo de operación", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' In modify mode the row must still exist; otherwise nothing is written.
            ConsultaSQL("SELECT NTipoOperacion FROM TiposOperacion WHERE NTipoOperacion='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE TiposOperacion SET  TipoOperacion='" & Replace(txtDescripcion.Text, "'", "''") & "' WHERE NTipoOperacion='" & Replace(txtCodigo.Text, "'", "''") & "'", True)
            Else
                MsgBox("No existe el tipo de operación a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' When opened from frmClientes, a successful save returns the saved code and description
        ' and closes the dialog. The reset steps below still run afterwards.
        If Me.Owner.Name = "frmClientes" Then
            Codigo = txtCodigo.Text.Trim
            Descripcion = txtDescripcion.Text.Trim
            Me.Ok = True
            Me.Close()
        End If
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        ' Re-running the selection handler reloads the selected row from the database, discarding
        ' the edits. With no row selected, the fields keep what was typed.
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim Datos As DataSet
        If MsgBox("¿Desea eliminar el tipo de operación '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' Deletion is refused while any row in Proveedores still uses this code.
            ConsultaSQL("SELECT * FROM Proveedores WHERE NTipoOperacion='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el tipo de operación porque existen proveedores con este tipo.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            EjecutaSQL("DELETE TiposOperacion WHERE NTipoOperacion='" & Replace(txtCodigo.Text, "'", "''") & "'", True)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    Private Sub Bloquear()
        ' Browse mode. Modificar and Eliminar stay disabled until Tabla_SelectedIndexChanged finds
        ' a selected row and enables them.
        Datos.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnBuscar.Enabled = True
    End Sub

    Private Sub DesBloquear()
        ' Edit mode disables the list, search and close, so the only ways out are Guardar and
        ' Cancelar.
        Datos.Enabled = True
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
        txtDescripcion.Text = ""
    End Sub

    Private Sub GeneraTabla()
        Dim Datos As DataSet
        ' Rebuilds the list from the table, ordered by code, so new or deleted rows show up.
        ConsultaSQL("SELECT NTipoOperacion,TipoOperacion FROM TiposOperacion order by NTipoOperacion", Datos)
        ListaData(Datos, Tabla)
    End Sub

    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        ' Selects the whole text on focus, so typing replaces the value.
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' A double-click picks a row only when the owner's ToString matches the frmMateriasPrimas
    ''' default instance. For other owners it does nothing.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Me.Owner.ToString = My.Forms.frmMateriasPrimas.ToString Then
            If Tabla.SelectedItems.Count > 0 Then
                Ok = True
                Codigo = Tabla.SelectedItems.Item(0).Text
                Descripcion = Tabla.SelectedItems.Item(0).SubItems(1).Text
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Datos As DataSet
        ' A change that leaves nothing selected keeps the fields and buttons as they were.
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM TiposOperacion WHERE NTipoOperacion='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                ' Loads the row by the code shown in the list's first column.
                txtCodigo.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NTipoOperacion"), , "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("TipoOperacion"), , "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                ' If the row is no longer in the table, the fields are cleared and both row
                ' actions are disabled.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If
    End Sub

#Region "ToolStrip"
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' Closing from the button leaves Ok at whatever value it already holds, False unless a
        ' selection was returned.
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
#End Region

End Class
