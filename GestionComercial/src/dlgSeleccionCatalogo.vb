''' <summary>
''' The table the catalogue dialogs (dlgFamilias, dlgSubFamilias, dlgMarcas) keep, as dlgCalidades and
''' its siblings keep theirs: the rows of one table (Codigo, Referencia, Nombre), narrowed as text is
''' typed; Nuevo, Modificar, Guardar, Cancelar and Eliminar on the tool strip. A subclass gives the title,
''' the query and the table's names. Opened to pick a row (Origen, or from frmArticulos as the siblings
''' check), Aceptar, a double-click or a save returns the row in CodigoSeleccionado,
''' ReferenciaSeleccionada and NombreSeleccionado, and Ok is True.
''' </summary>
Public Class dlgSeleccionCatalogo
    Public Ok As Boolean
    ''' <summary>
    ''' True when the window is opened to pick a row; False from the menu, to keep the table.
    ''' </summary>
    Public Origen As Boolean
    Protected CodigoSeleccionado As String = ""
    Protected ReferenciaSeleccionada As String = ""
    Protected NombreSeleccionado As String = ""
    Private dtDatos As New DataTable
    Private Modificado As Boolean

    ''' <summary>
    ''' The query of the rows to list; its columns are Codigo, Referencia and Nombre (and NFamilia
    ''' where the rows belong to a family).
    ''' </summary>
    Protected Overridable Function Consulta() As String
        Return ""
    End Function

    ''' <summary>
    ''' A further RowFilter over the listed rows ("" for none).
    ''' </summary>
    Protected Overridable Function FiltroFijo() As String
        Return ""
    End Function

    ''' <summary>The table kept, its code and name columns, and the word for one row ("familia").</summary>
    Protected Overridable Function TablaCatalogo() As String
        Return ""
    End Function

    Protected Overridable Function CampoCodigo() As String
        Return ""
    End Function

    Protected Overridable Function CampoNombre() As String
        Return "Nombre"
    End Function

    Protected Overridable Function Elemento() As String
        Return ""
    End Function

    ''' <summary>
    ''' Nothing where the rows belong to no family; otherwise the family the caller fixed ("" for any,
    ''' chosen in cbFamilia).
    ''' </summary>
    Protected Overridable Function FamiliaFija() As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Why the row on screen can't be deleted ("" when it can): the articles that use it.
    ''' </summary>
    Private Function EnUso() As String
        If ConsultaSQLParametros("SELECT NArticulo FROM Articulos WHERE " & CampoCodigo() & "=@Codigo" & IIf(FamiliaFija() Is Nothing, "", " AND NFamilia=@NFamilia"), Parametros()).Rows.Count > 0 Then
            Return "No se puede eliminar la " & Elemento() & " porque existen articulos de esta " & Elemento()
        End If
        Return ""
    End Function

    ''' <summary>The values on screen, as new parameters for each statement.</summary>
    Protected Function Parametros() As SqlClient.SqlParameter()
        Return New SqlClient.SqlParameter() {New SqlClient.SqlParameter("@Codigo", txtCodigo.Text.Trim), New SqlClient.SqlParameter("@Referencia", txtReferencia.Text),
                                             New SqlClient.SqlParameter("@Nombre", txtDescripcion.Text.Trim), New SqlClient.SqlParameter("@NFamilia", CStr(ExtraeCampo(cbFamilia.SelectedValue, "")))}
    End Function

    ''' <summary>
    ''' Opened to pick a row: by the flag its callers set, or, as dlgCalidades checks, from frmArticulos.
    ''' </summary>
    Private Function Eligiendo() As Boolean
        Return Origen OrElse (Owner IsNot Nothing AndAlso Owner.Name = "frmArticulos")
    End Function

    Private Sub dlgSeleccionCatalogo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Consulta() = "" Then Exit Sub
        Datos.Text = "Datos de la " & Elemento()
        btnAceptar.Visible = Eligiendo()
        If FamiliaFija() IsNot Nothing Then
            Dim dtFamilias As New DataTable
            ConsultaSQL("SELECT NFamilia, Nombre FROM Familias ORDER BY NFamilia", dtFamilias, -1)
            cbFamilia.DisplayMember = "Nombre"
            cbFamilia.ValueMember = "NFamilia"
            cbFamilia.DataSource = dtFamilias
            cbFamilia.SelectedValue = FamiliaFija()
            lbFamilia.Visible = True
            cbFamilia.Visible = True
        End If
        Bloquear()
        Ok = False
        Tabla.AutoGenerateColumns = False
        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        ConsultaSQL(Consulta(), dtDatos, -1)
        Filtrar()
        Tabla.DataSource = dtDatos.DefaultView
        Tabla_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub Filtrar()
        Dim Filtro As String = FiltroFijo()
        If txtBuscar.Text <> "" Then
            Dim Texto As String = txtBuscar.Text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
            Filtro = IIf(Filtro = "", "", "(" & Filtro & ") AND ") & "(Nombre LIKE '*" & Texto & "*' OR Referencia LIKE '" & Texto & "*')"
        End If
        dtDatos.DefaultView.RowFilter = Filtro
    End Sub

    Private Sub txtBuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscar.TextChanged
        Filtrar()
    End Sub

    ''' <summary>
    ''' KeyPreview is on: F2 Nuevo, F3 Modificar, F4 Guardar, F5 Eliminar, Escape cancels an edit or
    ''' closes, as the siblings' shortcuts; each acts only while its button is enabled.
    ''' </summary>
    Private Sub dlgSeleccionCatalogo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Shift Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F2
                If btnNuevo.Enabled Then Nuevo()
            Case Keys.F3
                If btnModificar.Enabled Then Modificar()
            Case Keys.F4
                If btnGuardar.Enabled Then Guardar()
            Case Keys.F5
                If btnEliminar.Enabled Then Eliminar()
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    Cancelar()
                Else
                    Ok = False
                    Close()
                End If
            Case Keys.Enter
                SendEnter(Me)
        End Select
    End Sub

    Private Sub Nuevo()
        ' False sends Guardar down the INSERT path.
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        cbFamilia.Enabled = (FamiliaFija() = "")
        btnEliminar.Enabled = False
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
        txtReferencia.Focus()
    End Sub

    ''' <summary>The highest code plus one ("1" on an empty table).</summary>
    Private Function AsignarCodigo() As String
        Dim dtCodigo As New DataTable
        ConsultaSQL("SELECT MAX(CAST(" & CampoCodigo() & " AS int))+1 FROM " & TablaCatalogo(), dtCodigo, -1)
        Return CStr(ExtraeCampo(dtCodigo.Rows(0).Item(0), "1", "dd/MM/yy"))
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        ' The code (and the family of a subfamily) is the key of the UPDATE, so it can't change here.
        txtCodigo.Enabled = False
        cbFamilia.Enabled = False
        txtReferencia.Focus()
    End Sub

    Private Sub Guardar()
        Dim Ambito As String = IIf(FamiliaFija() Is Nothing, "", " AND NFamilia=@NFamilia")

        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If
        If FamiliaFija() IsNot Nothing AndAlso CStr(ExtraeCampo(cbFamilia.SelectedValue, "")) = "" Then
            MsgBox("Debe elegir la familia de la " & Elemento(), MsgBoxStyle.Information)
            cbFamilia.Focus()
            Exit Sub
        End If
        If txtReferencia.Text = "" Then
            MsgBox("Debe introducir la referencia de la " & Elemento(), MsgBoxStyle.Information)
            SetFocus2(txtReferencia)
            Exit Sub
        End If
        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre de la " & Elemento(), MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' The record's own row is left out, so saving an edit with its reference unchanged is no duplicate.
        If ConsultaSQLParametros("SELECT Referencia FROM " & TablaCatalogo() & " WHERE Referencia LIKE @Referencia AND " & CampoCodigo() & "<>@Codigo" & Ambito, Parametros()).Rows.Count > 0 Then
            MsgBox("Ya existe una " & Elemento() & " con la misma referencia", MsgBoxStyle.Information)
            SetFocus2(txtReferencia)
            Exit Sub
        End If
        If ConsultaSQLParametros("SELECT " & CampoNombre() & " FROM " & TablaCatalogo() & " WHERE " & CampoNombre() & " LIKE @Nombre AND " & CampoCodigo() & "<>@Codigo" & Ambito, Parametros()).Rows.Count > 0 Then
            MsgBox("Ya existe una " & Elemento() & " con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        Dim Existe As Boolean = ConsultaSQLParametros("SELECT " & CampoCodigo() & " FROM " & TablaCatalogo() & " WHERE " & CampoCodigo() & "=@Codigo" & IIf(Modificado, Ambito, ""), Parametros()).Rows.Count > 0
        If Not Modificado Then
            ' The code stays editable for a new row: a typed code already taken is refused here.
            If Existe Then
                MsgBox("Ya existe este código de " & Elemento(), MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            EjecutaSQL("INSERT INTO " & TablaCatalogo() & " (" & CampoCodigo() & ",Referencia," & CampoNombre() & IIf(Ambito = "", "", ",NFamilia") & ") VALUES (@Codigo,@Referencia,@Nombre" & IIf(Ambito = "", "", ",@NFamilia") & ")", True, Parametros())
        Else
            ' The row may have been deleted since it was loaded.
            If Not Existe Then
                MsgBox("No existe la " & Elemento() & " a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
            EjecutaSQL("UPDATE " & TablaCatalogo() & " SET Referencia=@Referencia, " & CampoNombre() & "=@Nombre WHERE " & CampoCodigo() & "=@Codigo" & Ambito, True, Parametros())
        End If

        ' Opened to pick a row, the saved one goes back to the caller.
        If Eligiendo() Then
            CodigoSeleccionado = txtCodigo.Text.Trim
            ReferenciaSeleccionada = txtReferencia.Text
            NombreSeleccionado = txtDescripcion.Text.Trim
            Seleccionado()
            Ok = True
            Me.Close()
            Exit Sub
        End If
        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    Private Sub Cancelar()
        Bloquear()
        ' Reloading the selected row gives back the saved values and enables Modificar and Eliminar.
        Tabla_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub Eliminar()
        If MsgBox("¿Desea eliminar la " & Elemento() & " '" & txtReferencia.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim Motivo As String = EnUso()
            If Motivo <> "" Then
                MsgBox(Motivo, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            EjecutaSQL("DELETE FROM " & TablaCatalogo() & " WHERE " & CampoCodigo() & "=@Codigo" & IIf(FamiliaFija() Is Nothing, "", " AND NFamilia=@NFamilia"), True, Parametros())
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browse state: the fields are locked; the list, Nuevo and Cerrar are active.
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
    End Sub

    ''' <summary>
    ''' Edit state: the list, Nuevo and Cerrar are locked.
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
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtReferencia.Text = ""
        txtDescripcion.Text = ""
        If FamiliaFija() <> "" Then cbFamilia.SelectedValue = FamiliaFija()
    End Sub

    Private Sub Tabla_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectionChanged
        If Not Tabla1.Enabled Then Exit Sub
        ' With no row listed (none yet, or none that the search leaves) there is nothing to change.
        If Tabla.SelectedRows.Count = 0 Then
            Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            Exit Sub
        End If
        Dim Fila As DataRowView = CType(Tabla.SelectedRows(0).DataBoundItem, DataRowView)
        txtCodigo.Text = CStr(ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"))
        txtReferencia.Text = CStr(ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy"))
        txtDescripcion.Text = CStr(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"))
        If FamiliaFija() IsNot Nothing Then cbFamilia.SelectedValue = CStr(ExtraeCampo(Fila("NFamilia"), ""))
        btnModificar.Enabled = True
        btnEliminar.Enabled = True
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Tabla.SelectedRows.Count = 0 Then
            MsgBox("Debe seleccionar un registro", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim Fila As DataRowView = CType(Tabla.SelectedRows(0).DataBoundItem, DataRowView)
        CodigoSeleccionado = CStr(ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"))
        ReferenciaSeleccionada = CStr(ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy"))
        NombreSeleccionado = CStr(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"))
        Seleccionado()
        Ok = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the chosen row to the fields the subclass's callers read.
    ''' </summary>
    Protected Overridable Sub Seleccionado()
    End Sub

    Private Sub Tabla_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellDoubleClick
        If e.RowIndex >= 0 AndAlso Eligiendo() Then btnAceptar.PerformClick()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Ok = False
        Me.Close()
    End Sub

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
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
End Class
