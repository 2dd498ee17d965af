' Dialog for maintaining the Tasas table. It lists each tasa's code and name, shows the full
' record of the selected row, and lets the user create, edit, save or delete records. Bloquear
' switches to a browsing state, where the list and New are usable and the fields are locked;
' DesBloquear switches to an editing state, where the fields, Save and Cancel are usable and the
' list is locked. Nuevo and Modificar enter editing and set Modificado, which tells Guardar
' whether to INSERT or UPDATE. Guardar, Eliminar and Cancelar return to browsing, and every
' successful write reloads the list through GeneraTabla.
Partial Public Class dlgTasas
  Public NTasa As String
  Public Nombre As String
  ''' <summary>
  ''' Set to False when Escape closes the dialog with nothing to cancel; nothing else in this class
  ''' assigns it.
  ''' </summary>
  Public Ok As Boolean
  ''' <summary>
  ''' False after Nuevo and True after Modificar; Guardar reads it to choose between inserting a new
  ''' row and updating an existing one.
  ''' </summary>
  Private Modificado As Boolean
  Public Origen As Boolean

  ' Ordenación de columnas
  Private OrdenarFilas As New ListViewColumnSorter

  Public Sub New()
    MyBase.New()

    'El Diseñador de Windows Forms requiere esta llamada.
    InitializeComponent()

    'Agregar cualquier inicialización después de la llamada a InitializeComponent()

  End Sub

  ' ----------------------------------------------------------------------------------------
  ' Eventos y métodos
  ' ----------------------------------------------------------------------------------------

  ' ----------------------------------------------------------------------------------------
  ' Al cargar el diálogo
  ' ----------------------------------------------------------------------------------------
  Private Sub dlgTasas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Locks the fields before the list is filled, so the dialog always opens in browsing state
    ' with Modify and Delete disabled until a row is selected.
    Bloquear()
    GeneraTabla()
  End Sub

  Private Sub Nuevo()
    Modificado = False
    DesBloquear()
    txtCodigo.Enabled = True
    btnEliminar.Enabled = False
    txtNombre.Focus()
    ' Limpiar also empties txtCodigo, so the generated code has to be assigned after it.
    Limpiar()
    txtCodigo.Enabled = False
    ' The code is generated here and the box stays disabled, so the user cannot type a different
    ' key for the new record.
    txtCodigo.Text = AsignarCodigo()
  End Sub

  ''' <summary>
  ''' Returns one more than the highest existing NTasa: a table whose highest code is 7 yields 8. On
  ''' an empty table MAX returns NULL, so the result is 1.
  ''' </summary>
  Private Function AsignarCodigo() As Integer
    Dim Ds As DataSet
    ConsultaSQL("SELECT MAX(NTasa)+1 FROM Tasas", Ds)
    For Each Row As DataRow In Ds.Tables(0).Rows
      If IsDBNull(Row(0)) Then
        AsignarCodigo = 1
      Else
        AsignarCodigo = ExtraeCampo(Row(0), 1)
      End If
    Next
  End Function

  Private Sub Modificar()
    Modificado = True
    DesBloquear()
    ' DesBloquear enables Delete, so it is switched off again here to keep deletion out of the
    ' editing state.
    btnEliminar.Enabled = False
    ' The code is the key used in the UPDATE's WHERE clause, so it must not change while editing.
    txtCodigo.Enabled = False
    txtNombre.Focus()
    txtNombre.SelectionStart = 0
    txtNombre.SelectionLength = Len(txtNombre.Text)
  End Sub

  ''' <summary>
  ''' Checks run in this order: the name is not empty, the name is not used by another code, and the
  ''' price is not empty. Only after all three pass does it insert or update.
  ''' </summary>
  Private Sub Guardar()
    Dim Ds As DataSet
    Dim Cadena As String
    If txtNombre.Text = "" Then
      MsgBox("Debe introducir el nombre de la tasa", MsgBoxStyle.Information)
      SetFocus2(txtNombre)
    Else
      ' The NTasa<> condition excludes the record being saved, so editing a tasa without renaming
      ' it does not count as a duplicate.
      ConsultaSQL("SELECT Nombre FROM Tasas WHERE Nombre='" & Comillas(txtNombre.Text) & "' AND NTasa<>'" & Comillas(txtCodigo.Text) & "'", Ds)
      If Ds.Tables(0).Rows.Count > 0 Then
        MsgBox("Ya existe un registro con el mismo nombre", MsgBoxStyle.Information)
        SetFocus2(txtNombre)
        Exit Sub
      End If
      If txtPrecio.Text = "" Then
        MsgBox("Debe indicar el precio por defecto para esta tasa.", MsgBoxStyle.Information)
        Exit Sub
      End If

      If Not Modificado Then
        ' The code is checked again before inserting, in case another record already took it after
        ' Nuevo generated it.
        ConsultaSQL("SELECT NTasa FROM Tasas WHERE NTasa='" & Comillas(txtCodigo.Text) & "'", Ds)
        If Ds.Tables(0).Rows.Count <= 0 Then
          ' Commas in the price become dots before storing, so "12,50" is written as '12.50'.
          Cadena = "INSERT INTO Tasas (NTasa,Nombre,Precio,Observaciones) " & _
                   "VALUES ('" & Comillas(txtCodigo.Text) & "','" & Comillas(txtNombre.Text) & "','" & Comillas(Replace(txtPrecio.Text, ",", ".")) & "','" & Comillas(txtObservaciones.Text) & "')"
          EjecutaSQL(Cadena)
        Else
          MsgBox("Ya existe este código de paro", MsgBoxStyle.Exclamation)
          Exit Sub
        End If
      Else
        ConsultaSQL("SELECT NTasa FROM Tasas WHERE NTasa='" & Comillas(txtCodigo.Text) & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
          Cadena = "UPDATE Tasas SET Nombre='" & Comillas(txtNombre.Text) & "', Precio='" & Comillas(Replace(txtPrecio.Text, ",", ".")) & "', Observaciones='" & Comillas(txtObservaciones.Text) & "' " & _
                   "WHERE NTasa='" & Comillas(txtCodigo.Text) & "'"
          EjecutaSQL(Cadena)
        Else
          MsgBox("No existe la tasa a modificar en la base de datos", MsgBoxStyle.Critical)
          Exit Sub
        End If
      End If

      ' Reached only after a successful write. Every validation failure above exits early and
      ' leaves the dialog in editing state with the user's input intact.
      Bloquear()
      Limpiar()
      GeneraTabla()
    End If
  End Sub

  ''' <summary>
  ''' Re-runs the selection handler to reload the selected row from the database, which discards
  ''' unsaved edits. If no row is selected, the fields keep their current text.
  ''' </summary>
  Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
    Bloquear()
    Tabla_SelectedIndexChanged(sender, e)
  End Sub

  Private Sub Eliminar()
    Dim Res As Object
    Dim Ds As DataSet
    ' If the user answers No, nothing is deleted and the editing state is kept.
    Res = MsgBox("¿Desea eliminar la tasa '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
    If Res = MsgBoxResult.Yes Then
      EjecutaSQL("DELETE Tasas WHERE NTasa='" & Comillas(txtCodigo.Text) & "'")
      Bloquear()
      Limpiar()
      GeneraTabla()
    End If
  End Sub

  Private Sub Bloquear()
    Datos.Enabled = False
    txtObservaciones.Enabled = False
    Tabla1.Enabled = True
    btnNuevo.Enabled = True
    ' Modify and Delete stay disabled here. Tabla_SelectedIndexChanged enables them once a row is
    ' actually loaded.
    btnModificar.Enabled = False
    btnCancelar.Enabled = False
    btnGuardar.Enabled = False
    btnEliminar.Enabled = False
    btnCerrar.Enabled = True
  End Sub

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
    txtPrecio.Text = ""
  End Sub

  ' ----------------------------------------------------------------------------------------
  ' Duplica las comillas simples de un valor para incluirlo en una sentencia SQL
  ' ----------------------------------------------------------------------------------------
  Private Function Comillas(ByVal Texto As String) As String
    Return Replace(Texto, "'", "''")
  End Function

  Private Sub GeneraTabla()
    Dim Ds As DataSet
    ' The sorter is detached while the list is refilled so items are not re-sorted as they are
    ' added. The rows arrive in NTasa order from the query, and the sorter is reattached
    ' afterwards for column clicks.
    Tabla.ListViewItemSorter = Nothing
    ConsultaSQL("SELECT NTasa ,Nombre FROM Tasas ORDER BY NTasa", Ds)
    ListaData(Ds, Tabla)
    Tabla.ListViewItemSorter = OrdenarFilas
  End Sub

  ' ---------------------------------------------------------------------------------------- 
  ' Cuando se escribe en el TextBox
  ' ----------------------------------------------------------------------------------------
  Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  ' ----------------------------------------------------------------------------------------
  ' Teclas aceleradoras
  ' ----------------------------------------------------------------------------------------
  Private Sub dlgTasas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    ' F2, F3, F5 and F6 go through PerformClick, so they have no effect while the matching button
    ' is disabled.
    Select Case e.KeyCode
      Case Keys.F2
        btnNuevo.PerformClick()
      Case Keys.F3
        btnModificar.PerformClick()
      Case Keys.Escape
        ' While editing, Escape cancels the edit; otherwise it closes the dialog.
        If btnCancelar.Enabled Then
          Cancelar(sender, e)
        Else
          Ok = False
          Close()
        End If
      Case Keys.F5
        btnGuardar.PerformClick()
      Case Keys.F6
        btnEliminar.PerformClick()
      Case Keys.Enter
        ' Enter is left to txtObservaciones itself; in every other control it is passed to
        ' SendEnter.
        If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
        SendEnter(Me)
    End Select

  End Sub

  Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
    ' Selects the whole name on focus, so typing replaces it rather than appending to it.
    sender.SelectionStart = 0
    sender.SelectionLength = Len(sender.Text)
  End Sub

  ' ----------------------------------------------------------------------------------------
  ' Cuando se selecciona un registro
  ' ----------------------------------------------------------------------------------------
  Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
    Dim DS As DataSet

    ' Loads the full record from the database, because the list only holds NTasa and Nombre. With
    ' no selection, such as while the selection is changing, nothing is done.
    If Tabla.SelectedItems.Count > 0 Then
      ConsultaSQL("SELECT * FROM Tasas WHERE NTasa='" & Comillas(Tabla.SelectedItems(0).Text) & "'", DS)
      If DS.Tables(0).Rows.Count > 0 Then
        txtCodigo.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NTasa"), "")
        txtNombre.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "")
        ' A NULL price is shown as 0 instead of an empty string.
        txtPrecio.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("PRecio"), 0)
        txtObservaciones.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Observaciones"), "")
        btnEliminar.Enabled = True
        btnModificar.Enabled = True
      Else
        ' The listed code no longer exists in the table, so the fields are cleared and Modify and
        ' Delete are disabled.
        Limpiar()
        btnEliminar.Enabled = False
        btnModificar.Enabled = False
      End If
    End If
  End Sub

  ' ----------------------------------------------------------------------------------------
  Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
    FormatoTextBox(sender, 1)
  End Sub

  ' ----------------------------------------------------------------------------------------
  ' Ordenación de las columnas
  ' ----------------------------------------------------------------------------------------
  Private Sub Tabla_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
    ' Column clicks pass the column index and the shared OrdenarFilas sorter that GeneraTabla
    ' reattaches after each reload.
    OrdenarListView(e.Column, Tabla, OrdenarFilas)
  End Sub

  ' ----------------------------------------------------------------------------------------
  ' Formato de la CajaTextos
  ' ----------------------------------------------------------------------------------------
  Private Sub txtPesoLineal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    FormatoTextBox(sender, 5)
  End Sub

  ' ----------------------------------------------------------------------------------------
  ' Eventos procedentes de la barra de herramientas
  ' ----------------------------------------------------------------------------------------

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

  ' ----------------------------------------------------------------------------------------
  ' Evita que se minimice el formulario
  ' ----------------------------------------------------------------------------------------
  Private Sub dlgTasas_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    Me.ControlBox = False
  End Sub

  Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecio.TextChanged
    FormatoTextBox(sender, 5)
  End Sub
End Class
