' Maintains the payment-method master table (FormasPago) and can also act as a picker that returns
' one method to the calling form. The list on the left is loaded from the database, and selecting
' a row loads that record into the edit controls. Bloquear and DesBloquear switch the form between
' a browsing state and an editing state by enabling panels and toolbar buttons. Nuevo and
' Modificar start an edit, and Guardar later tells the two apart by whether txtCodigo is enabled.
' Toolbar clicks and function keys route to the same private routines and respect the same button
' states.
Imports System.Data.SqlClient

Public Class dlgFpago
    ''' <summary>
    ''' Code of the last record loaded or validated; the caller reads it after the dialog closes
    ''' with Ok set to True.
    ''' </summary>
    Public FPago$
    Public Descripcion$              'Contiene el nombre de la Forma de Pago a devolver

    ''' <summary>
    ''' Result flag for the caller: True only when the dialog is closed through one of the validate
    ''' paths, False on close, Escape or load.
    ''' </summary>
    Public Ok As Boolean

    ''' <summary>
    ''' Re-entrancy guard for Tabla_SelectedIndexChanged, so a nested raise of that handler during a
    ''' record load returns early instead of loading again.
    ''' </summary>
    Dim Evento As Boolean
    ''' <summary>
    ''' Code proposed by Nuevo, which txtCodigo_LostFocus restores when the user leaves the code
    ''' empty or not positive.
    ''' </summary>
    Private Numero$

    ''' <summary>
    ''' Set by the caller before showing the form when it wants a code back; only then does
    ''' selecting a row or double-clicking enable validation.
    ''' </summary>
    Public Origen As Boolean

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
    End Sub

    Private Sub BarraFPago_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles BarraFPago.ButtonClick
        '////////////////////////////////////////
        'Procedimiento asociado a los botones  ///
        'de la barra de botones de la pantalla /// 
        'de mantenimiento de Formas de Pago    ///
        '////////////////////////////////////////
        Select Case BarraFPago.Buttons.IndexOf(e.Button) - 1
            ' Buttons are matched by their position in the toolbar minus one, so Case 0 is the
            ' button at position 1 and the gaps are separators; reordering the toolbar changes
            ' which action runs.
            Case 0 'Cerrar
                Ok = False
                Me.Close()
            Case 2 'Nuevo
                Nuevo()
            Case 3 'Modificar
                Modificar()
            Case 4 'Guardar
                Guardar()
            Case 5 'Deshacer
                Cancelar()
            Case 6 'Eliminar
                Eliminar()
            Case 8 'Buscar
                Buscar()
            Case 9 'Validar
                ' Returns whatever FPago and Descripcion were set to by the last row load in
                ' Tabla_SelectedIndexChanged.
                Ok = True
                Me.Close()
        End Select
    End Sub
    Private Sub Buscar()

        Dim dlg As New dlgBuscador

        Dim rs As New DataSet


        dlg.Owner = Me

        ' The search dialog returns the chosen code in Codigo, and an empty code means nothing was
        ' chosen.
        dlg.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        dlg.Cargar = True

        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(i).Text = dlg.Codigo Then
                    ' Selecting the matching row raises Tabla_SelectedIndexChanged, which loads
                    ' that record into the edit controls.
                    Tabla.Items.Item(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
        dlg.Dispose()
    End Sub

    Private Sub dlgFpago_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Formularios asociados a tablas maestras
        'Genera el listado de Formas de pago
        Me.Ok = False
        ' Starts in the browsing state before filling the list, so no edit button is active until
        ' a row is selected.
        Bloquear()
        GeneraTabla()
    End Sub

    Private Sub Nuevo()
        'Botón Nuevo
        DesBloquear()

        'Botones de la Barra
        btnEliminar.Enabled = False
        btnValidar.Enabled = False
        btnBuscar.Enabled = False
        'Botones de la Barra

        Limpiar()

        Dim campos As New DataSet
        ' Proposes the next free code as the highest existing numeric code plus one, for example 7
        ' becomes 8, which is then passed to Rellena with length 3.
        Dim dataAdapter As New SqlClient.SqlDataAdapter("SELECT MAX(Cast(CPago as Int))+1 FROM FormasPago", Conexion)
        dataAdapter.Fill(campos)

        For Each row As DataRow In campos.Tables(0).Rows

            ' MAX over an empty table yields NULL, so the first code ever proposed is 001.
            If IsDBNull(row.Item(0)) Then
                Me.txtCodigo.Text = "001"
            Else
                Me.txtCodigo.Text = Rellena(CStr(row.Item(0)), 3)
            End If

            Numero = txtCodigo.Text
        Next

        ' An enabled code box is what makes Guardar treat the save as an insert rather than an
        ' update.
        Me.txtCodigo.Enabled = True
        SetFocus2(Me.txtCodigo)

    End Sub

    Private Sub Modificar()
        'Botón Modificar
        DesBloquear()

        'Botones de la Barra
        btnEliminar.Enabled = False
        btnValidar.Enabled = False
        'Botones de la Barra

        Me.txtCodigo.Enabled = False
    End Sub

    Private Sub Guardar()
        'Botón Guardar

        Dim Dias$
        Dim Clase$

        'Comprobaciones
        If Len(txtCodigo.Text) <> 3 Then
            MsgBox("El campo Código no está cumplimentado correctamente", MsgBoxStyle.Information)
            SetFocus2(txtCodigo)
            Exit Sub
        ElseIf txtDescripcion.Text = "" Then
            MsgBox("El campo Descripción no está cumplimentado correctamente", MsgBoxStyle.Information)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        ' The selected index of cmbTipo decides how the Dias column is built: empty for 0, the
        ' single field for 1, and a comma-joined list for 2.
        Select Case cmbTipo.SelectedIndex
            Case Is = 0 'Sin Determinar
                Dias = ""
                Clase = ""
            Case Is = 1 'Determinar Dias
                If txtDias.Text = "" Then
                    MsgBox("El campo Dias no puede estar en blanco", MsgBoxStyle.Information)
                    SetFocus2(txtDias)
                    Exit Sub
                End If

                Dias = txtDias.Text
                Clase = ""
            Case Is = 2 'Dias Fraccionado
                If Not IsNumeric(txtDiasF1.Text) Then
                    MsgBox("El 1º campo Dias no puede estar en blanco", MsgBoxStyle.Information)
                    SetFocus2(txtDiasF1)
                    Exit Sub
                End If

                If Not IsNumeric(txtDiasF2.Text) Then
                    MsgBox("El 2º Campo Dias no puede estar en blanco ya que ha elegido dias fraccionados", MsgBoxStyle.Information)
                    SetFocus2(txtDiasF2)
                    Exit Sub
                End If

                If CLng(txtDiasF2.Text) <= CLng(txtDiasF1.Text) Then
                    MsgBox("El 2º Campo de dias debe ser mayor que el 1º Campo", MsgBoxStyle.Information)
                    SetFocus2(txtDiasF2)
                    Exit Sub
                End If

                ' The optional third and fourth fields must each be greater than the previous one,
                ' so the instalment days form a strictly increasing sequence.
                If txtDiasF3.Text <> "" And CLng(TextoNumerico(txtDiasF3.Text, "0", -1, False)) <= CLng(txtDiasF2.Text) Then
                    MsgBox("El 3º Campo de dias debe ser mayor que el 2º Campo", MsgBoxStyle.Information)
                    SetFocus2(txtDiasF3)
                    Exit Sub
                End If

                If txtDiasF4.Text <> "" And CLng(TextoNumerico(txtDiasF4.Text, "0", -1, False)) <= CLng(TextoNumerico(txtDiasF3.Text, "0", -1, False)) Then
                    MsgBox("El 4º Campo de dias debe ser mayor que el 3º Campo", MsgBoxStyle.Information)
                    SetFocus2(txtDiasF4)
                    Exit Sub
                End If

                If txtDiasF4.Text <> "" And txtDiasF3.Text = "" Then
                    MsgBox("El 3º Campo de dias no puede estar en blanco si el 4º Campo tiene un valor", MsgBoxStyle.Information)
                    SetFocus2(txtDiasF3)
                    Exit Sub
                End If


                ' Builds the stored list, for example fields 30, 60 and 90 give "30,60,90"; the
                ' fourth field is only appended when a third one exists.
                Dias = txtDiasF1.Text & "," & txtDiasF2.Text

                If txtDiasF3.Text <> "" Then
                    Dias = Dias & "," & txtDiasF3.Text
                    If txtDiasF4.Text <> "" Then
                        Dias = Dias & "," & txtDiasF4.Text
                    End If
                End If
            ' With no type selected the save is silently abandoned.
            Case Else : Exit Sub
        End Select


        'Comprobaciones

        If Me.txtCodigo.Enabled = True Then
            'Alta
            Dim rs As New DataSet
            '------------------------------------------------------------------
            ConsultaSQL("SELECT CPago FROM FormasPago  WHERE CPago='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", rs)

            ' An insert is refused if the code already exists; Clase and Tipo are stored as the
            ' selected index of their combos.
            If rs.Tables(0).Rows.Count <= 0 Then
                rs.Clear()
                '------------------------------------------------------------------
                Call GuardaDatos("FormasPago", _
                                "CPago,Descripcion,Clase,Tipo,Dias", "'" & Replace(Me.txtCodigo.Text, "'", "''") & "','" & Replace(Me.txtDescripcion.Text, "'", "''") & "','" & Me.cbClase.SelectedIndex & "','" & Me.cmbTipo.SelectedIndex & "','" & Dias & "'")
            Else
                MsgBox("El Nº de Forma de Pago introducido ya se encuentra en el sistema, cámbielo y vuelva a guardar", MsgBoxStyle.Information)
                Me.txtCodigo.Focus()
                Exit Sub
            End If
        Else
            'Modificación
            Dim rs As New DataSet
            '------------------------------------------------------------------
            ConsultaSQL("SELECT CPago FROM FormasPago  WHERE CPago='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", rs)

            ' An update only runs when the record still exists; otherwise the user is told and
            ' nothing is written.
            If rs.Tables(0).Rows.Count > 0 Then
                rs.Clear()
                '------------------------------------------------------------------
                Call EjecutaSQL("UPDATE FormasPago SET Descripcion='" & Replace(Me.txtDescripcion.Text, "'", "''") & "', Clase='" & Me.cbClase.SelectedIndex & "', Tipo='" & Me.cmbTipo.SelectedIndex & "', Dias='" & Dias & "' WHERE CPago='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)

            Else
                MsgBox("No existe la Forma de Pago a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' After a successful save the form returns to browsing and the list is reloaded so it
        ' shows the change.
        Bloquear()
        Limpiar()
        GeneraTabla()

    End Sub

    Private Sub Cancelar()
        'Botón Cancelar
        Call Bloquear()
        Call Limpiar()
        SetFocus2(Tabla)
    End Sub

    Private Sub Eliminar()
        'Botón Eliminar
        Dim Resp
        Resp = MsgBox("¿Desea eliminar la Forma de pago '" & Me.txtCodigo.Text & "'?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Resp = vbYes Then
            ' Deletes by the code shown in the edit box, which is the one loaded by the last row
            ' selection.
            Call EjecutaSQL("DELETE FormasPago WHERE CPago='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
            Bloquear()
            Limpiar()
            GeneraTabla()
        End If

    End Sub

    ''' <summary>
    ''' Browsing state: data panel locked, list enabled, and only Nuevo and Buscar available until a
    ''' row is selected.
    ''' </summary>
    Private Sub Bloquear()
        'Bloquea las cajas de texto y deja conforme a un estado de no edición
        Datos.Enabled = False
        Tabla1.Enabled = True

        'Botones de la Barra
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnDeshacer.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnValidar.Enabled = False

        btnBuscar.Enabled = True
        btnBuscar.Enabled = True
        'Botones de la Barra
    End Sub

    ''' <summary>
    ''' Editing state: data panel open and list locked; Nuevo and Modificar then turn Eliminar and
    ''' Validar back off, so they must run this first.
    ''' </summary>
    Private Sub DesBloquear()
        'Desbloquea las cajas de texto y las deja prepadas para comemzar a escrbir
        Datos.Enabled = True
        Tabla1.Enabled = False

        'Botones de la Barra
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnValidar.Enabled = True

        btnBuscar.Enabled = False
        btnBuscar.Enabled = False
        'Botones de la Barra

    End Sub

    Private Sub Limpiar()
        'Limpia los datos de los controles
        With Me
            .txtCodigo.Text = ""
            .txtDescripcion.Text = ""
            .cmbTipo.SelectedIndex = 0
            .txtDias.Text = ""
            .txtDiasF1.Text = ""
            .txtDiasF2.Text = ""
            .txtDiasF3.Text = ""
            .txtDiasF4.Text = ""
            .cbClase.SelectedIndex = 0

        End With

    End Sub

    Private Sub GeneraTabla()
        'Genera el contenido de la tabla
        Dim rs As New DataSet

        ' The list is rebuilt from scratch each time, holding the code in the first column and the
        ' description in the second, sorted by code.
        Tabla.Items.Clear()

        '------------------------------------------------------------------
        Dim dataAdapter As New SqlClient.SqlDataAdapter("SELECT CPago,Descripcion FROM FormasPago ORDER BY CPago", Conexion)
        '------------------------------------------------------------------
        dataAdapter.Fill(rs)

        For Each row As DataRow In rs.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(row.Item(0), "", "dd/MM/yy"))
            Tabla.Items.Item(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(row.Item(1), "", "dd/MM/yy"))
        Next


        ' Returns focus to the list so the keyboard shortcuts and row navigation work straight
        ' away.
        SetFocus2(Tabla)

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)

    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgFPago_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim objeto As System.Windows.Forms.ToolBarButton = Nothing

        ' While Shift is held no shortcut runs.
        If e.Shift = False Then
            Select Case e.KeyCode
                ' Each function key only acts when its toolbar button is enabled and visible, so
                ' the keyboard follows the same state rules as the toolbar.
                Case Is = Keys.F2
                    objeto = btnNuevo
                    If Not objeto Is Nothing Then
                        If objeto.Enabled = True And objeto.Visible = True Then
                            Nuevo()
                        End If
                    End If
                Case Is = Keys.F3
                    objeto = btnModificar
                    If Not objeto Is Nothing Then
                        If objeto.Enabled = True And objeto.Visible = True Then
                            Modificar()
                        End If
                    End If
                Case Is = Keys.Escape
                    ' Escape first undoes an edit in progress, and only closes the form when there
                    ' is nothing to undo.
                    If btnDeshacer.Enabled = True Then
                        objeto = btnDeshacer
                        If Not objeto Is Nothing Then
                            If objeto.Enabled = True And objeto.Visible = True Then
                                Cancelar()
                            End If
                        End If
                    Else
                        objeto = btnCerrar
                        If Not objeto Is Nothing Then
                            If objeto.Enabled = True And objeto.Visible = True Then
                                Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case Is = Keys.F4
                    objeto = btnGuardar
                    If Not objeto Is Nothing Then
                        If objeto.Enabled = True And objeto.Visible = True Then
                            Guardar()
                        End If
                    End If
                Case Is = Keys.F5
                    objeto = btnEliminar
                    If Not objeto Is Nothing Then
                        If objeto.Enabled = True And objeto.Visible = True Then
                            Eliminar()
                        End If
                    End If
                Case Is = Keys.F6
                    objeto = btnBuscar
                    If Not objeto Is Nothing Then
                        If objeto.Enabled = True And objeto.Visible = True Then
                            Buscar()
                        End If
                    End If
                Case Is = Keys.F7
                    objeto = btnValidar
                    If Not objeto Is Nothing Then
                        If objeto.Enabled = True And objeto.Visible = True Then
                            Ok = True
                            Me.Close()
                        End If
                    End If
                Case Is = Keys.Enter
                    ' Enter is passed to SendEnter while the form handles keys.
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Splits a comma-separated day list into the four fraction fields; Valor counts the characters
    ''' since the last comma and C2 holds the text after it.
    ''' </summary>
    Private Sub LeerDias(ByVal Texto As String)
        Dim j%
        Dim Campo As Integer = 1
        Dim C2 As String
        Dim Valor%

        Valor = 0
        For Campo = 1 To Len(Texto)
            If Mid$(Texto, Campo, 1) = "," Then
                Select Case j
                    ' Trace for "30,60,90": at the first comma F1 gets "30" and C2 becomes
                    ' "60,90", and at the second comma F2 gets "60" and F3 gets "90".
                    Case 0 : txtDiasF1.Text = Strings.Left(Texto, Valor)
                        C2 = Strings.Right(Texto, Len(Texto) - Campo)
                        ' When no comma remains after the current one, the remainder is the last
                        ' field and the later fields are cleared.
                        If InStr(C2, ",", CompareMethod.Text) <= 0 Then
                            txtDiasF2.Text = C2
                            txtDiasF3.Text = ""
                            txtDiasF4.Text = ""
                        End If
                    Case 1
                        txtDiasF2.Text = Strings.Left(C2, Valor)
                        C2 = Strings.Right(Texto, Len(Texto) - Campo)
                        If InStr(C2, ",", CompareMethod.Text) <= 0 Then
                            txtDiasF3.Text = C2
                            txtDiasF4.Text = ""
                        End If
                    Case 2
                        txtDiasF3.Text = Strings.Left(C2, Valor)
                        C2 = Strings.Right(Texto, Len(Texto) - Campo)
                        ' At the third comma everything after it goes into the fourth field, so at
                        ' most four fields are filled.
                        txtDiasF4.Text = C2
                End Select
                j = j + 1
                Valor = 0
            Else
                Valor = Valor + 1
            End If
        Next
    End Sub

    Private Sub txtCodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.LostFocus

        If txtCodigo.Text <> "" Then
            ' Pads the typed code to three digits, for example 7 becomes 007, and falls back to
            ' the proposed code for zero or negative values.
            txtCodigo.Text = Format$(CLng(txtCodigo.Text), "000")
            If CLng(txtCodigo.Text) <= 0 Then txtCodigo.Text = Numero
        Else
            ' An emptied code box is refilled with the code Nuevo proposed.
            txtCodigo.Text = Numero
        End If

    End Sub

    Private Sub txtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
        SetFocus2(sender)
    End Sub

    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        SetFocus2(sender)
    End Sub

    Private Sub txtDia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        SetFocus2(sender)
    End Sub

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged

        Select Case cmbTipo.SelectedIndex
            Case 0
                ' Type 0 shows no day fields, type 1 shows the single days box, and type 2 shows
                ' the four fraction boxes.
                PanelDia.Visible = False
                PanelDias.Visible = False
                txtDias.Enabled = False
                txtDias.Text = ""
            Case 1
                PanelDia.Visible = True
                PanelDias.Visible = False
                txtDias.Enabled = True
                txtDias.MaxLength = 3
            Case 2
                PanelDia.Visible = False
                PanelDias.Visible = True
                txtDias.Enabled = True
                txtDias.MaxLength = 3
            Case Else
        End Select
    End Sub

    Private Sub txtDias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDias.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDiasF1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiasF1.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDiasF2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiasF2.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDiasF3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiasF3.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtDiasF4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiasF4.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub dlgFpago_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then
            ' Enter is swallowed everywhere except in a control named txtObservaciones.
            If Me.ActiveControl.Name = "txtObservaciones" Then
                Exit Sub
            Else
                e.Handled = True
            End If
        End If
    End Sub
    
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        'Origen: para saber si se ha accedido a la pantalla desde otra. En este caso hay un evento de validar
        'para devolver el código de la forma de pago
        Dim rs As New DataSet

        ' The event also fires when the selection is cleared, and then there is nothing to load.
        If Tabla.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The edit and delete buttons become available as soon as a row is selected; validation
        ' only does when the form was opened as a picker.
        If Origen = True Then btnValidar.Enabled = True
        btnModificar.Enabled = True
        btnEliminar.Enabled = True

        If Evento = True Then
            Exit Sub
        End If

        Evento = True

        '------------------------------------------------------------------
        Dim dataAdapter As New SqlClient.SqlDataAdapter("SELECT CPago,Descripcion,Clase,Tipo,Dias FROM FormasPago WHERE CPago='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "' ORDER BY Descripcion", Conexion)
        '------------------------------------------------------------------
        Dim Dias$

        dataAdapter.Fill(rs)

        If rs.Tables(0).Rows.Count > 0 Then
            For Each row As DataRow In rs.Tables(0).Rows
                ' FPago and Descripcion are updated on every load, which is what the toolbar and
                ' F7 validate paths hand back to the caller.
                txtCodigo.Text = ExtraeCampo(row.Item(0), "", "dd/MM/yy")
                FPago = txtCodigo.Text
                txtDescripcion.Text = ExtraeCampo(row.Item(1), "", "dd/MM/yy")
                Descripcion = txtDescripcion.Text
                cbClase.SelectedIndex = ExtraeCampo(row.Item(2), CInt(0), "dd/MM/yy")
                cmbTipo.SelectedIndex = ExtraeCampo(row.Item(3), "", "dd/MM/yy")
                Dias = ExtraeCampo(row.Item(4), "", "dd/MM/yy")
            Next
            btnEliminar.Enabled = True

            ' The stored Dias text is read back according to the type: kept as it is for type 1,
            ' split by LeerDias for type 2.
            Select Case cmbTipo.SelectedIndex
                Case 0
                Case 1
                    txtDias.Text = Dias
                Case 2
                    LeerDias(Dias)
            End Select
        Else
            ' If the selected code no longer exists in the database, the edit controls are cleared
            ' and deletion is disabled.
            Limpiar()
            btnEliminar.Enabled = False
        End If

        Evento = False

    End Sub

    ''' <summary>
    ''' Reads the code and description from the selected list row instead of the edit boxes, and
    ''' only acts when the form was opened as a picker.
    ''' </summary>
    Private Sub Validar()
        'Botón Validar
        If Tabla.SelectedItems.Count > 0 And Origen = True Then
            FPago = Tabla.SelectedItems(0).Text
            Descripcion = Tabla.SelectedItems(0).SubItems(1).Text
            Ok = True
            Me.Close()
        End If

    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter on the list validates the selected row, the same as a double-click.
        If e.KeyCode = Keys.Enter Then
            Validar()
        End If

    End Sub

End Class
