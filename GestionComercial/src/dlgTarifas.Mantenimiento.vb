Partial Public Class dlgTarifas
    Inherits System.Windows.Forms.Form

#Region "    Declaraciones"
#End Region
#Region "    Procedimientos"


    ''' <summary>
    ''' Opens the tariff search dialog modally and, when it returns a code, selects every row of
    ''' Tabla whose first column text equals that code and scrolls it into view. An empty code
    ''' leaves the selection unchanged.
    ''' </summary>
    Private Sub Buscar()
        Dim tablaBuscar As New dlgBuscador
        Dim i As Integer

        tablaBuscar.Owner = Me
        tablaBuscar.TipoBuscador = dlgBuscador.Buscadores.Tarifas
        tablaBuscar.ShowDialog()
        If tablaBuscar.Codigo <> "" Then
            With Me.Tabla
                For i = 0 To .Items.Count - 1
                    If .Items(i).Text = tablaBuscar.Codigo Then
                        .Items(i).Selected = True
                        .EnsureVisible(i)
                    End If
                Next
            End With
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so the search dialog is
        ' released here, after its Codigo has been read.
        tablaBuscar.Dispose()

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts apply only when Shift is not held. Each key runs its action only if the
    ''' matching toolbar button is enabled and visible, so the keys follow the same browse and edit
    ''' states that Bloquear and DesBloquear set on the buttons.
    ''' </summary>
    Private Sub dlgTarifas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Boton As ToolStripButton

        Boton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.F2
                    Boton = Me.btnNuevo
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Me.Nuevo()
                        End If
                    End If
                Case System.Windows.Forms.Keys.F3
                    Boton = Me.btnModificar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Me.Modificar()
                        End If
                    End If
                ' Escape has two meanings. While editing, btnCancelar is enabled and the edit is
                ' cancelled. Otherwise the form closes with Ok set to False, provided btnCerrar is
                ' enabled and visible.
                Case System.Windows.Forms.Keys.Escape
                    If Me.btnCancelar.Enabled Then
                        Boton = Me.btnCancelar
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then
                                Me.Cancelar(sender, e)
                            End If
                        End If
                    Else
                        Boton = Me.btnCerrar
                        If Not Boton Is Nothing Then
                            If Boton.Enabled And Boton.Visible Then
                                Me.Ok = False
                                Me.Close()
                            End If
                        End If
                    End If
                Case System.Windows.Forms.Keys.F4
                    Boton = Me.btnGuardar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Me.Guardar()
                        End If
                    End If
                Case System.Windows.Forms.Keys.F5
                    Boton = Me.btnEliminar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Me.Eliminar()
                        End If
                    End If
                Case System.Windows.Forms.Keys.F6
                    Boton = Me.btnBuscar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Me.Buscar()
                        End If
                    End If
                ' Enter is left alone in txtObservaciones. In every other control it is passed to
                ' SendEnter.
                Case System.Windows.Forms.Keys.Enter
                    If Me.ActiveControl.Name = "txtObservaciones" Then
                        Exit Sub
                    End If
                    SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the form in browse mode, with fields locked and Ok False, before the currency combo
    ''' and the main list are filled.
    ''' </summary>
    Private Sub dlgTarifas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        Me.Ok = False

        ' The visibility set here is replaced below. The button ends up visible only with the
        ' CLIENTES permission and with group tariffs off, and CargarConfiguracion can still hide
        ' it after that.
        btnAsignartarifasClientes.Visible = Not Aplicacion.FuncionamientoGruposTarifas

        CargarComboDivisas()

        Call GeneraTabla()

        If ValidarPermiso("CLIENTES", "", False) Then
            If Aplicacion.FuncionamientoGruposTarifas Then
                btnAsignartarifasClientes.Visible = False
            Else
                btnAsignartarifasClientes.Visible = True
            End If
        Else
            btnAsignartarifasClientes.Visible = False
        End If

        ' Runs last, so hiding controls for VersionArticulosWeb overrides the permission-based
        ' visibility set above.
        CargarConfiguracion()
    End Sub

    Private Sub CargarConfiguracion()
        If VersionArticulosWeb Then
            PanelOperacionesComisiones.Visible = False
            chTPV.Visible = False
            ckMinimos.Visible = False
            gbAplicarOperaciones.Visible = False
            btnAsignartarifasClientes.Visible = False
        End If
    End Sub

    Private Sub CargarComboDivisas()
        Dim Divisa As New clsDivisa

        ' ValueMember and DisplayMember are set before DataSource, so the combo binds straight to
        ' NDivisa for its value and to Nombre for its text.
        cbDivisa.ValueMember = "NDivisa"
        cbDivisa.DisplayMember = "Nombre"
        cbDivisa.DataSource = clsDivisa.CargarTablaDivisas()
    End Sub

    ''' <summary>
    ''' Prepares an insert. With Modificado False, Guardar takes its INSERT path. btnEliminar is
    ''' disabled again after DesBloquear enabled it, so a tariff that is not yet saved cannot be
    ''' deleted.
    ''' </summary>
    Private Sub Nuevo()
        Modificado = False
        DesBloquear()

        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtCodigo.Focus()
        ' Limpiar empties txtCodigo, so the proposed code has to be assigned after it.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
    End Sub

    ''' <summary>
    ''' Proposes the next tariff number as the highest NTarifa plus one, e.g. a highest value of 7
    ''' gives "8". An empty Tarifas table makes MAX return NULL, which gives "1".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim oTabla As DataSet = New DataSet
        Dim dr As DataRow

        AsignarCodigo = ""
        ConsultaSQL("SELECT MAX(NTarifa)+1 FROM Tarifas", oTabla)
        For Each dr In oTabla.Tables(0).Rows
            If IsDBNull(dr(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = ExtraeCampo(dr.Item(0), "1", "dd/MM/yy")
            End If
        Next
    End Function

    ''' <summary>
    ''' Prepares an update. The code stays locked because Guardar uses txtCodigo as the key in the
    ''' UPDATE and child-table rewrites. The currency is also locked, so the tariff keeps its
    ''' divisa.
    ''' </summary>
    Private Sub Modificar()
        Modificado = True
        DesBloquear()
        cbDivisa.Enabled = False
        btnEliminar.Enabled = False
        txtCodigo.Enabled = False
        txtReferencia.Focus()
        txtReferencia.SelectionStart = 0
        txtReferencia.SelectionLength = Len(txtReferencia.Text)
    End Sub

    ''' <summary>
    ''' Doubles single quotes for use inside a SQL string literal, e.g. D'Or becomes D''Or.
    ''' </summary>
    Private Function EscaparComillas(ByVal Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function

    ''' <summary>
    ''' Saves the tariff header, then replaces its operations and commission scales, then enforces
    ''' the single-flag and default-tariff rules. Each validation failure shows a message and
    ''' returns before anything is written.
    ''' </summary>
    Private Sub Guardar()
        Dim oTabla As New DataSet
        Dim LI As ListViewItem
        Dim TipoOper As Integer
        Dim sOper As String
        Dim dComision As Double
        Dim dComisionOferta As Double

        If Not IsNumeric(Me.txtCodigo.Text) Then
            MsgBox("El formato de código introducido no es correcto", MsgBoxStyle.Information)
            SetFocus2(Me.txtCodigo)
            Exit Sub
        End If
        If Me.txtReferencia.Text = "" Then
            MsgBox("Debe introducir la referencia de la Tarifa", MsgBoxStyle.Information)
            SetFocus2(Me.txtReferencia)
            Exit Sub
        End If
        If Me.txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre de la Tarifa", MsgBoxStyle.Information)
            SetFocus2(Me.txtDescripcion)
            Exit Sub
        End If
        'Comprobamos que no exista el Código del Tarifa
        ConsultaSQL("SELECT Referencia FROM Tarifas WHERE Referencia = '" & EscaparComillas(Me.txtReferencia.Text) & "' AND NTarifa<>'" & Me.txtCodigo.Text & "'", oTabla)
        ' The reference must be unique among other tariffs. The NTarifa<>code condition lets an
        ' edited tariff keep its own reference.
        If oTabla.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una Tarifa con la misma referencia", MsgBoxStyle.Information)
            SetFocus2(Me.txtReferencia)
            Exit Sub
        End If

        'Comprobamos que no exista la Descripcion del Tarifa
        ConsultaSQL("SELECT Nombre FROM Tarifas WHERE Nombre='" & EscaparComillas(Me.txtDescripcion.Text) & "' AND NTarifa<>'" & Me.txtCodigo.Text & "'", oTabla)
        If oTabla.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe una Tarifa con el mismo nombre", MsgBoxStyle.Information)
            SetFocus2(Me.txtDescripcion)
            Exit Sub
        End If

        ' Checked before any write, because the tariff marked as default must stay active.
        If chDefecto.Checked And ckDesactivada.Checked Then
            MsgBox("La tarifa por defecto no puede estar desactivada.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The commission texts are turned into numbers with "0" as the fallback. Str later writes
        ' them with a period as the decimal separator, whatever the culture.
        dComision = CDbl(TextoNumerico(Me.txtComision.Text, "0", -1, False))
        dComisionOferta = CDbl(TextoNumerico(Me.txtComisionFijaOferta.Text, "0", -1, False))

        If Not Modificado Then

            ' A new tariff is inserted only if its code is still free. Otherwise the save stops
            ' without writing anything.
            ConsultaSQL("SELECT NTarifa FROM Tarifas  WHERE NTarifa='" & Me.txtCodigo.Text & "'", oTabla)
            If oTabla.Tables(0).Rows.Count <= 0 Then
                EjecutaSQL("INSERT INTO Tarifas (NTarifa,Referencia,Nombre,NDivisa,ComisionBaremos,Defecto,TPV,TarifaWeb,Comision,ComisionOferta,Minimos,Desactivada) VALUES ('" & _
                Me.txtCodigo.Text & "'," & _
                "'" & EscaparComillas(Me.txtReferencia.Text) & "'," & _
                "'" & EscaparComillas(Me.txtDescripcion.Text) & "'," & _
                "'" & Me.cbDivisa.SelectedValue & "','" & _
                SqlBooleano(Me.opComisionBaremos.Checked) & "','" & _
                SqlBooleano(Me.chDefecto.Checked) & "','" & _
                SqlBooleano(Me.chTPV.Checked) & "','" & _
                SqlBooleano(Me.chTarifaWeb.Checked) & "','" & _
                Str(dComision) & "','" & _
                Str(dComisionOferta) & "','" & _
                SqlBooleano(ckMinimos.Checked) & "','" & _
                SqlBooleano(ckDesactivada.Checked) & "')", True, Nothing, Nothing)
            Else
                MsgBox("Ya existe este código de Tarifa", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            'Modificamos la Tarifa
            ConsultaSQL("SELECT NTarifa FROM Tarifas WHERE NTarifa='" & Me.txtCodigo.Text & "'", oTabla)
            ' An update is applied only if the row still exists.
            If oTabla.Tables(0).Rows.Count > 0 Then
                EjecutaSQL("UPDATE Tarifas SET " & _
                " Referencia='" & EscaparComillas(Me.txtReferencia.Text) & "'," & _
                " Nombre='" & EscaparComillas(Me.txtDescripcion.Text) & "'," & _
                " NDivisa='" & Me.cbDivisa.SelectedValue & "'," & _
                " ComisionBaremos='" & SqlBooleano(Me.opComisionBaremos.Checked) & "'," & _
                " Defecto='" & SqlBooleano(Me.chDefecto.Checked) & "'," & _
                " TPV='" & SqlBooleano(Me.chTPV.Checked) & "'," & _
                " Minimos='" & SqlBooleano(Me.ckMinimos.Checked) & "'," & _
                " TarifaWeb='" & SqlBooleano(Me.chTarifaWeb.Checked) & "'," & _
                " Comision='" & Str(dComision) & "'," & _
                " ComisionOferta='" & Str(dComisionOferta) & "'," & _
                " Desactivada='" & SqlBooleano(Me.ckDesactivada.Checked) & "'" & _
                " WHERE NTarifa='" & Me.txtCodigo.Text & "'", True, Nothing, Nothing)
            Else
                MsgBox("No existe la Tarifa a modificar en la base de datos", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Defecto, TPV and TarifaWeb are each held by at most one tariff. Checking one of them on
        ' this tariff clears it on all the others.
        If Me.chDefecto.Checked Then
            EjecutaSQL("Update Tarifas set Defecto='False' WHERE NTarifa<>@NTarifa", True, {New System.Data.SqlClient.SqlParameter("@NTarifa", Me.txtCodigo.Text)}, Nothing)
        End If
        If Me.chTPV.Checked Then
            EjecutaSQL("Update Tarifas set TPV='False' WHERE NTarifa<>@NTarifa", True, {New System.Data.SqlClient.SqlParameter("@NTarifa", Me.txtCodigo.Text)}, Nothing)
        End If
        If Me.chTarifaWeb.Checked Then
            EjecutaSQL("Update Tarifas set TarifaWeb='False' WHERE NTarifa<>@NTarifa", True, {New System.Data.SqlClient.SqlParameter("@NTarifa", Me.txtCodigo.Text)}, Nothing)
        End If

        'Actualizamos las Operaciones de venta
        EjecutaSQL("DELETE DetalleTarifas WHERE NTarifa='" & Me.txtCodigo.Text & "'", True, Nothing, Nothing)
        ' Rows of DetalleTarifas were deleted above and are rebuilt from the list, with Indice set
        ' to the list position. Column 2 holds text like "+ 10.00", "- 5.00" or "x 1.50". Its
        ' first character chooses the operation (+ is 0, - is 1, x is 2).
        For Each LI In Me.TablaOperaciones.Items
            sOper = Mid(LI.SubItems.Item(2).Text, 1, 1)
            Select Case sOper
                Case "+"
                    TipoOper = 0
                Case "-"
                    TipoOper = 1
                Case "x"
                    TipoOper = 2
            End Select
            ' The value is read from character 3 onward, e.g. "x 1,50" gives "1,50", and the comma
            ' is replaced by a period to give 1.50. Item Tag, SubItems(1).Tag and SubItems(3).Tag
            ' supply TipoEleccion, CodigoEleccion and TipoTarifa, where 0 means cost price.
            EjecutaSQL("INSERT INTO DetalleTarifas (NTarifa,Indice,TipoEleccion,CodigoEleccion,TipoOperacion,ValorOperacion,TipoTarifa)" & _
            " VALUES ('" & _
                Me.txtCodigo.Text & "','" & LI.Index & "','" & LI.Tag & "','" & LI.SubItems(1).Tag & "','" & _
                CStr(TipoOper) & "','" & Replace(Mid(LI.SubItems.Item(2).Text, 3, LI.SubItems(2).Text.Length - 2), ",", ".") & "','" & LI.SubItems(3).Tag & "')", True, Nothing, Nothing)
        Next

        'Actualizamos los baremos de comisión
        EjecutaSQL("DELETE BaremosComisionesTarifas WHERE NTarifa='" & Me.txtCodigo.Text & "'", True, Nothing, Nothing)
        ' Commission scales are likewise rebuilt in list order. The first column is the lower
        ' discount, and the other values are read by column index, each passed through SqlNumero.
        For Each LI In Me.TablaBaremos.Items
            EjecutaSQL("INSERT INTO BaremosComisionesTarifas (NTarifa,Indice,DtoInferior,DtoSuperior,Comision,ComisionOferta)" & _
            " VALUES ('" & _
                Me.txtCodigo.Text & "','" & LI.Index & "','" & _
                ModuloComun.SqlNumero(LI.Text) & "','" & _
                ModuloComun.SqlNumero(LI.SubItems.Item(cDtoSuperiorBaremos.Index).Text) & "','" & _
                ModuloComun.SqlNumero(LI.SubItems.Item(cComisionBaremos.Index).Text) & "','" & _
                ModuloComun.SqlNumero(LI.SubItems.Item(cComisionOfertaBaremos.Index).Text) & "')", True, Nothing, Nothing)
        Next

        'Si no hay ninguna tarifa por defecto marcamos como tal la que estamos creando
        ConsultaSQL("Select * from Tarifas Where Defecto='True'", oTabla)
        ' If no tariff is marked as default after the flag changes above, the saved one becomes
        ' the default. This guarantees a default whenever at least one tariff exists.
        If oTabla.Tables(0).Rows.Count <= 0 Then
            EjecutaSQL("Update Tarifas set Defecto='True' Where NTarifa='" & Me.txtCodigo.Text & "'", True, Nothing, Nothing)
        End If

        ' Returns to browse mode and reloads the list, so it shows the saved data.
        Call Bloquear()
        Call GeneraTabla()
    End Sub

    ''' <summary>
    ''' Locks the form first, then re-runs the list selection handler, so the form goes back to
    ''' browse mode based on the current selection.
    ''' </summary>
    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Call Bloquear()
        Call Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Eliminar()
        Dim oTabla As DataSet = New DataSet

        ' Deletion is refused while any TarifasArticulos row refers to the tariff. Otherwise the
        ' header, its operations and its commission scales are removed, the fields are cleared and
        ' the list is reloaded.
        If MsgBox("¿Desea eliminar la Tarifa '" & Me.txtCodigo.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then
            ConsultaSQL("SELECT * FROM TarifasArticulos WHERE NTarifa='" & EscaparComillas(Me.txtCodigo.Text) & "'", oTabla)
            If oTabla.Tables(0).Rows.Count > 0 Then MsgBox("No se puede eliminar la Tarifa porque existen artículos de esta Tarifa", MsgBoxStyle.Exclamation) : Exit Sub
            EjecutaSQL("DELETE Tarifas WHERE NTarifa='" & EscaparComillas(Me.txtCodigo.Text) & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE DetalleTarifas WHERE NTarifa='" & EscaparComillas(Me.txtCodigo.Text) & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE BaremosComisionesTarifas WHERE NTarifa='" & EscaparComillas(Me.txtCodigo.Text) & "'", True, Nothing, Nothing)
            Call Bloquear()
            Call Limpiar()

            Call GeneraTabla()
        End If
    End Sub
    ''' <summary>
    ''' Browse state: data fields and editing buttons are locked, while the list, New, Search, Close
    ''' and Apply operations are available. Modify, Cancel, Save and Delete are disabled here.
    ''' dlgTarifas_KeyDown reads these Enabled values to decide which shortcuts work.
    ''' </summary>
    Private Sub Bloquear()
        Me.txtCodigo.ReadOnly = True
        Me.txtReferencia.ReadOnly = True
        Me.txtDescripcion.ReadOnly = True
        Me.opComisionFija.Enabled = False
        Me.opComisionBaremos.Enabled = False
        Me.txtComision.ReadOnly = True

        Me.txtComisionFijaOferta.ReadOnly = True


        Me.chDefecto.Enabled = False
        Me.chTPV.Enabled = False
        Me.chTarifaWeb.Enabled = False
        Me.ckMinimos.Enabled = False
        Me.ckDesactivada.Enabled = False
        Me.cbDivisa.Enabled = False

        Me.btnAñadirOperacion.Enabled = False
        Me.btnEliminarOperacion.Enabled = False
        Me.btnAñadirBaremo.Enabled = False
        Me.btnEliminarBaremo.Enabled = False
        Me.btnModificarBaremo.Enabled = False

        Me.Tabla1.Enabled = True
        Me.btnNuevo.Enabled = True
        Me.btnModificar.Enabled = False
        Me.btnCancelar.Enabled = False
        Me.btnGuardar.Enabled = False
        Me.btnEliminar.Enabled = False
        Me.btnCerrar.Enabled = True
        Me.btnBuscar.Enabled = True
        Me.btnAplicarOperaciones.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit state, the mirror of Bloquear. All fields and the operation and scale buttons are
    ''' enabled, while the list, New, Close, Search and Apply operations are disabled, so the
    ''' selection cannot change and prices cannot be applied during an edit.
    ''' </summary>
    Private Sub DesBloquear()
        Me.txtCodigo.ReadOnly = False
        Me.txtReferencia.ReadOnly = False
        Me.txtDescripcion.ReadOnly = False
        Me.opComisionFija.Enabled = True
        Me.opComisionBaremos.Enabled = True
        Me.txtComision.ReadOnly = False
        Me.txtComisionFijaOferta.ReadOnly = False

        Me.chDefecto.Enabled = True
        Me.chTPV.Enabled = True
        Me.ckDesactivada.Enabled = True
        Me.cbDivisa.Enabled = True

        Me.btnAñadirOperacion.Enabled = True
        Me.btnEliminarOperacion.Enabled = True
        Me.btnAñadirBaremo.Enabled = True
        Me.btnEliminarBaremo.Enabled = True
        Me.btnModificarBaremo.Enabled = True
        Me.chTarifaWeb.Enabled = True
        Me.ckMinimos.Enabled = True

        Me.Tabla1.Enabled = False
        Me.btnNuevo.Enabled = False
        Me.btnModificar.Enabled = False
        Me.btnCancelar.Enabled = True
        Me.btnGuardar.Enabled = True
        Me.btnEliminar.Enabled = True
        Me.btnCerrar.Enabled = False
        Me.btnBuscar.Enabled = False
        Me.btnAplicarOperaciones.Enabled = False
    End Sub
    ''' <summary>
    ''' Resets the fields to the defaults of a new tariff: fixed commission, zero amounts and all
    ''' flags off. The operation and scale lists are emptied, so they cannot be carried over into
    ''' another tariff.
    ''' </summary>
    Private Sub Limpiar()
        Me.cbDivisa.SelectedValue = 0
        Me.txtCodigo.Text = ""
        Me.txtReferencia.Text = ""
        Me.txtDescripcion.Text = ""
        Me.opComisionFija.Checked = True
        Me.txtComision.Text = "0"
        Me.txtComisionFijaOferta.Text = "0"
        Me.chDefecto.Checked = False
        Me.chTPV.Checked = False
        Me.chTarifaWeb.Checked = False
        Me.ckMinimos.Checked = False
        Me.ckDesactivada.Checked = False
        Me.TablaOperaciones.Items.Clear()
        Me.TablaBaremos.Items.Clear()
    End Sub

#End Region

End Class
