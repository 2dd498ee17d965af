''' <summary>
''' Form showing the parameters of one article line in one production process; the caller sets the
''' public fields before showing it, and Load fills the header labels and the grid.
''' </summary>
Public Class dlgParametrosArticuloTProd
    Public Orden As New clsOrdenProduccion
    Public NProceso As Integer
    Public IDLineaArtiuculo As Integer
    Public desOrden, numOrden, fechaOrden, Proceso, Articulo, Talla, Color As String

    Private Sub dlgParametrosArticuloTProd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lbOrden.Text = numOrden & " - " & desOrden & " - " & fechaOrden
        lbArticulo.Text = Articulo & " - " & Talla & " - " & Color
        lbProceso.Text = Proceso

        ' Both keys must be set before the form loads; an unset Integer field is passed as zero.
        dgParametros.DataSource = Orden.ObtenerParametrosArticuloProceso(IDLineaArtiuculo, NProceso)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
