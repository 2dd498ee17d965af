' Holds the controls of a raw-material editing form and loads one clsMateriasPrimas record into
' them. ActualizarDatosControles reads everything from the MateriaPrima field. It fills text
' boxes, labels and check boxes, and rebuilds the colour and supplier grids row by row from the
' record's tables. The stock and supports grids are bound straight to the record's tables, and
' ActualizarDatosControlesFT is called in between. MateriaPrima must be assigned before that
' routine runs.
Imports GestionComercial.ModuloComun

Partial Public Class frmMateriasPrimas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring the controls WithEvents lets event handlers attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents lbNombre As System.Windows.Forms.Label
    Friend WithEvents lbNMateriaP As System.Windows.Forms.Label
    Friend WithEvents chDescatalogado As System.Windows.Forms.CheckBox
    Friend WithEvents cbMedida As System.Windows.Forms.ComboBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbCodGrupoColores As System.Windows.Forms.Label
    Friend WithEvents lbGrupoColor As System.Windows.Forms.Label
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents btnActualizarPrecioMedio As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents udNFacturasPrecioMedio As System.Windows.Forms.NumericUpDown
    Friend WithEvents cNProveedorDatosProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProveedorDatosProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaDatosProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodigoBarrasDatosProveedores As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionDatosProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorDatosProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioCosteDatosProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioMedioDatosProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtPrecioCoste As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnImprimirEtiq As System.Windows.Forms.ToolStripButton
    Friend WithEvents tpSoportes As System.Windows.Forms.TabPage
    Friend WithEvents gbSoportes As System.Windows.Forms.GroupBox
    Friend WithEvents dgSoportes As System.Windows.Forms.DataGridView
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnAñadirSoporte As System.Windows.Forms.Button
    Friend WithEvents btnEliminarSoporte As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNSoporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreSoporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPesoSoporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockMinimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The two button columns give each row of the stock grid a clickable cell rather than a data
    ''' value.
    ''' </summary>
    Friend WithEvents cDetalleStock As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cImprEtiqueta As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' The record the form displays; every read in ActualizarDatosControles goes through it, so a
    ''' Nothing value makes that routine fail on its first line.
    ''' </summary>
    Private MateriaPrima As clsMateriasPrimas

    ''' <summary>
    ''' One-way copy from the record to the controls; it can be called again after a reload because
    ''' the filled grids are cleared first and the bound grids are simply re-pointed.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        txtCodigo.Text = MateriaPrima.NMateriaPrima
        txtNombre.Text = MateriaPrima.Nombre
        txtReferencia.Text = MateriaPrima.Referencia
        ' The code and name also go into header labels, so they stay visible alongside the
        ' editable text boxes.
        lbNMateriaP.Text = MateriaPrima.NMateriaPrima
        lbNombre.Text = MateriaPrima.Nombre
        chDescatalogado.Checked = MateriaPrima.Descatalogado
        ckControlLotes.Checked = MateriaPrima.ControlLotes
        txtObservaciones.Text = MateriaPrima.Observaciones

        lbGrupoColor.Text = MateriaPrima.NombreGrupoColores
        lbCodGrupoColores.Text = MateriaPrima.NGrupoColores

        cbMedida.Text = MateriaPrima.MedidaCompras
        cbMedidaProduccion.Text = MateriaPrima.MedidaProduccion
        txtCantidadMedidaProduccion.Text = MateriaPrima.CantidadMedidaProduccion

        ' Checked only for a template number above zero, so 0 or a negative number leaves it
        ' unchecked, while the combo still receives that same number.
        ckModificarPlantilla.Checked = MateriaPrima.NPlantilla > 0
        cbPlantillas.SelectedValue = MateriaPrima.NPlantilla

        lbRefFamilia.Text = MateriaPrima.ReferenciaFamilia
        lbRefSubFamilia.Text = MateriaPrima.ReferenciaSubfamilia
        lbRefCalidad.Text = MateriaPrima.ReferenciaCalidad
        lbRefMarca.Text = MateriaPrima.ReferenciaMarca

        lbSubFamilia.Text = MateriaPrima.NombreSubfamilia
        lbFamilia.Text = MateriaPrima.NombreFamilia
        lbMarca.Text = MateriaPrima.NombreMarca
        lbCalidad.Text = MateriaPrima.NombreCalidad

        ' Uses the same purchase-decimals format string as the supplier price columns, so all
        ' purchase prices show the same precision.
        txtPrecioCoste.Text = MateriaPrima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)

        ' Reset to January 1 of the current year on every load, whatever record is shown, so a
        ' load at any point in year Y gives 1/1/Y.
        dtDesde.Value = New Date(Now.Year, 1, 1)

        Dim fila As Integer

        ' Cleared before adding so a second load does not duplicate rows; these rows are unbound,
        ' so edits here do not flow back into dtColores.
        dgColores.Rows.Clear()
        For Each dr As dsAplicacion.ColoresMateriaPrimaRow In MateriaPrima.dtColores
            ' Rows.Add returns the index of the new row, which is then used to reach its cells by
            ' column name.
            fila = dgColores.Rows.Add
            dgColores.Rows(fila).Cells(cColorColores.Name).Value = dr.Color
            dgColores.Rows(fila).Cells(cColorInglesColores.Name).Value = dr.ColorIngles
        Next

        ' With column generation off, only the designer's columns appear; binding to dtStock means
        ' grid edits change that table directly.
        dgStockAlmacenes.AutoGenerateColumns = False
        dgStockAlmacenes.DataSource = MateriaPrima.dtStock

        ' Cleared for the same reason as the colour grid, and filled one row per supplier entry of
        ' the record.
        dgReferenciasProveedores.Rows.Clear()
        For Each dr As dsAplicacion.DatosProveedoresMateriaPrimaRow In MateriaPrima.dtDatosProveedores
            fila = dgReferenciasProveedores.Rows.Add
            dgReferenciasProveedores.Rows(fila).Cells(cNProveedorDatosProveedor.Name).Value = dr.NProveedor
            dgReferenciasProveedores.Rows(fila).Cells(cProveedorDatosProveedor.Name).Value = dr.Nombre
            dgReferenciasProveedores.Rows(fila).Cells(cReferenciaDatosProveedor.Name).Value = dr.Referencia
            dgReferenciasProveedores.Rows(fila).Cells(cCodigoBarrasDatosProveedores.Name).Value = dr.CodigoBarras
            dgReferenciasProveedores.Rows(fila).Cells(cDescripcionDatosProveedor.Name).Value = dr.Descripcion
            dgReferenciasProveedores.Rows(fila).Cells(cColorDatosProveedor.Name).Value = dr.Color
            ' Both prices are stored as formatted text, not numbers, so any code reading these
            ' cells back has to parse them.
            dgReferenciasProveedores.Rows(fila).Cells(cPrecioCosteDatosProveedor.Name).Value = dr.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
            dgReferenciasProveedores.Rows(fila).Cells(cPrecioMedioDatosProveedor.Name).Value = dr.PrecioMedio.ToString(Aplicacion.Decimales.DecimCompra)
        Next
        '*** NoBorrarEnActualizar ***
        ActualizarDatosControlesFT()

        ' Same binding approach as the stock grid, applied to the supports table after the
        ' ActualizarDatosControlesFT call.
        dgSoportes.AutoGenerateColumns = False
        dgSoportes.DataSource = MateriaPrima.dtSoportes
    End Sub

End Class
