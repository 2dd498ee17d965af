''' <summary>
''' Lists, creates, edits and deletes the towns stored in the Poblaciones table for the country and
''' province held in NPais and NProvincia, and can also serve as a picker that returns a chosen town
''' to its caller. The caller must set NPais and NProvincia before the form loads, because the list
''' query and the edit, duplicate and lookup queries all filter on them. The toolbar and the
''' function keys both call the same private routines, while Bloquear and DesBloquear switch the
''' form between a browsing state and an editing state. Selecting a row in Tabla loads that record
''' into the fields, and Guardar inserts or updates it depending on Modificado before reloading the
''' list. When Origen is True, Validar copies the chosen code and name into NPoblacion and Nombre
''' and sets Ok, so the caller reads those fields after the dialog closes.
''' </summary>
Public Class dlgPoblaciones
    Inherits System.Windows.Forms.Form
    'Miembro Publicos
    Public NPoblacion, NPais, NProvincia, Nombre As String
    ''' <summary>
    ''' True only when the form closes through Validar; both close paths set it to False, so the
    ''' caller can tell a pick from a plain close.
    ''' </summary>
    Public Ok As Boolean
    '   Miembro Privados
    Private Modificado As Boolean
    ''' <summary>
    ''' Picker mode: only when True do row selection and Validar let the user return a town to the
    ''' caller.
    ''' </summary>
    Public Origen As Boolean
    Public codigoAnt As String

#Region " Windows Form Designer generated code "

    Private Sub BarraContactosCli_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraContactosCli.ButtonClick
        ' The pressed button's index is shifted down by one before it is matched, so the button at
        ' index 1 maps to case 0 (close) and the button at index 3 maps to case 2 (Nuevo).
        Select Case (BarraContactosCli.Buttons.IndexOf(e.Button) - 1)
            Case 0 : Ok = False : Me.Close()
            Case 2 : Nuevo()
            Case 3 : Modificar()
            Case 4 : Guardar()
            Case 5 : Cancelar(sender, e)
            Case 6 : Eliminar()
            Case 8 : Buscar()
            Case 9 : Validar()
        End Select
    End Sub

    Private Sub Buscar()
        Dim dlg As New dlgBuscador
        Dim TmpTabla As New DataSet

        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Poblaciones
        dlg.NPais = NPais
        dlg.NProvincia = NProvincia
        dlg.Cargar = True
        dlg.ShowDialog()
        ' An empty code from the search dialog means nothing was chosen, so the list is left as it
        ' is.
        If dlg.Codigo <> "" Then
            Dim Ite As Integer
            For Ite = 0 To (Tabla.Items.Count - 1)
                ' Rows are matched by their first column, which GeneraTabla fills with Codigo, and
                ' the loop does not stop at the first match.
                If Tabla.Items(Ite).Text = dlg.Codigo Then
                    Tabla.Items(Ite).Selected = True
                    Tabla.EnsureVisible(Ite)
                End If
            Next
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        dlg.Dispose()

    End Sub

    Private Sub dlgPoblaciones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Inicializaciones
        Bloquear()                                          'Estado de Botones
        ' Bloquear runs first, so the list is filled while the form is in the browsing state with
        ' no record open.
        GeneraTabla()                                       'Carga de contenidos de Tabla

    End Sub

    '   Private Voids
    Private Sub Nuevo()
        ' False makes the next Guardar insert a new record rather than update one.
        Modificado = False
        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtCodigo.Focus()
        ' Limpiar also blanks lbCodigo, so it must run before the new code is assigned or the code
        ' would be lost.
        Limpiar()
        lbCodigo.Text = AsignarCodigo()
    End Sub

    Private Function AsignarCodigo() As String
        Dim TmpTabla As New DataSet, DtTemp As DataRow
        Dim CodigoNuevo As String

        ' MAX is taken over the whole table, not just the current province, so a new code is one
        ' above every existing code; for example, a highest code of 41 yields 42, which is
        ' formatted as "00042".
        ConsultaSQL("SELECT MAX(Codigo)+1 FROM Poblaciones", TmpTabla)

        For Each DtTemp In TmpTabla.Tables(0).Rows
            ' An empty table makes MAX return NULL, so numbering starts at "00001".
            If IsDBNull(DtTemp.Item(0)) Then
                CodigoNuevo = "00001"
            Else
                CodigoNuevo = Format(ExtraeCampo(DtTemp.Item(0), "00001", "dd/MM/yy"), "00000")
            End If
        Next

        Return CodigoNuevo

    End Function

    Private Function TextoSQL(ByVal Valor As String) As String
        ' Doubles each single quote so the value can sit inside a quoted SQL literal; for example,
        ' O'Donnell becomes O''Donnell.
        Return Replace(Valor, "'", "''")
    End Function

    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        ' DesBloquear enables Eliminar, so it is turned off again while an existing record is
        ' being edited.
        btnEliminar.Enabled = False
        codigoAnt = txtCodigo.Text
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
    End Sub

    Private Sub Guardar()
        Dim TmpTabla As New DataSet
        ' A town must have a name; the postal code may be left blank.
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la población", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
        Else
            ' Looks for another town in the same country and province with the same postal code
            ' and name; excluding the record's own code lets an unchanged record be saved again
            ' without colliding with itself.
            ConsultaSQL("SELECT Codigo FROM Poblaciones WHERE NPais='" & TextoSQL(NPais) & "' AND NProvincia='" & TextoSQL(NProvincia) & "' AND CPostal='" & TextoSQL(txtCodigo.Text) & "' AND Nombre='" & TextoSQL(txtNombre.Text) & "' AND Codigo<>'" & TextoSQL(Me.lbCodigo.Text) & "'", TmpTabla)
            If TmpTabla.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe una población con el mismo nombre y código postal", MsgBoxStyle.Information)
                SetFocus2(txtCodigo)
            Else
                If Not Modificado Then
                    'Comprobamos que el código no esté usado.
                    ConsultaSQL("SELECT Codigo FROM Poblaciones WHERE Codigo='" & TextoSQL(lbCodigo.Text) & "'", TmpTabla)
                    ' The code was reserved when Nuevo ran, so it is checked again in case another
                    ' record took it since then.
                    If TmpTabla.Tables(0).Rows.Count <= 0 Then
                        EjecutaSQL("INSERT INTO Poblaciones (Codigo,CPostal,NPais,NProvincia,Nombre) VALUES ('" & TextoSQL(lbCodigo.Text) & "','" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(NPais) & "','" & TextoSQL(NProvincia) & "','" & TextoSQL(txtNombre.Text) & "')", True, Nothing, Nothing)
                    Else 'Caso de que sea un Nuevo Registro y exista OTRO Registro con el mismo código, Actualizamos el Puntero
                        ' A fresh code is taken and nothing is saved, so the user has to press
                        ' Guardar again to store the record under the new code.
                        lbCodigo.Text = AsignarCodigo()
                        Exit Sub
                    End If
                Else
                    ConsultaSQL("SELECT Codigo FROM Poblaciones WHERE Codigo='" & TextoSQL(lbCodigo.Text) & "'", TmpTabla)
                    If TmpTabla.Tables(0).Rows.Count > 0 Then
                        ' The update also matches country and province, so it only touches the
                        ' record inside the province the form is showing.
                        EjecutaSQL("UPDATE Poblaciones SET CPostal='" & TextoSQL(txtCodigo.Text) & "', Nombre='" & TextoSQL(txtNombre.Text) & "'" & _
                            " WHERE NPais='" & TextoSQL(NPais) & "' AND NProvincia='" & TextoSQL(NProvincia) & "' AND Codigo='" & TextoSQL(lbCodigo.Text) & "'", True, Nothing, Nothing)
                    Else
                        MsgBox("No existe la población a modificar en la base de datos", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                End If
                If moduloTransportistas Then
                    Dim DTZona As New DataSet


                    ConsultaSQL("SELECT DISTINCT Zonas.NZona,  Zonas.Nombre, Transportistas.Nombre AS Transportista " & _
                    " FROM PoblacionesZona INNER JOIN " & _
                    " Zonas ON PoblacionesZona.NZona = Zonas.NZona AND PoblacionesZona.NTransportista = Zonas.NTransportista INNER JOIN " & _
                    " Transportistas ON Zonas.NTransportista = Transportistas.NTransportista Where PoblacionesZona.NPais='" & TextoSQL(NPais) & "' and  PoblacionesZona.NProvincia='" & TextoSQL(NProvincia) & "'" _
                     , DTZona)

                    ' Zones are offered only for a newly inserted town, and only when some zone
                    ' already covers towns in this province; the zone dialog receives the new
                    ' code.
                    If Not Modificado And DTZona.Tables(0).Rows.Count > 0 Then
                        MsgBox("Se han encontrado zonas de transportista con poblaciónes de la misma provincia, seleccione las zonas en las que desee insertar la población.", MsgBoxStyle.Information)
                        Dim dlg As New dlgListaZonasTrans
                        dlg.NProvincia = NProvincia
                        dlg.NPais = NPais
                        dlg.NPoblacion = lbCodigo.Text
                        dlg.Owner = Me
                        dlg.ShowDialog()
                    End If
                End If
                ' After a successful save, the form returns to the browsing state with empty
                ' fields and a reloaded list.
                Bloquear()
                Limpiar()
                GeneraTabla()
            End If
        End If
    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Bloquear()
        ' Re-running the selection handler reloads the selected row from the database, which
        ' discards the edits; with no row selected, the handler does nothing and the fields keep
        ' their text.
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim TmpTabla As New DataSet
        Dim Resp As Object = MsgBox("¿Desea eliminar la población '" & lbCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Resp = MsgBoxResult.Yes Then
            ' A town is kept while any client or delivery address still refers to its code; each
            ' check stops the delete on its own.
            ConsultaSQL("SELECT * FROM Clientes WHERE NPoblacion='" & TextoSQL(lbCodigo.Text) & "'", TmpTabla)
            If TmpTabla.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar porque existen clientes que pertenecen a este población", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ConsultaSQL("SELECT * FROM DireccionesEntregaCliente WHERE NPoblacion='" & TextoSQL(lbCodigo.Text) & "'", TmpTabla)
            If TmpTabla.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar porque existen direcciones de entrega que pertenecen a este población", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' The delete matches on the code alone, which AsignarCodigo makes unique across the
            ' whole table.
            EjecutaSQL("DELETE Poblaciones WHERE Codigo='" & TextoSQL(lbCodigo.Text) & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If
    End Sub

    Private Sub Bloquear()
        ' Disabling Datos locks the input fields, and enabling Tabla1 lets the user browse again.
        Datos.Enabled = False : Tabla1.Enabled = True

        btnNuevo.Enabled = True             'Boton Nuevo Activo
        ' Modificar, Eliminar and Validar stay off until Tabla_SelectedIndexChanged finds a
        ' selected record.
        btnModificar.Enabled = False        'Boton Modificar Desactivo
        btnDeshacer.Enabled = False         'Boton Deshacer Desactivo
        btnGuardar.Enabled = False          'Boton Guardar Desactivo
        btnEliminar.Enabled = False         'Boton Eliminar Desactivo
        btnCerrar.Enabled = True            'Boton Cerrar Activo
        btnValidar.Enabled = False          'Boton Validar Desactivado
        btnBuscar.Enabled = True            'Boton Buscar Activo

    End Sub

    Private Sub DesBloquear()
        ' The list is disabled during an edit, so the selection cannot change under the record
        ' being edited.
        Datos.Enabled = True : Tabla1.Enabled = False

        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True          'Boton Deshacer Activo
        btnGuardar.Enabled = True           'Boton Guardar Activo
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False           'Boton Cerrar Desactivo
        btnValidar.Enabled = False
        btnBuscar.Enabled = False

    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = "" : txtNombre.Text = "" : lbCodigo.Text = ""
    End Sub

    Private Sub GeneraTabla()
        Dim TmpTabla As New DataSet
        ' The rows are ordered by code, and the code goes in the first column, which Buscar and
        ' Tabla_SelectedIndexChanged read back as the item text.
        ConsultaSQL("SELECT Codigo,CPostal,Nombre FROM Poblaciones WHERE NPais='" & TextoSQL(NPais) & "' AND NProvincia='" & TextoSQL(NProvincia) & "' ORDER BY Codigo", TmpTabla)
        ListaData(TmpTabla, Tabla, 0, False)
    End Sub

    Private Sub txtNContacto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

#End Region

#Region "Atajos"
    Private Sub dlgPoblaciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Boton As ToolBarButton = Nothing
        ' While Shift is held, every shortcut is ignored.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2        'Nuevo
                    Boton = btnNuevo
                    ' Each shortcut acts only when its toolbar button is enabled and visible, so
                    ' the keyboard follows the same state rules as the toolbar.
                    If Boton IsNot Nothing AndAlso Boton.Enabled And Boton.Visible Then Nuevo()
                Case Keys.F3        'Modificar
                    Boton = btnModificar
                    If Boton IsNot Nothing AndAlso Boton.Enabled And Boton.Visible Then Modificar()
                Case Keys.Escape    'Salir
                    ' Escape cancels the edit while one is open, and otherwise closes the form
                    ' like the close button.
                    If btnDeshacer.Enabled Then
                        Boton = btnDeshacer
                        If Boton IsNot Nothing AndAlso Boton.Enabled And Boton.Visible Then Cancelar(sender, e)
                    Else
                        Boton = btnCerrar
                        If Boton IsNot Nothing AndAlso Boton.Enabled And Boton.Visible Then Ok = False : Me.Close()
                    End If
                Case Keys.F4        'Guardar
                    Boton = btnGuardar
                    If Boton IsNot Nothing AndAlso Boton.Enabled And Boton.Visible Then Guardar()
                Case Keys.F5        'Eliminar
                    Boton = btnEliminar
                    If Boton IsNot Nothing AndAlso Boton.Enabled And Boton.Visible Then Eliminar()
                Case Keys.F6        'Buscar
                    Boton = btnBuscar
                    If Boton IsNot Nothing AndAlso Boton.Enabled And Boton.Visible Then Buscar()
                Case Keys.F7        'Validar
                    Boton = btnValidar
                    If Boton IsNot Nothing AndAlso Boton.Enabled And Boton.Visible Then Validar()
                Case Keys.Enter
                    ' Enter is left alone in txtObservaciones, and in any other control it is
                    ' passed to SendEnter.
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtNContacto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0 : sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selecting the whole text on focus lets typing replace the current value.
        sender.SelectionStart = 0 : sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCargo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0 : sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0 : sender.SelectionLength = Len(sender.Text)
    End Sub


    Private Sub txtTelefono_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0 : sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0 : sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim TmpTabla As New DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ' The record is read again from the database rather than from the list row, and it
            ' must also match the form's country and province.
            ConsultaSQL("SELECT * FROM Poblaciones WHERE Codigo='" & TextoSQL(Tabla.SelectedItems(0).Text) & "' AND NPais='" & TextoSQL(NPais) & "' AND NProvincia='" & TextoSQL(NProvincia) & "'", TmpTabla)
            If TmpTabla.Tables(0).Rows.Count > 0 Then
                ' ExtraeCampo is given an empty default for each column.
                lbCodigo.Text = ExtraeCampo(TmpTabla.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                txtCodigo.Text = ExtraeCampo(TmpTabla.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
                txtNombre.Text = ExtraeCampo(TmpTabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                ' Validar is offered only in picker mode.
                If Origen Then btnValidar.Enabled = True
            Else
                ' When the selected code no longer matches any record, the fields are cleared and
                ' the actions that need a record are turned off.
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnValidar.Enabled = False
            End If
        End If
    End Sub
    Private Sub Validar()
        ' Returning a town needs both a selected row and picker mode; otherwise the call does
        ' nothing, which also covers double-click and Enter on the list.
        If Tabla.SelectedItems.Count > 0 And Origen Then

            ' The values come from the loaded fields, which Tabla_SelectedIndexChanged filled from
            ' the selected row.
            NPoblacion = lbCodigo.Text
            Nombre = txtNombre.Text
            Ok = True
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub


#End Region

End Class
