''' <summary>
''' Maintains the Operarios table through a single-record form: the user finds, steps through or
''' creates an operator, edits it and saves it back with SQL built from the controls. The form
''' switches between a view mode and an edit mode through two helpers: Bloquear swaps the toolbar
''' buttons, and Habilitar locks or unlocks the input controls. Nuevo, Modificar, Guardar and
''' Cancelar each call both helpers to change mode. The Modificado field carries the kind of edit
''' across calls: Modificar sets it True and Nuevo sets it False, so Guardar then runs an UPDATE or
''' an INSERT, and Cancelar either reloads the record or clears the form. CargarOperario is the one
''' place that fills the controls from the database, and search, previous/next and cancel all go
''' through it.
''' </summary>
Public Class frmOperarios
    ''' <summary>
    ''' True while an existing operator is being edited (set by Modificar), False after Nuevo;
    ''' Guardar reads it to choose UPDATE or INSERT, and Cancelar reads it to choose reload or
    ''' clear.
    ''' </summary>
    Dim Modificado As Boolean
    Dim ModificadoContacto As Boolean
    Dim Operando As Boolean
    Dim Bloq As Boolean
    Private BloquearCalculos As Boolean = False
    ''' <summary>
    ''' Snapshot of the password when editing starts; Modificar sets it, while Nuevo and Cancelar
    ''' reset it to an empty string.
    ''' </summary>
    Private passAnt As String


    Private Sub frmOperarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' captura la pulsacion de teclas
        Select Case e.KeyCode
            Case Keys.F2 : Me.btnNuevo.PerformClick()
            Case Keys.F3 : Me.btnModificar.PerformClick()
            ' Escape backs out of an edit when Cancelar is available (edit mode) and closes the
            ' form otherwise, so one key never discards changes and closes in the same press.
            Case Keys.Escape : If Me.btnCancelar.Enabled Then Me.btnCancelar.PerformClick() Else Me.btnCerrar.PerformClick()
            Case Keys.F4 : Me.btnGuardar.PerformClick()
            Case Keys.F5 : Me.btnEliminar.PerformClick()
            Case Keys.F6 : Me.btnBuscar.PerformClick()
            Case Keys.Enter
                ' Enter is left alone inside txtObservaciones so the key reaches that box; in
                ' every other control it is passed to SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub frmOperarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form opens in view mode with inputs locked, so the user must pick Nuevo, Buscar or
        ' navigation before typing.
        Habilitar(False)
    End Sub
    Private Sub Habilitar(ByVal activo As Boolean)
        ' habilitar / deshabilitar el formulario para la insercion de datos
        If Me.txtCodigo.Text <> "" Then
            Me.btnAnterior.Enabled = Not activo
            Me.btnSiguiente.Enabled = Not activo
        End If
        Me.txtCodigo.ReadOnly = Not activo

        HabilitarControlesForm(Me.TabControl1, activo)
        ' Printing uses the values on screen, so it is offered only in view mode, when those
        ' values match a saved or loaded record.
        Me.btnImprimir.Enabled = Not activo
    End Sub

    Private Sub frmOperarios_RegionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.RegionChanged

    End Sub

    Private Sub frmOperarios_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Reapplied on every resize so the title-bar buttons stay hidden and closing goes through
        ' btnCerrar, which Bloquear disables during an edit.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Me.Nuevo()
    End Sub

    Private Sub Nuevo()
        ' In demo mode a new operator is refused once the table holds one or more rows; Count(*)
        ' always returns one row, so the row check only guards the read.
        If versionDemo Then
            Dim Ds2 As New DataSet
            ConsultaSQLPrincipal("Select Count(*) From Operarios", Ds2)
            If Ds2.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(Ds2.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 1 Then
                    MsgBox("En la versión demo no es posible crear mas de un operario.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        ' Habilitar runs before Limpiar, so it still sees the previous record's code; when that
        ' code is non-empty, previous/next are disabled during the new entry.
        Bloquear(True)
        Habilitar(True)
        Me.Limpiar()
        ' Limpiar has just emptied txtCodigo, so the suggested code from AsignarCodigo replaces
        ' it; the box stays editable, and Guardar later rejects a code that already exists.
        Me.txtCodigo.Text = Me.AsignarCodigo()
        Me.txtCodigo.Enabled = True
        Me.Modificado = False
        Me.txtCodigo.Focus()
        passAnt = ""
    End Sub
    Private Sub Bloquear(ByVal activo As Boolean)
        ' activar / desactivar botones segun se esten modificando o visualizando los datos
        Me.btnNuevo.Enabled = Not activo
        Me.btnModificar.Enabled = Not activo
        Me.btnGuardar.Enabled = activo
        Me.btnCancelar.Enabled = activo
        Me.btnCerrar.Enabled = Not activo
        Me.btnBuscar.Enabled = Not activo
        Me.btnEliminar.Enabled = Not activo
    End Sub
    Private Sub Limpiar()
        ' vaciar todos los datos en el formulario
        Me.txtCodigo.Text = ""
        Me.txtNombre.Text = ""
        Me.lbNOperario.Text = ""
        Me.lbOperario.Text = ""
        Me.txtNIF.Text = ""
        Me.txtDireccion.Text = ""
        Me.txtCPostal.Text = ""
        Me.txtPoblacion.Text = ""
        Me.txtProvincia.Text = ""
        Me.txtPais.Text = ""
        Me.txtTelefono.Text = ""
        Me.txtTelefono2.Text = ""
        Me.txtEMail.Text = ""
        Me.txtNIF.Text = ""
        Me.txtObservaciones.Text = ""
        Me.txtPas.Text = ""
        Me.ckRepresentante.Checked = False
        Me.lbNRepresentante.Text = ""
        Me.lbNomRepresentante.Text = ""
        Me.txtPasFabrica.Text = ""
        Me.txtTarjetaPresencia.Text = ""
        Me.chPermitirAbrir.Checked = False
        Me.chPermitirFinalizar.Checked = False
        Me.chPermitirVariosProcesos.Checked = False
    End Sub
    Private Function AsignarCodigo() As String
        ' asignar un nuevo numero de operario automático
        Dim Dat As New DataSet
        ' The next code is the current maximum plus one; for example, a maximum of 7 gives "8",
        ' and a result of 0 starts numbering at "1".
        ConsultaSQLPrincipal("SELECT MAX(NOperario) as Maximo FROM Operarios", Dat)
        If ExtraeCampo(Dat.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") = 0 Then
            AsignarCodigo = "1"
        Else
            AsignarCodigo = ExtraeCampo(Dat.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") + 1
        End If
    End Function
    Private Sub CargarOperario(ByVal NOperario As String)
        ' carga los datos de un operario en el formulario
        Dim Ds As New DataSet

        ' LEFT OUTER JOIN keeps operators that have no representative; for them NomRepresentante
        ' comes back empty instead of the row being dropped.
        ConsultaSQLPrincipal(" SELECT Operarios.*, Representantes.Nombre as NomRepresentante " & _
                             " FROM Operarios " & _
                             " LEFT OUTER JOIN Representantes ON Operarios.NRepresentante = Representantes.NRepresentante " & _
                             " WHERE Operarios.NOperario='" & TextoSQL(NOperario) & "'", Ds)
        ' When no row matches, the controls keep their previous contents.
        If Ds.Tables(0).Rows.Count > 0 Then
            Me.txtCodigo.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NOperario"), "", "dd/MM/yy")
            Me.txtNombre.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            ' The header labels show the record as loaded; Guardar refreshes them only after a
            ' successful save, so edits in progress do not change them.
            Me.lbNOperario.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NOperario"), "", "dd/MM/yy")
            Me.lbOperario.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Me.txtDireccion.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Direccion"), "", "dd/MM/yy")
            Me.txtCPostal.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
            Me.txtPoblacion.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy")
            Me.txtProvincia.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Provincia"), "", "dd/MM/yy")
            Me.txtPais.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Pais"), "", "dd/MM/yy")
            Me.txtTelefono.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Telefono"), "", "dd/MM/yy")
            Me.txtTelefono2.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Telefono2"), "", "dd/MM/yy")
            Me.txtEMail.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("EMail"), "", "dd/MM/yy")
            Me.txtNIF.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NIF"), "", "dd/MM/yy")
            Me.txtObservaciones.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
            Me.txtPas.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Password"), "", "dd/MM/yy")
            ' The loaded password is copied into Tag as well; txtPas_TextChanged also keeps Tag
            ' equal to the text on every change.
            Me.txtPas.Tag = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Password"), "", "dd/MM/yy")

            ' Setting this checkbox raises ckRepresentante_CheckedChanged, which shows or hides
            ' PanelRepresentante to match the loaded record.
            Me.ckRepresentante.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Representante"), False, "dd/MM/yy")
            If Me.ckRepresentante.Checked Then
                Me.lbNRepresentante.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NRepresentante"), "", "dd/MM/yy")
                Me.lbNomRepresentante.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NomRepresentante"), "", "dd/MM/yy")
            Else
                Me.lbNRepresentante.Text = ""
                Me.lbNomRepresentante.Text = ""
            End If

            Me.txtPasFabrica.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("PasswordFabrica"), "", "dd/MM/yy")
            Me.txtTarjetaPresencia.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("TarjetaPresencia"), "", "dd/MM/yy")

            Me.chPermitirAbrir.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("PermitirAbrirProceso"), False, "dd/MM/yy")
            Me.chPermitirFinalizar.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("PermitirFinalizarProceso"), False, "dd/MM/yy")
            Me.chPermitirVariosProcesos.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("PermitirVariosProcesos"), False, "dd/MM/yy")
        End If
    End Sub
    Private Sub Modificar()
        Bloquear(True)
        Habilitar(True)
        Modificado = True
        ' The password is captured before any typing, so passAnt holds the stored value for the
        ' whole edit.
        passAnt = Me.txtPas.Text
        ' The code is the key used in the UPDATE's WHERE clause, so it is locked while editing an
        ' existing record.
        Me.txtCodigo.Enabled = False
    End Sub
    Private Sub Cancelar()
        Bloquear(False)
        Habilitar(False)
        passAnt = ""
        ' An edit of an existing operator is undone by reloading it from the database; an
        ' abandoned new record is cleared instead, and the record buttons are disabled because
        ' nothing is loaded.
        If Modificado Then
            CargarOperario(Me.txtCodigo.Text)
        Else
            Limpiar()
            Me.btnModificar.Enabled = False
            Me.btnEliminar.Enabled = False
            Me.btnAnterior.Enabled = False
            Me.btnSiguiente.Enabled = False
        End If
    End Sub
    Private Sub Buscar()
        Dim fmb As New dlgBuscador

        fmb.Owner = Me
        fmb.TipoBuscador = dlgBuscador.Buscadores.Operarios
        ' ShowDialog blocks until the search closes; an empty Codigo means nothing was chosen, and
        ' in that case the form and its buttons stay as they were.
        fmb.ShowDialog()

        If fmb.Codigo <> "" Then
            btnModificar.Enabled = True
            Me.btnEliminar.Enabled = True
            Me.btnAnterior.Enabled = True
            Me.btnSiguiente.Enabled = True
            CargarOperario(fmb.Codigo)
        End If
        fmb.Dispose()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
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
    Private Sub Eliminar()
        Dim res As New Object
        Dim Ds As New DataSet

        ' A numeric code is the sign that a record is on screen; without one, only the message is
        ' shown.
        If IsNumeric(Me.txtCodigo.Text) Then
            res = MsgBox("¿Desea eliminar el operario '" & Me.txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, )
            If res = MsgBoxResult.Yes Then
                EjecutaSQLPrincipal("DELETE Operarios WHERE NOPerario='" & Me.txtCodigo.Text & "'")
                ' After the delete the form returns to view mode with nothing loaded, so the
                ' buttons that act on the current record are switched off before the fields are
                ' cleared.
                Bloquear(False)
                Me.btnModificar.Enabled = False
                Me.btnEliminar.Enabled = False
                Me.btnAnterior.Enabled = False
                Me.btnSiguiente.Enabled = False
                Me.Limpiar()
            End If
        Else
            MsgBox("No se ha especificado el operario a eliminar.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub Guardar()
        Dim Ds, Ds2 As New DataSet

        ' Each check below focuses the offending control and leaves without saving, so the form
        ' stays in edit mode and the user can correct the value and press Guardar again.
        If Not IsNumeric(Me.txtCodigo.Text) Then
            MsgBox("El código de operario introducido no es válido", MsgBoxStyle.Exclamation)
            Me.txtCodigo.Focus()
            Exit Sub
        End If

        If Me.txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el operario", MsgBoxStyle.Exclamation)
            Me.txtNombre.Focus()
            Exit Sub
        End If

        ' The uniqueness checks exclude the operator's own code, so saving an unchanged name, NIF,
        ' production password or card during an edit does not match the record itself.
        ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE Nombre='" & TextoSQL(Me.txtNombre.Text) & "' AND NOperario<>'" & Me.txtCodigo.Text & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe otro operario con el mismo nombre", MsgBoxStyle.Exclamation)
            Me.txtNombre.Focus()
            Exit Sub
        End If

        ' The NIF is optional; when given, a duplicate blocks the save, but a bad format only
        ' warns and lets the user continue.
        If Me.txtNIF.Text <> "" Then
            ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE NIF='" & TextoSQL(Me.txtNIF.Text) & "' AND NOperario<>'" & Me.txtCodigo.Text & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este N.I.F. para otro operario", MsgBoxStyle.Exclamation)
                Me.txtNIF.Focus()
                Exit Sub
            End If

            If Not ComprobarDocumento(txtNIF.Text) Then
                Dim result As Object
                result = MsgBox("El formato del N.I.F. introducido no es correcto ¿Desea continuar de todos modos?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
                If result = MsgBoxResult.No Then
                    Me.txtNIF.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' Production password and presence card are checked only when filled in, so any number of
        ' operators may leave them blank.
        If Me.txtPasFabrica.Text <> "" Then
            ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE PasswordFabrica='" & TextoSQL(Me.txtPasFabrica.Text) & "' AND NOperario<>'" & Me.txtCodigo.Text & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe otro operario con el mismo código de producción.", MsgBoxStyle.Exclamation)
                Me.txtPasFabrica.Focus()
                Exit Sub
            End If
        End If

        If Me.txtTarjetaPresencia.Text <> "" Then
            ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE TarjetaPresencia='" & TextoSQL(Me.txtTarjetaPresencia.Text) & "' AND NOperario<>'" & Me.txtCodigo.Text & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe otro operario con la misma tarjeta de presencia.", MsgBoxStyle.Exclamation)
                Me.txtTarjetaPresencia.Focus()
                Exit Sub
            End If
        End If

        If Me.Modificado Then
            ' Checkbox values are written as '1' or '0'; NRepresentante is taken from the label
            ' whether or not ckRepresentante is checked.
            EjecutaSQLPrincipal(CStr("UPDATE Operarios SET " & _
                        "NIF='" & TextoSQL(Me.txtNIF.Text) & "'," & _
                        "Nombre='" & TextoSQL(Me.txtNombre.Text) & "'," & _
                        "Direccion='" & TextoSQL(Me.txtDireccion.Text) & "'," & _
                        "CPostal='" & TextoSQL(Me.txtCPostal.Text) & "'," & _
                        "Poblacion='" & TextoSQL(Me.txtPoblacion.Text) & "'," & _
                        "Provincia='" & TextoSQL(Me.txtProvincia.Text) & "'," & _
                        "Pais='" & TextoSQL(Me.txtPais.Text) & "'," & _
                        "Telefono='" & TextoSQL(Me.txtTelefono.Text) & "'," & _
                        "Telefono2='" & TextoSQL(Me.txtTelefono2.Text) & "'," & _
                        "EMail='" & TextoSQL(Me.txtEMail.Text) & "'," & _
                        "Observaciones='" & TextoSQL(Me.txtObservaciones.Text) & "'," & _
                        "Password='" & TextoSQL(Me.txtPas.Text) & "'," & _
                        "Representante='" & IIf(Me.ckRepresentante.Checked, "1", "0") & "'," & _
                        "NRepresentante='" & TextoSQL(Me.lbNRepresentante.Text) & "'," & _
                        "PasswordFabrica='" & TextoSQL(Me.txtPasFabrica.Text) & "'," & _
                        "TarjetaPresencia='" & TextoSQL(Me.txtTarjetaPresencia.Text) & "'," & _
                        "PermitirAbrirProceso='" & IIf(Me.chPermitirAbrir.Checked, 1, 0) & "'," & _
                        "PermitirFinalizarProceso='" & IIf(Me.chPermitirFinalizar.Checked, 1, 0) & "'," & _
                        "PermitirVariosProcesos='" & IIf(Me.chPermitirVariosProcesos.Checked, 1, 0) & "'" & _
                        "WHERE NOperario='" & Me.txtCodigo.Text & "'"))
        Else
            ' For a new operator the code may have been typed by hand, so it is tested for an
            ' existing row before the INSERT.
            ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE NOperario='" & Me.txtCodigo.Text & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este código de operario", MsgBoxStyle.Exclamation)
                Me.txtCodigo.Focus()
                Exit Sub
            End If
            EjecutaSQLPrincipal(CStr("INSERT INTO Operarios (NOperario,Nombre,NIF,Direccion,CPostal,Poblacion,Provincia,Pais,Telefono,Telefono2,Observaciones,EMail,PassWord,Representante,NRepresentante,PasswordFabrica,TarjetaPresencia,PermitirAbrirProceso,PermitirFinalizarProceso,PermitirVariosProcesos) VALUES ('" & _
                        Me.txtCodigo.Text & "'," & _
                        "'" & TextoSQL(Me.txtNombre.Text) & "'," & _
                        "'" & TextoSQL(Me.txtNIF.Text) & "'," & _
                        "'" & TextoSQL(Me.txtDireccion.Text) & "'," & _
                        "'" & TextoSQL(Me.txtCPostal.Text) & "'," & _
                        "'" & TextoSQL(Me.txtPoblacion.Text) & "'," & _
                        "'" & TextoSQL(Me.txtProvincia.Text) & "'," & _
                        "'" & TextoSQL(Me.txtPais.Text) & "'," & _
                        "'" & TextoSQL(Me.txtTelefono.Text) & "'," & _
                        "'" & TextoSQL(Me.txtTelefono2.Text) & "'," & _
                        "'" & TextoSQL(Me.txtObservaciones.Text) & "'," & _
                        "'" & TextoSQL(Me.txtEMail.Text) & "'," & _
                        "'" & TextoSQL(Me.txtPas.Text) & "','" & _
                        IIf(Me.ckRepresentante.Checked, "1", "0") & "'," & _
                        "'" & TextoSQL(Me.lbNRepresentante.Text) & "'," & _
                        "'" & TextoSQL(Me.txtPasFabrica.Text) & "'," & _
                        "'" & TextoSQL(Me.txtTarjetaPresencia.Text) & "'," & _
                        "'" & IIf(Me.chPermitirAbrir.Checked, "1", "0") & "'," & _
                        "'" & IIf(Me.chPermitirFinalizar.Checked, "1", "0") & "'," & _
                        "'" & IIf(Me.chPermitirVariosProcesos.Checked, "1", "0") & "')"))
        End If
        ' The header labels are refreshed only after the write, so they always show the last saved
        ' code and name.
        Me.lbNOperario.Text = Me.txtCodigo.Text
        Me.lbOperario.Text = Me.txtNombre.Text

        Bloquear(False)
        Habilitar(False)

    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Dim Ds As New DataSet
        If Me.txtCodigo.Text <> "" Then
            ' The nearest lower code is the first row of the query sorted in descending order;
            ' when there is none, the current record stays on screen.
            ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE NOperario < '" & TextoSQL(Me.txtCodigo.Text) & "' ORDER BY NOperario DESC", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                CargarOperario(CStr(Ds.Tables(0).Rows(0).Item("NOperario")))
            End If
        End If
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Dim Ds As New DataSet
        If Me.txtCodigo.Text <> "" Then
            ' The same as btnAnterior_Click, but it takes the first code above the current one in
            ' ascending order.
            ConsultaSQLPrincipal("SELECT * FROM Operarios WHERE NOperario > '" & TextoSQL(Me.txtCodigo.Text) & "' ORDER BY NOperario", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                Me.CargarOperario(CStr(Ds.Tables(0).Rows(0).Item("NOperario")))
            End If
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ' txtCodigo and txtPasFabrica pass 1 to FormatoTextBox, while the other text boxes pass
        ' 55.
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtNIF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNIF.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDireccion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCPostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCPostal.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPoblacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPoblacion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtProvincia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProvincia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPais_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPais.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefono2.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub cbGrupopermiso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub txtPas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPas.TextChanged
        FormatoTextBox(sender, 55)
        ' Tag is reset to the text on every change, so after any edit it equals the password
        ' currently typed.
        txtPas.Tag = txtPas.Text
    End Sub
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim fmb As New dlgBuscador

        fmb.Owner = Me
        fmb.TipoBuscador = dlgBuscador.Buscadores.Representantes
        fmb.ShowDialog()

        ' The representative is kept only in the two labels; Guardar saves lbNRepresentante, so
        ' choosing here is what sets the value stored.
        If fmb.Codigo <> "" Then
            lbNRepresentante.Text = fmb.Codigo
            lbNomRepresentante.Text = fmb.Nombre
        End If
        fmb.Dispose()
    End Sub

    Private Sub ckRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckRepresentante.CheckedChanged
        ' Unchecking only hides the panel; the representative labels keep their text until Limpiar
        ' or CargarOperario replaces it.
        If ckRepresentante.Checked Then
            PanelRepresentante.Visible = True
        Else
            PanelRepresentante.Visible = False
        End If
    End Sub

    Private Sub txtPasFabrica_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasFabrica.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim DsImp As New DataSetImp
        ' The report is fed a one-row table built from the code, name and presence card shown on
        ' screen, not from a fresh query.
        DsImp.TarjetaAccesoOperarios.AddTarjetaAccesoOperariosRow(Me.txtCodigo.Text, Me.txtNombre.Text, Me.txtTarjetaPresencia.Text)

        Dim rptObj As New TarjetaAccesoOperario
        rptObj.SetDataSource(DsImp)

        Dim Dlg As New dlgImprimir
        Dlg.Impresora.ReportSource = rptObj
        Dlg.Impresora.Refresh()
        Dlg.ShowDialog()
        ' The dialog is modal, so both the dialog and the report are released only after the user
        ' closes the preview.
        Dlg.Dispose()
        rptObj.Dispose()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    ''' <summary>
    ''' Quotes are doubled so text can sit inside a quoted SQL literal; for example, d'Alba becomes
    ''' d''Alba.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As String) As String
        ' duplica las comillas para poder incluir el texto en una sentencia SQL
        Return Replace(valor, "'", "''")
    End Function

End Class
