' Dialog for moving produced units of one order line and process between levels, or for deleting
' them, choosing the source container when the packaging type requires one. The caller fills the
' public fields before showing the form. Load binds both grids to level lists from
' clsOrdenProduccion, writes each origin level's allowed maximum into a column, and fills the
' container combo. Aceptar checks the typed quantities against each other and against those
' maximums. On success it publishes the grids' tables, sets ok and closes, and the caller reads
' ok, CambioEstado and the two tables afterwards.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient

Public Class dlgCambioEstadoUnidades
    ''' <summary>
    ''' 0 means no container; 1, 2 or 3 selects which container column fills the combo and which
    ''' container argument receives the selected value.
    ''' </summary>
    Public TipoEnvasado As Integer
    Public NombreEnvase1 As String
    Public NombreEnvase2 As String
    Public NombreEnvase3 As String
    Public NEnvase As Integer
    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer

    ''' <summary>
    ''' When greater than zero, Load preselects this value in the container combo after binding it.
    ''' </summary>
    Public ValidacionNEnvase As Integer
    Public EnvasadoManual As Boolean
    Public Creacion As Boolean
    Public Finalizacion As Boolean
    ''' <summary>
    ''' True switches to the office layout, with smaller fonts, directly editable quantity columns
    ''' and the article panel; false uses the on-screen keypad opened from CellClick.
    ''' </summary>
    Public ValidacionOficina As Boolean
    ''' <summary>
    ''' Set True in Aceptar only in state-change mode, once the destination totals have passed their
    ''' checks.
    ''' </summary>
    Public CambioEstado As Boolean
    Public OcultarNivelesSaldo As Boolean
    ''' <summary>
    ''' True only on the full success path of Aceptar; Cancelar sets it False.
    ''' </summary>
    Public ok As Boolean
    ''' <summary>
    ''' Assigned only in Aceptar from the grid's bound table; the same-named locals in Load shadow
    ''' these fields, so Load leaves them untouched.
    ''' </summary>
    Public dtUnidadesOrigen As DataTable
    Public dtUnidadesDestino As DataTable

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub
    Private Sub Aceptar()
        ' Commits any value still being typed in a cell, so the loops below read it instead of the
        ' previous value.
        dgUnidadesOrigen.EndEdit()

        Dim Fila As DataGridViewRow
        Dim NNivel As Object
        Dim FilaOrigen As Boolean
        Dim FilaDestino As Boolean
        Dim CantidadDestino As Integer
        Dim CantidadOrigen As Integer

        'Comprobamos que se haya introducido alguna cantidad origen
        For Each Fila In dgUnidadesOrigen.Rows
            ' A row counts as entered when its extracted quantity text is non-empty; the entered
            ' quantities are summed for the comparison with the destination.
            If ModuloComun.ExtraeCampo(Fila.Cells(cCantidadOrigen.Name).Value, "", "dd/MM/yy") <> "" Then
                FilaOrigen = True
                CantidadOrigen += ModuloComun.TextoNumerico(Fila.Cells(cCantidadOrigen.Name).Value)
            End If
        Next
        If FilaOrigen = False Then
            MsgBox("Atención: Debe especificar las unidades origen a cambiar de estado", MsgBoxStyle.Information)
            Exit Sub
        End If

        'Si es opcion de validar
        If rbCambioEstado.Checked Then
            'Comprobamos que se haya introducido alguna cantidad destino
            For Each Fila In dgUnidadesDestino.Rows
                If ModuloComun.ExtraeCampo(Fila.Cells(cCantidadDestino.Name).Value, "", "dd/MM/yy") <> "" Then
                    FilaDestino = True
                    CantidadDestino += ModuloComun.TextoNumerico(Fila.Cells(cCantidadDestino.Name).Value)
                End If
            Next
            If FilaDestino = False Then
                MsgBox("Atención: Debe especificar el destino de las unidades a cambiar", MsgBoxStyle.Information)
                Exit Sub
            ElseIf CantidadDestino > CantidadOrigen Then
                MsgBox("Atención: No se pueden asignar mas unidades como destino que las especificadas en origen", MsgBoxStyle.Information)
                Exit Sub
            ElseIf CantidadDestino < CantidadOrigen Then
                If MsgBox("Atención: Se han asignado menos unidades destino que las especificadas en el origen, las " & (CantidadOrigen - CantidadDestino) & " restantes se eliminarán. ¿Está seguro que desea continuar?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            ' Set before the per-level checks below, so it is already True if one of those later
            ' checks exits.
            CambioEstado = True
        End If

        'Se comprueba que no se puede desvalidar mas de lo que se ha validado o se ha originado
        For Each Fila In dgUnidadesOrigen.Rows
            If ModuloComun.ExtraeCampo(Fila.Cells(cCantidadOrigen.Name).Value, "", "dd/MM/yy") <> "" Then
                'SI ES UN ENVASE SALDO
                NNivel = Fila.Cells(cNNivelOrigen.Name).Value
                ' Level -1 is the saldo row, whose limit depends on the packaging type and the
                ' selected container; level 0 and the other levels pass their level number with
                ' zero container arguments. Example: 5 units typed against a limit of 3 stops the
                ' whole accept.
                If NNivel = -1 Then
                    If Fila.Cells(cCantidadOrigen.Name).Value > clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, False, -1, TipoEnvasado, cbEnvaseOrigen.SelectedValue) Then
                        MsgBox("Atención: No puede cambiar esta cantidad de unidades del nivel " & Fila.Cells(cNivelOrigen.Name).Value, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    'SI ES NIVEL 0 
                ElseIf NNivel = 0 Then
                    If Fila.Cells(cCantidadOrigen.Name).Value > clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, True, 0, 0, 0) Then
                        MsgBox("Atención: No puede cambiar esta cantidad de unidades del nivel " & Fila.Cells(cNivelOrigen.Name).Value, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    'SI ES RESTO DE NIVELES
                Else
                    If Fila.Cells(cCantidadOrigen.Name).Value > clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, True, Fila.Cells(cNNivelOrigen.Name).Value, 0, 0) Then
                        MsgBox("Atención: No puede cambiar esta cantidad de unidades del nivel " & Fila.Cells(cNivelOrigen.Name).Value, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
        Next

        ' Both grids are bound to DataTables in Load, so the typed quantities are already in these
        ' tables.
        dtUnidadesOrigen = CType(dgUnidadesOrigen.DataSource, DataTable)
        dtUnidadesDestino = CType(dgUnidadesDestino.DataSource, DataTable)
        ok = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closing with ok False tells the caller to discard the grids.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' With no packaging type, all three container arguments are 0; otherwise only the argument
    ''' matching TipoEnvasado carries the selected container, e.g. type 2 gives (0, value, 0). IIf
    ''' evaluates every branch, so TextoNumerico runs three times.
    ''' </summary>
    Private Function CargarUnidadesPendientes() As Integer
        If TipoEnvasado = 0 Then
            Return clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, False, -1, 0, 0, 0, Nothing, Nothing)
        Else
            Return clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, False, -1, IIf(TipoEnvasado = 1, ModuloComun.TextoNumerico(cbEnvaseOrigen.SelectedValue), 0), IIf(TipoEnvasado = 2, ModuloComun.TextoNumerico(cbEnvaseOrigen.SelectedValue), 0), IIf(TipoEnvasado = 3, ModuloComun.TextoNumerico(cbEnvaseOrigen.SelectedValue), 0), Nothing, Nothing)
        End If
    End Function
    ''' <summary>
    ''' Returns Nothing when no process has this code, because the function result is never assigned
    ''' in that case.
    ''' </summary>
    Private Function ObtenerNombreProceso(ByVal NProceso As Integer) As String
        Dim dt As New DataTable
        ModuloComun.ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Codigo='" & NProceso & "'", dt)
        If dt.Rows.Count > 0 Then
            ObtenerNombreProceso = ModuloComun.ExtraeCampo(dt.Rows(0).Item("Nombre"))
        End If
    End Function
    ''' <summary>
    ''' The order object is only used to read the article data in office mode.
    ''' </summary>
    Private Sub dlgCambioEstadoUnidades_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim m_OrdenProduccion As New clsOrdenProduccion(NOrden)
        Dim dtUnidadesOrigen As New DataTable
        Dim dtUnidadesDestino As New DataTable

        If ValidacionOficina Then
            Me.Font = New Font("Verdana", 8)
            dgUnidadesOrigen.Font = New Font("Verdana", 8)
            dgUnidadesOrigen.RowTemplate.DefaultCellStyle.Font = New Font("Verdana", 8)
            dgUnidadesOrigen.RowTemplate.Height = 30
            cbEnvaseOrigen.Font = New Font("Verdana", 8)
            cCantidadOrigen.ReadOnly = False
            dgUnidadesDestino.Font = New Font("Verdana", 8)
            dgUnidadesDestino.RowTemplate.DefaultCellStyle.Font = New Font("Verdana", 8)
            dgUnidadesDestino.RowTemplate.Height = 30
            cCantidadDestino.ReadOnly = False

            Me.BackColor = SystemColors.Control
            gbDatosArticulo.Visible = True
            ' Reads only the first row of the article data for the line.
            Dim dt As DataTable = m_OrdenProduccion.ObtenerDatosLineaArticulo(IDLinea)
            lbReferencia.Text = dt.Rows(0).Item("Referencia")
            lbArticulo.Text = dt.Rows(0).Item("Articulo")
            lbTalla.Text = dt.Rows(0).Item("Talla")
            lbColor.Text = dt.Rows(0).Item("Color")
            lbProceso.Text = ObtenerNombreProceso(NProceso)
        End If

        ' Chooses between a reduced level list and every level, including the saldo levels of the
        ' line; the destination grid below uses the same choice.
        If OcultarNivelesSaldo Then
            dgUnidadesOrigen.DataSource = clsOrdenProduccion.ObtenerNivelOKDesechar(True)
        Else
            dgUnidadesOrigen.DataSource = clsOrdenProduccion.ObtenerTodosNivelesSaldoLineaArticulo(NOrden, IDLinea, True)
        End If
        ' Rows 0 and 1 are colored individually and every later row orange, so the bound list must
        ' have at least two rows.
        dgUnidadesOrigen.Item(cNivelOrigen.Name, 0).Style.BackColor = Color.LightGreen
        dgUnidadesOrigen.Item(cNivelOrigen.Name, 1).Style.BackColor = Color.Salmon
        dgUnidadesOrigen.Item(cCantidadValidadaOrigen.Name, 0).Style.BackColor = Color.LightGreen
        dgUnidadesOrigen.Item(cCantidadValidadaOrigen.Name, 1).Style.BackColor = Color.Salmon
        For i As Integer = 2 To dgUnidadesOrigen.Rows.Count - 1
            dgUnidadesOrigen.Item(cNivelOrigen.Name, i).Style.BackColor = Color.Orange
            dgUnidadesOrigen.Item(cCantidadValidadaOrigen.Name, i).Style.BackColor = Color.Orange
        Next

        Dim Fila As DataGridViewRow
        Dim NNivel As Object
        ' Fills the validated column with the same ComprobarEliminacionUnidades limit that Aceptar
        ' checks. The container combo is not bound yet at this point, so the saldo row is
        ' recomputed by cbEnvaseOrigen_SelectedIndexChanged when the combo gets its data and
        ' selection.
        For Each Fila In dgUnidadesOrigen.Rows
            NNivel = Fila.Cells(cNNivelOrigen.Name).Value
            If NNivel = -1 Then
                Fila.Cells(cCantidadValidadaOrigen.Name).Value = clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, False, -1, TipoEnvasado, cbEnvaseOrigen.SelectedValue)
            ElseIf NNivel = 0 Then
                Fila.Cells(cCantidadValidadaOrigen.Name).Value = clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, True, 0, 0, 0)
            Else
                Fila.Cells(cCantidadValidadaOrigen.Name).Value = clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, True, Fila.Cells(cNNivelOrigen.Name).Value, 0, 0)
            End If
        Next

        ' Only the level column is colored here, since the destination grid has no
        ' validated-quantity column handled in this code.
        If OcultarNivelesSaldo Then
            dgUnidadesDestino.DataSource = clsOrdenProduccion.ObtenerNivelOKDesechar(True)
        Else
            dgUnidadesDestino.DataSource = clsOrdenProduccion.ObtenerTodosNivelesSaldoLineaArticulo(NOrden, IDLinea, True)
        End If
        dgUnidadesDestino.Item(cNivelDestino.Name, 0).Style.BackColor = Color.LightGreen
        dgUnidadesDestino.Item(cNivelDestino.Name, 1).Style.BackColor = Color.Salmon
        For i As Integer = 2 To dgUnidadesDestino.Rows.Count - 1
            dgUnidadesDestino.Item(cNivelDestino.Name, i).Style.BackColor = Color.Orange
        Next

        'Cargamos la info de los envases
        If TipoEnvasado = 1 Then
            lbEnvase.Text = NombreEnvase1 & ":"
            cbEnvaseOrigen.DisplayMember = "Envase1"
            cbEnvaseOrigen.ValueMember = "Envase1"
            cbEnvaseOrigen.DataSource = clsOrdenProduccion.ObtenerListadoEnvasesPtesValidar(NOrden, IDLinea, NProceso, 1)
        ElseIf TipoEnvasado = 2 Then
            lbEnvase.Text = NombreEnvase2 & ":"
            cbEnvaseOrigen.DisplayMember = "Envase2"
            cbEnvaseOrigen.ValueMember = "Envase2"
            cbEnvaseOrigen.DataSource = clsOrdenProduccion.ObtenerListadoEnvasesPtesValidar(NOrden, IDLinea, NProceso, 2)
        ElseIf TipoEnvasado = 3 Then
            lbEnvase.Text = NombreEnvase3 & ":"
            cbEnvaseOrigen.DisplayMember = "Envase3"
            cbEnvaseOrigen.ValueMember = "Envase3"
            cbEnvaseOrigen.DataSource = clsOrdenProduccion.ObtenerListadoEnvasesPtesValidar(NOrden, IDLinea, NProceso, 3)
        End If

        'Si nos hemos enviado desde la otra pantalla, cargamos el envase en el que estamos
        If ValidacionNEnvase > 0 Then cbEnvaseOrigen.SelectedValue = ValidacionNEnvase

        ' Clearing the selection leaves no cell preselected, so the keypad opens only after a
        ' deliberate click.
        dgUnidadesOrigen.ClearSelection()
        dgUnidadesDestino.ClearSelection()
    End Sub


    ''' <summary>
    ''' ByRef lets a caller passing Nothing receive the new table, created with untyped columns on
    ''' the first call; each call appends exactly one row.
    ''' </summary>
    Private Sub AsociarDataset(ByRef dt As DataTable, ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal Cantidad As Integer, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, ByVal CantidadBase As Integer)
        If IsNothing(dt) Then
            dt = New DataTable
            dt.Columns.Add("NArticulo")
            dt.Columns.Add("Talla")
            dt.Columns.Add("Color")
            dt.Columns.Add("Cantidad")
            dt.Columns.Add("NAlmacen")
            dt.Columns.Add("NPasillo")
            dt.Columns.Add("Hilera")
            dt.Columns.Add("Altura")
            dt.Columns.Add("CantidadBase")
        End If

        Dim RowBase As DataRow = dt.NewRow
        RowBase("NArticulo") = NArticulo
        RowBase("Talla") = Talla
        RowBase("Color") = Color
        RowBase("Cantidad") = Cantidad
        RowBase("NAlmacen") = NAlmacen
        RowBase("NPasillo") = NPasillo
        RowBase("Hilera") = Hilera
        RowBase("Altura") = Altura
        RowBase("CantidadBase") = CantidadBase
        dt.Rows.Add(RowBase)
    End Sub

    ''' <summary>
    ''' Header clicks give RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub dgUnidadesOrigen_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidadesOrigen.CellClick
        'Este control lo activamos cuando ha hecho click en la celda si es la celda 2,0 (se utiliza el CellClick porque con el GotFocus no funciona las camaras
        If e.RowIndex < 0 Then Exit Sub
        ' In touch mode, a click on the quantity cell opens a numeric keypad without a decimal
        ' point; an empty result keeps the cell's current value.
        If dgUnidadesOrigen.Columns(e.ColumnIndex).Name = cCantidadOrigen.Name And ValidacionOficina = False Then
            Using dlgTeclado As New dlgTeclado
                dlgTeclado.Owner = Me
                dlgTeclado.numerico = True
                dlgTeclado.btnPunto.Visible = False
                dlgTeclado.ShowDialog()
                'Antes de nada, debemos formatear la columna
                If dlgTeclado.Texto.Text <> "" Then
                    dgUnidadesOrigen.Item(e.ColumnIndex, e.RowIndex).Value = dlgTeclado.Texto.Text
                End If
            End Using
        End If
    End Sub

 
    ''' <summary>
    ''' Sums the quantity of every origin row except row 0. Example: rows holding 4, 2 and 3 give 5.
    ''' </summary>
    Private Function ObtenerCantidadSaldo() As Integer
        Dim Fila As DataGridViewRow
        For Each Fila In dgUnidadesOrigen.Rows
            If Fila.Index > 0 Then
                ObtenerCantidadSaldo += CInt(ModuloComun.TextoNumerico(Fila.Cells(cCantidadOrigen.Name).Value))
            End If
        Next
    End Function
    ''' <summary>
    ''' Sums every origin quantity except the row at FilaExcepcion. Passing -1 includes all rows,
    ''' e.g. 4, 2 and 3 give 9.
    ''' </summary>
    Private Function ObtenerCantidadTotal(ByVal FilaExcepcion As Integer) As Integer
        Dim Fila As DataGridViewRow
        For Each Fila In dgUnidadesOrigen.Rows
            If Fila.Index <> FilaExcepcion Then
                ObtenerCantidadTotal += CInt(ModuloComun.TextoNumerico(Fila.Cells(cCantidadOrigen.Name).Value))
            End If
        Next
    End Function
    ''' <summary>
    ''' Same action as the main accept button; without a Handles clause it runs only if attached
    ''' with AddHandler.
    ''' </summary>
    Private Sub btnAceptarEnvase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Aceptar()
    End Sub
    ''' <summary>
    ''' The first selected cell decides the column. For the quantity column, the grid's textbox
    ''' editor is stored in texto, autocomplete is turned off and the numeric formatter is attached.
    ''' </summary>
    Private Sub dgUnidadesOrigen_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUnidadesOrigen.EditingControlShowing

        If dgUnidadesOrigen.SelectedCells.Count > 0 Then
            Dim ColName As String = dgUnidadesOrigen.Columns(dgUnidadesOrigen.SelectedCells(0).ColumnIndex).Name
            If ColName = cCantidadOrigen.Name Then
                texto = CType(e.Control, DataGridViewTextBoxEditingControl)
                texto.AutoCompleteMode = AutoCompleteMode.None
                AddHandler texto.TextChanged, AddressOf Me.editingControlNum_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared by both grids' editors; it reformats the text on every change through FormatoTextBox
    ''' with mode 1.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' The grid reuses one editing control across cells, so the handler is detached here. Otherwise
    ''' it would keep formatting other columns, and a second AddHandler on the next edit would run
    ''' it twice.
    ''' </summary>
    Private Sub dgUnidadesOrigen_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidadesOrigen.CellEndEdit
        If Not texto Is Nothing Then
            RemoveHandler texto.TextChanged, AddressOf Me.editingControlNum_TextChanged
        End If
    End Sub
    ''' <summary>
    ''' Same keypad flow as the origin grid, for destination quantities.
    ''' </summary>
    Private Sub dgUnidadesDestino_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidadesDestino.CellClick
        'Este control lo activamos cuando ha hecho click en la celda si es la celda 2,0 (se utiliza el CellClick porque con el GotFocus no funciona las camaras
        If e.RowIndex < 0 Then Exit Sub
        If dgUnidadesDestino.Columns(e.ColumnIndex).Name = cCantidadDestino.Name And ValidacionOficina = False Then
            Using dlgTeclado As New dlgTeclado
                dlgTeclado.Owner = Me
                dlgTeclado.numerico = True
                dlgTeclado.btnPunto.Visible = False
                dlgTeclado.ShowDialog()
                'Antes de nada, debemos formatear la columna
                If dlgTeclado.Texto.Text <> "" Then
                    dgUnidadesDestino.Item(e.ColumnIndex, e.RowIndex).Value = dlgTeclado.Texto.Text
                End If
            End Using
        End If
    End Sub
    Private Sub dgUnidadesDestino_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidadesDestino.CellContentClick

    End Sub

    ''' <summary>
    ''' Detaches the formatter attached in dgUnidadesDestino_EditingControlShowing, for the same
    ''' reuse reason as the origin grid.
    ''' </summary>
    Private Sub dgUnidadesDestino_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidadesDestino.CellEndEdit
        If Not texto Is Nothing Then
            RemoveHandler texto.TextChanged, AddressOf Me.editingControlNum_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' Stores the destination editor in the same texto field the origin grid uses, so only the most
    ''' recent editor is tracked.
    ''' </summary>
    Private Sub dgUnidadesDestino_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUnidadesDestino.EditingControlShowing
        If dgUnidadesDestino.SelectedCells.Count > 0 Then
            Dim ColName As String = dgUnidadesDestino.Columns(dgUnidadesDestino.SelectedCells(0).ColumnIndex).Name
            If ColName = cCantidadDestino.Name Then
                texto = CType(e.Control, DataGridViewTextBoxEditingControl)
                texto.AutoCompleteMode = AutoCompleteMode.None
                AddHandler texto.TextChanged, AddressOf Me.editingControlNum_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both radio buttons route to CambioOpcion, so the destination grid's visibility follows
    ''' whichever option ends up checked.
    ''' </summary>
    Private Sub rbCambioEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCambioEstado.CheckedChanged
        CambioOpcion()
    End Sub
    Private Sub rbEliminarValidacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEliminarValidacion.CheckedChanged
        CambioOpcion()
    End Sub
    ''' <summary>
    ''' The destination grid is shown only in state-change mode; in delete mode, Aceptar skips the
    ''' destination checks and leaves CambioEstado unchanged.
    ''' </summary>
    Private Sub CambioOpcion()
        If rbCambioEstado.Checked Then
            dgUnidadesDestino.Visible = True
        Else
            dgUnidadesDestino.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Only saldo rows (level -1) depend on the container, so only their limit is recalculated when
    ''' the selection changes, including when the combo is first bound in Load.
    ''' </summary>
    Private Sub cbEnvaseOrigen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEnvaseOrigen.SelectedIndexChanged
        For Each FilaSaldo As DataGridViewRow In dgUnidadesOrigen.Rows
            If FilaSaldo.Cells(cNNivelOrigen.Name).Value = -1 Then
                FilaSaldo.Cells(cCantidadValidadaOrigen.Name).Value = clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, False, -1, TipoEnvasado, cbEnvaseOrigen.SelectedValue)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Holds the last quantity editor from either grid, so the CellEndEdit handlers can detach the
    ''' formatter from it.
    ''' </summary>
    Dim texto As DataGridViewTextBoxEditingControl
End Class
