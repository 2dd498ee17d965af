' Maintains tariff groups: the upper list shows every group from GruposTarifas, and selecting one
' loads its header and its ordered tariffs into the edit panel. Bloquear and DesBloquear switch
' between browse mode and edit mode. Nuevo or Modificar enter edit mode and set Modificado, which
' Guardar later reads to choose INSERT or UPDATE; Guardar and Cancelar return to browse mode.
' TablaTarifas is the working copy of the group's tariffs: each item's Tag holds the tariff code
' and its third column's Tag holds the currency number, and Guardar rewrites DetalleGruposTarifas
' from it in list order. When the owner is frmClientes, double-clicking a group hands it back
' through Codigo, Referencia, Descripcion and Ok.
Option Explicit On

Public Class dlgGruposTarifas

    ''' <summary>
    ''' Referencia, Descripcion and Codigo are filled only by Tabla_DoubleClick, which also sets Ok
    ''' to True; Load and the Escape close leave Ok False.
    ''' </summary>
    Public Referencia As String
    Public Descripcion As String
    Public Codigo As String
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar, so Guardar inserts a new row or updates the
    ''' existing one.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean

    ''' <summary>
    ''' Setting Selected on a matching row raises Tabla_SelectedIndexChanged, so finding a group
    ''' also loads its details into the panel.
    ''' </summary>
    Private Sub Buscar()

        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.GruposDeTarifas
        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(i).Text = dlg.Codigo Then
                    Tabla.Items.Item(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        ' Disposed only after dlg.Codigo has been read.
        dlg.Dispose()

    End Sub

    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is both enabled and visible, so keys obey
    ''' the same browse/edit state as the buttons; nothing happens while Shift is held.
    ''' </summary>
    Private Sub dlgGruposTarifas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim btn As ToolStripButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    btn = btnNuevo
                    If btn IsNot Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Nuevo()
                    End If
                    Exit Sub
                Case Keys.F3
                    btn = btnModificar
                    If btn IsNot Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Modificar()
                    End If
                    Exit Sub
                ' In edit mode Cancelar is enabled and Escape discards the edit; in browse mode
                ' Escape closes the dialog with Ok False.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        btn = btnCancelar
                        If btn IsNot Nothing AndAlso (btn.Enabled And btn.Visible) Then
                            Cancelar(sender, e)
                        End If
                    Else
                        btn = btnCerrar
                        If btn IsNot Nothing AndAlso (btn.Enabled And btn.Visible) Then
                            Ok = False
                            Me.Close()
                        End If
                    End If
                    Exit Sub
                Case Keys.F4
                    btn = btnGuardar
                    If btn IsNot Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Guardar()
                    End If
                    Exit Sub
                Case Keys.F5
                    btn = btnEliminar
                    If btn IsNot Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Eliminar()
                    End If
                    Exit Sub
                Case Keys.F6
                    btn = btnBuscar
                    If btn IsNot Nothing AndAlso (btn.Enabled And btn.Visible) Then
                        Buscar()
                    End If
                    Exit Sub
                ' Enter goes to SendEnter except when the focus is in txtObservaciones.
                Case Keys.Enter
                    If ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    Else
                        SendEnter(Me)
                        Exit Sub
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Starts in browse mode with Ok False; the combo is filled before the grid so later
    ''' SelectedValue assignments have a data source to match.
    ''' </summary>
    Private Sub dlgGruposTarifas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        Ok = False
        btnAsignarGrupostarifasClientes.Visible = Aplicacion.FuncionamientoGruposTarifas
        CargarComboDivisas()
        GeneraTabla()
        ' Overrides the earlier visibility: the assign button shows only when the CLIENTES
        ' permission check passes and FuncionamientoGruposTarifas is on.
        If ValidarPermiso("CLIENTES", "", False) Then
            If Aplicacion.FuncionamientoGruposTarifas Then
                btnAsignarGrupostarifasClientes.Visible = True
            Else
                btnAsignarGrupostarifasClientes.Visible = False
            End If
        Else
            btnAsignarGrupostarifasClientes.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' ValueMember is NDivisa, so cbDivisa.SelectedValue is the currency number that Guardar and
    ''' btnAñadirOperacion compare with the tariffs' currency Tags.
    ''' </summary>
    Private Sub CargarComboDivisas()
        Dim dg As New clsDivisa
        cbDivisa.ValueMember = "NDivisa"
        cbDivisa.DisplayMember = "Nombre"
        cbDivisa.DataSource = clsDivisa.CargarTablaDivisas
    End Sub

    ''' <summary>
    ''' DesBloquear enables Eliminar, so it is switched off again afterwards. Limpiar blanks
    ''' txtCodigo, so the proposed code must be assigned after it.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        cbDivisa.Enabled = True
        btnEliminar.Enabled = False
        Limpiar()
        txtReferencia.Focus()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes MAX(NGrupo)+1 as the next code; an empty table yields NULL and gives "1", and a
    ''' highest group of 7 gives "8".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Datos As New DataSet
        Dim i As String = ""

        ConsultaSQL("SELECT MAX(NGrupo)+1 FROM GruposTarifas", Datos)
        For Each Fila As DataRow In Datos.Tables(0).Rows
            If IsDBNull(Fila(0)) Then
                i = "1"
            Else
                i = CStr(ExtraeCampo(Fila(0), "1", "dd/MM/yy"))
            End If
        Next
        Return i
    End Function

    ''' <summary>
    ''' Code and currency stay locked while editing, so the key used by the UPDATE cannot change and
    ''' the tariffs already in the group keep matching the currency.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        cbDivisa.Enabled = False
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtReferencia.Focus()
        txtReferencia.SelectionStart = 0
        txtReferencia.SelectionLength = Len(txtReferencia.Text)
    End Sub

    ''' <summary>
    ''' Each failed check shows a message and exits without saving, leaving the dialog in edit mode
    ''' so the user can correct the data.
    ''' </summary>
    Private Sub Guardar()
        Dim Datos As New DataSet
        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El formato de código introducido no es correcto", vbInformation)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If txtReferencia.Text = "" Then
            MsgBox("Debe introducir la referencia del grupo de tarifas", vbInformation)
            SetFocus2(txtReferencia)
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre del grupo", vbInformation)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        'Comprobaciones
        ConsultaSQL("SELECT Referencia FROM GruposTarifas WHERE Referencia='" & Replace(txtReferencia.Text, "'", "''") & "' AND NGrupo<>'" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
        ' The NGrupo<> condition excludes the group being saved, so saving an unchanged group does
        ' not clash with itself; any other group with the same reference blocks the save.
        If Datos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un grupo con la misma referencia", vbInformation)
            SetFocus2(txtReferencia)
            Exit Sub
        End If

        ConsultaSQL("SELECT Nombre FROM GruposTarifas WHERE Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "' AND NGrupo<>'" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un grupo con el mismo nombre", vbInformation)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        'Comprobar que todos los grupos tienen la misma divisa que el del grupo por si se ha cambiado la divisa
        Dim fila As ListViewItem
        ' Every tariff in the working list must carry the group's currency number in its
        ' third-column Tag, whether it came from the database or from btnAñadirOperacion.
        For Each fila In TablaTarifas.Items
            If fila.SubItems(2).Tag <> cbDivisa.SelectedValue Then
                MsgBox("La tarifa '" & fila.SubItems(1).Text & "' tiene asociada una divisa diferente a la del grupo", vbInformation)
                Exit Sub
            End If
        Next

        'Guardar
        If Not Modificado Then
            ' A new group is inserted only if its code is still free, since another group with
            ' that code may have been saved after AsignarCodigo proposed it.
            ConsultaSQL("SELECT NGrupo FROM GruposTarifas  WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO GruposTarifas (NGrupo,Referencia,NDivisa,Nombre) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "'," & "'" & Replace(txtReferencia.Text, "'", "''") & "'," & "'" & Replace(CStr(cbDivisa.SelectedValue), "'", "''") & "','" & Replace(txtDescripcion.Text, "'", "''") & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de grupo", vbExclamation)
                Exit Sub
            End If
        Else
            ' An update needs the row to still exist; if it has been deleted meanwhile, nothing is
            ' written.
            ConsultaSQL("SELECT NGrupo FROM GruposTarifas WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE GruposTarifas SET " & " Referencia='" & Replace(txtReferencia.Text, "'", "''") & "'," & " NDivisa='" & Replace(CStr(cbDivisa.SelectedValue), "'", "''") & "'," & " Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "'" & " WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe el grupo de tarifas a modificar en la base de datos", vbCritical)
                Exit Sub
            End If
        End If

        'Borrar las tarifas del grupo y cargar las nuevas
        EjecutaSQL("DELETE DetalleGruposTarifas WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)

        ' The group's details were deleted just above, so the list is written back in full with
        ' Indice taken from each item's position. Three tariffs get Indice 0, 1 and 2, which
        ' Tabla_SelectedIndexChanged reads back through ORDER BY Indice.
        Dim fila2 As ListViewItem
        For Each fila2 In TablaTarifas.Items
            EjecutaSQL("INSERT INTO DetalleGruposTarifas (NGrupo,Indice,NTarifa) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & CStr(fila2.Index) & "','" & Replace(CStr(fila2.Tag), "'", "''") & "')", True, Nothing, Nothing)
        Next

        ' Rebuilding the grid clears the list, so no group remains selected after a save.
        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Re-runs the selection handler to reload the selected group from the database and drop
    ''' unsaved edits; with no row selected that handler does nothing, so the fields keep their
    ''' text.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As System.Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Deletes both the group row and its detail rows after confirmation, then clears the panel and
    ''' reloads the grid.
    ''' </summary>
    Private Sub Eliminar()
        Dim Datos As New DataSet
        Dim r
        r = MsgBox("¿Desea eliminar el grupo '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        If r = vbYes Then
            EjecutaSQL("DELETE GruposTarifas WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE DetalleGruposTarifas WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse mode. Modificar and Eliminar stay disabled until Tabla_SelectedIndexChanged loads an
    ''' existing group and enables them.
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
    ''' Edit mode. Nuevo and Modificar then adjust the code, currency and Eliminar controls to their
    ''' own case.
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

    ''' <summary>
    ''' Also empties TablaTarifas, the working list of the group's tariffs.
    ''' </summary>
    Private Sub Limpiar()
        cbDivisa.SelectedValue = 0
        txtCodigo.Text = ""
        txtReferencia.Text = ""
        txtDescripcion.Text = ""
        TablaTarifas.Items.Clear()
    End Sub

    ''' <summary>
    ''' The columns are code, reference and name, in that order; Tabla_DoubleClick reads SubItems(1)
    ''' and SubItems(2) by these positions, and Buscar matches on the code in the first column.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Datos As New DataSet
        Tabla.Items.Clear()
        ConsultaSQL("SELECT NGrupo AS Codigo,Referencia,Nombre FROM GruposTarifas order by Referencia", Datos)
        For Each Fila As DataRow In Datos.Tables(0).Rows
            Dim i As ListViewItem = Tabla.Items.Add(CStr(ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy")))
            i.SubItems.Add(ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy"))
            i.SubItems.Add(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"))
        Next
    End Sub

    ''' <summary>
    ''' Selects the whole text when the field gets focus, so typing replaces it.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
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
    ''' The owner is compared with the frmClientes default instance through ToString; with any other
    ''' owner, or with none, double-click does nothing.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Not Me.Owner Is Nothing Then
            If Me.Owner.ToString = frmClientes.ToString Then
                If Tabla.SelectedItems.Count > 0 Then
                    Ok = True
                    Codigo = Tabla.SelectedItems(0).Text
                    Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                    Descripcion = Tabla.SelectedItems(0).SubItems(2).Text
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only acts while some row is selected; when the selection becomes empty, the panel keeps what
    ''' it last showed.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Datos As New DataSet
        Dim DatosTarifasGrupos As New DataSet
        Dim DatosAux As New DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM GruposTarifas WHERE NGrupo='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = CStr(ExtraeCampo(Datos.Tables(0).Rows(0)("NGrupo"), "", "dd/MM/yy"))
                txtReferencia.Text = CStr(ExtraeCampo(Datos.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy"))
                cbDivisa.SelectedValue = ExtraeCampo(Datos.Tables(0).Rows(0)("NDivisa"), 0, "dd/MM/yy")
                txtDescripcion.Text = CStr(ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy"))

                ' The INNER JOIN drops detail rows whose tariff is not in Tarifas. The LEFT JOIN
                ' keeps tariffs with no currency, and for those "EURO" and 0 are passed as
                ' fallbacks for the name and the number.
                ConsultaSQL("SELECT Tarifas.NTarifa,Tarifas.Referencia,Tarifas.Nombre,Divisas.Nombre as Divisa,Divisas.NDivisa FROM DetalleGruposTarifas  INNER JOIN Tarifas ON DetalleGruposTarifas.NTarifa=Tarifas.NTarifa  LEFT OUTER JOIN Divisas ON Tarifas.NDivisa = Divisas.NDivisa  WHERE NGrupo='" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY Indice", DatosTarifasGrupos)

                TablaTarifas.Items.Clear()
                For Each Fila As DataRow In DatosTarifasGrupos.Tables(0).Rows
                    TablaTarifas.Items.Add(ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy"))
                    ' The item Tag holds the tariff code and SubItems(2).Tag holds the currency
                    ' number. btnAñadirOperacion builds items with the same layout, and Guardar
                    ' and the duplicate check rely on it.
                    TablaTarifas.Items(TablaTarifas.Items.Count - 1).Tag = ExtraeCampo(Fila("NTarifa"), "", "dd/MM/yy")
                    TablaTarifas.Items(TablaTarifas.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"))
                    TablaTarifas.Items(TablaTarifas.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Divisa"), "EURO", "dd/MM/yy"))
                    TablaTarifas.Items(TablaTarifas.Items.Count - 1).SubItems(2).Tag = ExtraeCampo(Fila("NDivisa"), 0, "dd/MM/yy")
                Next

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                ' The group is no longer in the table, so the panel is cleared and the edit
                ' buttons stay off.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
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

    Private Sub txtComision_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    ''' <summary>
    ''' Hides the control box again after every resize.
    ''' </summary>
    Private Sub dlgGruposTarifas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Adds a tariff to the working list only. Nothing is written until Guardar, which then saves
    ''' the new tariff at the end of the order.
    ''' </summary>
    Private Sub btnAñadirOperacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirOperacion.Click
        Dim dlg As New dlgBuscador
        Dim Duplicado As Boolean
        Dim Divisa As String
        Dim DatosDuplicado As New DataTable
        Dim NumeroDivisa As Integer

        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Tarifas

        dlg.ShowDialog()

        If dlg.Codigo <> "" Then
            'Comprobar que el codigo de tarifa se puede añadir al grupo de tarifas
            ConsultaSQL("SELECT Divisas.* FROM Tarifas LEFT OUTER JOIN Divisas ON Tarifas.NDivisa = Divisas.NDivisa WHERE NTarifa='" & Replace(dlg.Codigo, "'", "''") & "'", DatosDuplicado, -1)
            ' Rejects a tariff whose currency differs from the group's; for example, with the
            ' group on currency 2, a tariff on currency 3 is refused.
            If DatosDuplicado.Rows.Count > 0 Then
                NumeroDivisa = CInt(ExtraeCampo(DatosDuplicado.Rows(0)("NDivisa"), 0, "dd/MM/yy"))
                Divisa = CStr(ExtraeCampo(DatosDuplicado.Rows(0)("Nombre"), "EURO", "dd/MM/yy"))
                If NumeroDivisa <> cbDivisa.SelectedValue Then
                    MsgBox("No se puede añadir una tarifa con divisa diferente a la del grupo", vbInformation)
                    Exit Sub
                End If
            Else
                MsgBox("No existe la tarifa seleccionada", vbInformation)
                Exit Sub
            End If

            'Comprobar que no existe la tarifa
            For Each Fila As ListViewItem In TablaTarifas.Items
                ' A tariff already in the list, recognised by its code in the item Tag, is not
                ' added a second time.
                If Fila.Tag = dlg.Codigo Then
                    Duplicado = True
                End If
            Next
            If Duplicado Then
                MsgBox("Ya se ha añadido la tarifa actual", vbInformation)
                Exit Sub
            End If

            ' Appended with the same Tag layout used in Tabla_SelectedIndexChanged, so the
            ' currency check in Guardar sees it.
            TablaTarifas.Items.Add(dlg.Referencia)
            TablaTarifas.Items(TablaTarifas.Items.Count - 1).Tag = dlg.Codigo
            TablaTarifas.Items(TablaTarifas.Items.Count - 1).SubItems.Add(dlg.Nombre)
            TablaTarifas.Items(TablaTarifas.Items.Count - 1).SubItems.Add(Divisa)
            TablaTarifas.Items(TablaTarifas.Items.Count - 1).SubItems(2).Tag = NumeroDivisa
        End If

    End Sub

    ''' <summary>
    ''' Removes the first selected tariff from the working list; the database changes only when
    ''' Guardar rewrites the details.
    ''' </summary>
    Private Sub btnEliminarOperacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarOperacion.Click
        If TablaTarifas.SelectedItems.Count > 0 Then
            TablaTarifas.SelectedItems(0).Remove()
        End If
    End Sub

    ''' <summary>
    ''' With exactly one tariff selected and not first, it moves up one place, for example from
    ''' index 2 to 1. Because Guardar stores list position as Indice, this changes the saved order.
    ''' </summary>
    Private Sub btnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubir.Click
        If TablaTarifas.SelectedItems.Count = 1 Then
            If TablaTarifas.SelectedItems(0).Index > 0 Then
                Dim i As ListViewItem = CType(TablaTarifas.SelectedItems(0).Clone, ListViewItem)
                Dim j As Integer = TablaTarifas.SelectedItems(0).Index
                TablaTarifas.Items.Remove(TablaTarifas.SelectedItems(0))
                TablaTarifas.Items.Insert(j - 1, i)
                TablaTarifas.Items(j - 1).Selected = True
            End If
        End If
        TablaTarifas.Focus()
    End Sub

    ''' <summary>
    ''' Mirror of btnSubir: the selected tariff moves down one place, and the last item is left
    ''' where it is. Focus returns to the list so the moved item stays highlighted.
    ''' </summary>
    Private Sub btnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBajar.Click
        If TablaTarifas.SelectedItems.Count = 1 Then
            If TablaTarifas.SelectedItems(0).Index < TablaTarifas.Items.Count - 1 Then
                Dim i As ListViewItem = CType(TablaTarifas.SelectedItems(0).Clone, ListViewItem)
                Dim j As Integer = TablaTarifas.SelectedItems(0).Index
                TablaTarifas.Items.Remove(TablaTarifas.SelectedItems(0))
                TablaTarifas.Items.Insert(j + 1, i)
                TablaTarifas.Items(j + 1).Selected = True
            End If
        End If
        TablaTarifas.Focus()
    End Sub

    ''' <summary>
    ''' Preselects the current group only when the code box is disabled, that is, outside a new
    ''' group, and the group exists. With And, both conditions are evaluated every time.
    ''' </summary>
    Private Sub btnAsignarGrupostarifasClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarGrupostarifasClientes.Click
        Dim dlg As New dlgAsignarTarifasGruposClientes

        dlg.Owner = Me
        If Not txtCodigo.Enabled And clsTarifas.ExisteGrupoTarifas(CStr(CInt(TextoNumerico(txtCodigo.Text, "0", -1, False)))) Then
            dlg.NTarifaGrupoInicial = CInt(TextoNumerico(txtCodigo.Text, "0", -1, False))
        End If

        dlg.ShowDialog()
    End Sub
End Class
