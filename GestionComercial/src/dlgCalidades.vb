' Maintains the Calidades table through a form with a list of all rows (Tabla), a data panel
' (Datos) holding code, reference and name, and a toolbar mirrored by function-key shortcuts.
' Bloquear and DesBloquear switch the form between a browsing state and an editing state. Nuevo or
' Modificar enter editing, and Guardar or Eliminar write to the database, then return to browsing
' and reload the list. Selecting a row re-reads that row from the database into the fields. When
' the owner is frmArticulos, saving or double-clicking a row fills the public Codigo, Referencia
' and Descripcion fields and sets Ok before closing, so the caller can read the chosen quality.
Imports GestionComercial.ModuloComun
Public Class dlgCalidades

    ''' <summary>
    ''' Output for the owning form, filled only by Guardar or Tabla_DoubleClick when the owner is
    ''' frmArticulos, and read together with Ok.
    ''' </summary>
    Public Descripcion As String
    Public Referencia As String
    Public Codigo As String
    Public Ok As Boolean
    ''' <summary>
    ''' True when editing an existing row (set by Modificar) and false for a new one (set by Nuevo);
    ''' Guardar uses it to choose between UPDATE and INSERT.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean

    ''' <summary>
    ''' Opens the search dialog modally and selects every list item whose text equals the numeric
    ''' code it returns. Selecting an item raises Tabla_SelectedIndexChanged, which loads that row
    ''' into the fields. A non-numeric or empty result leaves the selection as it was.
    ''' </summary>
    Private Sub Buscar()
        Dim oBuscador As New dlgBuscador
        oBuscador.Owner = Me
        oBuscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
        oBuscador.ShowDialog()
        If IsNumeric(oBuscador.Codigo) Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Text = oBuscador.Codigo Then
                    Tabla.Items(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        ' The dialog is disposed only after its Codigo has been read.
        oBuscador.Dispose()
    End Sub

    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is enabled and visible, so keys follow the
    ''' same browsing and editing state as the buttons. Any combination with Shift is ignored.
    ''' </summary>
    Private Sub dlgCalidades_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim oControl As ToolStripButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2
                    oControl = btnNuevo
                    If Not oControl Is Nothing Then
                        If oControl.Enabled And oControl.Visible Then Nuevo()
                    End If
                Case Keys.F3
                    oControl = btnModificar
                    If Not oControl Is Nothing Then
                        If oControl.Enabled And oControl.Visible Then Modificar()
                    End If
                ' While editing, Cancelar is enabled and Escape discards the edit; while browsing,
                ' Escape closes the form with Ok left False.
                Case Keys.Escape
                    If btnCancelar.Enabled Then
                        oControl = btnCancelar
                        If Not oControl Is Nothing Then
                            If oControl.Enabled And oControl.Visible Then Cancelar(sender, e)
                        End If
                    Else
                        oControl = btnCerrar
                        If Not oControl Is Nothing Then
                            If oControl.Enabled And oControl.Visible Then
                                Ok = False
                                Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    oControl = btnGuardar
                    If Not oControl Is Nothing Then
                        If oControl.Enabled And oControl.Visible Then Guardar()
                    End If
                Case Keys.F5
                    oControl = btnEliminar
                    If Not oControl Is Nothing Then
                        If oControl.Enabled And oControl.Visible Then Eliminar()
                    End If
                Case Keys.F6
                    oControl = btnBuscar
                    If Not oControl Is Nothing Then
                        If oControl.Enabled And oControl.Visible Then Buscar()
                    End If
                ' Enter goes to SendEnter, except when focus is in a control named
                ' txtObservaciones.
                Case Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Starts in the browsing state with Ok False, so closing without a choice reports nothing to
    ''' the caller.
    ''' </summary>
    Private Sub dlgCalidades_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Prepares a blank record with an editable code that is proposed by AsignarCodigo but can
    ''' still be overwritten.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()

        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtReferencia.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the highest stored NCalidad plus one, so with a maximum of 7 it returns "8". On an
    ''' empty table MAX returns NULL, which gives "1".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim oData As New DataSet

        AsignarCodigo = ""
        ConsultaSQL("SELECT MAX(NCalidad)+1 FROM Calidades", oData)
        For Each oRow As DataRow In oData.Tables(0).Rows
            If IsDBNull(oRow.Item(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = ExtraeCampo(oRow.Item(0), "1", "dd/MM/yy")
            End If
        Next

    End Function

    ''' <summary>
    ''' The code is locked because it identifies the row that Guardar will update.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()

        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Checks run in order: numeric code, non-empty reference, non-empty name, unique reference,
    ''' unique name. The first failure shows a message, focuses the offending field and returns,
    ''' leaving the form in editing state.
    ''' </summary>
    Private Sub Guardar()
        Dim oData As New DataSet

        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtReferencia.Text = "" Then
            MsgBox("Debe introducir la referencia de la calidad", MsgBoxStyle.Information)
            SetFocus2(txtReferencia)
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre de la calidad", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' Excluding the row's own code lets an update keep its unchanged reference while still
        ' rejecting a reference used by any other row.
        ConsultaSQL("SELECT Referencia FROM Calidades WHERE Referencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND NCalidad<>'" & Replace(txtCodigo.Text, "'", "''") & "'", oData)
        If oData.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una calidad con la misma referencia", MsgBoxStyle.Information)
            SetFocus2(txtReferencia)
            Exit Sub
        End If

        ConsultaSQL("SELECT Calidad FROM Calidades WHERE Calidad = '" & Replace(txtDescripcion.Text, "'", "''") & "' AND NCalidad<>'" & Replace(txtCodigo.Text, "'", "''") & "'", oData)
        If oData.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una calidad con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' For a new row the code is checked again, because it may have been typed by hand or taken
        ' since AsignarCodigo proposed it.
        If Not Modificado Then

            ConsultaSQL("SELECT NCalidad FROM Calidades  WHERE NCalidad='" & Replace(txtCodigo.Text, "'", "''") & "'", oData)
            If oData.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO Calidades (NCalidad,Referencia,Calidad) VALUES ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtReferencia.Text, "'", "''") & "','" & Replace(txtDescripcion.Text, "'", "''") & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de calidad", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' An update goes ahead only if the row still exists, since it may have been deleted
            ' after it was selected.
            ConsultaSQL("SELECT NCalidad FROM Calidades WHERE NCalidad='" & Replace(txtCodigo.Text, "'", "''") & "'", oData)
            If oData.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE Calidades SET  Referencia='" & Replace(txtReferencia.Text, "'", "''") & "', Calidad='" & Replace(txtDescripcion.Text, "'", "''") & "' WHERE NCalidad='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe la calidad a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' After Close, execution continues into the reset and reload below.
        If Owner.Name = "frmArticulos" Then
            Codigo = txtCodigo.Text.Trim
            Referencia = txtReferencia.Text
            Descripcion = txtDescripcion.Text.Trim
            Ok = True
            Me.Close()
        End If

        Bloquear()
        Limpiar()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Returns to browsing and re-runs the selection handler so the selected row's stored values
    ''' replace any edits. If nothing is selected, the fields keep their text.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Deletion is refused while any Articulos row still refers to this code.
    ''' </summary>
    Private Sub Eliminar()
        Dim oData As New DataSet
        Dim i As Object

        i = MsgBox("¿Desea eliminar la calidad '" & txtReferencia.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If i = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM Articulos WHERE NCalidad='" & Replace(txtCodigo.Text, "'", "''") & "'", oData)
            If oData.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la calidad porque existen articulos de esta calidad", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            EjecutaSQL("DELETE Calidades WHERE NCalidad='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)

            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    ''' <summary>
    ''' Browsing state: the data panel and editing buttons are off. Modificar and Eliminar are
    ''' enabled later by Tabla_SelectedIndexChanged once a row is loaded.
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
    ''' Editing state: the list, navigation and close are disabled until the edit is saved or
    ''' cancelled. Nuevo and Modificar disable Eliminar straight after calling this.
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

    ''' <summary>
    ''' Column order code, reference, name is relied on by Tabla_DoubleClick, which reads
    ''' SubItems(1) and SubItems(2). Buscar also compares against the first column.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim oData As New DataSet

        ConsultaSQL("SELECT NCalidad,Referencia,Calidad FROM Calidades order by NCalidad", oData)
        ListaData(oData, Tabla, 0, False)

    End Sub

    ''' <summary>
    ''' Selects all text on focus so that typing replaces the whole value.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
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

    ''' <summary>
    ''' Returns the double-clicked row straight from the list's columns, without querying the
    ''' database, but only when the owner is frmArticulos.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Owner.ToString = My.Forms.frmArticulos.ToString Then
            If Tabla.SelectedItems.Count > 0 Then
                Ok = True
                Codigo = Tabla.SelectedItems(0).Text
                Referencia = Tabla.SelectedItems(0).SubItems(1).Text
                Descripcion = Tabla.SelectedItems(0).SubItems(2).Text
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads from the database rather than from the list, so the fields show the stored values. A
    ''' row that no longer exists clears the fields and disables Modificar and Eliminar. An empty
    ''' selection changes nothing.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim oData As New DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Calidades WHERE NCalidad='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", oData)
            If oData.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(oData.Tables(0).Rows(0).Item("NCalidad"), "", "dd/MM/yy")
                txtReferencia.Text = ExtraeCampo(oData.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(oData.Tables(0).Rows(0).Item("Calidad"), "", "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Ok is not changed here, so it stays False unless a row was already returned.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The toolbar buttons call the same routines as the function keys, so both paths share one
    ''' state check and one behaviour.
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

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub
End Class
