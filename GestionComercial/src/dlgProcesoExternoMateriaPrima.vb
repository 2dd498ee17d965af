' Dialog where the user enters quantities of the raw materials of one production order line,
' either handed over to or received from a supplier. The caller sets NOrden, IDLinea and Accion
' before showing it, and afterwards reads Ok and, when Ok is True, dtMateriasPrimas. On load the
' grid is bound to the order line's raw materials plus an extra quantity column. Accept only
' closes when at least one row has a non-zero quantity.
Imports System.Windows.Forms

Public Class dlgProcesoExternoMateriaPrima

    ''' <summary>
    ''' Keeps the quantity cell's editing control so that CellEndEdit can detach the TextChanged
    ''' handler attached in EditingControlShowing.
    ''' </summary>
    Dim texto As DataGridViewTextBoxEditingControl

    Public NOrden As String
    Public IDLinea As Integer

    ''' <summary>
    ''' Only 0 and 1 change the title and column header; any other value keeps the designer texts.
    ''' </summary>
    Public Accion As Integer 'Entrega / Recupera
    Public Ok As Boolean
    Public dtMateriasPrimas As DataTable

    Private Sub dlgProcesoExternoMateriaPrima_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'accion = 0 - envio mat. prima
        'accion = 1 - recepcion mat. prima
        If Accion = 0 Then
            Me.Text = "Entrega de Materia Prima a Proveedor"
            cCantidad.HeaderText = "Cantidad Entregada"
        ElseIf Accion = 1 Then
            Me.Text = "Recepción de Materia Prima a Proveedor"
            cCantidad.HeaderText = "Cantidad Recibida"
        End If

        Dim objOrden As New clsOrdenProduccion(NOrden)
        ' With this off, only the columns defined in the designer are shown, not every column of
        ' the returned table.
        dgMateriasPrimas.AutoGenerateColumns = False
        Dim tabla As New DataTable

        tabla = objOrden.ObtenerMateriasPrimasArticulo(IDLinea)

        ' Column added by name only, so it holds strings; it is returned to the caller inside
        ' dtMateriasPrimas.
        tabla.Columns.Add("Cant")

        Me.dgMateriasPrimas.DataSource = tabla
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        'Comprobamos que existe alguna cantidad entregada-Recibida
        Dim bcorrecto As Boolean
        Dim Fila As DataGridViewRow

        ' Commits any edit still in progress, so a quantity just typed is counted by the check
        ' below.
        dgMateriasPrimas.EndEdit()

        ' One non-zero row is enough to set bcorrecto; rows left empty do not block accepting.
        For Each Fila In dgMateriasPrimas.Rows
            If ExtraeCampo(Fila.Cells(cCantidad.Index).Value, 0, "dd/MM/yy") <> 0 Then
                bcorrecto = True
            End If
        Next

        If bcorrecto = False Then
            MsgBox("Atención: Debe especificar la cantidad de las Materias Primas a entregar al Proveedor", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Hands back the bound table itself, with all its rows and the added column.
        Me.dtMateriasPrimas = Me.dgMateriasPrimas.DataSource

        Ok = True

        Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Close()
    End Sub

    Private Sub dgMateriasPrimas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellEndEdit
        ' The grid reuses its editing control, so without this each new edit would attach another
        ' TextChanged handler to it.
        If Not texto Is Nothing Then
            RemoveHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    Private Sub dgMateriasPrimas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriasPrimas.EditingControlShowing
        ' The edited column is taken from the first selected cell.
        If Me.dgMateriasPrimas.SelectedCells.Count > 0 Then
            Dim columnName As String
            columnName = Me.dgMateriasPrimas.Columns(Me.dgMateriasPrimas.SelectedCells(0).ColumnIndex).Name

            If (columnName = Me.cCantidad.Name) Then
                texto = CType(e.Control, DataGridViewTextBoxEditingControl)
                texto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None

                AddHandler texto.TextChanged, AddressOf Me.editingControlNum_TextChanged

            End If
        End If
    End Sub

    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Se podria haber hecho contando las comas que quedan a la izquierda de la posición actual
        'en vez de sumar cinco, pero asi controlamos tambien que no se pase el numero maximo de dígitos
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub dgMateriasPrimas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellContentClick

    End Sub

End Class
