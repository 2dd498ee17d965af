''' <summary>
''' Dialog listing one operator's entry and exit records for a process on a production order line;
''' callers must set the four public fields before showing it, because Load reads them for the
''' query.
''' </summary>
Public Class dlgDetalleEstadisticasOperario

    Public NOrden As String
    Public IDLineaArticulo As Integer
    Public NProceso As Integer
    Public NOperario As Integer

    Private dtEntSal As DataTable

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgDetalleEstadisticasOperario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the grid's predefined columns are displayed.
        dgEntradasSalidasOperario.AutoGenerateColumns = False

        dtEntSal = clsOrdenProduccion.ObtenerListadoEntradasSalidasOperarioProceso(NOrden, IDLineaArticulo, NOperario, NProceso)
        dgEntradasSalidasOperario.DataSource = dtEntSal
    End Sub

End Class
