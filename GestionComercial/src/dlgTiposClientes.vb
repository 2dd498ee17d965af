' A Windows Forms dialog for maintaining the TiposClientes table (code, name and notes): it lists
' the records in a ListView, shows the selected one in text boxes, and lets the user create, edit,
' save and delete them. The form switches between a browse mode (Bloquear) and an edit mode
' (DesBloquear). Nuevo and Modificar enter edit mode and set Modificado, which Guardar reads to
' choose between INSERT and UPDATE. After a successful save or delete the form returns to browse
' mode, clears the fields and reloads the list through GeneraTabla. Function keys on the form
' mirror the buttons.
Imports System.Data.SqlClient
Public Class dlgTiposClientes

    Public Codigo, Nombre As String, Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar reads it to decide between inserting a
    ''' new row and updating an existing one.
    ''' </summary>
    Private Modificado As Boolean
    ''' <summary>
    ''' One sorter instance is shared by GeneraTabla and the column-click handler, so it persists
    ''' across reloads of the list.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter
    Public Origen As Boolean

    Private Sub dlgTiposClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Bloquear()
        Call GeneraTabla()

    End Sub

    ''' <summary>
    ''' The order of steps matters. DesBloquear enables Eliminar, so it is disabled again
    ''' afterwards. Limpiar empties the fields before the new code is written, and the code box is
    ''' then locked so the user cannot change the generated key.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False

        Call DesBloquear()

        txtCodigo.Enabled = True
        btnEliminar.Enabled = False

        txtNombre.Focus()

        Call Limpiar()
        txtCodigo.Enabled = False

        txtCodigo.Text = AsignarCodigo()

    End Sub

    ''' <summary>
    ''' Asks the database for the highest code plus one. For example, existing codes 1, 2 and 7 give
    ''' 8. An empty table makes MAX return NULL, which yields 1. The aggregate query returns a
    ''' single row, so the loop body runs once.
    ''' </summary>
    Private Function AsignarCodigo() As Integer
        Dim ds As DataSet

        ConsultaSQL("SELECT MAX(Codigo)+1 FROM TiposClientes", ds)

        For Each row As DataRow In ds.Tables(0).Rows
            If IsDBNull(row.Item(0)) = True Then
                AsignarCodigo = 1
            Else
                AsignarCodigo = ExtraeCampo(row(0), 1)
            End If
        Next

    End Function

    ''' <summary>
    ''' The code box stays locked because the code is the key in the UPDATE's WHERE clause. The name
    ''' text is fully selected so typing replaces it.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True

        Call DesBloquear()

        btnEliminar.Enabled = False

        txtCodigo.Enabled = False
        txtNombre.Focus()

        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a quoted SQL literal, e.g. O'Brien becomes
    ''' O''Brien. Nothing becomes an empty string.
    ''' </summary>
    Private Function EscaparSQL(ByVal Texto As String) As String
        If Texto Is Nothing Then Return ""
        Return Replace(Texto, "'", "''")
    End Function

    Private Sub Guardar()
        Dim ds As DataSet

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del tipo de cliente", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        'Comprobar que no existe un CLIENTE con el mismo nombre
        ConsultaSQL("SELECT Nombre FROM TiposClientes WHERE Nombre='" + EscaparSQL(txtNombre.Text) + "' AND Codigo<>'" + EscaparSQL(txtCodigo.Text) + "'", ds)
        ' The Codigo<> condition excludes the record being edited, so saving an unchanged name
        ' does not clash with itself.
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un registro con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' New record: the code is checked again before the INSERT, and nothing is written if it
        ' already exists.
        If Modificado = False Then
            ConsultaSQL("SELECT Codigo FROM TiposClientes WHERE Codigo='" + EscaparSQL(txtCodigo.Text) + "'", ds)
            If ds.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO TiposClientes (Codigo,Nombre,Observaciones) VALUES ('" + EscaparSQL(txtCodigo.Text) + "','" + EscaparSQL(txtNombre.Text) + "','" + EscaparSQL(txtObservaciones.Text) + "')", True)
            Else
                MsgBox("Ya existe este código de tipo de cliente", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Else
            ' Edit: the UPDATE runs only if the row still exists; otherwise the user is warned and
            ' the form stays in edit mode.
            ConsultaSQL("SELECT Codigo FROM TiposClientes WHERE Codigo='" + EscaparSQL(txtCodigo.Text) + "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE TiposClientes SET Nombre='" + EscaparSQL(txtNombre.Text) + "', Observaciones='" + EscaparSQL(txtObservaciones.Text) + "' WHERE Codigo='" + EscaparSQL(txtCodigo.Text) + "'", True)
            Else
                MsgBox("No existe el tipo de cliente a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Reached only after a successful write, so any validation failure above leaves the form
        ' in edit mode with the user's input intact.
        Call Bloquear()
        Call Limpiar()
        Call GeneraTabla()

    End Sub

    ''' <summary>
    ''' Restores the fields by re-reading the selected row, which discards unsaved edits. If no row
    ''' is selected, the fields keep whatever they contain.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)

        Call Bloquear()
        Call Tabla_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub Eliminar()
        Dim ds As DataSet
        Dim Rta As Object

        'Comprobar que CLIENTE a eliminar
        Rta = MsgBox("¿Desea eliminar el tipo de cliente '" + txtCodigo.Text + "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

        ' Only a Yes answer deletes the row; the form then returns to browse mode and reloads the
        ' list.
        If Rta = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE TiposClientes WHERE Codigo='" + EscaparSQL(txtCodigo.Text) + "'", True)

            Call Bloquear()
            Call Limpiar()

            GeneraTabla()
        End If

    End Sub

    ''' <summary>
    ''' Browse mode: the fields are read-only and the list is active. Modificar and Eliminar stay
    ''' disabled until a row selection enables them in Tabla_SelectedIndexChanged.
    ''' </summary>
    Private Sub Bloquear()

        Datos.Enabled = False
        txtObservaciones.Enabled = False

        Tabla1.Enabled = True

        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True

    End Sub

    ''' <summary>
    ''' Edit mode: the list is disabled so the selection cannot change while a record is being
    ''' edited, and closing is blocked until the user saves or cancels.
    ''' </summary>
    Private Sub DesBloquear()


        Datos.Enabled = True
        txtObservaciones.Enabled = True

        Tabla1.Enabled = False

        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False

    End Sub

    Private Sub Limpiar()

        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""

    End Sub

    ''' <summary>
    ''' The sorter is detached while ListaData fills the list and reattached afterwards, so
    ''' column-click sorting keeps working.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim ds As DataSet

        Tabla.ListViewItemSorter = Nothing

        ConsultaSQL("SELECT Codigo ,Nombre FROM TiposClientes ORDER BY Codigo", ds)
        ListaData(ds, Tabla, 0)

        Tabla.ListViewItemSorter = OrdenarFilas

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' F2, F3, F5 and F6 press the matching buttons; PerformClick has no effect while a button is
    ''' disabled. Escape cancels an edit in progress, or closes the dialog when not editing.
    ''' </summary>
    Private Sub dlgTiposClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case Keys.F2
                btnNuevo.PerformClick()

            Case Keys.F3
                btnModificar.PerformClick()

            Case Keys.Escape
                If btnCancelar.Enabled Then
                    Cancelar(sender, e)
                Else
                    Ok = False
                    Me.Close()
                End If

            Case Keys.F5
                btnGuardar.PerformClick()

            Case Keys.F6
                btnEliminar.PerformClick()

            Case Keys.Enter, Keys.Return
                ' Enter in the notes box is left alone so that box keeps its own handling of the
                ' key.
                If Me.ActiveControl.Name = "txtObservaciones" Then
                    Exit Sub
                End If

                SendEnter(Me)

        End Select
    End Sub

    ''' <summary>
    ''' Selects the whole name whenever the box gains focus, so typing overwrites it.
    ''' </summary>
    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    ''' <summary>
    ''' Loads the full row for the first selected item. If that row no longer exists, the fields are
    ''' cleared and modify and delete are disabled. With no selection, nothing changes.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim ds As DataSet

        If Tabla.SelectedItems.Count > 0 Then

            ConsultaSQL("SELECT * FROM TiposClientes WHERE Codigo='" + EscaparSQL(Tabla.SelectedItems(0).Text) + "'", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Codigo"), "")
                txtNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Nombre"), "")
                txtObservaciones.Text = ExtraeCampo(ds.Tables(0).Rows(0).Item("Observaciones"), "")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Call Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Sorting is delegated to OrdenarListView with the clicked column and the shared sorter.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub txtPesoLineal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Cancelar(sender, e)
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Call Eliminar()
    End Sub

    Private Sub dlgTiposClientes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize.
        Me.ControlBox = False
    End Sub

End Class
