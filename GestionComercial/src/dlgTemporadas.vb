''' <summary>
''' Maintains the Temporadas table through a dialog whose list (Tabla) shows every season. Selecting
''' a row reloads that season into the edit fields, and Bloquear/DesBloquear switch the form between
''' browsing and editing. Nuevo and Modificar unlock the fields and set the Modificado flag, which
''' Guardar reads to choose between INSERT and UPDATE; Guardar and Eliminar finish by relocking,
''' clearing and reloading the list. When the owner is frmArticulos, saving or double-clicking a row
''' hands Codigo, Referencia and Descripcion back through public fields and sets Ok to True. The
''' F2–F6 and Escape keys run the same actions as the toolbar, but only while the matching button is
''' enabled and visible.
''' </summary>
Public Class dlgTemporadas

    ''' <summary>
    ''' Descripcion, Referencia and Codigo are filled only just before the form closes on a pick for
    ''' frmArticulos, so the caller should read them only when Ok is True.
    ''' </summary>
    Public Descripcion As String
    Public Referencia As String
    Public Codigo As String
    ''' <summary>
    ''' Load sets Ok to False, and Escape-closing sets it to False again; only Guardar and
    ''' Tabla_DoubleClick set it to True.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Nuevo sets this to False and Modificar sets it to True, so Guardar inserts or updates
    ''' depending on which button opened the edit.
    ''' </summary>
    Dim Modificado As Boolean
    Public Origen As Boolean

    Private Sub Buscar()

        ' The search dialog runs modally, and its Codigo is read before Dispose; a non-numeric
        ' result selects nothing.
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        f.ShowDialog()

        If IsNumeric(f.Codigo) Then
            For X As Integer = 0 To Tabla.Items.Count - 1
                ' Codes are matched as text, so "01" would not match a row showing "1"; selecting
                ' a row raises SelectedIndexChanged, which loads its fields.
                If Tabla.Items(X).Text = f.Codigo Then
                    Tabla.Items(X).Selected = True
                    Tabla.EnsureVisible(X)
                End If
            Next
        End If
        f.Dispose()

    End Sub

    Private Sub dlgTemporadas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim btn As ToolStripButton = Nothing

        ' While Shift is held, none of these shortcuts fire.
        If Not e.Shift Then

            Select Case e.KeyCode
                Case Keys.F2
                    btn = btnNuevo
                    If Not btn Is Nothing AndAlso btn.Enabled = True AndAlso btn.Visible Then Nuevo()

                Case Keys.F3
                    btn = btnModificar
                    If Not btn Is Nothing AndAlso btn.Enabled = True AndAlso btn.Visible Then Modificar()

                ' Cancelar is enabled only in edit mode, so Escape cancels an edit there and
                ' otherwise closes the dialog with Ok False.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        btn = btnCancelar
                        If Not btn Is Nothing AndAlso btn.Enabled = True AndAlso btn.Visible Then Cancelar(sender, e)
                    Else
                        btn = btnCerrar
                        If Not btn Is Nothing AndAlso btn.Enabled = True AndAlso btn.Visible Then
                            Me.Ok = False
                            Me.Close()
                        End If
                    End If

                Case Keys.F4
                    btn = btnGuardar
                    If Not btn Is Nothing AndAlso btn.Enabled = True AndAlso btn.Visible Then Guardar()

                Case Keys.F5
                    btn = btnEliminar
                    If Not btn Is Nothing AndAlso btn.Enabled = True AndAlso btn.Visible Then Eliminar()

                Case Keys.F6
                    btn = btnBuscar
                    If Not btn Is Nothing AndAlso btn.Enabled = True AndAlso btn.Visible Then Buscar()

                Case Keys.Enter
                    ' Enter is left untouched when focus is in txtObservaciones; everywhere else
                    ' SendEnter handles it.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)

            End Select

        End If

    End Sub

    Private Sub dlgTemporadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form opens in browse mode with the list filled and nothing returned yet.
        Bloquear()
        Me.Ok = False
        GeneraTabla()

    End Sub

    Private Sub Nuevo()

        Modificado = False

        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False

        txtReferencia.Focus()
        ' Limpiar also clears txtCodigo, so the proposed code must be assigned after it.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()

    End Sub

    Private Function AsignarCodigo() As String

        Dim DS As New DataSet
        Dim NuevoCodigo As String = ""

        ' MAX+1 on an empty table yields NULL, which is handled below as "1"; for example, a
        ' highest NTemporada of 7 proposes "8".
        ConsultaSQL("SELECT MAX(NTemporada)+1 FROM Temporadas", DS)

        ' Only one row comes back, so this loop sets NuevoCodigo once.
        For Each DR As DataRow In DS.Tables(0).Rows

            If IsDBNull(DR(0)) Then
                NuevoCodigo = "1"
            Else
                NuevoCodigo = ExtraeCampo(DR(0), "1", "dd/MM/yy")
            End If

        Next

        Return NuevoCodigo

    End Function

    Private Sub Modificar()

        Modificado = True
        DesBloquear()
        ' DesBloquear turned Eliminar on, so it is switched off again; txtCodigo stays disabled so
        ' the key used by the UPDATE cannot change.
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtReferencia.Focus()

    End Sub

    Private Sub Guardar()

        Dim DS As New DataSet

        ' The checks run in order (numeric code, then referencia, then nombre); the first failure
        ' shows a message, focuses the field and keeps edit mode open.
        If Not IsNumeric(txtCodigo.Text) Then

            MsgBox("El código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub

        ElseIf txtReferencia.Text = "" Then

            MsgBox("Debe introducir la referencia de la temporada", MsgBoxStyle.Information)
            SetFocus2(txtReferencia)
            Exit Sub

        ElseIf txtDescripcion.Text = "" Then

            MsgBox("Debe introducir el nombre de la temporada", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub

        Else

            ' Rows with this record's own code are excluded, so an update that keeps its
            ' referencia passes; e.g. editing season 3 only fails if another code already uses
            ' that referencia.
            ConsultaSQL("SELECT Referencia FROM Temporadas WHERE Referencia = '" & TextoSQL(txtReferencia.Text) & "' " & "AND NTemporada<>'" & txtCodigo.Text & "'", DS)

            If DS.Tables(0).Rows.Count > 0 Then

                MsgBox("Ya existe una temporada con la misma referencia", MsgBoxStyle.Information)
                SetFocus2(txtReferencia)
                Exit Sub

            End If

            ConsultaSQL("SELECT Nombre FROM Temporadas WHERE Nombre = '" & TextoSQL(txtDescripcion.Text) & "' " & "AND NTemporada<>'" & txtCodigo.Text & "'", DS)

            If DS.Tables(0).Rows.Count > 0 Then

                MsgBox("Ya existe una temporada con el mismo nombre", MsgBoxStyle.Information)
                SetFocus2(txtDescripcion)
                Exit Sub

            End If

            ' The code is checked again before inserting, because the proposed or typed code may
            ' already exist.
            If Not Modificado Then
                'INSERTAR UNO NUEVO
                ConsultaSQL("SELECT NTemporada " _
                            & "FROM Temporadas  " _
                            & "WHERE NTemporada='" & txtCodigo.Text & "'", DS)

                If DS.Tables(0).Rows.Count <= 0 Then
                    EjecutaSQL("INSERT INTO Temporadas (NTemporada,Referencia,Nombre) " _
                                 & "VALUES ('" & txtCodigo.Text & "','" & TextoSQL(txtReferencia.Text) & "','" & TextoSQL(txtDescripcion.Text) & "')", True, Nothing, Nothing)
                Else
                    MsgBox("Ya existe este código de temporada", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

            Else
                'MODIFICAR
                ConsultaSQL("SELECT NTemporada " _
                           & "FROM Temporadas " _
                           & "WHERE NTemporada='" & txtCodigo.Text & "'", DS)

                ' The update runs only if the season still exists under this code.
                If DS.Tables(0).Rows.Count > 0 Then
                    EjecutaSQL("UPDATE Temporadas " _
                             & "SET  Referencia='" & TextoSQL(txtReferencia.Text) & "', Nombre='" & TextoSQL(txtDescripcion.Text) & "' " _
                             & "WHERE NTemporada='" & txtCodigo.Text & "'", True, Nothing, Nothing)
                Else
                    MsgBox("No existe la temporada a modificar en la base de datos", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If

            ' When picking for frmArticulos, the saved season is returned and the form closes, but
            ' Close does not end this method, so the reset below still runs.
            If Me.Owner.Name = "frmArticulos" Then
                Me.Codigo = txtCodigo.Text.Trim
                Me.Referencia = txtReferencia.Text
                Me.Descripcion = txtDescripcion.Text.Trim
                Me.Ok = True
                Me.Close()
            End If

            Bloquear()
            Limpiar()
            GeneraTabla()

        End If

    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)

        Bloquear()
        ' Edits are discarded by reloading the selected row from the database; with no row
        ' selected, the fields keep their current text.
        Tabla_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub Eliminar()

        Dim DS As New DataSet
        Dim respuesta

        ' The default button is Yes, so pressing Enter confirms.
        respuesta = MsgBox("¿Desea eliminar la temporada '" & txtReferencia.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1)

        If respuesta = MsgBoxResult.Yes Then

            ' Deletion is refused while any Articulos row still references this season code.
            ConsultaSQL("SELECT * FROM Articulos WHERE NTemporada='" & txtCodigo.Text & "'", DS)

            If DS.Tables(0).Rows.Count > 0 Then

                MsgBox("No se puede eliminar la temporada porque existen articulos de esta temporada", MsgBoxStyle.Exclamation)
                Exit Sub

            Else

                EjecutaSQL("DELETE Temporadas WHERE NTemporada='" & txtCodigo.Text & "'", True, Nothing, Nothing)
                Bloquear()
                Limpiar()
                GeneraTabla()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Browse mode: Modificar and Eliminar stay off until Tabla_SelectedIndexChanged finds the
    ''' selected season.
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
    ''' Edit mode: Cerrar and Buscar are disabled, so the edit can only end through Guardar or
    ''' Cancelar.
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
        txtReferencia.Text = ""
        txtDescripcion.Text = ""

    End Sub

    Private Function TextoSQL(ByVal Texto As String) As String

        ' Quotes are doubled so the text can sit inside a quoted SQL literal; e.g. a'b becomes
        ' a''b.
        Return Replace(Texto, "'", "''")

    End Function

    Private Sub GeneraTabla()

        Dim DS As New DataSet

        ConsultaSQL("SELECT NTemporada,Referencia,Nombre FROM Temporadas order by NTemporada", DS)
        ' Column 0 (NTemporada) becomes each item's Text, and Referencia and Nombre become
        ' SubItems 1 and 2, which Tabla_DoubleClick and Buscar rely on.
        ListaData(DS, Tabla, 0, False)

    End Sub

    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus

        ' Selecting all the text on focus makes typing replace the old value.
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

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick

        ' A double-click returns a season only when the owner is frmArticulos and a row is
        ' selected; otherwise it does nothing.
        If Me.Owner.ToString = frmArticulos.ToString Then

            If Tabla.SelectedItems.Count > 0 Then
                Me.Ok = True
                Me.Codigo = Tabla.SelectedItems(0).Text
                Me.Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                Me.Descripcion = Tabla.SelectedItems(0).SubItems(2).Text
                Me.Close()
            End If

        End If

    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        Dim DS As New DataSet
        If Tabla.SelectedItems.Count > 0 Then

            ' Fields are read from the database rather than the list item; if the row is gone, the
            ' fields are cleared and Modificar and Eliminar are disabled.
            ConsultaSQL("SELECT * FROM Temporadas WHERE NTemporada='" & Tabla.SelectedItems(0).Text & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NTemporada"), "", "dd/MM/yy")
                txtReferencia.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If

        End If

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click

        ' Closing here leaves Ok as it was, which is False unless a pick already set it.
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
