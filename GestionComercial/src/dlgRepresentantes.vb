''' <summary>
''' Maintains the sales representatives table: the list shows each code and name, selecting a row
''' loads its full record into the fields, and the user can create, edit, delete or search records.
''' The form switches between a browsing state (Bloquear) and an editing state (DesBloquear); Nuevo
''' and Modificar enter editing, while Guardar, Eliminar and Cancelar return to browsing. Modificado
''' is shared state: Nuevo clears it and Modificar sets it, and Guardar uses it to choose between
''' INSERT and UPDATE. The public fields Ok, Codigo and Descripcion hand a result back to the
''' calling form, either from a double-click when Origen is True or after a save when the owner is
''' one of two named forms. The function keys and Escape repeat the toolbar actions, but only while
''' the matching button is enabled and visible.
''' </summary>
Public Class dlgRepresentantes
  ''' <summary>
  ''' Name handed back to the caller. It is filled only by a double-click while Origen is True, or
  ''' by a save when the owner is frmClientes or frmDetalleFactura.
  ''' </summary>
  Public Descripcion As String
  Public Codigo As String
  ''' <summary>
  ''' True only after one of those two hand-backs. Load resets it to False, and closing with Escape
  ''' sets it to False again.
  ''' </summary>
  Public Ok As Boolean
  ''' <summary>
  ''' Guardar reads this flag: False inserts a new row after checking that the code is free, True
  ''' updates the existing row with that code.
  ''' </summary>
  Private Modificado As Boolean
  ''' <summary>
  ''' Only read in this class, by Tabla_DoubleClick. When True, a double-click returns the row to
  ''' the caller and closes the form.
  ''' </summary>
  Public Origen As Boolean

  ''' <summary>
  ''' Opens the search dialog modally, then selects every list row whose text equals the returned
  ''' code. Selecting a row raises SelectedIndexChanged, which loads that record into the fields. An
  ''' empty code leaves the selection as it was.
  ''' </summary>
  Private Sub Buscar()
    Dim d As New dlgBuscador
    d.Owner = Me
    d.TipoBuscador = dlgBuscador.Buscadores.Representantes
    d.ShowDialog()

    If d.Codigo <> "" Then
      For I = 0 To Tabla.Items.Count - 1
        If Tabla.Items(I).Text = d.Codigo Then
          Tabla.Items(I).Selected = True
          Tabla.EnsureVisible(I)
        End If
      Next
    End If
    ' Codigo is read before the dialog is disposed.
    d.Dispose()
  End Sub

  ''' <summary>
  ''' Only unshifted keys are handled. Each shortcut runs only while its button is enabled and
  ''' visible, so the keys follow the same browsing and editing states that Bloquear and DesBloquear
  ''' set on the buttons.
  ''' </summary>
  Private Sub dlgRepresentantes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    Dim B As ToolStripButton = Nothing

    If Not e.Shift Then
      Select Case e.KeyCode
        Case Keys.F2
          B = btnNuevo
          If Not B Is Nothing Then
            If B.Enabled And B.Visible Then Nuevo()
          End If
        Case Keys.F3
          B = btnModificar
          If Not B Is Nothing Then
            If B.Enabled And B.Visible Then Modificar()
          End If
        ' While editing, Cancelar is enabled and Escape discards the edit. While browsing, Escape
        ' closes the form with Ok False, provided Cerrar is available.
        Case Keys.Escape
          If btnCancelar.Enabled Then
            B = btnCancelar
            If Not B Is Nothing Then
              If B.Enabled And B.Visible Then Cancelar(sender, e)
            End If
          Else
            B = btnCerrar
            If Not B Is Nothing Then
              If B.Enabled And B.Visible Then
                Ok = False
                Close()
              End If
            End If
          End If
        Case Keys.F4
          B = btnGuardar
          If Not B Is Nothing Then
            If B.Enabled And B.Visible Then Guardar()
          End If
        Case Keys.F5
          B = btnEliminar
          If Not B Is Nothing Then
            If B.Enabled And B.Visible Then Eliminar()
          End If
        Case Keys.F6
          B = btnBuscar
          If Not B Is Nothing Then
            If B.Enabled And B.Visible Then Buscar()
          End If
        Case Keys.Enter
          ' Enter inside txtObservaciones is left to that control; in any other control it goes to
          ' SendEnter.
          If ActiveControl.Name = "txtObservaciones" Then Exit Sub
          SendEnter(Me)
      End Select
    End If
  End Sub

  Private Sub dlgRepresentantes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The form opens in the browsing state with Ok False and the list filled. The commission panel
    ' is shown only when the application's commission type is per representative.
    Bloquear()
    Ok = False
    GeneraTabla()

    If Aplicacion.TipoComision = clsAplicacion.TiposComisiones.ComisionesRepresentantes Then
      pComision.Visible = True
    End If
  End Sub

  Private Sub Nuevo()
    ' Modificado False makes Guardar insert. Limpiar must run before AsignarCodigo, because
    ' Limpiar also clears txtCodigo and would erase the proposed code.
    Modificado = False
    DesBloquear()
    txtCodigo.Enabled = True
    btnEliminar.Enabled = False
    txtDescripcion.Focus()

    Limpiar()
    txtCodigo.Text = AsignarCodigo()
  End Sub

  Private Function AsignarCodigo() As String
    Dim Data As New DataSet
    Dim C As String = ""

    ' Proposes the highest existing number plus one. MAX returns NULL on an empty table, which
    ' gives "01". Otherwise the "00" format pads to two digits, so a maximum of 7 gives "08". A
    ' result of 100 keeps three characters, and Guardar rejects any code that is not exactly two
    ' long.
    ConsultaSQL("SELECT MAX(NRepresentante)+1 FROM Representantes", Data)
    For Each r As DataRow In Data.Tables(0).Rows
      If IsDBNull(r.Item(0)) Then
        C = "01"
      Else
        C = Format(ExtraeCampo(r.Item(0), "01", "dd/MM/yy"), "00")
      End If
    Next

    Return C
  End Function

  Private Sub Modificar()
    ' The code box is disabled because the UPDATE finds the row by this code, so the code cannot
    ' be changed during an edit.
    Modificado = True
    DesBloquear()
    btnEliminar.Enabled = False
    txtCodigo.Enabled = False
    txtDescripcion.Focus()

    txtDescripcion.SelectionStart = 0
    txtDescripcion.SelectionLength = Len(txtDescripcion.Text)
  End Sub

  ''' <summary>
  ''' Doubles single quotes so the text fits inside the quoted SQL literals built below; for
  ''' example, O'Neil becomes O''Neil.
  ''' </summary>
  Private Function SQLTexto(ByVal Texto As String) As String
    Return Replace(Texto, "'", "''")
  End Function

  Private Sub Guardar()
    Dim Data As New DataSet
    Dim Parametros() As SqlClient.SqlParameter
    Dim Rt As String

    ' Checks run in this order: code length exactly 2, name not empty, name not used by another
    ' code, and NIF format. Only the NIF check can be overridden by the user.
    If Len(txtCodigo.Text) <> 2 Then
      MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
      SetFocus2(txtCodigo)
      Exit Sub
    End If

    If txtDescripcion.Text = "" Then
      MsgBox("Debe introducir el nombre del representante", MsgBoxStyle.Information)
      SetFocus2(txtDescripcion)
      Exit Sub
    End If

    ' Excluding the record's own code means an edit that keeps the same name does not count as a
    ' duplicate of itself.
    ConsultaSQL("SELECT Nombre FROM Representantes WHERE Nombre='" & SQLTexto(txtDescripcion.Text) & "' AND NRepresentante<>'" & SQLTexto(txtCodigo.Text) & "'", Data)
    If Data.Tables(0).Rows.Count > 0 Then
      MsgBox("Ya existe un representante con el mismo nombre", MsgBoxStyle.Information)
      SetFocus2(txtDescripcion)
      Exit Sub
    End If

    'Comprobar si el N.I.F. es correcto
    If Not ComprobarDocumento(txtNIF.Text) Then
      If MsgBox("El formato del N.I.F. introducido no es correcto ¿Desea continuar de todos modos?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
        txtNIF.Focus()
        Exit Sub
      End If
    End If

    If Not Modificado Then
      ' A code proposed or typed for a new record may already exist, so the insert happens only
      ' when no row has it.
      ConsultaSQL("SELECT NRepresentante FROM Representantes  WHERE NRepresentante='" & SQLTexto(txtCodigo.Text) & "'", Data)
      If Data.Tables(0).Rows.Count <= 0 Then
        ' The commission is sent with its comma replaced by a dot, so "2,5" becomes "2.5", and an
        ' empty box becomes "0". The three copy checkboxes are stored as "1" or "0".
        Rt = "INSERT INTO Representantes (NRepresentante,Nombre,CIF,Direccion,CPostal,Poblacion,Provincia,Pais,Telefono,Telefono2,Fax,Comision,Observaciones,eMail,Web,EnviarCopiaPedido,EnviarCopiaAlbaran,EnviarCopiaFactura)" & _
             " VALUES ('" & SQLTexto(txtCodigo.Text) & "'," & "'" & SQLTexto(txtDescripcion.Text) & "'," & "'" & SQLTexto(txtNIF.Text) & "'," & "'" & SQLTexto(txtDireccion.Text) & "'," & "'" & SQLTexto(txtCPostal.Text) & "'," & "'" & SQLTexto(txtPoblacion.Text) & "'," & "'" & SQLTexto(txtProvincia.Text) & "'," & "'" & SQLTexto(txtPais.Text) & "'," & "'" & SQLTexto(txtTelefono.Text) & "'," & "'" & SQLTexto(txtTelefono2.Text) & "'," & "'" & SQLTexto(txtFax.Text) & "'," & "'" & IIf(txtComision.Text = "", "0", SQLTexto(Replace(txtComision.Text, ",", "."))) & "','" & SQLTexto(txtObservaciones.Text) & "','" & SQLTexto(txtEMail.Text) & "','" & SQLTexto(txtWeb.Text) & "','" & IIf(chCopiaPedido.Checked, "1", "0") & "','" & IIf(chCopiaAlbaran.Checked, "1", "0") & "','" & IIf(chCopiaFactura.Checked, "1", "0") & "')"
        EjecutaSQL(Rt, True, Parametros, Nothing)
      Else MsgBox("Ya existe este código de representante", MsgBoxStyle.Exclamation) : Exit Sub
      End If
    Else
      ' The update goes ahead only if the row still exists; otherwise an error message is shown
      ' and the form stays in editing.
      ConsultaSQL("SELECT NRepresentante FROM Representantes WHERE NRepresentante='" & SQLTexto(txtCodigo.Text) & "'", Data)
      If Data.Tables(0).Rows.Count > 0 Then
        Rt = "UPDATE Representantes SET " & _
             " Nombre='" & SQLTexto(txtDescripcion.Text) & "'," & _
             " CIF='" & SQLTexto(txtNIF.Text) & "'," & _
       " Direccion='" & SQLTexto(txtDireccion.Text) & "'," & _
       " CPostal='" & SQLTexto(txtCPostal.Text) & "'," & _
       " Poblacion='" & SQLTexto(txtPoblacion.Text) & "'," & _
       " Provincia='" & SQLTexto(txtProvincia.Text) & "'," & _
       " Pais='" & SQLTexto(txtPais.Text) & "'," & _
       " Telefono='" & SQLTexto(txtTelefono.Text) & "'," & _
       " Telefono2='" & SQLTexto(txtTelefono2.Text) & "'," & _
       " Fax='" & SQLTexto(txtFax.Text) & "'," & _
       " Comision='" & IIf(txtComision.Text = "", "0", SQLTexto(Replace(txtComision.Text, ",", "."))) & "'," & _
       " Observaciones='" & SQLTexto(txtObservaciones.Text) & "'," & _
       " EMail='" & SQLTexto(txtEMail.Text) & "'," & _
       " EnviarCopiaPedido='" & IIf(chCopiaPedido.Checked, "1", "0") & "'," & _
       " EnviarCopiaAlbaran='" & IIf(chCopiaAlbaran.Checked, "1", "0") & "'," & _
       " EnviarCopiaFactura='" & IIf(chCopiaFactura.Checked, "1", "0") & "'," & _
       " Web='" & SQLTexto(txtWeb.Text) & "' " & _
             "WHERE NRepresentante='" & SQLTexto(txtCodigo.Text) & "'"
        EjecutaSQL(Rt, True, Parametros, Nothing)
      Else
        MsgBox("No existe el representante a modificar en la base de datos", MsgBoxStyle.Critical)
        Exit Sub
      End If
    End If

    ' When called from frmClientes or frmDetalleFactura, a save hands back the trimmed code and
    ' name and closes the form. With any other owner the form stays open, returns to browsing,
    ' clears the fields and reloads the list.
    If Owner.Name = "frmClientes" Or Owner.Name = "frmDetalleFactura" Then
      Codigo = txtCodigo.Text.Trim
      Descripcion = txtDescripcion.Text.Trim
      Ok = True
      Close()
    End If
    Bloquear()
    Limpiar()
    GeneraTabla()
  End Sub

  ''' <summary>
  ''' Discards the edit by returning to browsing and reloading the selected row. If no row is
  ''' selected, the reload does nothing and the edited text stays in the fields.
  ''' </summary>
  Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
    Bloquear()
    Tabla_SelectedIndexChanged(sender, e)
  End Sub

  Private Sub Eliminar()
    Dim Data As New DataSet
    Dim Parametros() As SqlClient.SqlParameter

    If MsgBox("¿Desea eliminar el representante '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
      ' Deleting is refused while any client still references this code. Otherwise the row is
      ' deleted and the form returns to browsing with the list refreshed.
      ConsultaSQL("SELECT * FROM Clientes WHERE NRepresentante='" & SQLTexto(txtCodigo.Text) & "'", Data)
      If Data.Tables(0).Rows.Count > 0 Then
        MsgBox("No se puede eliminar el representante porque existen clientes con este representante", MsgBoxStyle.Exclamation)
        Exit Sub
      End If

      EjecutaSQL("DELETE Representantes WHERE NRepresentante='" & SQLTexto(txtCodigo.Text) & "'", True, Parametros, Nothing)

      Bloquear()
      Limpiar()
      GeneraTabla()
    End If
  End Sub

  ''' <summary>
  ''' Browsing state: the data panel is disabled and the list is usable. Modificar and Eliminar stay
  ''' disabled until SelectedIndexChanged loads a row.
  ''' </summary>
  Private Sub Bloquear()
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

  ''' <summary>
  ''' Editing state: the list is disabled so the selection cannot change during an edit. Eliminar is
  ''' enabled here, but both Nuevo and Modificar turn it off again straight after calling this.
  ''' </summary>
  Private Sub DesBloquear()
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
    txtNIF.Text = ""
    txtDireccion.Text = ""
    txtCPostal.Text = ""
    txtPoblacion.Text = ""
    txtComision.Text = ""
    txtProvincia.Text = ""
    txtPais.Text = ""
    txtTelefono.Text = ""
    txtTelefono2.Text = ""
    txtFax.Text = ""
    txtEMail.Text = ""
    txtNIF.Text = ""
    txtObservaciones.Text = ""
    txtWeb.Text = ""
    chCopiaPedido.Checked = False
    chCopiaAlbaran.Checked = False
    chCopiaFactura.Checked = False
  End Sub

  ''' <summary>
  ''' The list is ordered by code. Its first column holds the code, which Buscar, Tabla_DoubleClick
  ''' and Tabla_SelectedIndexChanged all read from the item text.
  ''' </summary>
  Private Sub GeneraTabla()
    Dim Data As New DataSet

    ConsultaSQL("SELECT NRepresentante AS Codigo,Nombre FROM Representantes order by NRepresentante", Data)
    ListaData(Data, Tabla, 0, False)
  End Sub

  Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
    ' Selects the whole text when the box gets focus, so typing replaces the old value.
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
    ' The code box passes 1 to FormatoTextBox, while most other boxes pass 55.
    FormatoTextBox(sender, 1)
  End Sub

  Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
    ' Hands back the code from the first column and the name from the second, but only when Origen
    ' is True and a row is selected.
    If Origen Then
      If Tabla.SelectedItems.Count > 0 Then
        Ok = True
        Codigo = Tabla.SelectedItems(0).Text
        Descripcion = Tabla.SelectedItems(0).SubItems(1).Text
        Me.Close()
      End If
    End If
  End Sub

  Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
    Dim Data As New DataSet

    ' This event also fires when the selection is cleared; with no row selected, the fields and
    ' buttons are left unchanged.
    If Tabla.SelectedItems.Count > 0 Then
      ConsultaSQL("SELECT * FROM Representantes WHERE NRepresentante='" & SQLTexto(Tabla.SelectedItems(0).Text) & "'", Data)
      If Data.Tables(0).Rows.Count > 0 Then
        txtCodigo.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("NRepresentante"), "", "dd/MM/yy")
        txtDescripcion.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
        txtDireccion.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Direccion"), "", "dd/MM/yy")
        txtCPostal.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
        txtPoblacion.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy")
        txtComision.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Comision"), "", "dd/MM/yy")
        txtProvincia.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Provincia"), "", "dd/MM/yy")
        txtPais.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Pais"), "", "dd/MM/yy")
        txtTelefono.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Telefono"), "", "dd/MM/yy")
        txtTelefono2.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Telefono2"), "", "dd/MM/yy")
        txtFax.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Fax"), "", "dd/MM/yy")
        txtEMail.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("EMail"), "", "dd/MM/yy")
        txtWeb.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Web"), "", "dd/MM/yy")
        txtNIF.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("CIF"), "", "dd/MM/yy")
        txtObservaciones.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
        ' The checkboxes fall back to False through ExtraeCampo.
        chCopiaPedido.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("EnviarCopiaPedido"), False, "dd/MM/yy")
        chCopiaAlbaran.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("EnviarCopiaAlbaran"), False, "dd/MM/yy")
        chCopiaFactura.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("EnviarCopiaFactura"), False, "dd/MM/yy")
        btnEliminar.Enabled = True
        btnModificar.Enabled = True
      Else
        ' If the selected code has no row in the database, the fields are cleared and Modificar
        ' and Eliminar are disabled.
        Limpiar()
        btnEliminar.Enabled = False
        btnModificar.Enabled = False
      End If
    End If
  End Sub

  Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
    ' Closing with this button leaves Ok at whatever value it already had.
    Close()
  End Sub

  ''' <summary>
  ''' Each toolbar button calls the same routine as its keyboard shortcut, so both paths behave the
  ''' same way.
  ''' </summary>
  Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
    Nuevo()
  End Sub

  Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
    Modificar()
  End Sub

  Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
    Guardar()
  End Sub

  Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
    Cancelar(sender, e)
  End Sub

  Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
    Eliminar()
  End Sub

  Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
    Buscar()
  End Sub

  Private Sub txtNIF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNIF.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtDireccion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtCPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCPostal.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtPoblacion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPoblacion.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtProvincia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProvincia.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtPais_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPais.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtTelefono2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono2.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtWeb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeb.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtObservaciones_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
    FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtComision_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComision.TextChanged
    ' The commission box passes 5 to FormatoTextBox; Guardar later turns its comma into a dot
    ' before saving.
    FormatoTextBox(sender, 5)
  End Sub
End Class
