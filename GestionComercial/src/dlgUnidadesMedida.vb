Imports System.Data.SqlClient

Public Class dlgUnidadesMedida

    Private Sub dlgUnidadesMedida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Limpiar()
        Habilitar(False)
    End Sub

    ''' <summary>
    ''' Switches between browse mode (False) and edit mode (True). txtCodigo.Tag holds the code of
    ''' the loaded record; when it is empty there is no stored record, so the code field is editable
    ''' while editing and Modificar/Eliminar stay disabled.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)
        btnAnterior.Enabled = Not Habilit
        btnSiguiente.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit
        HabilitarControlesForm(gbDatos, Habilit)
        ' A loaded record keeps its code read-only, because the code is the key that the UPDATE
        ' and DELETE statements use in their WHERE clause.
        If txtCodigo.Tag <> "" Then
            txtCodigo.ReadOnly = True
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            txtCodigo.ReadOnly = Not Habilit
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Limpiar empties txtCodigo.Tag before Habilitar runs, so the form treats the entry as a new
    ''' record and unlocks the code field.
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Limpiar()
        Habilitar(True)
        SetFocus2(txtCodigo)
    End Sub

    ''' <summary>
    ''' The Tag is still set here, so Habilitar leaves the code read-only and only the other fields
    ''' can be edited.
    ''' </summary>
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Habilitar(True)
        SetFocus2(txtNombre)
    End Sub

    ''' <summary>
    ''' Validates the code and name, rejects a name already used by another code, then updates the
    ''' loaded record or inserts a new one, and finally returns to browse mode.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim DS As New DataSet()
        ' The code is trimmed before this check, so a code made only of spaces is rejected.
        If Len(txtCodigo.Text.Trim) <= 0 Then
            MsgBox("El código de unidad de medida introducido no puede estar en blanco", MsgBoxStyle.Exclamation)
            txtCodigo.Focus()
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para la unidad de medida", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        'Comprobar si ya existe un nombre en otra unidad de medida
        ConsultaSQL("SELECT * FROM UnidadesMedida WHERE Descripcion = '" & _
            SqlStr(txtNombre.Text) & "' AND NMedida<>'" & SqlStr(txtCodigo.Text) & "'", _
            DS)
        ' The query leaves out the row with this same code, so saving an existing record with its
        ' own unchanged name is not flagged as a duplicate.
        If DS.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe este nombre en otra unidad de medida", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        'Sólo hay que poner una unidad de medida por defecto, las demás las ponemos a False
        If txtCodigo.Tag <> "" Then
            ' Clearing Defecto on every row before writing this one keeps at most one unit marked
            ' as the default.
            If ckMedidaDefecto.Checked = True Then
                EjecutaSQL("UPDATE UnidadesMedida SET Defecto='0' ")
            End If
            'Actualizar Registro
            EjecutaSQL("UPDATE UnidadesMedida SET Descripcion='" & SqlStr(txtNombre.Text) & "'," & _
                        "Defecto='" & IIf(ckMedidaDefecto.Checked, "1", "0") & "' " & _
                        "WHERE NMedida='" & SqlStr(txtCodigo.Text) & "'")
        Else
            'Nuevo registro
            'Comprobamos si ya existe el registro
            ConsultaSQL("SELECT * FROM UnidadesMedida WHERE NMedida='" & SqlStr(txtCodigo.Text) & "'", DS)
            ' The code is only checked for an existing row when inserting, because an existing
            ' record cannot change its code.
            If DS.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe esta unidad de medida.", MsgBoxStyle.Exclamation)
                txtCodigo.Focus()
                Exit Sub
            End If
            If ckMedidaDefecto.Checked = True Then
                EjecutaSQL("UPDATE UnidadesMedida SET Defecto='0' ")
            End If
            'Insertar nuevo registro
            EjecutaSQL("INSERT INTO UnidadesMedida (NMedida,Descripcion,Defecto) " & _
                        "VALUES ('" & SqlStr(txtCodigo.Text) & "'," & _
                        "'" & SqlStr(txtNombre.Text) & "'," & _
                        "'" & IIf(ckMedidaDefecto.Checked, "1", "0") & "')")
        End If
        ' Storing the saved code in the Tag marks the form as holding a stored record, so
        ' Habilitar locks the code and enables Modificar and Eliminar.
        txtCodigo.Tag = txtCodigo.Text
        Habilitar(False)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        If MsgBox("¿Está seguro de cancelar la edición de los datos?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' An existing record is reloaded from the database, which throws away the unsaved
            ' edits; a new entry is simply cleared.
            If txtCodigo.Tag <> "" Then
                CargarDatos(txtCodigo.Tag)
            Else
                Limpiar()
            End If
            Habilitar(False)
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' Eliminar does nothing unless a stored record is loaded.
        If txtCodigo.Tag = "" Then Exit Sub
        If MsgBox("¿Esta seguro de eliminar la unidad de medida seleccionada?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE FROM UnidadesMedida WHERE NMedida='" & SqlStr(txtCodigo.Text) & "'")
            Limpiar()
            txtCodigo.Tag = ""
            Habilitar(False)
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim MiBuscador As New dlgBuscador
        MiBuscador.TipoBuscador = dlgBuscador.Buscadores.UnidadesMedida
        MiBuscador.Owner = Me
        ' The search dialog is modal; an empty Codigo on return means nothing was chosen, and the
        ' form is left as it was.
        MiBuscador.ShowDialog()
        If MiBuscador.Codigo <> "" Then CargarDatos(MiBuscador.Codigo)
    End Sub

    ''' <summary>
    ''' Resets the header labels and the fields in gbDatos, and empties the Tag, which Habilitar
    ''' reads as "no record loaded".
    ''' </summary>
    Private Sub Limpiar()
        lblNomRollado.Text = ""
        lbNRollado.Text = ""
        txtCodigo.Tag = ""
        InicializarControles(gbDatos)
    End Sub

    Private Sub dlgUnidadesMedida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The shortcuts only fire when Shift, Ctrl and Alt are all released; each one acts through
        ' PerformClick, so the button's enabled state still decides whether it runs.
        If Not e.Shift And Not e.Control And Not e.Alt Then
            Select Case e.KeyCode
                Case Keys.F2 : btnNuevo.PerformClick() 'Nuevo 
                Case Keys.F3 : btnModificar.PerformClick() 'Modificar
                Case Keys.F4 : btnGuardar.PerformClick() 'Guardar
                Case Keys.F5 : btnEliminar.PerformClick() 'Eliminar
                Case Keys.F7 : btnBuscar.PerformClick() 'Buscar
                ' While editing, Escape goes to Cancelar (which asks for confirmation); otherwise
                ' it closes the form.
                Case Keys.Escape
                    If Barra.Enabled And btnCancelar.Enabled Then
                        btnCancelar.PerformClick() 'Cancelar
                    Else
                        Me.Close() 'Salir
                    End If
                Case Keys.Enter : If Me.ActiveControl.Name <> "txtObservaciones" Then SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' If no row has this code, the form is left untouched; when a row is found, the Tag is set so
    ''' later saves update the row rather than insert a new one.
    ''' </summary>
    Private Sub CargarDatos(ByVal Codigo As String)
        Dim DS As New DataSet()
        ConsultaSQL("SELECT * FROM UnidadesMedida WHERE NMedida='" & SqlStr(Codigo) & "'", DS)
        If DS.Tables(0).Rows.Count > 0 Then
            txtCodigo.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NMedida"), "", "dd/MM/yy")
            txtCodigo.Tag = ExtraeCampo(DS.Tables(0).Rows(0).Item("NMedida"), "", "dd/MM/yy")
            txtNombre.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Descripcion"), "", "dd/MM/yy")
            ckMedidaDefecto.Checked = ExtraeCampo(DS.Tables(0).Rows(0).Item("Defecto"), False, "dd/MM/yy")

            lbNRollado.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("NMedida"), "", "dd/MM/yy")
            lblNomRollado.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Descripcion"), "", "dd/MM/yy")
            Habilitar(False)
        End If
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Dim DS As New DataSet()
        If txtCodigo.Text <> "" Then
            ' Ordering is by the NMedida text, so with codes "KG", "L" and "UD", moving forward
            ' from "L" loads "UD"; past the last code the query returns no row and nothing
            ' changes.
            ConsultaSQL("SELECT TOP 1 * FROM UnidadesMedida WHERE NMedida > '" & SqlStr(txtCodigo.Text) & "' ORDER BY NMedida", DS)
            If DS.Tables(0).Rows.Count > 0 Then CargarDatos(DS.Tables(0).Rows(0).Item("NMedida"))
        End If
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Dim DS As New DataSet()
        If txtCodigo.Text <> "" Then
            ' This mirrors Siguiente with "<" and a descending order, so it loads the nearest
            ' lower code; both buttons need a code in txtCodigo to start from.
            ConsultaSQL("SELECT TOP 1 * FROM UnidadesMedida WHERE NMedida<'" & SqlStr(txtCodigo.Text) & "' ORDER BY NMedida DESC", DS)
            If DS.Tables(0).Rows.Count > 0 Then CargarDatos(DS.Tables(0).Rows(0).Item("NMedida"))
        End If
    End Sub

    Private Sub dlgUnidadesMedida_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again every time the form is resized.
        Me.ControlBox = False
    End Sub
End Class
