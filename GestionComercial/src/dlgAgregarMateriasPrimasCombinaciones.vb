' Shows a grid of material colours, lets the user type a quantity in each colour cell, and returns
' every non-zero quantity as rows of CombinacionesSeleccionadas. On load, the colours for
' NMateriaPrima become columns, and a single row labelled "SIN TALLAS" is added. Accepting walks
' every non-label cell and records its row label, column header and quantity before closing with
' OK. While a cell is being edited, its text box has a TextChanged handler that runs
' FormatoTextBox. That handler is attached when the editor appears and removed when editing ends.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class dlgAgregarMateriasPrimasCombinaciones


    Private mostrado As Boolean

    ''' <summary>
    ''' Must be assigned before the form loads, because the load handler builds the colour columns
    ''' from it.
    ''' </summary>
    Public NMateriaPrima As String
    Public NAlmacen As String
    Dim EditingControlNum As DataGridViewTextBoxEditingControl
    Dim EditingControlCar As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Output of the dialog, filled only by the accept button; the caller reads it after an OK
    ''' result.
    ''' </summary>
    Public CombinacionesSeleccionadas As New dsAplicacion.CombinacionesArticuloDataTable
    ''' <summary>
    ''' Becomes True at the end of GeneraTablaColores, once the grid columns, row and initial edit
    ''' cell are in place.
    ''' </summary>
    Public TablaCargada As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Not bound with Handles; EditingControlShowing attaches it to the grid's text editor and
    ''' CellEndEdit detaches it.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 6)
    End Sub
    Public Sub editingControlCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
    End Sub
    Private Sub GeneraTablaColores()
        Dim Datos As New DataSet
        Dim tablaDatos As New DataTable
        Dim tablaColores As DataTable


        tablaColores = clsMateriasPrimas.CargarTablaColores(NMateriaPrima)


        dgTallasColores.AllowUserToOrderColumns = False
        dgTallasColores.AllowUserToResizeColumns = False
        dgTallasColores.AllowUserToResizeRows = False

        'AGRUPA Y CREA LA TABLA DE TALLAS-COLORES-ART
        Dim viTemporal As DataRow
        ' Index of the next colour column; it starts at 1 because column 0 holds the frozen,
        ' read-only row label.
        Dim ctColumnas As Integer = 1
        dgTallasColores.Columns.Add("Colores", "")
        dgTallasColores.Columns.Item(0).Frozen = True
        dgTallasColores.Columns.Item(0).ReadOnly = True
        If tablaColores.Rows.Count > 0 Then
            For Each viTemporal In tablaColores.Rows
                ' The extracted colour text serves as both column name and header, and the accept
                ' button later stores the header as the colour.
                dgTallasColores.Columns.Add(ExtraeCampo(viTemporal("Color"), "", "dd/MM/yy"), ExtraeCampo(viTemporal("Color"), "", "dd/MM/yy"))
                dgTallasColores.Columns.Item(ctColumnas).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                dgTallasColores.Columns.Item(ctColumnas).ReadOnly = False
                dgTallasColores.Columns.Item(ctColumnas).SortMode = DataGridViewColumnSortMode.NotSortable
                ctColumnas = ctColumnas + 1
            Next
        Else
            ' With no colours, one blank editable column is still added so the row has a cell to
            ' type into and to start editing.
            dgTallasColores.Columns.Add("", "")
            dgTallasColores.Columns.Item(1).ReadOnly = False
            dgTallasColores.Columns.Item(ctColumnas).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        End If

        ' Reused here as the row position, so the "SIN TALLAS" row is inserted at index 0.
        ctColumnas = 0
        Dim nuevaFila As DataGridViewRow = New DataGridViewRow()
        nuevaFila.CreateCells(dgTallasColores)
        nuevaFila.Cells(0).Value = "SIN TALLAS"

        dgTallasColores.Rows.Insert(ctColumnas, nuevaFila)

        If dgTallasColores.Rows.Count > 0 Then
            ' Guards against a grid with only the label column, where there is no editable cell to
            ' focus.
            If dgTallasColores.Rows.Item(0).Cells.Count > 1 Then
                With dgTallasColores
                    .CurrentCell = (.Rows(0).Cells(1))
                    .BeginEdit(True)
                End With
            End If
        End If
        TablaCargada = True
        dgTallasColores.Focus()
    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim vrFilas As DataGridViewRow
        Dim vrColumnas As DataGridViewColumn

        For Each vrFilas In dgTallasColores.Rows
            For Each vrColumnas In dgTallasColores.Columns
                ' Skips column 0 because it holds the row label, not a quantity.
                If vrColumnas.Index > 0 Then
                    ' TextoNumerico is called with "0" as its default. A blank cell therefore
                    ' yields 0 and is skipped, while a cell holding 12 adds the row label "SIN
                    ' TALLAS", that column's header and 12.
                    If CDec(TextoNumerico(vrFilas.Cells(vrColumnas.Name).Value(), "0", -1, False)) <> 0 Then
                        CombinacionesSeleccionadas.AddCombinacionesArticuloRow(vrFilas.Cells(0).Value, vrColumnas.HeaderText, CDec(TextoNumerico(vrFilas.Cells(vrColumnas.Name).Value(), "0", -1, False)))
                    End If
                End If
            Next
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub dlgAgregarMateriasPrimasCombinaciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GeneraTablaColores()

    End Sub
    Private Sub dlgAgregarMateriasPrimasCombinaciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boTemp As ToolBarButton = Nothing
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 5)
    End Sub
    Private Sub txtCantidadFabricada_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 5)
    End Sub

    Private Sub dgTallasColores_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellClick
        dgTallasColores.BeginEdit(True)
    End Sub
    Private Sub dgTallasColores_CellEndEdit(ByVal sender As System.Object, _
       ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTallasColores.CellEndEdit

        ' Removing the handler after each edit stops a later EditingControlShowing from attaching
        ' it a second time, which would run FormatoTextBox more than once per keystroke.
        If Not EditingControlNum Is Nothing Then RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        If Not EditingControlCar Is Nothing Then RemoveHandler EditingControlCar.TextChanged, AddressOf editingControlCar_TextChanged

    End Sub
    Private Sub dgTallasColores_EditingControlShowing(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTallasColores.EditingControlShowing

        If dgTallasColores.SelectedCells.Count > 0 Then
            If dgTallasColores.SelectedCells.Item(0).ColumnIndex > 0 Then
                ' Columns created by Columns.Add(name, header) are text box columns, so the editor
                ' is a DataGridViewTextBoxEditingControl. Only quantity columns (index above 0)
                ' get the formatting handler.
                EditingControlNum = e.Control
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If

    End Sub
End Class
