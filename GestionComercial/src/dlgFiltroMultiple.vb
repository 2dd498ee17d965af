''' <summary>
''' Edits the list of elements (families, brands, warehouses...) a listing is filtered by. The
''' caller passes its table in dtElementos, which is edited in place, and the search to pick from in
''' TipoBuscador; OK keeps the changes, Cancel leaves them for the caller to reject.
''' </summary>
Public Class dlgFiltroMultiple
    Public dtElementos As dsAplicacion.ElementosDataTable
    Public TipoBuscador As dlgBuscador.Buscadores

    Private Sub dlgFiltroMultiple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgElementos.AutoGenerateColumns = False
        dgElementos.DataSource = dtElementos
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        AñadirElementos(Buscar())
    End Sub

    ''' <summary>
    ''' Opens the search of TipoBuscador with multiple selection and returns the rows chosen
    ''' (Nothing when cancelled).
    ''' </summary>
    Protected Overridable Function Buscar() As dsAplicacion.ElementosDataTable
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = TipoBuscador
        Buscador.SeleccionMultiple = True
        If Buscador.ShowDialog() = Windows.Forms.DialogResult.OK Then Return Buscador.dtSeleccion
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the rows chosen; an element already in the list is not added twice.
    ''' </summary>
    Private Sub AñadirElementos(ByVal Seleccion As dsAplicacion.ElementosDataTable)
        If Seleccion Is Nothing Then Exit Sub
        For Each Elemento As dsAplicacion.ElementosRow In Seleccion
            If dtElementos.Select("Codigo='" & Replace(Elemento.Codigo, "'", "''") & "'").Length = 0 Then
                dtElementos.AddElementosRow(Elemento.Codigo, Elemento.Referencia, Elemento.Nombre)
            End If
        Next
    End Sub

    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        For Each Fila As DataGridViewRow In dgElementos.SelectedRows
            CType(Fila.DataBoundItem, DataRowView).Row.Delete()
        Next
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
