' Maintains the ProcesosProduccion table: lists records in the Tabla ListView, shows the selected
' record's fields, and lets the user create, edit, delete or pick one. Bloquear switches to browse
' mode and DesBloquear to edit mode. Nuevo or Modificar sets Modificado before editing so that
' Guardar knows whether to INSERT or UPDATE. Each successful save or delete resets the form and
' reloads the list through GeneraTabla. Validar copies the shown record into the public fields,
' sets Ok and closes the dialog, so the caller reads Codigo, Nombre, TipoProceso and Ok
' afterwards.
Imports System.Data.SqlClient
Public Class dlgProcesosProduccion
    ''' <summary>
    ''' Codigo, Nombre and TipoProceso are filled only by Validar. Ok is True only after Validar and
    ''' False after closing with Escape.
    ''' </summary>
    Public Codigo As String
    Public Nombre As String
    Public TipoProceso As Integer
    Public Ok As Boolean
    Public Origen As Boolean
    Private OrdenarFilas As New ListViewColumnSorter()
    Friend WithEvents cbTipoProceso As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' True while editing an existing record and False while creating one. Guardar uses it to
    ''' choose between UPDATE and INSERT.
    ''' </summary>
    Dim Modificado As Boolean
    Private Sub dlgProcesosProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If
    End Sub

    ''' <summary>
    ''' Limpiar clears txtCodigo, so the new code must be assigned after it; the code field is left
    ''' disabled so the generated value cannot be edited.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        Limpiar()
        txtCodigo.Enabled = False
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' MAX(Codigo)+1 always returns one row. On an empty table MAX is NULL, so the first code is 1;
    ''' with codes 1 to 7 the result is 8.
    ''' </summary>
    Private Function AsignarCodigo() As Integer
        Dim Datos As DataSet
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM ProcesosProduccion", Datos)
        For Each fila As DataRow In Datos.Tables(0).Rows
            If IsDBNull(fila(0)) Then AsignarCodigo = 1 Else AsignarCodigo = ExtraeCampo(fila(0), 1, "dd/MM/yy")
        Next
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    ''' <summary>
    ''' Checks that the name is not empty and not a duplicate, then inserts or updates by Modificado
    ''' and returns to browse mode. Any failed check exits and leaves the form in edit mode with its
    ''' data intact.
    ''' </summary>
    Private Sub Guardar()
        Dim Datos As DataSet
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre del tipo de cliente", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If
        ' The Codigo<> condition leaves out the record being saved, so an edit may keep its own
        ' name; a new record's code is unused, so every existing row is checked.
        ConsultaSQL("SELECT Nombre FROM ProcesosProduccion WHERE Nombre='" & Replace(txtNombre.Text, "'", "''") & "' AND Codigo<>'" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un registro con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
            Exit Sub
        End If
        If Modificado = False Then
            ConsultaSQL("SELECT Codigo FROM ProcesosProduccion WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count <= 0 Then
                ' TipoProceso is stored as the combo's SelectedIndex, which
                ' Tabla_SelectedIndexChanged reads back into SelectedIndex.
                EjecutaSQL("INSERT INTO ProcesosProduccion (Codigo,Nombre,TipoProceso,Observaciones) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtNombre.Text, "'", "''") & "','" & cbTipoProceso.SelectedIndex & "','" & Replace(txtObservaciones.Text, "'", "''") & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de tipo de cliente", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' The record may have been deleted since it was loaded, so its existence is checked
            ' again before the UPDATE.
            ConsultaSQL("SELECT Codigo FROM ProcesosProduccion WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE ProcesosProduccion SET Nombre='" & Replace(txtNombre.Text, "'", "''") & "', TipoProceso='" & cbTipoProceso.SelectedIndex & "', Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "' WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe el tipo de cliente a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Reloads the selected row from the database to discard unsaved edits. If no row is selected,
    ''' the fields keep their current contents.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim Datos As DataSet
        Dim res As Object
        Dim sql As String

        ' Nothing is changed unless the user answers Yes.
        res = MsgBox("¿Desea eliminar el tipo de cliente '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If res = MsgBoxResult.Yes Then
            sql = "DELETE ProcesosProduccion WHERE Codigo='" & Replace(txtCodigo.Text, "'", "''") & "'"
            EjecutaSQL(sql, True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode: input and most buttons are disabled. Modificar, Validar and Eliminar stay off
    ''' until Tabla_SelectedIndexChanged finds a selected record. Datos here is the form's control,
    ''' not a DataSet local as in the other methods.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        txtObservaciones.Enabled = False
        cbTipoProceso.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnValidar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
    End Sub

    ''' <summary>
    ''' Edit mode: the list, Nuevo and Cerrar are disabled so the user must save or cancel first.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        txtObservaciones.Enabled = True
        cbTipoProceso.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnValidar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        ' Resets the combo to its first entry, the same default Tabla_SelectedIndexChanged uses
        ' when TipoProceso is empty.
        cbTipoProceso.SelectedIndex = 0
        txtObservaciones.Text = ""
    End Sub

    Private Sub GeneraTabla()
        Dim Datos As DataSet

        ' The sorter is removed during the fill so the ListView does not re-sort as each row is
        ' added. It is set again afterwards so column clicks sort the list.
        Tabla.ListViewItemSorter = Nothing
        ConsultaSQL("SELECT Codigo ,Nombre FROM ProcesosProduccion ORDER BY Codigo", Datos)
        ListaData(Datos, Tabla, 0, False)
        Tabla.ListViewItemSorter = OrdenarFilas
    End Sub
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts. F2, F3, F5 and F6 go through PerformClick, so they do nothing while the
    ''' matching button is disabled.
    ''' </summary>
    Private Sub dlgProcesosProduccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                btnNuevo.PerformClick()
            Case Keys.F3
                btnModificar.PerformClick()
            ' In edit mode Escape cancels the edit. In browse mode it closes the dialog with Ok
            ' False.
            Case Keys.Escape
                If btnCancelar.Enabled = True Then
                    Cancelar(sender, e)
                Else
                    Ok = False
                    Me.Close()
                End If
            Case Keys.F5
                btnGuardar.PerformClick()
            Case Keys.F6
                btnEliminar.PerformClick()
            Case Keys.Enter
                ' Enter is left to txtObservaciones itself and is not passed to SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    ''' <summary>
    ''' Does nothing unless a row is selected. The values come from the fields that
    ''' Tabla_SelectedIndexChanged last filled.
    ''' </summary>
    Private Sub Validar()
        If Tabla.SelectedItems.Count > 0 Then
            Codigo = txtCodigo.Text
            Nombre = txtNombre.Text
            TipoProceso = cbTipoProceso.SelectedIndex
            Ok = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the selection changes. A change that leaves nothing selected is ignored, so the
    ''' fields keep the last record shown.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Datos As DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ' Looks up the record whose Codigo equals the selected item's text.
            ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Codigo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                txtNombre.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
                cbTipoProceso.SelectedIndex = ExtraeCampo(Datos.Tables(0).Rows(0).Item("TipoProceso"), 0, "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                btnValidar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub txtPesoLineal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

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

    Private Sub dlgProcesosProduccion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Removes the title-bar control box on every resize, so the dialog is closed only through
        ' Cerrar, Escape or Validar.
        Me.ControlBox = False
    End Sub

    Private Sub btnValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidar.Click
        Validar()
    End Sub
End Class
