''' <summary>
''' Shows the delivery and receipt notes for one raw material and color of an external process on a
''' production order line. Callers must set the public fields before showing the dialog, because
''' Load reads them once for the labels and both queries.
''' </summary>
Public Class dlgDetalleProcesoExternoMateriaPrima

    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer

    Public MateriaPrima As String
    Public NMateriaPrima As Integer
    Public Color As String


    Private Sub dlgDetalleProcesoExternoMateriaPrima_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        lbMateriaPrima.Text = MateriaPrima
        lbColor.Text = Color

        ' Turning off column generation keeps each grid to its designer-defined columns when the
        ' lists are bound.
        dgEntrega.AutoGenerateColumns = False
        dgRecepcion.AutoGenerateColumns = False

        dgEntrega.DataSource = clsOrdenProduccion.ObtenerListadoAlbaranesEntregaMP(NOrden, IDLinea, NProceso, NMateriaPrima, Color)

        dgRecepcion.DataSource = clsOrdenProduccion.ObtenerListadoAlbaranesRecepcionMP(NOrden, IDLinea, NProceso, NMateriaPrima, Color)

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

End Class
