' Maintains the warehouse table through a form that switches between browsing and editing: a list
' shows every warehouse, and a data panel creates, renames, marks as default or deletes one.
' Toolbar buttons and function keys call the same Nuevo, Modificar, Guardar and Eliminar routines,
' while Bloquear and DesBloquear flip the form between browse mode and edit mode. Nuevo and
' Modificar set the Modificado flag, which Guardar reads to choose between insert and update. Each
' successful save or delete returns to browse mode and rebuilds the list with GeneraTabla.
' Creating a warehouse also seeds its stock rows and, when moduloAlmacen is off, a single
' location.
Imports System.Data.SqlClient

Imports System.Windows.Forms

Partial Public Class frmAlmacenes
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPrioridadBloqueoAlturasHilera As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents HojaA4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtiqutetadoraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Set to False when the form loads and when Escape closes it; nothing in this form sets it to
    ''' True.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar; Guardar uses it to run the INSERT path or the
    ''' UPDATE path.
    ''' </summary>
    Private Modificado As Boolean

    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents listaAlmacenes As System.Windows.Forms.ListView
    Friend WithEvents pDatos As System.Windows.Forms.Panel
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ckDefecto As System.Windows.Forms.CheckBox

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click

        Me.Close()

    End Sub

    Private Sub frmAlmacenes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Processes pending window messages each time the form gains focus.
        Application.DoEvents()
    End Sub

    Private Sub frmAlmacenes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim tool As ToolStripButton = Nothing

        ' Any key held with Shift is ignored. Each shortcut acts only when its toolbar button is
        ' both enabled and visible, so the keyboard follows the same mode rules that Bloquear and
        ' DesBloquear set on the toolbar.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    tool = btnNuevo
                    If Not IsNothing(tool) Then
                        If tool.Enabled And tool.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    tool = btnModificar
                    If Not IsNothing(tool) Then
                        If tool.Enabled And tool.Visible Then Modificar()
                    End If
                ' Escape has two meanings: in edit mode (Cancelar enabled) it abandons the edit;
                ' in browse mode it closes the form with Ok left False.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        tool = btnCancelar
                        If Not IsNothing(tool) Then
                            If tool.Enabled And tool.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        tool = btnCerrar
                        If Not IsNothing(tool) Then
                            If tool.Enabled And tool.Visible Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    tool = btnGuardar
                    If Not IsNothing(tool) Then
                        If tool.Enabled And tool.Visible Then Guardar()
                    End If
                Case Keys.F5
                    tool = btnEliminar
                    If Not IsNothing(tool) Then
                        If tool.Enabled And tool.Visible Then Eliminar()
                    End If
                Case Keys.F6
                    tool = btnBuscar
                    If Not IsNothing(tool) Then
                        If tool.Enabled And tool.Visible Then Buscar()
                    End If
                Case Keys.Enter
                    ' Enter is left to a control named txtObservaciones; any other active control
                    ' passes it to SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)

            End Select

        End If

    End Sub

    Private Sub frmAlmacenes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters: options are applied first, Bloquear puts the form in browse mode, and
        ' only then is the list filled.
        CargaConfiguracion()
        Bloquear()
        Ok = False
        GeneraTabla()

    End Sub

    Private Sub CargaConfiguracion()

        'ver multialmacen
        If Not moduloAlmacen Then
            Panel1.Visible = False
            Panel3.Visible = False
            Label1.Visible = False
            ToolStrip2.Visible = False
        End If

        'ver talla y color
        If moduloSinTallaColor Then
            ' A width of zero hides the fourth and fifth columns of Tabla without removing them,
            ' so Tabla must have at least five columns.
            Tabla.Columns(3).Width = 0
            Tabla.Columns(4).Width = 0
        End If

    End Sub

    Private Sub frmAlmacenes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the title-bar buttons stay hidden and the form is closed
        ' through btnCerrar or Escape.
        Me.ControlBox = False
    End Sub

    Private Sub Buscar()

    End Sub

    Private Sub Nuevo()
        ' The demo check counts the existing warehouses; a count of 1 or more stops Nuevo before
        ' the form enters edit mode.
        If versionDemo Then
            Dim Tabla As New DataSet

            ConsultaSQL("Select Count(*) From Almacenes", Tabla)
            If Tabla.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(Tabla.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 1 Then
                    MsgBox("En la versión demo no es posible crear mas de un almacén.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        ' Modificado is cleared so that Guardar takes the insert path. The fields are then emptied
        ' and given the next free code.
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False

        txtDescripcion.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()

    End Sub

    Private Function AsignarCodigo() As String
        Dim dsCodigo As New DataSet
        Dim Codigo As String = ""

        ' The next code is the highest NAlmacen plus one. On an empty table the query returns
        ' NULL, which gives "01".
        ConsultaSQL("SELECT MAX(NAlmacen)+1 FROM Almacenes", dsCodigo)

        For Each Fila As DataRow In dsCodigo.Tables(0).Rows
            If IsDBNull(Fila.Item(0)) Then
                Codigo = "01"
            Else
                ' The "00" format pads to two digits, so a maximum of 4 gives "05". A maximum of
                ' 99 gives "100", which Guardar rejects because it requires exactly two
                ' characters.
                Codigo = Format(ExtraeCampo(Fila.Item(0), "01", "dd/MM/yy"), "00")
            End If
        Next

        Return Codigo

    End Function

    Private Sub Modificar()

        ' Locking txtCodigo keeps the key that Guardar's UPDATE uses in its WHERE clause; the
        ' whole description is selected so that typing replaces it.
        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text fits inside a quoted SQL literal, e.g. D'Or becomes
    ''' D''Or.
    ''' </summary>
    Private Function TextoSQL(ByVal texto As String) As String
        Return Replace(texto, "'", "''")
    End Function

    Private Sub Guardar()

        Dim tablaDatos As New Data.DataSet

        ' Checks run in this order: a code of exactly two characters, a non-empty name, then a
        ' name not used by any other code. A failed code check shows its message and then skips
        ' the rest of the method.
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)

        ElseIf txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre del almacén", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        Else

            ' The match excludes the warehouse's own code, so saving an edit with its name
            ' unchanged does not count as a duplicate.
            ConsultaSQL("SELECT Nombre FROM Almacenes WHERE Nombre='" & TextoSQL(txtDescripcion.Text) & "' AND NAlmacen<>'" & TextoSQL(txtCodigo.Text) & "'", tablaDatos)

            If tablaDatos.Tables(0).Rows.Count > 0 Then

                MsgBox("Ya existe un almacén con el mismo nombre", MsgBoxStyle.Information)
                SetFocus2(txtDescripcion)
                Exit Sub
            End If

            If Not Modificado Then
                ConsultaSQL("SELECT NAlmacen FROM Almacenes WHERE NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", tablaDatos)
                If tablaDatos.Tables(0).Rows.Count <= 0 Then

                    ' When the new warehouse is marked as default, every existing row is cleared
                    ' first, so at most one warehouse stays default.
                    If ckDefecto.Checked Then EjecutaSQL("UPDATE Almacenes SET Defecto='0'", True, Nothing, Nothing)

                    EjecutaSQL("INSERT INTO Almacenes (NAlmacen,Nombre,Defecto) VALUES ('" & TextoSQL(txtCodigo.Text) & "'," & _
                               "'" & TextoSQL(txtDescripcion.Text) & "'," & _
                               "'" & IIf(ckDefecto.Checked, "1", "0") & "')", True, Nothing, Nothing)
                    ' Copies each distinct article, colour, size and barcode combination already
                    ' in StockArticulos into the new warehouse with zero minimum and current
                    ' stock. GROUP BY merges the same combination held by several warehouses. The
                    ' INSERT has no column list, so the SELECT order must match the table's column
                    ' order.
                    EjecutaSQL("INSERT INTO StockArticulos SELECT NArticulo, Color, Talla, '" & TextoSQL(txtCodigo.Text) & "' AS NAlmacen,0 AS StockMin,0 AS StockAct, CodBarras, CodBarras2 FROM StockArticulos GROUP BY NArticulo, Color, Talla, CodBarras, CodBarras2", True, Nothing, Nothing)

                    If Not moduloAlmacen Then
                        ' Builds aisle 1, row 1, level 1 for the new warehouse, with an EAN made
                        ' from the code, e.g. code "03" gives "03-1-1-1".
                        EjecutaSQL("Insert into Pasillos (NAlmacen,NPasillo) values ('" & TextoSQL(txtCodigo.Text) & "','1')", True, Nothing, Nothing)
                        EjecutaSQL("Insert into Hileras (NAlmacen,NPasillo,Hilera) values ('" & TextoSQL(txtCodigo.Text) & "','1','1')", True, Nothing, Nothing)
                        EjecutaSQL("Insert into Alturas (NAlmacen,NPasillo,Hilera,Altura,Activo,EAN) values ('" & TextoSQL(txtCodigo.Text) & "','1','1','1','True','" & TextoSQL(txtCodigo.Text) & "-1-1-1')", True, Nothing, Nothing)
                    End If

                Else

                    MsgBox("Ya existe este código de almacén.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

            Else

                ' The update runs only if the locked code still exists in the table.
                ConsultaSQL("SELECT NAlmacen FROM Almacenes WHERE NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", tablaDatos)

                If tablaDatos.Tables(0).Rows.Count > 0 Then

                    If ckDefecto.Checked Then EjecutaSQL("UPDATE Almacenes SET Defecto='0'", True, Nothing, Nothing)

                    EjecutaSQL("UPDATE Almacenes SET  " & _
                               "Nombre='" & TextoSQL(txtDescripcion.Text) & "'," & _
                               " Defecto='" & IIf(ckDefecto.Checked, "1", "0") & "' " & _
                               " WHERE NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                Else

                    MsgBox("No existe el almacén a modificar en la base de datos", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            ' Reached only after a successful insert or update; every failure path above exits
            ' first or falls past this block.
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If

    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        ' Hands the same sender and event arguments to the list's selection-changed handler after
        ' returning to browse mode.
        Me.listaAlmacenes_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim tablaDatos As New DataTable

        ConsultaSQL("SELECT * FROM Almacenes", tablaDatos, -1)
        ' Deletion is refused while the table holds one row or none, so at least one warehouse
        ' always remains.
        If tablaDatos.Rows.Count <= 1 Then
            MsgBox("Debe existir como mínimo un almacén. No se puede eliminar el almacén seleccionado.", MsgBoxStyle.Information)
        Else
            Dim r As Object
            r = MsgBox("¿Desea eliminar el almacén '" & txtCodigo.Text & "' y todo el stock asociado?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)

            If r = MsgBoxResult.Yes Then
                ' Removes the warehouse and then every row keyed by the same NAlmacen in the
                ' location and stock tables, using the code shown in txtCodigo.
                EjecutaSQL("DELETE Almacenes WHERE NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                EjecutaSQL("Delete Pasillos Where NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                EjecutaSQL("Delete Alturas Where NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                EjecutaSQL("Delete Hileras Where NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                EjecutaSQL("Delete StockArticulos Where NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                EjecutaSQL("Delete StockUbicacion Where NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                EjecutaSQL("Delete StockUbicacionMP Where NAlmacen='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Browse mode: the data panel is disabled and the list is usable. Modify and delete start
    ''' disabled.
    ''' </summary>
    Private Sub Bloquear()
        pDatos.Enabled = False
        listaAlmacenes.Enabled = True

        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        btnBuscar.Enabled = True

    End Sub

    ''' <summary>
    ''' Edit mode: the list and the Nuevo, Cerrar and Buscar buttons are disabled, so only Guardar,
    ''' Cancelar or Eliminar can end the edit.
    ''' </summary>
    Private Sub DesBloquear()
        pDatos.Enabled = True
        listaAlmacenes.Enabled = False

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
        ckDefecto.Checked = False

    End Sub

    Private Sub GeneraTabla()
        Dim dsAlmacenes As New Data.DataSet
        ' The list is emptied first, so each call rebuilds it from the table in NAlmacen order.
        listaAlmacenes.Items.Clear()

        ConsultaSQL("SELECT NAlmacen,Nombre,Defecto FROM Almacenes order by NAlmacen", dsAlmacenes)

        For Each Fila As Data.DataRow In dsAlmacenes.Tables(0).Rows
            With listaAlmacenes.Items.Add(CStr(ExtraeCampo(Fila.Item("NAlmacen"), "", "dd/MM/yy")))
                .SubItems.Add(ExtraeCampo(Fila.Item("Nombre"), "", "dd/MM/yy"))
                ' The Defecto flag is shown as "Sí" or "No" in the third column.
                .SubItems.Add(IIf(ExtraeCampo(Fila.Item("Defecto"), False, "dd/MM/yy"), "Sí", "No"))
            End With
        Next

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

        ' Passes on the button's own sender and arguments, which Cancelar forwards to the
        ' selection handler.
        Cancelar(sender, e)

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        Eliminar()

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Buscar()
    End Sub

End Class
