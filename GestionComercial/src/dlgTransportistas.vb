''' <summary>
''' Maintains the rows of the Transportistas table, with their Baremos and TiposBultos child rows,
''' through a list of codes and names, an edit panel and a set of buttons. Selecting a list item
''' loads that record into the panel. Nuevo or Modificar unlock the panel, Guardar validates and
''' writes the record and then replaces its child rows, and Cancelar or a save locks it again.
''' Bloquear and DesBloquear switch between browsing and editing states, and the Modificado flag
''' tells Guardar whether to insert or update. When another form opens this dialog, the chosen code
''' and name are returned through the public Codigo, Descripcion and Ok fields.
''' </summary>
Public Class dlgTransportistas
    ''' <summary>
    ''' Codigo and Descripcion return the chosen or saved record to the calling form, and Ok is set
    ''' True only when one of them was filled.
    ''' </summary>
    Public Descripcion, Codigo As String
    Public Ok As Boolean
    ''' <summary>
    ''' True while editing an existing record, so Guardar runs an UPDATE; False after Nuevo, so it
    ''' runs an INSERT.
    ''' </summary>
    Dim Modificado As Boolean
    Public Origen As Boolean

    Private Sub Buscar()
        ' Opens the search dialog modally and selects the list item whose text equals the returned
        ' code, scrolling it into view; an empty code leaves the selection unchanged.
        Dim f As New dlgBuscador
        f.Owner = Me

        f.TipoBuscador = dlgBuscador.Buscadores.Transportistas
        f.ShowDialog()

        If f.Codigo <> "" Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(i).Text = f.Codigo Then
                    Tabla.Items.Item(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        f.Dispose()
    End Sub

    Private Sub dlgTransportistas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while Shift is held. PerformClick does nothing on a disabled
        ' button, so each key follows the current lock state set by Bloquear or DesBloquear.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2          ' Tecla F2 -> NUEVO
                    btnNuevo.PerformClick()
                Case Keys.F3          ' Tecla F3 -> MODIFICAR
                    btnModificar.PerformClick()
                Case Keys.Escape      ' Tecla ESCAPE -> CANCELAR / SALIR 
                    ' During an edit Escape cancels it; when browsing, Cancelar is disabled and
                    ' Escape closes the form instead.
                    If btnCancelar.Enabled = True Then
                        btnCancelar.PerformClick()
                    Else
                        btnCerrar.PerformClick()
                    End If
                Case Keys.F4          ' Tecla F4 -> GUARDAR
                    btnGuardar.PerformClick()
                Case Keys.F5          ' Tecla F5 -> ELIMINAR 
                    btnEliminar.PerformClick()
                Case Keys.F6          ' Tecla F6 -> BUSCAR
                    btnBuscar.PerformClick()
                Case Keys.Enter       ' Tecla INTRO
                    ' Enter is left to the observations box and is not passed to SendEnter there.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Select
                    End If
                    SendEnter(Me)
            End Select
        End If
    End Sub

     
    Private Sub dlgTransportistas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The labelling combo gets its data source before Bloquear and the list load, and Ok
        ' starts as False so that closing without a choice returns nothing.
        CargarCombos()
        Bloquear()

        Ok = False
        GeneraTabla()

    End Sub

    Private Sub CargarCombos()
        Dim dt As DataTable = clsEnvio.CargarTablaTiposEtiquetado

        ' ValueMember and DisplayMember are set before DataSource so that SelectedValue yields the
        ' NTipo column, which Guardar stores in TipoEtiquetado.
        cbTipoEtiquetado.ValueMember = "NTipo"
        cbTipoEtiquetado.DisplayMember = "Nombre"
        cbTipoEtiquetado.DataSource = dt

        cbTipoEtiquetado.SelectedIndex = 0
    End Sub


#Region "Control de Registros"
    Private Sub Nuevo()
        ' In the demo build a new record is refused once the table already holds one, judged by
        ' the Count(*) result being 1 or more.
        If versionDemo Then
            Dim ds As New DataSet
            ConsultaSQL("Select Count(*) From Transportistas", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 1 Then
                    MsgBox("En la versión demo no es posible crear mas de un transportista.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        ' DesBloquear enables Eliminar, so it is disabled again here because a record that is not
        ' yet saved cannot be deleted.
        btnEliminar.Enabled = False
        txtDescripcion.Focus()
        ' Limpiar blanks txtCodigo, so the proposed code must be assigned after it.
        Limpiar()

        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the next code as the highest NTransportista plus one, formatted to two digits. For
    ''' example, a maximum of 7 gives 8 and returns "08". An empty table gives NULL, which returns
    ''' "01". A maximum of 99 gives "100", which Guardar rejects because it accepts only two
    ''' characters.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim DT As New DataSet
        Dim res As String = ""

        ConsultaSQL("SELECT MAX(NTransportista)+1 FROM Transportistas", DT)
        For Each w As DataRow In DT.Tables(0).Rows
            If IsDBNull(w.Item(0)) Then
                res = "01"
            Else
                res = Format(ExtraeCampo(w.Item(0), "01", "dd/MM/yy"), "00")
            End If
        Next
        Return res
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        ' The code is the key used in the UPDATE's WHERE clause, so it stays locked while an
        ' existing record is being edited.
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal; for example a'b
    ''' becomes a''b.
    ''' </summary>
    Private Function Comillas(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function

    Private Sub Guardar()
        Dim DT As New DataSet

        ' Checks are made in order: a code of exactly two characters, a non-empty name, and a
        ' selected labelling type. The first one that fails shows a message and stops the save.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)

        ElseIf txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre del Transportista", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)

        ElseIf cbTipoEtiquetado.SelectedIndex < 0 Then
            MsgBox("Debe indicar un tipo de etiquetado", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)

        Else
            ' The name must be unique among the other codes; excluding the record's own code lets
            ' an edited record keep its current name.
            ConsultaSQL("SELECT Nombre FROM Transportistas WHERE Nombre='" & Comillas(txtDescripcion.Text) & "' AND NTransportista<>'" & txtCodigo.Text & "'", DT)
            If DT.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe un Transportista con el mismo nombre", MsgBoxStyle.Information)
                SetFocus2(txtDescripcion)
            Else
                If Not Modificado Then
                    ' For a new record the code is checked again before inserting, because it can
                    ' be typed by hand and may already exist. The check boxes are stored as the
                    ' strings 'True' or 'False', and TipoCalculo is stored as the combo's index.
                    ConsultaSQL("SELECT NTransportista FROM Transportistas  WHERE NTransportista='" & txtCodigo.Text & "'", DT)
                    If DT.Tables(0).Rows.Count <= 0 Then
                        EjecutaSQL("INSERT INTO Transportistas (NTransportista,Metros,Kilos,Bultos,TiposBultos,Minimo,Maximo,TipoCalculo,Observaciones,Nombre,TipoEtiquetado) VALUES ('" & txtCodigo.Text & "','" & IIf(chMetros.Checked = True, "True", "False") & "','" & IIf(chKg.Checked = True, "True", "False") & "','" & IIf(chBultos.Checked = True, "True", "False") & "','" & IIf(rbTiposBultos.Checked = True, "True", "False") & "','" & IIf(chMinimo.Checked = True, "True", "False") & "','" & IIf(chMaximo.Checked = True, "True", "False") & "','" & cbTipoCalculo.SelectedIndex & "','" & Comillas(txtObservaciones.Text) & "','" & Comillas(txtDescripcion.Text) & "','" & CStr(cbTipoEtiquetado.SelectedValue) & "')", True, Nothing, Nothing)
                    Else
                        MsgBox("Ya existe este código de Transportista", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Else ' Está modificando
                    ' An update needs the row to still exist; when it does not, the save stops
                    ' before the child tables are touched.
                    ConsultaSQL("SELECT NTransportista FROM Transportistas WHERE NTransportista='" & txtCodigo.Text & "'", DT)
                    If DT.Tables(0).Rows.Count > 0 Then
                        EjecutaSQL("UPDATE Transportistas SET " & _
                                   " Nombre='" & Comillas(txtDescripcion.Text) & "'," & _
                                   " Metros='" & IIf(chMetros.Checked = True, "True", "False") & "'," & _
                                   " Kilos='" & IIf(chKg.Checked = True, "True", "False") & "'," & _
                                   " Bultos='" & IIf(chBultos.Checked = True, "True", "False") & "'," & _
                                   " TiposBultos='" & IIf(rbTiposBultos.Checked = True, "True", "False") & "'," & _
                                   " TipoCalculo='" & cbTipoCalculo.SelectedIndex & "'," & _
                                   " Minimo='" & IIf(chMinimo.Checked = True, "True", "False") & "'," & _
                                   " Maximo='" & IIf(chMaximo.Checked = True, "True", "False") & "'," & _
                                   " Observaciones='" & Comillas(txtObservaciones.Text) & "'," & _
                                   " TipoEtiquetado='" & CStr(cbTipoEtiquetado.SelectedValue) & "'" & _
                                   " WHERE NTransportista='" & txtCodigo.Text & "'", True, Nothing, Nothing)
                    Else
                        MsgBox("No existe el Transportista a modificar en la base de datos", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If

                'Baremos
                EjecutaSQL("Delete from Baremos Where NTransportista='" & txtCodigo.Text & "'", True, Nothing, Nothing)
                ' Baremos are replaced as a whole: all of this code's rows are deleted, then each
                ' non-empty grid cell is inserted again with commas turned into dots, so 12,5 is
                ' stored as 12.5.
                For Each row As DataGridViewRow In Lista.Rows
                    If CStr(row.Cells(0).Value) <> "" Then
                        EjecutaSQL("Insert into Baremos (NTransportista,Baremo) values ('" & txtCodigo.Text & "','" & Comillas(Replace(row.Cells(0).Value, ",", ".")) & "')", True, Nothing, Nothing)
                    End If
                Next

                ' Tipos rows are always deleted but are inserted again only while rbTiposBultos is
                ' checked, so clearing that option removes the stored types on save.
                EjecutaSQL("Delete from TiposBultos Where NTransportista='" & txtCodigo.Text & "'", True, Nothing, Nothing)
                'Tipos
                If rbTiposBultos.Checked = True Then
                    For Each row As DataGridViewRow In dgTipos.Rows
                        If CStr(row.Cells(0).Value) <> "" Then
                            EjecutaSQL("Insert into TiposBultos (NTransportista,Tipo) values ('" & txtCodigo.Text & "','" & Comillas(Replace(row.Cells(0).Value, ",", ".")) & "')", True, Nothing, Nothing)
                        End If
                    Next
                End If

                ' When opened from an order or delivery-note form, the saved record is handed back
                ' through the public fields and the form closes. The lines after this still run
                ' before the close takes effect.
                If Me.Owner.Name = "dlgPedido" Or Me.Owner.Name = "frmDetalleAlbaran" Then


                    Codigo = txtCodigo.Text.Trim
                    Descripcion = txtDescripcion.Text.Trim
                    Ok = True
                    Close()
                End If

                ' After a save the panel is locked, cleared and the list rebuilt, so the new or
                ' renamed record appears in code order.
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Discards the edit by locking the panel and reloading the fields from the database for the
    ''' item still selected in the list.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim DT As New DataSet
        Dim R As Object
        ' After a Yes answer, the carrier and every row keyed by its code in TiposBultos, Tarifas,
        ' Baremos and PoblacionesZona are deleted, then the form returns to the browsing state.
        R = MsgBox("¿Desea eliminar el Transportista '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If R = MsgBoxResult.Yes Then

            EjecutaSQL("DELETE Transportistas WHERE NTransportista='" & txtCodigo.Text & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE TiposBultos WHERE NTransportista='" & txtCodigo.Text & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE Tarifas WHERE  NTransportista='" & txtCodigo.Text & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE Baremos WHERE  NTransportista='" & txtCodigo.Text & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE PoblacionesZona WHERE  NTransportista='" & txtCodigo.Text & "'", True, Nothing, Nothing)

            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browsing state: the record panels are disabled, the list area is enabled, and only Nuevo,
    ''' Cerrar and Buscar are available. Modificar and Eliminar are re-enabled when a record is
    ''' loaded.
    ''' </summary>
    Private Sub Bloquear()
        gbTipoT.Enabled = False
        Datos.Enabled = False
        chMinimo.Enabled = False
        chMaximo.Enabled = False
        Tabla1.Enabled = True
        gbTiposBultos.Enabled = False
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnBuscar.Enabled = True

        Lista.ReadOnly = True

    End Sub

    ''' <summary>
    ''' Editing state, the opposite of Bloquear: the panels and the Baremos grid become editable,
    ''' the list area is disabled so the selection cannot change during the edit, and only Cancelar,
    ''' Guardar and Eliminar stay enabled.
    ''' </summary>
    Private Sub DesBloquear()
        gbTipoT.Enabled = True
        chMinimo.Enabled = True
        chMaximo.Enabled = True
        Datos.Enabled = True
        gbTiposBultos.Enabled = True
        Lista.ReadOnly = False
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        btnBuscar.Enabled = False
    End Sub

    ''' <summary>
    ''' Resets the text boxes, the check boxes and both grids, and sets TipoCalculo to its first
    ''' entry. rbTiposBultos and cbTipoEtiquetado are left as they are.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtDescripcion.Text = ""
        txtObservaciones.Text = ""
        chMetros.Checked = False
        chBultos.Checked = False
        dgTipos.Rows.Clear()

        chKg.Checked = False
        chMinimo.Checked = False
        chMaximo.Checked = False
        cbTipoCalculo.SelectedIndex = 0
        Lista.Rows.Clear()
    End Sub

    Private Sub GeneraTabla()
        Dim DT As New DataSet
        ' Rebuilds the list from the Codigo and Nombre columns, ordered by code; the first column
        ' holds the code, which Buscar and the selection handler match against.
        ConsultaSQL("SELECT NTransportista AS Codigo,Nombre FROM Transportistas order by NTransportista", DT)
        ListaData(DT, Tabla, 0, False)
    End Sub
#End Region

#Region "Controles TextBox"
    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        ' Selects the whole text on focus so that typing replaces it.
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

#End Region

#Region "Controles ListView"
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Only when the owner is the clients form does a double-click return the selected code and
        ' name and close the dialog.
        If Me.Owner.ToString = frmClientes.ToString _
        Then
            If Tabla.SelectedItems.Count > 0 Then
                Ok = True
                Codigo = Tabla.SelectedItems.Item(0).Text
                Descripcion = Tabla.SelectedItems.Item(0).SubItems(1).Text
                MyBase.Close()
            End If
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim DT As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ' Loads the selected record into the panel. The 'True' and 'False' strings that
            ' Guardar writes are read back with CBool, and TipoCalculo is restored as a combo
            ' index.
            ConsultaSQL("SELECT * FROM Transportistas WHERE NTransportista='" & Tabla.SelectedItems(0).Text & "'", DT)
            If DT.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(DT.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(DT.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")

                txtObservaciones.Text = ExtraeCampo(DT.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
                chMetros.Checked = CBool(ExtraeCampo(DT.Tables(0).Rows(0).Item("Metros"), False, "dd/MM/yy"))
                chKg.Checked = CBool(ExtraeCampo(DT.Tables(0).Rows(0).Item("Kilos"), False, "dd/MM/yy"))
                chBultos.Checked = CBool(ExtraeCampo(DT.Tables(0).Rows(0).Item("Bultos"), False, "dd/MM/yy"))
                rbTiposBultos.Checked = CBool(ExtraeCampo(DT.Tables(0).Rows(0).Item("TiposBultos"), False, "dd/MM/yy"))
                chMinimo.Checked = CBool(ExtraeCampo(DT.Tables(0).Rows(0).Item("Minimo"), False, "dd/MM/yy"))
                chMaximo.Checked = CBool(ExtraeCampo(DT.Tables(0).Rows(0).Item("Maximo"), False, "dd/MM/yy"))
                cbTipoCalculo.SelectedIndex = CInt(ExtraeCampo(DT.Tables(0).Rows(0).Item("TipoCalculo"), 0, "dd/MM/yy"))
                cbTipoEtiquetado.SelectedValue = ExtraeCampo(DT.Tables(0).Rows(0).Item("TipoEtiquetado"), 1, "dd/MM/yy")

                CargaBaremos(txtCodigo.Text)
                CargaTipos(txtCodigo.Text)

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                ' If the listed code no longer exists in the table, the panel is cleared and
                ' Modificar and Eliminar are disabled.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If
    End Sub


    Private Sub CargaBaremos(ByVal NTransportista As String)
        Dim DT As New DataSet

        ConsultaSQL("Select * from Baremos Where NTransportista='" & NTransportista & "'", DT)
        ' The new-row placeholder is turned off while filling, so Rows.Count - 1 points to the row
        ' just added and not to the placeholder; it is turned back on afterwards so the user can
        ' add baremos.
        Lista.AllowUserToAddRows = False
        Lista.Rows.Clear()
        For Each w As DataRow In DT.Tables(0).Rows

            Lista.Rows.Add("")
            Lista.Rows(Lista.Rows.Count - 1).Cells(0).Value = ExtraeCampo(w.Item("Baremo"), "0", "dd/MM/yy")
        Next
        Lista.AllowUserToAddRows = True
    End Sub

    Private Sub CargaTipos(ByVal NTransportista As String)
        Dim DT As New DataSet
        ConsultaSQL("Select * from TiposBultos Where NTransportista='" & NTransportista & "'", DT)
        ' Same fill pattern as CargaBaremos: with the placeholder row off, the last index is the
        ' row just added.
        dgTipos.Rows.Clear()
        dgTipos.AllowUserToAddRows = False
        For Each w As DataRow In DT.Tables(0).Rows
            dgTipos.Rows.Add()
            dgTipos.Rows(dgTipos.Rows.Count - 1).Cells(0).Value = ExtraeCampo(w.Item("Tipo"), "", "dd/MM/yy")
        Next
        dgTipos.AllowUserToAddRows = True
    End Sub

#End Region

#Region "Controles Botones"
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

    Private Sub btnAñadirDireccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnEliminarBaremo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnModificarBaremo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


#End Region

    Private Sub txtBaremo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub rbTiposBultos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTiposBultos.CheckedChanged
        ' The types group is shown only when rbTiposBultos is checked, matching Guardar, which
        ' saves types only in that case.
        If rbTiposBultos.Checked Then
            gbTiposBultos.Visible = True
        Else
            gbTiposBultos.Visible = False
        End If
    End Sub


    Private Sub Lista_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lista.CellContentClick

    End Sub


    Private Sub Lista_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lista.CellEndEdit
        ' The grid reuses its editing control, so the handler added in EditingControlShowing is
        ' removed when the edit ends; otherwise each new edit would attach one more handler.
        If Not editingControlNum Is Nothing Then
            RemoveHandler editingControlNum.TextChanged, AddressOf Me.editingControlNum_TextChanged
        End If
    End Sub

    Private Sub Lista_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Lista.EditingControlShowing

        ' The formatting handler is attached only when the edited cell is in column 0, the Baremo
        ' column that Guardar reads.
        If Lista.SelectedCells.Count > 0 Then
            If Lista.SelectedCells(0).ColumnIndex = 0 Then
                editingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler editingControlNum.TextChanged, AddressOf Me.editingControlNum_TextChanged
            End If
        End If
    End Sub


    ''' <summary>
    ''' Holds the editor currently used for the Baremo column, so CellEndEdit can detach the handler
    ''' from that same control.
    ''' </summary>
    Dim EditingControlNum As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Runs on each change in the Baremo cell editor and passes the editor to FormatoTextBox with a
    ''' parameter of 6.
    ''' </summary>
    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub

End Class
