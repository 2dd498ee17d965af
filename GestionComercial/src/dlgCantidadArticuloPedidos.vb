' Shows, for one article and one size and colour, the sales orders that still have quantities to
' serve, with current and potential stock. The caller sets the three public fields before the form
' loads. The Load handler then reads article data, the pending-quantity table and the stock detail
' for that combination and fills the labels and the grid. A double-click on a row opens that
' order's detail form.
#Region "Imports"

Imports GestionComercial.clsDatosArticulo.strDetalleStockCombinacionArticulo
Imports TextBoxConFormatoVB
Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Object
Imports GestionComercial.mdlConstantesGlobales
Imports GestionComercial.ModuloComun
Imports GestionComercial.clsDatosArticulo
Imports GestionComercial.clsDatosArticulo.strDatosArticulo.strDatosTarifa
Imports GestionComercial.clsDatosArticulo.strDatosArticulo.strDatosTarifas
Imports GestionComercial.clsDatosArticulo.strDatosArticulo.strPrecioArticuloProveedor
Imports GestionComercial.clsPedidoSalida
Imports GestionComercial.clsAlbaranSalida

#End Region

Public Class dlgCantidadArticuloPedidos

#Region "Variables públicas"

    ''' <summary>
    ''' The Load handler reads NArticulo, Talla and Color, so the caller must set them before the
    ''' form is shown; they choose the article, the pending quantities and the stock figures.
    ''' </summary>
    Public NArticulo As String ' Contiene el codigo del articulo
    Public Talla As String
    Public Color As String

#End Region

#Region "Eventos de formulario"

    ''' <summary>
    ''' Accept only closes the dialog; nothing shown here is saved by this handler.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub

    Private Sub dlgCantidadArticuloPedidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objArticulo As New clsDatosArticulo

        ' Looks the article up by an exact match on the article-number column, with size and
        ' colour passed along; only Referencia and Nombre are used afterwards.
        objArticulo.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, "", "", "", "", "", False, "", "")
        lbArticulo.Text = objArticulo.Referencia & " - " & objArticulo.Nombre
        lbTalla.Text = Talla
        lbColor.Text = Color

        ' Only the size/colour panel is hidden; Talla and Color are still passed to the queries
        ' below.
        If moduloSinTallaColor = True Then
            PanelTallaColor.Visible = False
        End If

        Dim dtb As DataTable

        dtb = clsPedidoSalida.CargarTablaCantidadesPendientesArticulo(NArticulo, Talla, Color)

        '-------------------Datos Tabla-----------
        dgConceptos.Columns(cNPedido.Name).DataPropertyName = "NPedido"
        dgConceptos.Columns(cNomCliente.Name).DataPropertyName = "Cliente"
        dgConceptos.Columns(cFechaPedido.Name).DataPropertyName = "FechaPedido"
        dgConceptos.Columns(cFechaEntrega.Name).DataPropertyName = "FechaEntrega"
        dgConceptos.Columns(cCantidad.Name).DataPropertyName = "Cantidad"
        dgConceptos.Columns(cCantidadReservada.Name).DataPropertyName = "CantidadReservada"
        dgConceptos.Columns(cCantidadPreparar.Name).DataPropertyName = "CantidadPreparar"
        dgConceptos.Columns(cCantidadServida.Name).DataPropertyName = "CantidadServida"
        dgConceptos.Columns(cCantidadPendienteServir.Name).DataPropertyName = "CantidadPendienteServir"

        ' Column generation is turned off so the grid shows only the designer columns mapped by
        ' DataPropertyName above, not every column of the table.
        dgConceptos.AutoGenerateColumns = False
        dgConceptos.DataSource = dtb

        ' Cargar las labels totales
        lbCantidadPendienteServir.Text = ModuloComun.ExtraeCampo(dtb.Compute("SUM(CantidadPendienteServir)", ""), 0, "dd/MM/yy")

        'Cargar el stock actual y potencial
        Dim ObjstrDatos As strDetalleStockCombinacionArticulo = clsDatosArticulo.StockDetalladoCombinacionArticulo(NArticulo, Talla, Color)
        lbStockActual.Text = ObjstrDatos.StockActual
        ' Potential stock is current stock plus the quantity still to be received, e.g. 10 on hand
        ' and 5 pending gives 15.
        lbStockPotencial.Text = ObjstrDatos.StockActual + ObjstrDatos.CantidadPendienteRecibir

    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit

    End Sub
    Private Sub dgConceptos_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConceptos.EditingControlShowing

    End Sub

    Private EditingControlNum As DataGridViewTextBoxEditingControl

    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 6)
    End Sub

#End Region

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    Private Sub dgConceptos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgConceptos.DoubleClick

        ' The guard skips the call when no cell is selected. Otherwise it takes the first selected
        ' cell's row, reads NPedido from its bound DataRowView (default empty string) and opens
        ' that order's detail.
        If dgConceptos.SelectedCells.Count > 0 Then
            Dim camposDatarow As DataRowView = dgConceptos.Rows(dgConceptos.SelectedCells(0).RowIndex).DataBoundItem
            clsPedidoSalida.AbrirFormDetallePedido(ModuloComun.ExtraeCampo(camposDatarow("NPedido"), "", "dd/MM/yy"), True)
        End If

    End Sub
End Class
