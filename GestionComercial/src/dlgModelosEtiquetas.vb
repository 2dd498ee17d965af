' A dialog for maintaining label models stored in the ModelosEtiquetas table: it lists them, finds
' them, and creates, edits or deletes them. It also saves the label printer port in
' PuertoImpresora. Bloquear and DesBloquear switch the form between a browse mode, where the list
' is usable, and an edit mode, where the data fields are usable. Nuevo and Modificar set
' Modificado, and Guardar reads it to choose between INSERT and UPDATE. When the owner is
' frmArticulos, saving or double-clicking a row fills Codigo, Descripcion and Ok and closes the
' dialog, so the caller can read the chosen model.
Imports System.IO

Public Class dlgModelosEtiquetas

    ''' <summary>
    ''' Hold the code and name handed back to the caller. They are set only when the owner is
    ''' frmArticulos, together with Ok = True.
    ''' </summary>
    Public Descripcion, Codigo As String
    Public Ok As Boolean
    ''' <summary>
    ''' False after Nuevo and True after Modificar. Guardar uses it to decide whether it inserts a
    ''' new row or updates an existing one.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean

    ''' <summary>
    ''' Opens the model search dialog. It then selects every list row whose code equals the returned
    ''' one and scrolls it into view, and the selection change loads that model's fields. An empty
    ''' returned code leaves the list unchanged.
    ''' </summary>
    Private Sub Buscar()
        Dim Busc As New dlgBuscador
        Dim Cont As Integer

        Busc.Owner = Me
        Busc.TipoBuscador = dlgBuscador.Buscadores.ModelosEtiquetas
        Busc.ShowDialog()

        If Busc.Codigo <> "" Then
            For Cont = 0 To Tabla.Items.Count - 1
                If Tabla.Items(Cont).Text = Busc.Codigo Then
                    Tabla.Items(Cont).Selected = True
                    Tabla.EnsureVisible(Cont)
                End If
            Next
        End If
        ' The search dialog is disposed only after its Codigo has been read.
        Busc.Dispose()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts that mirror the toolbar. Each one acts only when its button is enabled
    ''' and visible, so it follows the same browse and edit mode rules as a click. Nothing happens
    ''' while Shift is held.
    ''' </summary>
    Private Sub dlgModelosEtiquetas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Boton As ToolStripButton = Nothing

        If Not e.Shift Then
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

                ' Escape cancels the edit while in edit mode. In browse mode it closes the dialog
                ' with Ok = False.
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

                Case Keys.F6
                    Boton = btnBuscar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then Buscar()
                    End If

                Case Keys.Enter
                    ' Enter is left alone in txtObservaciones. Everywhere else it is handed to
                    ' SendEnter.
                    If ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Starts in browse mode, loads the saved port and resets Ok before the list is filled.
    ''' </summary>
    Private Sub dlgModelosEtiquetas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Bloquear()
        CargaPuertoEtiqueta()
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Only the first row of PuertoImpresora is read, because Guardar keeps a single row there. An
    ''' empty table leaves the combo text as it is.
    ''' </summary>
    Private Sub CargaPuertoEtiqueta()
        Dim Datos As New DataSet

        ConsultaSQL("Select * from PuertoImpresora", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            cmbPuertoEtiq.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Puerto"), "", "dd/MM/yy")
        End If
    End Sub

    ''' <summary>
    ''' Starts edit mode for a new model. Eliminar is switched off again because DesBloquear enables
    ''' it. The fields are cleared before the proposed code is written in.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtDescripcion.Focus()
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the next code as the highest NModelo plus one, formatted to two digits. For
    ''' example, a maximum of 7 gives 8, which becomes "08". An empty table makes MAX return NULL,
    ''' and that yields "01". A result of 100 gives "100", which Guardar refuses for not being two
    ''' characters.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim Data As DataSet
        Dim R As DataRow
        Dim Codigo As String

        Codigo = ""

        ConsultaSQL("SELECT MAX(NModelo)+1 FROM ModelosEtiquetas", Data)

        For Each R In Data.Tables(0).Rows
            If IsDBNull(R(0)) Then
                Codigo = "01"
            Else
                Codigo = Format(ExtraeCampo(R(0), "01", "dd/MM/yy"), "00")
            End If
        Next

        Return Codigo
    End Function

    ''' <summary>
    ''' The code field stays locked because it is the key in the UPDATE's WHERE clause. The name
    ''' text is selected so it can be retyped at once.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True

        DesBloquear()
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a quoted SQL literal. For example, O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function TextoSQL(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function

    ''' <summary>
    ''' Checks the input in this order: the code is exactly two characters, the name is not empty,
    ''' no other code has the same name, and the file in txtRuta exists. The first failing check
    ''' shows a message, focuses its field and returns before anything is written.
    ''' </summary>
    Private Sub Guardar()
        Dim Data As DataSet

        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre del modelo.", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' Rows with the current code are excluded, so saving an edited model under its own name
        ' passes.
        ConsultaSQL("SELECT Nombre FROM ModelosEtiquetas WHERE Nombre='" & TextoSQL(txtDescripcion.Text) & "' AND NModelo<>'" & TextoSQL(txtCodigo.Text) & "'", Data)

        If Data.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe un modelo con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        If Not File.Exists(txtRuta.Text) Then
            MsgBox("El archivo de etiquetas indicado no es valido.", MsgBoxStyle.Information)
            SetFocus2(txtRuta)
            Exit Sub
        End If

        ' The port is saved by replacing the whole table with one row. This runs before the insert
        ' or update, so it happens even if a later check stops the save.
        EjecutaSQL("delete PuertoImpresora", True, Nothing, Nothing)
        EjecutaSQL("Insert into PuertoImpresora (Puerto) values ('" & cmbPuertoEtiq.Text & "')", True, Nothing, Nothing)

        ' A new model must use a code that is not yet taken.
        If Not Modificado Then
            ConsultaSQL("SELECT Nmodelo FROM ModelosEtiquetas  WHERE Nmodelo='" & TextoSQL(txtCodigo.Text) & "'", Data)

            If Data.Tables(0).Rows.Count <= 0 Then
                ' Keeps at most one default. When this model is marked default, every row is set
                ' to 'False' before this row is written as 'True'.
                If chDefecto.Checked Then
                    EjecutaSQL("Update ModelosEtiquetas Set Defecto='False'", True, Nothing, Nothing)
                End If
                EjecutaSQL("INSERT INTO ModelosEtiquetas (Nmodelo,Nombre,Defecto,Ruta) VALUES (" & _
                            "'" & TextoSQL(txtCodigo.Text) & "'," & _
                            "'" & TextoSQL(txtDescripcion.Text) & "'," & _
                            "'" & IIf(chDefecto.Checked, "True", "False") & "'," & _
                            "'" & TextoSQL(txtRuta.Text) & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de modelo", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            ' An edited model must still exist under its code.
            ConsultaSQL("SELECT Nmodelo FROM ModelosEtiquetas WHERE Nmodelo='" & TextoSQL(txtCodigo.Text) & "'", Data)

            If Data.Tables(0).Rows.Count > 0 Then
                If chDefecto.Checked Then
                    EjecutaSQL("Update ModelosEtiquetas Set Defecto='False'", True, Nothing, Nothing)
                End If
                EjecutaSQL("UPDATE ModelosEtiquetas SET  Nombre='" & TextoSQL(txtDescripcion.Text) & "'," & _
                            " Ruta='" & TextoSQL(txtRuta.Text) & "'," & _
                            " Defecto='" & IIf(chDefecto.Checked, "True", "False") & "'" & _
                            " WHERE Nmodelo='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe el modelo a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' When opened from frmArticulos, the saved model is returned and the dialog closes. The
        ' reset lines below still run after Close.
        If Owner.Name = "frmArticulos" Then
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
    ''' Discards the edit by returning to browse mode and reloading the fields from the current
    ''' selection. With no row selected, the fields keep their text.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As System.Object, ByVal e As System.Object)
        Bloquear()
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Asks for confirmation and refuses if any row in Articulos uses this NModelo. Otherwise it
    ''' deletes the model and returns to an empty browse mode.
    ''' </summary>
    Private Sub Eliminar()
        Dim Res As Object
        Dim Datos As DataSet

        Res = MsgBox("¿Desea eliminar el modelo '" & txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

        If Res = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM Articulos WHERE NModelo='" & TextoSQL(txtCodigo.Text) & "'", Datos)

            If Datos.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar el modelo porque existen articulos con este modelo de etiqueta.", MsgBoxStyle.Exclamation)
            Else
                EjecutaSQL("DELETE ModelosEtiquetas WHERE NModelo='" & TextoSQL(txtCodigo.Text) & "'", True, Nothing, Nothing)
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Browse mode. Modificar and Eliminar stay off here and are turned on only when a selected row
    ''' is found by Tabla_SelectedIndexChanged.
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
    ''' Edit mode. The list and every button except Cancelar, Guardar and Eliminar are disabled, so
    ''' the selection cannot change mid-edit.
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
        txtRuta.Text = ""
    End Sub

    ''' <summary>
    ''' Reloads the list ordered by code, with the code first and the name second. Buscar and the
    ''' double-click rely on that column order.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Data As DataSet
        ConsultaSQL("SELECT Nmodelo,Nombre FROM modelosEtiquetas order by Nmodelo", Data)
        ListaData(Data, Tabla, 0, False)
    End Sub

    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        ' Selects all the text on entry so typing replaces it. The other GotFocus handlers do the
        ' same.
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
        ' The code box gets a different formatting argument (1) from the name box (55).
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Works only when the owner is frmArticulos. It returns the selected row's code and its second
    ''' column (the name), then closes.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Owner.ToString = frmArticulos.ToString Then
            If Tabla.SelectedItems.Count > 0 Then
                Ok = True
                Codigo = Tabla.SelectedItems(0).Text
                Descripcion = Tabla.SelectedItems(0).SubItems(1).Text
                Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the full row for the selected code into the fields, reading Defecto with False as the
    ''' fallback. Modificar and Eliminar are enabled only if the row is found. If it is not found,
    ''' the fields are cleared and both buttons are turned off.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Datos As DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM ModelosEtiquetas WHERE Nmodelo='" & Tabla.SelectedItems(0).Text & "'", Datos)

            If Datos.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Nmodelo"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                txtRuta.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Ruta"), "", "dd/MM/yy")
                chDefecto.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("Defecto"), False, "dd/MM/yy")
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

    ''' <summary>
    ''' Fills txtRuta from the file dialog. Guardar later checks that this file exists.
    ''' </summary>
    Private Sub btnCarpetas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarpetas.Click
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRuta.Text = Abrir.FileName
        End If
    End Sub
End Class
