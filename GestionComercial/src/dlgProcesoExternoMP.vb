' Shows the raw materials of one production order line in a grid, lets the user enter a quantity
' for each through an on-screen keypad, and returns the edited table to the caller. The caller
' sets NOrden, IDLinea and Accion before showing the dialog, and Accion picks the window and
' column titles. On accept, at least one row needs a nonzero quantity. The dialog then puts the
' bound table in dtMateriasPrimas and sets Ok, which the caller reads after the dialog closes.
Imports System.Windows.Forms

Public Class dlgProcesoExternoMP

    Public NOrden As String
    Public IDLinea As Integer
    Public Accion As Integer    ' 0=Entrega al Proveedor , 1=Recepcion por Parte de la Empresa
    Public Ok As Boolean
    ''' <summary>
    ''' Filled only when the user accepts, with the same table the grid was bound to, including the
    ''' entered quantities.
    ''' </summary>
    Public dtMateriasPrimas As DataTable

    Private Sub dlgProcesoExternoMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Settear Titulos y Cabeceras
        If Accion = 0 Then
            Me.Text = "Entrega de Materia Prima a Proveedor"
            Me.Label1.Text = "ENTREGA DE MATERIA PRIMA A PROVEEDOR"
            Me.cCantidad.HeaderText = "Cantidad Entregada"
        ElseIf Accion = 1 Then
            Me.Text = "Recepción de Materia Prima a Proveedor"
            Me.Label1.Text = "RECEPCIÓN DE MATERIA PRIMA A PROVEEDOR"
            Me.cCantidad.HeaderText = "Cantidad Recibida"
        End If

        ' Ejecutar la lista
        Dim oHojaR As New clsOrdenProduccion(NOrden)
        Me.dgMateriasPrimas.AutoGenerateColumns = False
        Dim dt As DataTable = New DataTable
        dt = oHojaR.ObtenerMateriasPrimasArticulo(IDLinea)
        ' The added Cant column has no type given, so it holds strings. It gives each returned row
        ' a field for the entered quantity.
        dt.Columns.Add("Cant")
        ' enlazar la lista
        Me.dgMateriasPrimas.DataSource = dt
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim dia As Boolean
        For Each row As DataGridViewRow In dgMateriasPrimas.Rows
            ' A single row whose extracted value is not 0 is enough to allow accepting.
            If ExtraeCampo(row.Cells(cCantidad.Index).Value, 0, "dd/MM/yy") <> 0 Then
                dia = True
            End If
        Next
        If dia = False Then
            MsgBox("Atención: Debe especificar la cantidad de las Materias Primas a entregar al Proveedor", vbInformation)
            Exit Sub
        End If
        Me.dtMateriasPrimas = Me.dgMateriasPrimas.DataSource
        Me.Ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' With Ok false the caller should ignore dtMateriasPrimas.
        Ok = False
        Close()
    End Sub


    Private Sub dgMateriasPrimas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellClick
        ' A RowIndex of -1 is a header click, so it is ignored.
        If e.RowIndex >= 0 Then
            If dgMateriasPrimas.Columns(e.ColumnIndex).Name = cCantidad.Name Then
                Dim f As New dlgTeclado
                f.Owner = Me
                f.numerico = True
                f.btnPunto.Visible = True
                f.ShowDialog()
                ' The keypad's text is copied into the cell after the keypad closes, and the row
                ' turns light green to mark it as edited.
                dgMateriasPrimas(e.ColumnIndex, e.RowIndex).Value = f.Texto.Text
                f.Dispose()
                dgMateriasPrimas.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
            End If
        End If
    End Sub
End Class
