''' <summary>
''' The fees (Tasas) charged on one line of a document. The caller passes the line's fees in
''' tasas (NTasa, Nombre, Precio), the document type and code, and the article; fees are added from
''' the fee catalogue and priced here. After Aceptar, ok is True and dgConceptos holds the fees:
''' cNombre with the name as value and NTasa in its Tag, cPrecio with the price.
''' </summary>
Public Class dlgTasasFactura
    Public tasas As DataTable
    Public tipoDocumento As Integer
    Public codigo As String
    Public NArticulo As String
    Public Referencia As String
    Public Nombre As String
    Public ok As Boolean

    Private Sub dlgTasasFactura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbArticulo.Text = Referencia & " - " & Nombre
        If tasas IsNot Nothing Then
            For Each Fila As DataRow In tasas.Rows
                If Fila.RowState <> DataRowState.Deleted Then
                    AñadirTasa(Fila("NTasa"), CStr(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy")), ExtraeCampo(Fila("Precio"), "0", "dd/MM/yy"))
                End If
            Next
        End If
    End Sub

    Private Sub AñadirTasa(ByVal NTasa As Object, ByVal NombreTasa As String, ByVal Precio As Object)
        Dim i As Integer = dgConceptos.Rows.Add()
        dgConceptos.Rows(i).Cells(cNombre.Name).Value = NombreTasa
        dgConceptos.Rows(i).Cells(cNombre.Name).Tag = NTasa
        dgConceptos.Rows(i).Cells(cPrecio.Name).Value = CStr(Precio)
    End Sub

    Private Sub btnAñadirAdjunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirAdjunto.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Tasas
        If Buscador.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Buscador.Codigo <> "" Then
            ' A fee already on the line is not added twice.
            For Each Fila As DataGridViewRow In dgConceptos.Rows
                If CStr(Fila.Cells(cNombre.Name).Tag) = Buscador.Codigo Then Exit Sub
            Next
            Dim dtTasas As New DataTable
            ConsultaSQL("SELECT NTasa, Nombre, Precio FROM Tasas ORDER BY NTasa", dtTasas, -1)
            For Each Tasa As DataRow In dtTasas.Rows
                If CStr(Tasa("NTasa")) = Buscador.Codigo Then
                    ' The catalogue price is proposed and may be changed on the line.
                    AñadirTasa(Tasa("NTasa"), CStr(ExtraeCampo(Tasa("Nombre"), "", "dd/MM/yy")), ExtraeCampo(Tasa("Precio"), "0", "dd/MM/yy"))
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If dgConceptos.CurrentRow IsNot Nothing Then dgConceptos.Rows.Remove(dgConceptos.CurrentRow)
    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        If e.ColumnIndex = cPrecio.Index Then
            dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value = CStr(TextoNumerico(CStr(ExtraeCampo(dgConceptos.Rows(e.RowIndex).Cells(cPrecio.Name).Value, "", "dd/MM/yy")), "0"))
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        dgConceptos.EndEdit()
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
End Class
