''' <summary>
''' Dialog that lists the label-printing states of the units of one production order, line and
''' process, and lets the user enter how many units to print per row. Before showing it, the caller
''' sets NOrden, IDLinea, NProceso and ValidacionOficina. After it closes, the caller reads ok and
''' dtUnidades. In office mode the quantity is typed into the grid directly. Otherwise clicking the
''' quantity cell opens the on-screen numeric keypad.
''' </summary>
Public Class dlgImpresionUnidades
    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer

    Public ValidacionOficina As Boolean

    Public dtUnidades As DataTable

    Public ok As Boolean
    Dim texto As DataGridViewTextBoxEditingControl

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim validado As Boolean
        ' Acceptance needs at least one row with a non-empty quantity; rows left empty still stay
        ' in the returned table.
        For Each rFila As DataGridViewRow In dgUnidades.Rows
            If CStr(rFila.Cells(cCantidad.Name).Value) <> "" Then validado = True
        Next
        If Not validado Then MsgBox("Atención: Debe especificar las unidades a imprimir", MsgBoxStyle.Information) : Exit Sub
        ' Hands back the bound table, so the quantities entered in the grid reach the caller
        ' through dtUnidades.
        dtUnidades = dgUnidades.DataSource
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgImpresionUnidades_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        dgUnidades.AutoGenerateColumns = False
        ' Office mode gets a smaller font, taller rows and the standard system background.
        If ValidacionOficina Then
            Me.Font = New System.Drawing.Font("Verdana", 8)
            dgUnidades.Font = New System.Drawing.Font("Verdana", 8)
            dgUnidades.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 8)
            dgUnidades.RowTemplate.Height = 30

            Me.BackColor = SystemColors.Control
        End If

        dtUnidades = clsOrdenProduccion.ObtenerEstadosEtiquetadoUnidad(NOrden, IDLinea, NProceso)
        dgUnidades.DataSource = dtUnidades

        ' Colours each level cell by its hidden level value: -1 gives green, 0 gives salmon, and
        ' any other value gives orange.
        For Each rFila As DataGridViewRow In dgUnidades.Rows
            Dim auxNNivel As Object = rFila.Cells(cNNivel.Name).Value
            If auxNNivel = -1 Then
                rFila.Cells(cNivel.Index).Style.BackColor = Color.LightGreen

            ElseIf auxNNivel = 0 Then
                rFila.Cells(cNivel.Index).Style.BackColor = Color.Salmon
            Else
                rFila.Cells(cNivel.Index).Style.BackColor = Color.Orange
            End If
        Next

        ' Leaves no row preselected after binding.
        dgUnidades.ClearSelection()
    End Sub

    Private Sub dgUnidades_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellClick
        If e.RowIndex >= 0 Then
            ' Only outside office mode, the keypad opens without a decimal point, and its text is
            ' written into the clicked cell once it closes.
            If dgUnidades.Columns(e.ColumnIndex).Name = cCantidad.Name And Not ValidacionOficina Then
                Dim dlgNumero As New dlgTeclado
                dlgNumero.Owner = Me
                dlgNumero.numerico = True
                dlgNumero.btnPunto.Visible = False
                dlgNumero.ShowDialog()
                dgUnidades.Item(e.ColumnIndex, e.RowIndex).Value = dlgNumero.Texto.Text
                dlgNumero.Dispose()
            End If
        End If
    End Sub

    Private Sub dgUnidades_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUnidades.EditingControlShowing
        If dgUnidades.SelectedCells.Count > 0 Then
            ' The first selected cell's column decides whether this editor belongs to the quantity
            ' column.
            Dim columnName As String = dgUnidades.Columns(dgUnidades.SelectedCells(0).ColumnIndex).Name
            If columnName = cCantidad.Name Then
                'Referencias a los controles de edición en el grid
                texto = CType(e.Control, DataGridViewTextBoxEditingControl)
                texto.AutoCompleteMode = AutoCompleteMode.None
                ' The handler is added each time an editor is shown, so it must be removed again
                ' in CellEndEdit to keep handlers from piling up on a reused editing control.
                AddHandler texto.TextChanged, AddressOf Me.editingControlNum_TextChanged
            End If
        End If
    End Sub

    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub dgUnidades_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellEndEdit
        ' Detaches the text handler added in EditingControlShowing for this edit.
        If texto IsNot Nothing Then RemoveHandler texto.TextChanged, AddressOf Me.editingControlNum_TextChanged
    End Sub
End Class
