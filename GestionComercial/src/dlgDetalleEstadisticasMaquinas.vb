Public Class dlgDetalleEstadisticasMaquinas

    ''' <summary>
    ''' Set before showing; Load reads these once.
    ''' </summary>
    Public NOrden As String
    Public IDLineaArticulo As Integer
    Public NProceso As Integer
    Public NMaquina As Integer

    Dim dtMarchasParos As DataTable
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgDetalleEstadisticasMaquinas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Must precede DataSource, or a column is added for every table field besides the designer
        ' ones.
        dgEntradasSalidasOperario.AutoGenerateColumns = False

        dtMarchasParos = clsOrdenProduccion.ObtenerListadoMarchasParosMaquinaProceso(NOrden, IDLineaArticulo, NMaquina, NProceso)
        dgEntradasSalidasOperario.DataSource = dtMarchasParos
    End Sub


End Class
