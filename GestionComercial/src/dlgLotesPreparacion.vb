''' <summary>
''' A dialog for dividing a prepared quantity among the lots stored at one warehouse location. The
''' caller sets the public fields before showing it. On load, the grid is filled with that
''' location's lots, and any quantities already held in dtLotes are copied into it. On accept, each
''' grid quantity is written back into dtLotes, which is created if absent. The dialog closes with
''' OK only when those quantities add up to CantidadPreparada; cancel closes it with Cancel.
''' </summary>
Public Class dlgLotesPreparacion

    Public CantidadPreparada As Double
    Public Ubicacion As String
    ''' <summary>
    ''' Serves as both input and output: it holds rows keyed by NLote with a CantidadPreparada
    ''' column, read on load and updated on accept.
    ''' </summary>
    Public dtLotes As DataTable
    Public NArticulo As String
    Public Talla As String
    Public Color As String
    Public NMedida As String
    Public NAlmacen As String
    Public Pasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub Cancelar()
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Aceptar()
        If dgLotes.Rows.Count = 0 Then
            MsgBox("Atención, no existe ningún lote en la ubicación seleccionada", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim cantidad As Decimal
        For Each dgLinea As DataGridViewRow In dgLotes.Rows
            ' A quantity above the lot's stock only warns; answering Yes keeps going, and No
            ' leaves the dialog open.
            If CDec(ExtraeCampo(dgLinea.Cells(Me.cCantidad.Name).Value, 0, "dd/MM/yy")) > CDec(dgLinea.Cells(Me.cStock.Name).Value) Then
                If MsgBox("No existe stock suficiente para el lote " & dgLinea.Cells(Me.cNLote.Name).Value & ", desea continuar de todas formas?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            cantidad = cantidad + CDec(ExtraeCampo(dgLinea.Cells(Me.cCantidad.Name).Value, 0, "dd/MM/yy"))
            Dim Encontrado As Boolean = False
            If Not IsNothing(dtLotes) Then
                For Each fila As DataRow In dtLotes.Rows
                    ' Updates every row whose NLote matches, so duplicate lots in dtLotes all get
                    ' the same quantity.
                    If dgLinea.Cells(Me.cNLote.Name).Value = fila("NLote") Then
                        fila("CantidadPreparada") = CDec(ExtraeCampo(dgLinea.Cells(Me.cCantidad.Name).Value, 0, "dd/MM/yy"))
                        Encontrado = True
                    End If
                Next
            Else
                dtLotes = New dsAplicacion.DetallePreparacionLotesUbicacionDataTable
            End If
            ' A grid lot with no row in dtLotes gets a new row, so the table grows to cover every
            ' lot shown.
            If Encontrado = False Then
                dtLotes.Rows.Add()
                dtLotes.Rows(dtLotes.Rows.Count - 1)("NLote") = dgLinea.Cells(Me.cNLote.Name).Value
                dtLotes.Rows(dtLotes.Rows.Count - 1)("CantidadPreparada") = dgLinea.Cells(Me.cCantidad.Name).Value
            End If

        Next
        ' dtLotes has already been changed by the loop, so this mismatch keeps the dialog open but
        ' leaves those changes in the table. For example, 10 prepared against lot quantities of 4
        ' and 5 gives 9, which blocks closing.
        If CantidadPreparada <> cantidad Then
            MsgBox("Atención, no coindice la cantidad preparada con la suma de la cantidad preparada de cada lote", MsgBoxStyle.Information)
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub dlgLotesPreparacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Focus()
        Me.lbUbicacion.Text = Ubicacion
        Me.dgLotes.AutoGenerateColumns = False

        Dim dtLotesArticulo As New DataTable
        ' Pasillo, Hilera and Altura are passed as strings to select the lots at this exact
        ' location.
        dtLotesArticulo = clsDatosArticulo.CargarTablaLotes(NArticulo, Talla, Color, NAlmacen, CStr(Pasillo), CStr(Hilera), CStr(Altura))
        ' Adds the column that the editable quantity cell uses to hold its value.
        dtLotesArticulo.Columns.Add("CantidadPreparada")
        Me.dgLotes.DataSource = dtLotesArticulo
        For Each dgLinea As DataGridViewRow In dgLotes.Rows
            If Not IsNothing(dtLotes) Then
                For Each fila As DataRow In dtLotes.Rows
                    If dgLinea.Cells(Me.cNLote.Name).Value = ExtraeCampo(fila("NLote"), "", "dd/MM/yy") Then
                        dgLinea.Cells(Me.cCantidad.Name).Value = ExtraeCampo(fila("CantidadPreparada"), 0, "dd/MM/yy")
                    End If
                Next
            End If
        Next
    End Sub
End Class
