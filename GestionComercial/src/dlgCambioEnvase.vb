' Moves units of a production order line from one container number to another, for one container
' type. Load binds the grid to the line's per-level balances, then fills both container combos;
' filling the origin combo refreshes each level's available units in the grid. The user enters a
' quantity to move per level, by on-screen keypad or by typing in office mode. On accept, each
' quantity is checked against the origin container's units, and the chosen numbers and the grid's
' table are returned through public fields with ok set to True.
Imports System.Data.SqlClient
Public Class dlgCambioEnvase

    ''' <summary>
    ''' NOrden, IDLinea, TipoEnvase and the display names must be set by the caller before the form
    ''' loads, since Load and every query use them.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    Public TipoEnvase As Integer
    Public NombreEnvase1 As String
    Public NombreEnvase2 As String
    Public NombreEnvase3 As String
    Public ValidacionOficina As Boolean
    ''' <summary>
    ''' True only after a successful accept; cancel or closing otherwise leaves it False.
    ''' </summary>
    Public ok As Boolean
    Public NEnvaseOrigen As Integer
    Public NEnvaseDestino As Integer
    ''' <summary>
    ''' On accept, holds the grid's bound table, including the quantities typed per level.
    ''' </summary>
    Public dtEnvases As DataTable
    ''' <summary>
    ''' Kept so the TextChanged handler added while editing can be removed when the edit ends.
    ''' </summary>
    Dim texto As DataGridViewTextBoxEditingControl

    Private Sub dlgCambioEnvase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Office mode uses smaller fonts and makes the quantity column editable; otherwise
        ' quantities come only from the keypad opened in CellClick.
        If ValidacionOficina Then
            Me.Font = New System.Drawing.Font("Verdana", 8)
            dgDetalleEnvase.Font = New System.Drawing.Font("Verdana", 8)
            dgDetalleEnvase.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 8)
            dgDetalleEnvase.RowTemplate.Height = 30
            Label1.Font = New System.Drawing.Font("Verdana", 8)
            cbEnvaseOrigen.Font = New System.Drawing.Font("Verdana", 8)
            cCantidadMover.ReadOnly = False
            Me.BackColor = System.Drawing.SystemColors.Control
        End If

        dgDetalleEnvase.DataSource = clsOrdenProduccion.ObtenerTodosNivelesSaldoLineaArticulo(NOrden, IDLinea, False)

        ' The first level row is shown green and every later row orange.
        dgDetalleEnvase.Item(cNivel.Name, 0).Style.BackColor = Color.LightGreen
        For i As Integer = 1 To dgDetalleEnvase.Rows.Count - 1
            dgDetalleEnvase.Item(cNivel.Name, i).Style.BackColor = Color.Orange
        Next
        dgDetalleEnvase.ClearSelection()

        ' Only types 1 to 3 set the labels; any other value leaves their designer text.
        Select Case TipoEnvase
            Case 1
                Label1.Text = "Nº " & NombreEnvase1 & ":"
                Label2.Text = "Nº " & NombreEnvase1 & ":"
            Case 2
                Label1.Text = "Nº " & NombreEnvase2 & ":"
                Label2.Text = "Nº " & NombreEnvase2 & ":"
            Case 3
                Label1.Text = "Nº " & NombreEnvase3 & ":"
                Label2.Text = "Nº " & NombreEnvase3 & ":"
        End Select
        ' Must run after the grid is bound: loading the origin combo raises SelectedIndexChanged,
        ' which writes units into the grid rows.
        CargarComboEnvasesOrigen()
        CargarComboEnvasesDestino()
    End Sub
    ''' <summary>
    ''' Both combos list the same container numbers and preselect the line's current container.
    ''' </summary>
    Private Sub CargarComboEnvasesOrigen()
        cbEnvaseOrigen.DisplayMember = "NEnvase"
        cbEnvaseOrigen.ValueMember = "NEnvase"
        cbEnvaseOrigen.DataSource = clsOrdenProduccion.ObtenerListadoEnvases(NOrden, IDLinea, TipoEnvase, False)

        If cbEnvaseOrigen.Items.Count > 0 Then
            cbEnvaseOrigen.SelectedValue = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)
        End If
    End Sub
    Private Sub CargarComboEnvasesDestino()
        cbEnvaseDestino.DisplayMember = "NEnvase"
        cbEnvaseDestino.ValueMember = "NEnvase"
        cbEnvaseDestino.DataSource = clsOrdenProduccion.ObtenerListadoEnvases(NOrden, IDLinea, TipoEnvase, False)

        If cbEnvaseDestino.Items.Count > 0 Then
            cbEnvaseDestino.SelectedValue = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If cbEnvaseOrigen.Text = "" Then
            MsgBox("Atención: Debe elegir un nº de envase origen", MsgBoxStyle.Information)
            cbEnvaseOrigen.Focus()
            Exit Sub
        End If

        If cbEnvaseDestino.Text = "" Then
            MsgBox("Atención: Debe elegir un nº de envase destino", MsgBoxStyle.Information)
            cbEnvaseDestino.Focus()
            Exit Sub
        End If

        NEnvaseOrigen = CInt(cbEnvaseOrigen.SelectedValue)
        NEnvaseDestino = CInt(cbEnvaseDestino.SelectedValue)

        For Each fila As DataGridViewRow In dgDetalleEnvase.Rows
            ' For each level, the typed quantity is compared with the origin container's units at
            ' that level; for example, 5 typed against 3 units aborts the accept, and no fields
            ' are returned.
            If CDbl(TextoNumerico(CStr(ExtraeCampo(fila.Cells(cCantidadMover.Name).Value, "", "dd/MM/yy")), "0", -1, False)) > ObtenerUnidadesEnvaseEstado(CInt(cbEnvaseOrigen.SelectedValue), CInt(fila.Cells(cNNivel.Name).Value)) Then
                MsgBox("Atención: No se pueden mover más unidades de las disponibles en el envase", MsgBoxStyle.Information)
                Exit Sub
            End If
        Next

        dtEnvases = CType(dgDetalleEnvase.DataSource, DataTable)

        ' Answering Yes creates a new container; either answer still completes the accept.
        If MsgBox("¿Desea cerrar el envase actual Nº '" & CStr(clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)) & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            clsOrdenProduccion.CrearNuevoEnvase(NOrden, IDLinea, TipoEnvase, Nothing)
        End If

        ok = True
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()

    End Sub

    Private Sub dgDetalleEnvase_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDetalleEnvase.CellClick
        Dim frm As dlgTeclado
        If e.RowIndex >= 0 Then
            If dgDetalleEnvase.Columns(e.ColumnIndex).Name = cCantidadMover.Name And Not ValidacionOficina Then
                frm = New dlgTeclado
                frm.Owner = Me
                frm.numerico = True
                frm.btnPunto.Visible = False
                frm.ShowDialog()
                ' The keypad's text is written to the cell, even if the keypad was closed without
                ' typing.
                dgDetalleEnvase.Item(e.ColumnIndex, e.RowIndex).Value = frm.Texto.Text
                frm.Dispose()
            End If
        End If
    End Sub

    Private Sub btnCrearEnvase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearEnvase.Click
        If MsgBox("¿Desea crear un nuevo envase?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            clsOrdenProduccion.CrearNuevoEnvase(NOrden, IDLinea, TipoEnvase, Nothing)
            ' Only the destination list is reloaded, so the new container can be chosen as the
            ' destination, while the origin selection stays as it was.
            CargarComboEnvasesDestino()
        End If
    End Sub

    Private Sub dgDetalleEnvase_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgDetalleEnvase.EditingControlShowing
        ' The formatter is attached only while the quantity column is being edited.
        If dgDetalleEnvase.SelectedCells.Count > 0 Then
            Dim NombreColumna As String = dgDetalleEnvase.Columns(dgDetalleEnvase.SelectedCells(0).ColumnIndex).Name
            Select Case NombreColumna
                Case cCantidadMover.Name
                    texto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                    texto.AutoCompleteMode = AutoCompleteMode.None
                    ' The handler is removed in CellEndEdit, so that reused editing controls do
                    ' not collect duplicate handlers.
                    AddHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If
    End Sub

    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reformats the edited text on every change, using format mode 1.
        Call FormatoTextBox(sender, 1)
    End Sub

    Private Sub dgDetalleEnvase_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDetalleEnvase.CellEndEdit
        If texto IsNot Nothing Then
            RemoveHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    Private Sub cbEnvaseOrigen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEnvaseOrigen.SelectedIndexChanged
        CargarTabla()
    End Sub

    ''' <summary>
    ''' Refills the units column for every level from the selected origin container.
    ''' </summary>
    Private Sub CargarTabla()

        For Each fila As DataGridViewRow In dgDetalleEnvase.Rows
            fila.Cells(cCant.Name).Value = ObtenerUnidadesEnvaseEstado(CInt(cbEnvaseOrigen.SelectedValue), CInt(fila.Cells(cNNivel.Name).Value))
        Next

    End Sub
    ''' <summary>
    ''' Units are the number of rows matching the filter; for TipoEnvase 2 and container 7, the
    ''' filter is " AND Envase2='7'".
    ''' </summary>
    Private Function ObtenerUnidadesEnvaseEstado(ByVal NEnvase As Integer, ByVal NNivel As Integer) As Integer
        Dim wFiltro As String
        wFiltro = " AND Envase" & TipoEnvase & "='" & NEnvase & "'"
        Return clsOrdenProduccion.ObtenerUnidadesEnvaseEstado(NOrden, IDLinea, wFiltro, NNivel).Rows.Count
    End Function
End Class
