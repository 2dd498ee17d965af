''' <summary>
''' Edits the walk routes of one warehouse, identified by NAlmacen. Each route has a header row in
''' RecorridosAlmacen holding a code and a name, plus an ordered list of aisles with a direction in
''' DetalleRecorridoAlmacen. The form switches between a browse mode (Bloquear), where the route
''' list is usable, and an edit mode (DesBloquear), where the data panel and grid are usable.
''' Picking a route in listaRecorridos fills the text boxes and the grid. Nuevo and Modificar set
''' Modificado, which Guardar reads to choose INSERT or UPDATE before it rewrites the detail rows.
''' CargarCombos offers only aisles not used by another route of the same warehouse, so it must run
''' before the grid is filled.
''' </summary>
Public Class dlgRecorridosAlmacen
    ''' <summary>
    ''' Ok is only ever set here to False, when Escape closes the form from browse mode.
    ''' </summary>
    Public Descripcion, Codigo As String, Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar uses it to decide between inserting and
    ''' updating the header.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean
    ''' <summary>
    ''' NAlmacen must be set before the form loads, because every query filters on it; Almacen is
    ''' only shown in the label.
    ''' </summary>
    Public NAlmacen, Almacen As String

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtDescripcion.Focus()
        ' Limpiar blanks txtCodigo, so the new code is assigned after it and the aisle list is
        ' then rebuilt for that code.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
        CargarCombos(txtCodigo.Text)

    End Sub
    Private Function AsignarCodigo() As String
        Dim dSet As New DataSet
        Dim Codigo As String = ""
        ' The query yields a single aggregate row. When the warehouse has no routes, MAX is NULL,
        ' so the NULL branch gives "01".
        ConsultaSQL("SELECT MAX(NRecorrido)+1 FROM RecorridosAlmacen WHere NAlmacen='" & Replace(NAlmacen, "'", "''") & "'", dSet)
        For Each dRow As DataRow In dSet.Tables(0).Rows

            If IsDBNull(dRow(0)) Then
                Codigo = "01"
            Else
                ' Pads the next number to two digits, e.g. a highest code of 7 gives 8 and then
                ' "08".
                Codigo = Format(ExtraeCampo(dRow(0), "01", "dd/MM/yy"), "00")
            End If
        Next
        Return Codigo
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        ' The code is the key that the UPDATE matches on, so it stays locked while editing.
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)

    End Sub

    Private Sub Guardar()
        ' Commits the cell being edited and runs validation, so that RowValidating has set each
        ' row's ErrorText before the check below.
        dgRecorrido.EndEdit()
        ValidateChildren()
        Dim dSet As New DataSet

        For Each dGrFila As DataGridViewRow In dgRecorrido.Rows

            If dGrFila.ErrorText <> "" Then
                MsgBox("Hay alguna fila con fallos, compruebe la tabla de recorrido para poder guardar.", MsgBoxStyle.Exclamation)
                Return
            End If

        Next

        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre del recorrido de recorrido de almacén", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If


        ' Names must be unique within the warehouse; the route's own code is excluded, so
        ' re-saving an unchanged name passes.
        ConsultaSQL("SELECT Nombre FROM RecorridosAlmacen WHERE Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "' AND NRecorrido<>'" & Replace(txtCodigo.Text, "'", "''") & "' and NAlmacen='" & Replace(NAlmacen, "'", "''") & "'", dSet)
        If dSet.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un recorrido de almacén con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' A new route is inserted only if its code is still free. An existing one is updated only
        ' if it is still present.
        If Modificado = False Then
            ConsultaSQL("SELECT NRecorrido FROM RecorridosAlmacen WHERE NAlmacen='" & Replace(NAlmacen, "'", "''") & "' and NRecorrido='" & Replace(txtCodigo.Text, "'", "''") & "'", dSet)
            If dSet.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO RecorridosAlmacen (NAlmacen,NRecorrido,Nombre) VALUES ('" & Replace(NAlmacen, "'", "''") & "','" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtDescripcion.Text, "'", "''") & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de recorrido de almacén.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ConsultaSQL("SELECT NRecorrido FROM RecorridosAlmacen WHERE Nalmacen='" & Replace(NAlmacen, "'", "''") & "' and NRecorrido='" & Replace(txtCodigo.Text, "'", "''") & "'", dSet)
            If dSet.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE RecorridosAlmacen SET  Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "'  WHERE NRecorrido='" & Replace(txtCodigo.Text, "'", "''") & "' and NAlmacen='" & Replace(NAlmacen, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe el recorrido de almacén a modificar en la base de datos.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If


        ' Detail rows are not diffed: all of this route's aisles are deleted and then rewritten
        ' from the grid.
        EjecutaSQL("Delete DetalleRecorridoAlmacen Where NAlmacen='" & Replace(NAlmacen, "'", "''") & "' and NRecorrido='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)

        For Each dGrFila As DataGridViewRow In dgRecorrido.Rows
            ' The placeholder new row and rows with no aisle chosen are skipped. Indice is the
            ' grid position plus one, so the third row is stored as 3.
            If dGrFila.IsNewRow = False Then
                If Not dGrFila.Cells(cPasillo.Name).Value Is Nothing Then
                    ' The aisle number is the text after the first dot of the combo value, e.g.
                    ' "PAS. 4" is split into "PAS" and " 4". A direction of "ASCENDENTE" is stored
                    ' as "True" and anything else as "False".
                    EjecutaSQL("Insert into DetalleRecorridoAlmacen (NAlmacen,NRecorrido,Indice,NPasillo,Ascendente) values ('" & Replace(NAlmacen, "'", "''") & "','" & Replace(txtCodigo.Text, "'", "''") & "','" & dGrFila.Index + 1 & "','" & Replace(dGrFila.Cells(cPasillo.Name).Value.ToString.Split(".")(1), "'", "''") & "','" & IIf(ExtraeCampo(dGrFila.Cells(cSentido.Name).Value, "ASCENDENTE", "dd/MM/yy") = "ASCENDENTE", "True", "False") & "')", True, Nothing, Nothing)
                End If

            End If
        Next


        ' Back to browse mode, and the list is reloaded so a new or renamed route appears.
        Bloquear()
        GeneraTablaRecorridos()
    End Sub

    Private Sub Cancelar(ByVal sender As System.Object, ByVal e As System.Object)
        Bloquear()
    End Sub

    Private Sub Eliminar()
        Dim Resp As Object

        Resp = MsgBox("¿Desea eliminar el recorrido de recorrido de almacén '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
        If Resp = MsgBoxResult.Yes Then
            ' Only the header row in RecorridosAlmacen is deleted by this statement.
            EjecutaSQL("DELETE RecorridosAlmacen WHERE NAlmacen='" & Replace(NAlmacen, "'", "''") & "' and NRecorrido='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTablaRecorridos()
        End If

    End Sub

    ''' <summary>
    ''' Browse mode: only the list, New and Close are usable. Modify and Delete are re-enabled when
    ''' a route is selected in the list.
    ''' </summary>
    Private Sub Bloquear()
        pDatos.Enabled = False
        listaRecorridos.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        GroupBox2.Enabled = False
    End Sub

    ''' <summary>
    ''' Edit mode: the list and Close are locked so that the selection can't change under unsaved
    ''' data. Nuevo and Modificar then disable Delete again.
    ''' </summary>
    Private Sub DesBloquear()
        pDatos.Enabled = True
        listaRecorridos.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        GroupBox2.Enabled = True
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtDescripcion.Text = ""
        dgRecorrido.Rows.Clear()

    End Sub

    Private Sub dlgRecorridosAlmacen_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Boton As System.Windows.Forms.ToolStripButton = Nothing
        ' While Shift is held, no shortcut is acted on. Each key acts only when its matching
        ' toolbar button is enabled and visible, so the shortcuts follow the same mode rules as
        ' the buttons.
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    Boton = btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Nuevo()
                    End If

                Case Keys.F3
                    Boton = btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Modificar()
                    End If

                ' In edit mode Escape cancels editing; in browse mode it closes the form.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        Boton = btnCancelar
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        Boton = btnCerrar
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then
                                Ok = False
                                Close()
                            End If
                        End If

                    End If

                Case Keys.F4
                    Boton = btnGuardar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Guardar()
                    End If

                Case Keys.F5
                    Boton = btnEliminar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Eliminar()
                    End If

                Case Keys.Enter
                    ' Enter is passed to SendEnter except in a control named txtObservaciones.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)

            End Select
        End If

    End Sub

    Private Sub dlgRecorridosAlmacen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbAlmacen.Text = NAlmacen & " " & Almacen
        Bloquear()
        ' An empty code excludes no route, so at load the list omits aisles used by any route.
        CargarCombos("")
        GeneraTablaRecorridos()
    End Sub

    Private Sub CargarCombos(ByVal NRecorrido As String)
        Dim dSet As New DataSet
        Dim Filtro As String = ""

        ' Collects every aisle already used by another route of this warehouse, so that an aisle
        ' belongs to at most one route. E.g. if route 01 uses aisles 1 and 2, then editing 02
        ' gives the filter '1','2'.
        ConsultaSQL("Select DISTINCT Npasillo from DetalleRecorridoAlmacen Where NAlmacen='" & Replace(NAlmacen, "'", "''") & "' and NRecorrido<>'" & Replace(NRecorrido, "'", "''") & "'", dSet)
        For Each dRow As DataRow In dSet.Tables(0).Rows
            Filtro = Filtro & "'" & Replace(ExtraeCampo(dRow("NPasillo"), "", "dd/MM/yy"), "'", "''") & "',"
        Next

        ' Drops the trailing comma left by the loop above.
        If Not Filtro = "" Then Filtro = Mid(Filtro, 1, Filtro.Length - 1)
        cPasillo.Items.Clear()
        ' The first item is a placeholder, and it also becomes the cell's NullValue, so empty
        ' aisle cells show it.
        cPasillo.Items.Add(" SEL. ")
        ConsultaSQL("SELECT NPasillo FROM Pasillos WHERE NAlmacen='" & Replace(NAlmacen, "'", "''") & "' " & IIf(Not Filtro = "", " and NPasillo NOT IN (" & Filtro & ") ", "") & " ORDER BY Npasillo ASC", dSet)
        For Each dRow As DataRow In dSet.Tables(0).Rows
            cPasillo.Items.Add("PAS. " & dRow("NPasillo"))
        Next

        If cPasillo.Items.Count > 0 Then
            cPasillo.DefaultCellStyle.NullValue = cPasillo.Items(0)
        End If


    End Sub

    Private Sub GeneraTablaRecorridos()
        Dim Fila As ListViewItem
        Dim dSet As New DataSet
        listaRecorridos.Items.Clear()
        ConsultaSQL("SELECT * FROM RecorridosAlmacen Where NAlmacen='" & Replace(NAlmacen, "'", "''") & "' order by NRecorrido", dSet)
        For Each dRow As DataRow In dSet.Tables(0).Rows
            Fila = listaRecorridos.Items.Add(ExtraeCampo(dRow("NRecorrido"), "", "dd/MM/yy"))
            Fila.SubItems.Add(ExtraeCampo(dRow("Nombre"), "", "dd/MM/yy"))
            Fila = Nothing
        Next
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()

    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub Cancelar()
        Bloquear()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub CargarTablaRecorrido(ByVal NRecorrido As String)
        Dim dSet As New DataSet

        dgRecorrido.Rows.Clear()
        ' Adding rows is turned off while filling, so that Rows.Count - 1 is always the row just
        ' added rather than the placeholder new row.
        dgRecorrido.AllowUserToAddRows = False

        ConsultaSQL("Select * from DetalleRecorridoAlmacen WHere NAlmacen='" & Replace(NAlmacen, "'", "''") & "' and NRecorrido='" & Replace(NRecorrido, "'", "''") & "' order by Indice ", dSet)
        For Each dRow As DataRow In dSet.Tables(0).Rows
            dgRecorrido.Rows.Add()
            dgRecorrido.Rows(dgRecorrido.Rows.Count - 1).Cells(cPasillo.Name).Value = "PAS. " & ExtraeCampo(dRow("NPasillo"), 0, "dd/MM/yy")
            ' Stored True or False is turned back into the combo text that Guardar expects.
            dgRecorrido.Rows(dgRecorrido.Rows.Count - 1).Cells(cSentido.Name).Value = IIf(ExtraeCampo(dRow("Ascendente"), True, "dd/MM/yy"), "ASCENDENTE", "DESCENDENTE")
        Next
        dgRecorrido.AllowUserToAddRows = True
    End Sub

    Private Sub listaRecorridos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listaRecorridos.SelectedIndexChanged
        Dim dSet As New DataSet
        If listaRecorridos.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM RecorridosAlmacen WHERE NRecorrido='" & Replace(listaRecorridos.SelectedItems(0).Text, "'", "''") & "' and NAlmacen='" & Replace(NAlmacen, "'", "''") & "'", dSet)
            If dSet.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(dSet.Tables(0).Rows(0)("Nrecorrido"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(dSet.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' The aisle list is rebuilt for this route before the grid is filled, so the
                ' route's own aisles are among the combo items.
                CargarCombos(txtCodigo.Text)
                CargarTablaRecorrido(ExtraeCampo(dSet.Tables(0).Rows(0)("Nrecorrido"), "", "dd/MM/yy"))
            Else
                ' The selected code is no longer in the database, so the form is cleared and
                ' Modify and Delete are turned off.
                Limpiar()
                CargarTablaRecorrido("")
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        Else
            CargarTablaRecorrido("")
        End If
    End Sub

    Private Sub dgRecorrido_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgRecorrido.DataError
        ' A combo cell whose value is not among its items raises DataError; cancelling it keeps
        ' the grid from showing the default error dialog.
        e.Cancel = True
    End Sub

    Private Sub dgRecorrido_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgRecorrido.RowsAdded
        ' Every added row starts as ascending. CargarTablaRecorrido then overwrites this with the
        ' stored direction.
        dgRecorrido.Rows(e.RowIndex).Cells(cSentido.Name).Value = "ASCENDENTE"
    End Sub

    Private Sub dgRecorrido_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgRecorrido.RowValidating
        Dim Existe As Boolean

        ' Each row is compared with every other row. Rows that match another get the error, and
        ' all others have their error cleared, including errors set by earlier checks.
        If dgRecorrido.Rows(e.RowIndex).IsNewRow Then Exit Sub

        Existe = False
        For Each dGrFila As DataGridViewRow In dgRecorrido.Rows
            Existe = False
            If dGrFila.IsNewRow = False Then
                For Each dGrOtra As DataGridViewRow In dgRecorrido.Rows
                    ' Rows are compared by index, so a row is never matched against itself.
                    If dGrOtra.IsNewRow = False And dGrOtra.Index <> dGrFila.Index Then
                        If dGrFila.Cells(cPasillo.Name).Value = dGrOtra.Cells(cPasillo.Name).Value Then
                            dGrFila.ErrorText = "Este pasillo ya esta insertado en el recorrido actual."
                            Existe = True
                        End If
                    End If
                Next
            End If
            If Not Existe Then dGrFila.ErrorText = ""
        Next

    End Sub

    Private Sub dgRecorrido_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgRecorrido.CellContentClick

    End Sub

End Class
