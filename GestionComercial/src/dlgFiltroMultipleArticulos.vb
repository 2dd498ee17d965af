''' <summary>
''' The article version of dlgFiltroMultiple: elements are added from the article search.
''' </summary>
Public Class dlgFiltroMultipleArticulos
    Inherits dlgFiltroMultiple

    Protected Overrides Function Buscar() As dsAplicacion.ElementosDataTable
        Dim Buscador As New dlgBuscadorArticulos
        Buscador.Owner = Me
        Buscador.SeleccionMultiple = True
        Buscador.ShowDialog()
        If Buscador.OK Then Return Buscador.dtSeleccion
        Return Nothing
    End Function
End Class
