''' <summary>
''' Keeps delivery zones for each carrier. A zone is a two-character code and a name in Zonas, and
''' the towns it covers are rows in PoblacionesZona, chosen by checking nodes in a country, province
''' and town tree. The form has two states: Bloquear for browsing the zone list and DesBloquear for
''' editing. Nuevo or Modificar start an edit, and Guardar or Cancelar end it. The tree loads on
''' demand: each country or province starts with a single "-" placeholder child, which AfterExpand
''' or AfterCheck replaces with database rows. The flags Modificado, modif and cargando are shared
''' by these handlers, and Guardar and Pegar refuse a second Resto zone for the same carrier.
''' </summary>
Public Class dlgZonas
    Public Descripcion As String
    Public Codigo As String
    ''' <summary>
    ''' Set to False on load and when Escape closes the form. It follows the same pattern this form
    ''' reads from dlgTransportistas.Ok after ShowDialog.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Modificar sets this to True and Nuevo sets it to False. Guardar uses it to choose UPDATE or
    ''' INSERT, and AfterExpand only pre-checks stored towns while it is True.
    ''' </summary>
    Dim Modificado As Boolean
    ' The zone copied with Copiar, pasted onto another carrier with Pegar.
    Dim NZonaCopiar As String = ""
    Dim NTransportistaCopiar As String = ""
    Public Origen As Boolean
    Public bloqueo As Boolean
    Public primera As Boolean
    ''' <summary>
    ''' While True, Arbol_AfterCheck returns at once, so a check set in code neither loads children
    ''' nor counts as a user edit.
    ''' </summary>
    Public cargando As Boolean
    ''' <summary>
    ''' Any user check in the tree sets this, and Modificar clears it. Guardar only rewrites the
    ''' zone's towns when it is True, so saving just a new name leaves PoblacionesZona as it was.
    ''' </summary>
    Public modif As Boolean

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The shortcuts mirror the toolbar. Each key fires only when its button is enabled and
    ''' visible, so the keys follow the same Bloquear/DesBloquear state as the buttons. None of them
    ''' fire while Shift is held.
    ''' </summary>
    Private Sub dlgZonas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'teclas de acceso rapido
        Dim BotonClic As ToolStripButton = Nothing
        'ejecuta la accion del boton de la toolstrip correspondiente si esta disponible
        If e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F2
                    BotonClic = btnNuevo                            'a nuevo
                    If BotonClic IsNot Nothing Then
                        If BotonClic.Enabled And BotonClic.Visible Then Call Nuevo()
                    End If
                Case Keys.F3
                    BotonClic = btnModificar                        'a modificar
                    If BotonClic IsNot Nothing Then
                        If BotonClic.Enabled And BotonClic.Visible Then Call Modificar()
                    End If
                ' Escape cancels while an edit is open, since only DesBloquear enables Cancelar.
                ' Otherwise it closes the form with Ok set to False.
                Case Keys.Escape
                    If btnCancelar.Enabled = True Then
                        BotonClic = btnCancelar                     'cancelar
                        If BotonClic IsNot Nothing Then
                            If BotonClic.Enabled And BotonClic.Visible Then Call Cancelar(sender, e)
                        End If
                    Else
                        BotonClic = btnCerrar                       'a salir
                        If BotonClic IsNot Nothing Then
                            If BotonClic.Enabled And BotonClic.Visible Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Keys.F4
                    BotonClic = btnGuardar                          'a guardar
                    If BotonClic IsNot Nothing Then
                        If BotonClic.Enabled And BotonClic.Visible Then Call Guardar()
                    End If
                Case Keys.F5
                    BotonClic = btnEliminar                         'a eliminar
                    If BotonClic IsNot Nothing Then
                        If BotonClic.Enabled And BotonClic.Visible Then Call Eliminar()
                    End If
                Case Keys.Enter
                    ' Enter moves on with SendEnter everywhere except txtObservaciones, where the
                    ' handler returns without acting.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Return
                    SendEnter(Me)
            End Select
        End If
    End Sub


    ''' <summary>
    ''' The country roots must be in the tree before Bloquear puts the form into browsing state.
    ''' </summary>
    Private Sub dlgZonas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CargarArbol()
        Call Bloquear()
        primera = True

        Ok = False
    End Sub

    ''' <summary>
    ''' Starts a new zone for the carrier in txtNTransportista, and refuses when that code has no
    ''' row in Transportistas. The fields and tree are reset and AsignarCodigo proposes the next
    ''' code. txtCodigo stays enabled, so the user can type another code.
    ''' </summary>
    Private Sub Nuevo()
        Dim tabla As New DataSet

        'COntrolamos que este seleccionado un Tranportista
        Call ConsultaSQL("Select * from Transportistas Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", tabla)
        If tabla.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe seleccionar un transportista valido para poder crear una zona", MsgBoxStyle.Information)
            Exit Sub
        End If

        Modificado = False
        Call DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtDescripcion.Focus()
        'Realizar la carga del campo NUMÉRICO autoincremental
        Call Limpiar()
        Call LimpiaArbol()

        ' Example: with zones 01 and 02 stored, MAX+1 is 3, which is shown as "03".
        txtCodigo.Text = AsignarCodigo(txtNTransportista.Text)
    End Sub

    ''' <summary>
    ''' Returns the carrier's highest NZona plus one, padded to two digits with the "00" format.
    ''' With no zones MAX is NULL and the result is "01". Example: stored codes 01, 02 and 07 give
    ''' 8, returned as "08". A result of 100 formats to "100", which Guardar's two-character rule
    ''' does not accept.
    ''' </summary>
    Private Function AsignarCodigo(ByVal NTransportista As String) As String
        Dim TbUltNum As New DataSet
        AsignarCodigo = ""

        Call ConsultaSQL("SELECT MAX(NZona)+1 FROM Zonas Where NTransportista='" & EscapaComillas(NTransportista) & "'", TbUltNum)
        For Each Fila As DataRow In TbUltNum.Tables(0).Rows
            If IsDBNull(Fila(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(Fila(0), "01", "dd/MM/yy"), "00")
            End If
        Next Fila
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. For example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function EscapaComillas(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    ''' <summary>
    ''' Starts editing the zone shown in txtCodigo. Modificado makes Guardar run an UPDATE, and
    ''' modif starts False so towns are only rewritten after the user changes a check. CargaPaises
    ''' then marks the zone's stored towns in the tree.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        modif = False
        cargando = True
        Call CargaPaises(txtNTransportista.Text, txtCodigo.Text)
        cargando = False

        Call DesBloquear()
        btnEliminar.Enabled = False
        ' The code is part of the key used by the UPDATE and by the zone's PoblacionesZona rows,
        ' so it stays fixed during an edit.
        txtCodigo.Enabled = False
        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)
    End Sub
    ''' <summary>
    ''' Turns the toolbar and both panels off while Guardar runs, so a save cannot be started twice
    ''' or the data changed mid-save. Each exit from Guardar turns them back on.
    ''' </summary>
    Private Sub HabilitarGuardado(ByVal Activo As Boolean)
        ToolStrip2.Enabled = Activo
        pZona.Enabled = Activo
        pPoblaciones.Enabled = Activo
    End Sub
    ''' <summary>
    ''' Validates the input, writes the zone row, then rebuilds its towns from the checked leaf
    ''' nodes. Every early exit re-enables the controls and leaves the form in the edit state, so
    ''' the user can correct the input and save again.
    ''' </summary>
    Private Sub Guardar()
        Dim tabla As New DataSet

        Call HabilitarGuardado(False)
        ' DoEvents lets the disabled controls repaint before the queries start.
        Windows.Forms.Application.DoEvents()

        ' The user is asked first because a Resto zone has its towns deleted further down.
        If chResto.Checked = True Then
            If MsgBox("Si selecciona una zona como Resto, las poblaciones seleccionadas se borrarán. ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Call HabilitarGuardado(True)
                Exit Sub
            End If
        End If

        ' Codes must be exactly two characters, matching what AsignarCodigo produces. "1" and
        ' "001" are both refused.
        If Len(txtCodigo.Text) <> 2 Then    'Codigo incompleto
            ''Codigo No establecido
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Call HabilitarGuardado(True)
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            ''Descripcion No establecida
            MsgBox("Debe introducir el nombre de la zona", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Call HabilitarGuardado(True)
            Exit Sub
        End If

        ' For a new zone: the name must be unique for the carrier, no other Resto zone may exist,
        ' and the code must be free. Only after all three checks is the row inserted.
        If Modificado = False Then
            'Se comprueba que el nombre no exista en la BBDD
            Call ConsultaSQL("SELECT Nombre FROM Zonas WHERE Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "' AND NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", tabla)
            If tabla.Tables(0).Rows.Count > 0 Then      'el nombre existe para ese transportista
                MsgBox("Ya existe una zona con el mismo nombre", MsgBoxStyle.Information)
                SetFocus2(txtDescripcion)
                Call HabilitarGuardado(True)
                Exit Sub
            End If

            If chResto.Checked = True Then
                ' NZona<> leaves this zone out of its own Resto check.
                Call ConsultaSQL("Select * from Zonas Where NZona<>'" & EscapaComillas(txtCodigo.Text) & "' and NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and Resto='True'", tabla)
                If tabla.Tables(0).Rows.Count > 0 Then
                    MsgBox("Ya existe una zona marcada como resto, desmarquela primero para poder marcar esta.", MsgBoxStyle.Information)
                    Call HabilitarGuardado(True)
                    Exit Sub
                End If
            End If

            'Se comprueba que no exista el código introducido en la BBDD
            Call ConsultaSQL("SELECT NZona FROM Zonas  WHERE NZona='" & EscapaComillas(txtCodigo.Text) & "' and NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", tabla)
            ' The row is inserted before the towns are checked, so a rejection further down has to
            ' delete it again.
            If tabla.Tables(0).Rows.Count <= 0 Then  'Si no hay ninguna Zona con ese código, INSERT
                Call EjecutaSQL("INSERT INTO Zonas (NZona,NTransportista,Resto,Nombre) VALUES ('" & EscapaComillas(txtCodigo.Text) & "'," & "'" & EscapaComillas(txtNTransportista.Text) & "'," & "'" & IIf(chResto.Checked = True, "True", "False") & "'," & "'" & Replace(txtDescripcion.Text, "'", "''") & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de zona para este transportista.", MsgBoxStyle.Exclamation)
                Call HabilitarGuardado(True)
                Exit Sub
            End If
        Else
            ' When editing, the code stays the same and only the Resto rule is checked again. The
            ' name is not tested for duplicates in this branch.
            If chResto.Checked = True Then
                Call ConsultaSQL("Select * from Zonas Where NZona<>'" & EscapaComillas(txtCodigo.Text) & "' and NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and Resto='True'", tabla)
                If tabla.Tables(0).Rows.Count > 0 Then
                    MsgBox("Ya existe una zona marcada como resto, desmarquela primero para poder marcar esta.", MsgBoxStyle.Information)
                    Call HabilitarGuardado(True)
                    Exit Sub
                End If
            End If

            Call ConsultaSQL("SELECT * FROM Zonas WHERE NZona='" & EscapaComillas(txtCodigo.Text) & "' and  NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", tabla)
            If tabla.Tables(0).Rows.Count > 0 Then  'Existe la zona a la que se le ha modificado algún dato
                ' CStr of a Boolean gives "True" or "False", the same strings the INSERT writes.
                Call EjecutaSQL("UPDATE Zonas SET  Nombre='" & Replace(txtDescripcion.Text, "'", "''") & "', Resto='" & CStr(chResto.Checked) & "' WHERE NZona='" & EscapaComillas(txtCodigo.Text) & "' and NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", True, Nothing, Nothing)
            Else    'IMPOSIBLE, por seguridad
                MsgBox("No existe la zona a modificar en la base de datos", MsgBoxStyle.Critical)
                Call HabilitarGuardado(True)
                Exit Sub
            End If

        End If
        'Tenemos que añadir o borrar las poblaciones marcadas de la zona
        If chResto.Checked = False Then
            If modif = True Then
                Dim cont As Boolean
                ' Looks for any checked node on the third level (towns). A checked country or
                ' province alone does not count.
                For Each Fila2 As TreeNode In Arbol.Nodes
                    For Each Fila1 As TreeNode In Fila2.Nodes
                        For Each Fila0 As TreeNode In Fila1.Nodes
                            If Fila0.Checked = True Then
                                cont = True
                                ' The GoTo leaves all three loops at the first checked town.
                                GoTo Siguiente
                            End If
                        Next Fila0
                    Next Fila1
                Next Fila2
Siguiente:
                If cont <> True Then
                    MsgBox("Debe seleccionar al menos una población para poder guardar la zona", MsgBoxStyle.Information)
                    ' A zone inserted above is deleted again, so no new zone is left without
                    ' towns. An edited zone keeps its stored row.
                    If Modificado = False Then Call EjecutaSQL("Delete from Zonas Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and NZona='" & EscapaComillas(txtCodigo.Text) & "'", True, Nothing, Nothing)
                    Call HabilitarGuardado(True)
                    Exit Sub
                End If
                'Eliminamos todas las poblaciones de la zona y la reintroducimos
                Call EjecutaSQL("Delete from PoblacionesZona Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and NZona='" & EscapaComillas(txtCodigo.Text) & "'", True, Nothing, Nothing)
                ' tot counts province nodes, because the progress bar advances once per province
                ' below.
                Dim tot As Integer = 0
                For Each Fila2 As TreeNode In Arbol.Nodes
                    For Each Fila1 As TreeNode In Fila2.Nodes
                        tot += 1
                    Next Fila1
                Next Fila2

                Barra.Value = 0
                Barra.Maximum = tot
                Dim tb As New DataSet
                Conexion.Open()

                For Each Fila3 As TreeNode In Arbol.Nodes
                    For Each Fila2 As TreeNode In Fila3.Nodes
                        For Each Fila1 As TreeNode In Fila2.Nodes
                            If Fila1.Checked = True Then
                                'comprobamos que exista ya la poblacion en la zona
                                Call ConsultaSQL("Select * from PoblacionesZona Where NPais='" & EscapaComillas(Microsoft.VisualBasic.Right(Fila3.Text, 3)) & "' and NProvincia='" & EscapaComillas(Microsoft.VisualBasic.Right(Fila2.Text, 2)) & "' and NPoblacion='" & EscapaComillas(Microsoft.VisualBasic.Right(Fila1.Text, 5)) & "' and NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and NZona <>'" & EscapaComillas(txtCodigo.Text) & "'", tb)
                                If tb.Tables(0).Rows.Count > 0 Then
                                    MsgBox("La población " & Fila1.Text & " ya existe en otra zona y no puede ser repetida en mas de una.", MsgBoxStyle.Information)
                                Else
                                    Call EjecutaSQL("Insert into PoblacionesZona (NTransportista,NZona,NPais,NProvincia,NPoblacion) values ('" & EscapaComillas(txtNTransportista.Text) & "','" & EscapaComillas(txtCodigo.Text) & "','" & EscapaComillas(Microsoft.VisualBasic.Right(Fila3.Text, 3)) & "','" & EscapaComillas(Microsoft.VisualBasic.Right(Fila2.Text, 2)) & "','" & EscapaComillas(Microsoft.VisualBasic.Right(Fila1.Text, 5)) & "')", True, Nothing, Nothing)
                                End If
                                Windows.Forms.Application.DoEvents()
                            End If
                        Next Fila1
                        Windows.Forms.Application.DoEvents()
                        ' One step per province, matching the maximum set from tot.
                        Barra.Value += 1
                        Windows.Forms.Application.DoEvents()
                    Next Fila2
                Next Fila3

                Conexion.Close()
                Barra.Value = Barra.Maximum
                Windows.Forms.Application.DoEvents()
            End If
        Else
            ' Resto zone: its towns are deleted whatever is checked in the tree.
            Call EjecutaSQL("Delete from PoblacionesZona Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and NZona='" & EscapaComillas(txtCodigo.Text) & "'", True, Nothing, Nothing)
        End If

        ' A successful save returns to browsing and reloads the list, so a new zone appears in it.
        Call HabilitarGuardado(True)
        Call Bloquear()
        Call Limpiar()
        Call LimpiaArbol()
        Call CargaZonas(txtNTransportista.Text)
        Return
    End Sub

    ''' <summary>
    ''' Discards the edit: the form returns to browsing and the tree is rebuilt. The list selection
    ''' handler then runs again, so the fields show the zone still selected, if there is one.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Call Bloquear()
        Call Limpiar()
        Call LimpiaArbol()
        gbTransportista.Enabled = True
        Call TablaZonas_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' After a Yes answer, deletes the zone row and all of its towns, then reloads the list for the
    ''' current carrier.
    ''' </summary>
    Private Sub Eliminar()
        Dim ds As New DataSet
        Dim Msg As Object = MsgBox("¿Desea eliminar la zona '" & txtCodigo.Text & "'?", vbYesNo + vbCritical + vbQuestion)
        If Msg = vbYes Then
            Call EjecutaSQL("DELETE Zonas WHERE NZona='" & EscapaComillas(txtCodigo.Text) & "' and NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", True, Nothing, Nothing)
            Call EjecutaSQL("Delete PoblacionesZona  WHERE NZona='" & EscapaComillas(txtCodigo.Text) & "' and NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", True, Nothing, Nothing)
            Call Bloquear()
            Call Limpiar()
            Call CargaZonas(txtNTransportista.Text)
        End If
    End Sub

    ''' <summary>
    ''' Browsing state: the list and carrier selection are on, and the editing panels and
    ''' Save/Cancel are off. Modify and Delete start off and TablaZonas_SelectedIndexChanged turns
    ''' them on once a zone is chosen.
    ''' </summary>
    Private Sub Bloquear()
        pZona.Enabled = False
        TablaZonas.Enabled = True

        btnNuevo.Enabled = True
        gbTransportista.Enabled = True
        pPoblaciones.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
    End Sub

    ''' <summary>
    ''' Editing state, the reverse of Bloquear. The carrier and zone list are locked so they cannot
    ''' change during the edit, and Close stays off until the edit ends. Callers turn Delete off
    ''' again right after this.
    ''' </summary>
    Private Sub DesBloquear()
        pZona.Enabled = True
        pPoblaciones.Enabled = True
        gbTransportista.Enabled = False
        TablaZonas.Enabled = False

        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
    End Sub

    ''' <summary>
    ''' Also rebuilds the tree, so every check is lost.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtDescripcion.Text = ""
        chResto.Checked = False
        Call LimpiaArbol
        Return
    End Sub

    ''' <summary>
    ''' Removes every node and reloads the countries, so each province and town goes back to being
    ''' an unloaded placeholder.
    ''' </summary>
    Private Sub LimpiaArbol()
        Arbol.Nodes.Clear()
        Call CargarArbol()
        Return
    End Sub

    ''' <summary>
    ''' Adds one root per country, keyed by its code and shown as "Name - Code". Each root gets a
    ''' "-" child so it shows an expand sign. The handlers treat a node whose only child reads "-"
    ''' as not loaded yet.
    ''' </summary>
    Private Sub CargarArbol()
        Dim Tabla As New DataSet
        Dim cont As Integer = 0
        Windows.Forms.Application.DoEvents()

        Call ConsultaSQL("Select * from Paises Order By Codigo", Tabla)
        For Each Fila As DataRow In Tabla.Tables(0).Rows
            Arbol.Nodes.Add(ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"), ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"))
            Arbol.Nodes(Arbol.Nodes.Count - 1).Nodes.Add("-")
        Next Fila
    End Sub

    ''' <summary>
    ''' Any check not made in code marks the zone as changed. Checking a country or province whose
    ''' children are not loaded yet loads them from the database in place of the placeholder, so the
    ''' nodes exist even if they were never expanded.
    ''' </summary>
    Private Sub Arbol_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles Arbol.AfterCheck
        If cargando = True Then Exit Sub
        modif = True

        Dim Fila As DataRow, tb As DataSet = New DataSet, tb2 As DataSet = New DataSet
        If e.Node.Level = 0 And e.Node.Nodes.Count = 1 Then
            If e.Node.Nodes(0).Text = "-" Then
                ' The country code is the last 3 characters of the node text. For provinces, the
                ' last 2 characters are used.
                Call ConsultaSQL("Select * from Provincias Where NPais='" & Microsoft.VisualBasic.Right(e.Node.Text, 3) & "' Order By Nombre", tb)
                e.Node.Nodes.Clear()
                For Each Fila In tb.Tables(0).Rows
                    Arbol.Nodes(e.Node.Index).Nodes.Add(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"))
                    Arbol.Nodes(e.Node.Index).Nodes(Arbol.Nodes(e.Node.Index).Nodes.Count - 1).Nodes.Add("-")
                Next Fila
            End If
        ElseIf e.Node.Level = 1 And e.Node.Nodes.Count = 1 Then
            If e.Node.Nodes(0).Text = "-" Then
                Call ConsultaSQL("Select * from poblaciones Where NPais='" & Microsoft.VisualBasic.Right(e.Node.Parent.Text, 3) & "' and NProvincia='" & Microsoft.VisualBasic.Right(e.Node.Text, 2) & "' Order By Nombre", tb2)
                e.Node.Nodes.Clear()
                For Each Fila In tb2.Tables(0).Rows
                    ' Town nodes are keyed "Country-Province-Town", the key AfterExpand uses to
                    ' find towns already in the zone.
                    Arbol.Nodes(e.Node.Parent.Index).Nodes(e.Node.Index).Nodes.Add(Microsoft.VisualBasic.Right(e.Node.Parent.Text, 3) & "-" & Microsoft.VisualBasic.Right(e.Node.Text, 2) & "-" & ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"), ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy") & "(" & ExtraeCampo(Fila("CPostal"), "", "dd/MM/yy") & ")" & " - " & ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"))
                Next Fila
            End If
        End If

        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns True only when every child is checked: the first unchecked child sets False and ends
    ''' the loop. With no children the loop never runs, so the function's default value, False, is
    ''' returned.
    ''' </summary>
    Private Function CompruebaNodos(ByVal nodoPadre As TreeNode) As Boolean
        For Each nodoHijo As TreeNode In nodoPadre.Nodes
            If nodoHijo.Checked = True Then
                CompruebaNodos = True
            Else
                CompruebaNodos = False
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Replaces the "-" placeholder of a country with its provinces, or of a province with its
    ''' towns. While an existing zone is being edited, it then checks the children already stored
    ''' for that zone.
    ''' </summary>
    Private Sub Arbol_AfterExpand(sender As Object, e As TreeViewEventArgs) Handles Arbol.AfterExpand
        Dim tb As DataSet = New DataSet, tb2 As DataSet = New DataSet

        'carga bajo demanda los hijos del nodo expandido
        If e.Node.Level = 0 And e.Node.Nodes.Count = 1 Then
            If e.Node.Nodes(0).Text = "-" Then
                Call ConsultaSQL("Select * from Provincias Where NPais='" & Microsoft.VisualBasic.Right(e.Node.Text, 3) & "' Order By Nombre", tb)
                e.Node.Nodes.Clear()
                For Each Fila As DataRow In tb.Tables(0).Rows
                    ' Province keys are "Country-Province", for example "ABC-12". The Find calls
                    ' below search for this key.
                    Arbol.Nodes(e.Node.Index).Nodes.Add(Microsoft.VisualBasic.Right(e.Node.Text, 3) & "-" & ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"), ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"))
                    Arbol.Nodes(e.Node.Index).Nodes(Arbol.Nodes(e.Node.Index).Nodes.Count - 1).Nodes.Add("-")
                Next Fila
            End If
        ElseIf e.Node.Level = 1 And e.Node.Nodes.Count = 1 Then
            If e.Node.Nodes(0).Text = "-" Then
                Call ConsultaSQL("Select * from poblaciones Where NPais='" & Microsoft.VisualBasic.Right(e.Node.Parent.Text, 3) & "' and NProvincia='" & Microsoft.VisualBasic.Right(e.Node.Text, 2) & "' Order By Nombre", tb2)
                e.Node.Nodes.Clear()
                For Each Fila As DataRow In tb2.Tables(0).Rows
                    Arbol.Nodes(e.Node.Parent.Index).Nodes(e.Node.Index).Nodes.Add(Microsoft.VisualBasic.Right(e.Node.Parent.Text, 3) & "-" & Microsoft.VisualBasic.Right(e.Node.Text, 2) & "-" & ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"), ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy") & "(" & ExtraeCampo(Fila("CPostal"), "", "dd/MM/yy") & ")" & " - " & ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"))
                Next Fila
            End If
        End If

        'En modo edicion se marcan los nodos que ya pertenecen a la zona
        Dim de As New DataSet
        ' cargando stays True during the lookups. It is set False around each Checked assignment,
        ' so AfterCheck runs for that node and also sets modif.
        If Modificado = True Then   'solo si estamos en modo edicion marca las poblaciones

            cargando = True
            If e.Node.Level = 0 Then        'nivel de paises: se marcan sus provincias
                ' Lists the provinces that hold towns of this zone in the expanded country.
                Call ConsultaSQL("Select distinct(NProvincia) AS Provincia from PoblacionesZona Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and NZona='" & EscapaComillas(txtCodigo.Text) & "' and NPais='" & EscapaComillas(Microsoft.VisualBasic.Right(e.Node.Text, 3)) & "' Order By NProvincia", de)
                Dim No As TreeNode
                For Each Fila As DataRow In de.Tables(0).Rows
                    'marcamos con la clave
                    If e.Node.Nodes.Find(Microsoft.VisualBasic.Right(e.Node.Text, 3) & "-" & ExtraeCampo(Fila("Provincia"), "", "dd/MM/yy"), False).Length > 0 Then
                        No = e.Node.Nodes.Find(Microsoft.VisualBasic.Right(e.Node.Text, 3) & "-" & ExtraeCampo(Fila("Provincia"), "", "dd/MM/yy"), False)(0)
                        If No IsNot Nothing Then
                            ' With cargando off, AfterCheck loads this province's towns under it.
                            cargando = False
                            No.Checked = True
                            cargando = True
                        End If
                    End If
                Next Fila
            ElseIf e.Node.Level = 1 Then        'nivel de provincias: se marcan sus poblaciones
                ' Lists the towns of this zone in the expanded province, matched below by the full
                ' "Country-Province-Town" key.
                Call ConsultaSQL("Select distinct(NPoblacion) AS Poblacion from PoblacionesZona Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and NZona='" & EscapaComillas(txtCodigo.Text) & "' and NPais='" & EscapaComillas(Microsoft.VisualBasic.Right(e.Node.Parent.Text, 3)) & "' and NProvincia='" & EscapaComillas(Microsoft.VisualBasic.Right(e.Node.Text, 2)) & "' Order By NPoblacion", de)
                Dim No As TreeNode
                For Each Fila As DataRow In de.Tables(0).Rows
                    'marcamos con la clave
                    If e.Node.Nodes.Find(Microsoft.VisualBasic.Right(e.Node.Parent.Text, 3) & "-" & Microsoft.VisualBasic.Right(e.Node.Text, 2) & "-" & ExtraeCampo(Fila("Poblacion"), "", "dd/MM/yy"), False).Length > 0 Then
                        No = e.Node.Nodes.Find(Microsoft.VisualBasic.Right(e.Node.Parent.Text, 3) & "-" & Microsoft.VisualBasic.Right(e.Node.Text, 2) & "-" & ExtraeCampo(Fila("Poblacion"), "", "dd/MM/yy"), False)(0)
                        If No IsNot Nothing Then
                            cargando = False
                            No.Checked = True
                            cargando = False
                        End If
                    End If
                Next Fila

            End If
            cargando = False
        End If
    End Sub

    Private Sub Arbol_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles Arbol.AfterSelect

    End Sub

    ''' <summary>
    ''' The lookup uses LIKE '%text', so it matches any code ending in the typed text: "5" also
    ''' matches "15". The shortest code, "5" itself when it exists, is taken. When nothing
    ''' matches the field is cleared. Enter on an empty field opens the search dialog instead.
    ''' </summary>
    Private Sub txtNTransportista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNTransportista.KeyDown
        Dim tabla As New DataSet

        If e.KeyCode = Keys.Enter And txtNTransportista.Text <> "" Then
            Call ConsultaSQL("SELECT * FROM Transportistas WHERE NTransportista LIKE '%" & Replace(Trim(txtNTransportista.Text), "'", "''") & "' ORDER BY LEN(NTransportista)", tabla)
            If tabla.Tables(0).Rows.Count > 0 Then
                txtNTransportista.Text = ExtraeCampo(tabla.Tables(0).Rows(0)("NTransportista"), "", "dd/MM/yy")
                lbTransportista.Text = ExtraeCampo(tabla.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                Call CargaZonas(txtNTransportista.Text)
            Else
                txtNTransportista.Text = ""
                txtNTransportista.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And txtNTransportista.Text = "" Then
            'se hace clic en el botón buscar
            btnBuscarTransportista.PerformClick()
        End If
    End Sub

    Private Sub txtNTransportista_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNTransportista.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Only a non-empty Codigo from the search dialog changes the carrier and reloads its zones.
    ''' </summary>
    Private Sub btnBuscarTransportista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTransportista.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Transportistas
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            txtNTransportista.Text = dlg.Codigo
            lbTransportista.Text = dlg.Nombre
            Call CargaZonas(dlg.Codigo)
        End If
    End Sub

    'carga las zonas del transportista seleccionado SOLO
    Private Sub CargaZonas(ByVal NTransportista As String)
        Dim tb As New DataSet

        Call ConsultaSQL("Select NZona,Nombre from Zonas WHere NTransportista='" & EscapaComillas(NTransportista) & "' Order By NZona", tb)
        TablaZonas.Items.Clear()
        For Each Fila As DataRow In tb.Tables(0).Rows
            ' The item text is the zone code, which TablaZonas_SelectedIndexChanged and btnCopiar
            ' read back. The name goes in the second column.
            TablaZonas.Items.Add(ExtraeCampo(Fila("NZona"), "", "dd/MM/yy"))
            TablaZonas.Items(TablaZonas.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"))
        Next Fila

    End Sub

    ''' <summary>
    ''' Opens carrier maintenance with Origen set. When it returns with Ok True, its Codigo and
    ''' Descripcion become the current carrier.
    ''' </summary>
    Private Sub btnTransportistas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTransportistas.Click
        Dim Transportistas As New dlgTransportistas
        Transportistas.Owner = Me
        Transportistas.Origen = True
        Transportistas.ShowDialog()

        If Transportistas.Ok = True Then
            txtNTransportista.Text = Transportistas.Codigo
            lbTransportista.Text = Transportistas.Descripcion
            'Hay que volver a cargar la tabla de zonas
            Call CargaZonas(Transportistas.Codigo)
        End If
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Cancelar(sender, e)
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Call Eliminar()
    End Sub

    Private Sub CargaArbol()

    End Sub

    ''' <summary>
    ''' Sets cargando, then checks every country, province and town that the zone has in
    ''' PoblacionesZona, matching each node by the code at the end of its text. Each matched country
    ''' and province is expanded first, so AfterExpand has replaced the placeholders before their
    ''' children are searched.
    ''' </summary>
    Private Sub CargaPaises(ByVal NTransportista As String, ByVal NZona As String)
        cargando = True
        'Marcar el arbol con los paises,provincias y poblaciones que tiene la zona seleccionada
        Dim tabla As New DataSet
        Dim tb As New DataSet
        Dim tb2 As New DataSet
        'Total de poblaciones de la Zona
        Dim total As Integer = 0
        Dim fila As DataRow, fila2 As DataRow
        Call ConsultaSQL("Select distinct(NPais) AS Pais from PoblacionesZona Where NTransportista='" & EscapaComillas(NTransportista) & "' and NZona='" & EscapaComillas(NZona) & "' Order By NPais", tabla)

        Barra.Value = 0
        For Each fila1 As DataRow In tabla.Tables(0).Rows
            'Buscar el Nodo con este Codigo de Pais
            For Each node As TreeNode In Arbol.Nodes
                If ExtraeCampo(fila1("Pais"), "", "dd/MM/yy") = Microsoft.VisualBasic.Right(node.Text, 3) Then
                    node.Checked = True
                    ' Expand then Collapse loads the provinces through AfterExpand without leaving
                    ' the country open.
                    node.Expand()
                    node.Collapse()
                    'Ahora se tiene que expander el arbol y checkear las provincias de las poblaciones del País
                    Call ConsultaSQL("Select distinct(NProvincia) AS Prov from PoblacionesZona Where NTransportista='" & EscapaComillas(NTransportista) & "' and NZona='" & EscapaComillas(NZona) & "' and NPais='" & EscapaComillas(CStr(ExtraeCampo(fila1("Pais"), "", "dd/MM/yy"))) & "' Order By NProvincia", tb)

                    ' The progress bar restarts for each country and counts that country's
                    ' provinces.
                    Barra.Value = 0
                    Barra.Maximum = tb.Tables(0).Rows.Count

                    For Each fila In tb.Tables(0).Rows
                        'Buscar el Nodo con este Codigo de Provincia
                        For Each nodeProv As TreeNode In node.Nodes
                            If ExtraeCampo(fila("Prov"), "", "dd/MM/yy") = Microsoft.VisualBasic.Right(nodeProv.Text, 2) Then
                                nodeProv.Checked = True
                                nodeProv.Expand()
                                node.Collapse()
                                Call ConsultaSQL("Select distinct(NPoblacion) AS Pobl from PoblacionesZona Where NTransportista='" & EscapaComillas(NTransportista) & "' and NZona='" & EscapaComillas(NZona) & "' and NPais='" & EscapaComillas(CStr(ExtraeCampo(fila1("Pais"), "", "dd/MM/yy"))) & "' and NProvincia='" & EscapaComillas(CStr(ExtraeCampo(fila("Prov"), "", "dd/MM/yy"))) & "' Order By NPoblacion", tb2)
                                For Each fila2 In tb2.Tables(0).Rows
                                    'buscamos el nodo con ese codigo y lo marcamos
                                    For Each nodePob As TreeNode In nodeProv.Nodes
                                        ' Towns are matched by the last 5 characters of the node
                                        ' text, which hold the town code.
                                        If ExtraeCampo(fila2("Pobl"), "", "dd/MM/yy") = Microsoft.VisualBasic.Right(nodePob.Text, 5) Then
                                            nodePob.Checked = True
                                        End If
                                    Next nodePob

                                Next fila2

                            End If
                        Next nodeProv

                        Barra.Value += 1
                        Windows.Forms.Application.DoEvents()
                    Next fila

                End If
            Next node

        Next

        cargando = False
    End Sub

    Private Sub ExpandeArbol()
        Arbol.ExpandAll()
        Arbol.CollapseAll()
    End Sub

    ''' <summary>
    ''' Loads the selected zone's code, name and Resto flag from the database and turns Modify and
    ''' Delete on. With no selection, or no matching row, the fields are cleared and those buttons
    ''' turned off. Cancelar calls this handler to restore the display.
    ''' </summary>
    Private Sub TablaZonas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaZonas.SelectedIndexChanged
        'Rellenar los datos de la Zona seleccionada
        Dim tabla As DataSet = New DataSet

        If TablaZonas.SelectedItems.Count > 0 Then
            Call ConsultaSQL("SELECT * FROM Zonas WHERE NZona='" & EscapaComillas(TablaZonas.SelectedItems(0).Text) & "' and NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", tabla)
            If tabla.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(tabla.Tables(0).Rows(0)("NZona"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(tabla.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                chResto.Checked = ExtraeCampo(tabla.Tables(0).Rows(0)("Resto"), False, "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Call Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        Else
            btnEliminar.Enabled = False
            btnModificar.Enabled = False
            Call Limpiar()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the selected node and gives each direct child the same state. Grandchildren are not
    ''' changed.
    ''' </summary>
    Private Sub btnSeleccionar_Click(sender As Object, e As EventArgs) Handles btnSeleccionar.Click
        If Arbol.SelectedNode Is Nothing Then Exit Sub
        'Comprobar desmarcar o marcar
        If Arbol.SelectedNode.Checked = True Then
            Arbol.SelectedNode.Checked = False
            For Each n As TreeNode In Arbol.SelectedNode.Nodes
                n.Checked = False
                Windows.Forms.Application.DoEvents()
            Next
        Else
            ' Checking the node first lets AfterCheck replace its placeholder, so the loop below
            ' runs over real children.
            Arbol.SelectedNode.Checked = True
            For Each n As TreeNode In Arbol.SelectedNode.Nodes
                n.Checked = True
                Windows.Forms.Application.DoEvents()
            Next
        End If

    End Sub

    ''' <summary>
    ''' Only stores the zone code and carrier. Nothing is read from the database until Pegar.
    ''' </summary>
    Private Sub btnCopiar_Click(sender As Object, e As EventArgs) Handles btnCopiar.Click
        If TablaZonas.SelectedItems.Count > 0 Then
            NZonaCopiar = TablaZonas.SelectedItems(0).Text
            NTransportistaCopiar = txtNTransportista.Text
        End If
    End Sub


    ''' <summary>
    ''' Copies the stored zone to the carrier now shown, under a new code from AsignarCodigo. It
    ''' first copies the Zonas row with its name and Resto flag, then each town, skipping towns the
    ''' target carrier already has in any zone. The panels stay off during the copy, and every exit
    ''' path turns them back on.
    ''' </summary>
    Private Sub btnPegar_Click(sender As Object, e As EventArgs) Handles btnPegar.Click
        'Pega la Zona Copiada en memoria para el Transportista Seleccionado
        gbTransportista.Enabled = False
        pZonas.Enabled = False
        pPoblaciones.Enabled = False

        Windows.Forms.Application.DoEvents()

        'Si no hay ninguna Zona copiada se CANCELA
        If NZonaCopiar = "" Or NTransportistaCopiar = "" Then
            gbTransportista.Enabled = True
            pZonas.Enabled = True
            pPoblaciones.Enabled = True
            Exit Sub
        End If

        'Comprobamos que el transportista seleccionado es valido
        Dim TB As New DataSet
        Call ConsultaSQL("Select * from Transportistas Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "'", TB)
        'Si no lo es no permite la copia
        If TB.Tables(0).Rows.Count <= 0 Then
            MsgBox("El transportista seleccionado no es valido, seleccione otro.", MsgBoxStyle.Information)

            gbTransportista.Enabled = True
            pZonas.Enabled = True
            pPoblaciones.Enabled = True
            Windows.Forms.Application.DoEvents()
            Exit Sub
        End If

        'No se puede pegar en el mismo transportista
        If txtNTransportista.Text = NTransportistaCopiar Then
            MsgBox("No se puede copiar una zona para el mismo transportista.", MsgBoxStyle.Information)
            gbTransportista.Enabled = True
            pZonas.Enabled = True
            pPoblaciones.Enabled = True
            Windows.Forms.Application.DoEvents()
            Exit Sub
        End If

        'Nuevo Codigo para la Zona a Copiar
        Dim NuevaZona As String = AsignarCodigo(txtNTransportista.Text)

        'Se copia la zona de origen con el nuevo codigo en el transportista seleccionado
        Call ConsultaSQL("Select * from Zonas Where NZona='" & EscapaComillas(NZonaCopiar) & "' and NTransportista='" & EscapaComillas(NTransportistaCopiar) & "'", TB)
        If TB.Tables(0).Rows.Count > 0 Then
            ' A Resto zone can only be pasted when the target carrier has no Resto zone yet.
            If CStr(ExtraeCampo(TB.Tables(0).Rows(0)("Resto"), "", "dd/MM/yy")) = "True" Then
                Dim TBResto As New DataSet
                Call ConsultaSQL("Select * from Zonas Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and Resto='True'", TBResto)
                If TBResto.Tables(0).Rows.Count > 0 Then
                    MsgBox("Ya existe una zona marcada como resto, desmarquela primero para poder marcar esta.", MsgBoxStyle.Information)
                    gbTransportista.Enabled = True
                    pZonas.Enabled = True
                    pPoblaciones.Enabled = True
                    Windows.Forms.Application.DoEvents()
                    Exit Sub
                End If
            End If
            Call EjecutaSQL("Insert into Zonas (NTransportista,NZona,Nombre,Resto) values ('" & EscapaComillas(txtNTransportista.Text) & "','" & EscapaComillas(NuevaZona) & "','" & Replace(CStr(ExtraeCampo(TB.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")), "'", "''") & "','" & EscapaComillas(CStr(ExtraeCampo(TB.Tables(0).Rows(0)("Resto"), "", "dd/MM/yy"))) & "')", True, Nothing, Nothing)
        End If

        'Ahora las poblaciones de la zona a copiar
        Dim Repe As Boolean
        Dim TB2 As New DataSet
        ' TB is reused here for the source zone's town rows.
        Call ConsultaSQL("Select * from PoblacionesZona Where NZona='" & EscapaComillas(NZonaCopiar) & "' and NTransportista='" & EscapaComillas(NTransportistaCopiar) & "'", TB)
        'Recorremos las poblaciones de la Zona a Copiar
        Conexion.Open()
        For Each Fila As DataRow In TB.Tables(0).Rows
            'Antes de copiar vemos que no exista una Población repetida para ese transportista
            Call ConsultaSQL("Select * from PoblacionesZona Where NTransportista='" & EscapaComillas(txtNTransportista.Text) & "' and Npais='" & EscapaComillas(CStr(ExtraeCampo(Fila("NPais"), "", "dd/MM/yy"))) & "' and NProvincia='" & EscapaComillas(CStr(ExtraeCampo(Fila("NProvincia"), "", "dd/MM/yy"))) & "' and NPoblacion='" & EscapaComillas(CStr(ExtraeCampo(Fila("NPoblacion"), "", "dd/MM/yy"))) & "'", TB2)
            ' A match in any zone of the target carrier sets Repe and skips the town, so one
            ' warning is shown at the end instead of one per town.
            If TB2.Tables(0).Rows.Count > 0 Then
                Repe = True
            Else
                Call EjecutaSQL("Insert into PoblacionesZona (NTransportista,NZona,NPais,NProvincia,NPoblacion) values ('" & EscapaComillas(txtNTransportista.Text) & "','" & EscapaComillas(NuevaZona) & "','" & EscapaComillas(CStr(ExtraeCampo(Fila("NPais"), "", "dd/MM/yy"))) & "','" & EscapaComillas(CStr(ExtraeCampo(Fila("NProvincia"), "", "dd/MM/yy"))) & "','" & EscapaComillas(CStr(ExtraeCampo(Fila("NPoblacion"), "", "dd/MM/yy"))) & "')", False, Nothing, Nothing)
            End If
            Windows.Forms.Application.DoEvents()
        Next
        Conexion.Close()

        If Repe = True Then
            MsgBox("No se han copiado algunas poblaciones porque existian en otras zonas de este transportista.", MsgBoxStyle.Information)
        End If
        Call CargaZonas(txtNTransportista.Text)
        gbTransportista.Enabled = True
        pZonas.Enabled = True
        pPoblaciones.Enabled = True
        Windows.Forms.Application.DoEvents()

    End Sub

   
    ''' <summary>
    ''' ControlBox is turned off on every resize, so the title bar shows no buttons and the form is
    ''' closed through btnCerrar or Escape.
    ''' </summary>
    Private Sub dlgZonas_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub
End Class
