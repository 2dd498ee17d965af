' Fills two supplier-specific grids on this form from the current supplier code in txtCodigo. One
' grid holds purchase lines taken from the supplier's incoming invoices within a date range; the
' other lists the articles or raw materials the supplier is referenced for. Filter controls
' (origin combo, family, subfamily, brand, quality, dates) do not query directly: most of them
' call IniciaTimer on tmrCompras or tmrArticulos, and the articles timer's Tick stops the timer
' and rebuilds its grid. The remaining handlers open related dialogs and forms: supplier import,
' operation types and the selected incoming invoice.
Imports System.Data.SqlClient
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the purchases query, runs it into dtCompras, binds dgCompras and shows the summed
    ''' amount in lbComprasTotal; with an empty supplier code it only clears the grid.
    ''' </summary>
    Private Sub GeneraTablaCompras()
        If txtCodigo.Text <> "" Then
            Dim filtro As String = ""

            Dim nomTablaRef, columnaArticulo As String
            ' Index 1 selects raw materials and any other index selects articles. The same index
            ' is later sent as d.Origen = SelectedIndex + 1, so index 0 matches origin '1' and
            ' index 1 matches origin '2'.
            If cbOrigenCompras.SelectedIndex = 1 Then
                nomTablaRef = "MateriasPrimas"
                columnaArticulo = "NMateriaPrima"
            Else
                nomTablaRef = "Articulos"
                columnaArticulo = "NArticulo"
            End If

            ' The date range is always applied and is inclusive on both ends. Each picker value is
            ' written as day/month/year text with no time part.
            filtro = " AND (f.Fecha BETWEEN '" & dtComprasInicio.Value.ToString("dd/MM/yyyy") & "' AND '" & dtComprasFin.Value.ToString("dd/MM/yyyy") & "')"
            If ckFamiliaCompras.Checked Then
                ' An optional filter is added only when its checkbox is ticked and its label shows
                ' a chosen reference. The id comes from the label's Tag, which the matching search
                ' button sets. Subfamily is only checked inside the family branch, so ticking
                ' subfamily without family adds nothing.
                filtro &= IIf(lbRefFamiliaCompras.Text <> "", " AND t1.NFamilia='" & CStr(lbRefFamiliaCompras.Tag) & "'", "")
                If ckSubfamiliaCompras.Checked Then
                    filtro &= IIf(lbRefSubfamiliaCompras.Text <> "", " AND t1.NSubfamilia='" & CStr(lbRefSubfamiliaCompras.Tag) & "'", "")
                End If
            End If
            If ckMarcaCompras.Checked Then
                filtro &= IIf(lbRefMarcaCompras.Text <> "", " AND t1.NMarca='" & CStr(lbRefMarcaCompras.Tag) & "'", "")
            End If
            If ckCalidadCompras.Checked Then
                filtro &= IIf(lbRefCalidadCompras.Text <> "", " AND t1.NCalidad='" & CStr(lbRefCalidadCompras.Tag) & "'", "")
            End If

            ' Single quotes in the supplier code are doubled before it goes into the literal. The
            ' condition d.NArticulo > 0 drops lines with no article number. Rows come back ordered
            ' by invoice date, then invoice number, then line concept.
            ConsultaSQL("SELECT d.*,f.Fecha FROM DetalleFacturaEntrada d INNER JOIN FacturasEntrada f ON d.NFactura=f.NFactura INNER JOIN " & nomTablaRef & " t1 ON d.NArticulo=t1." & columnaArticulo & " WHERE f.NProveedor='" & txtCodigo.Text.Replace("'", "''") & "' AND d.Origen='" & cbOrigenCompras.SelectedIndex + 1 & "' AND d.NArticulo > 0 " & filtro & " ORDER BY f.Fecha,d.NFactura,d.NConcepto", dtCompras, -1)

            ' Price and amount columns use the configured purchase decimals; for example,
            ' NumDigitosCompra = 3 gives the format "N3", which shows 1234.5678 as 1,234.568.
            cPrecioCompras.DefaultCellStyle.Format = "N" & Aplicacion.Decimales.NumDigitosCompra
            cImporteCompras.DefaultCellStyle.Format = "N" & Aplicacion.Decimales.NumDigitosCompra

            dgCompras.DataSource = dtCompras

            ' Compute returns DBNull when dtCompras has no rows. ExtraeCampo receives 0 as its
            ' second argument, and the total is formatted with the same purchase decimals as the
            ' columns.
            lbComprasTotal.Text = CDec(ExtraeCampo(dtCompras.Compute("SUM(Importe)", ""), 0, "dd/MM/yy")).ToString("N" & Aplicacion.Decimales.NumDigitosCompra)
        Else
            ' Replacing dtCompras with an empty table keeps later reads of the field from seeing
            ' rows of a previous supplier.
            dgCompras.DataSource = Nothing
            dtCompras = New DataTable
        End If
    End Sub

    Private Sub dtComprasInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         dtComprasInicio.ValueChanged
        ' Restarts the purchases timer instead of querying on every change of the picker.
        IniciaTimer(tmrCompras)
    End Sub

    Private Sub dtComprasFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         dtComprasFin.ValueChanged
        IniciaTimer(tmrCompras)
    End Sub

    Private Sub txtCodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.LostFocus
        ' Left-pads the code to six digits, so "42" becomes "000042". Changing Text here raises
        ' TextChanged again, which recomputes the accounting code from the padded value.
        txtCodigo.Text = txtCodigo.Text.PadLeft(6, "0"c)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ' Applies numeric formatting to the code. The accounting code is then derived from the
        ' supplier code on every change, so the two fields stay in step.
        FormatoTextBox(sender, tipoFormatoTextBox.Numerico)

        txtCodContable.Text = AsignarCodigoContable(txtCodigo.Text)
    End Sub

    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnImportar.Click
        Dim dlgImportacion As dlgImportacionProveedores
        ' The import dialog is shown modally with this form as owner; nothing on this form is
        ' refreshed after it closes.
        dlgImportacion = New dlgImportacionProveedores
        dlgImportacion.Owner = Me
        dlgImportacion.ShowDialog()
    End Sub

    Private Sub ckFacturasFechas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckFacturasFechas.CheckedChanged
        ' The date panel is only visible while date filtering is ticked, and the invoices timer is
        ' restarted so the list reflects the change.
        PanelFacturasFechas.Visible = ckFacturasFechas.Checked
        IniciaTimer(tmrFacturas)
    End Sub

    Private Sub dtInicioFacturas_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         dtInicioFacturas.ValueChanged
        IniciaTimer(tmrFacturas)
    End Sub

    Private Sub ckFacturasArchivadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckFacturasArchivadas.CheckedChanged
        IniciaTimer(tmrFacturas)
    End Sub

    Private Sub dtFinFacturas_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         dtFinFacturas.ValueChanged
        IniciaTimer(tmrFacturas)
    End Sub

    Private Sub btnTiposOperaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiposOperaciones.Click
        ' Opens the operation types dialog with Origen set to True. When it closes with Ok, the
        ' combo is reloaded first so that the returned code exists in its list before it is
        ' selected.
        Dim dlg As New dlgTiposOperacion
        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.Ok Then
            CargarComboTiposOperacion()
            cbTipoOperacion.SelectedValue = dlg.Codigo
        End If
    End Sub

    Private Sub txtGLN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGLN.TextChanged
        ' Formats the GLN box as a barcode field.
        FormatoTextBox(sender, tipoFormatoTextBox.CodigoBarras)
    End Sub

    Private Sub btnVerFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerFactura.Click
        ' Opens the detail form for the first selected invoice row, whose second column (SubItems
        ' index 1) holds the invoice number.
        Dim dtFactura As New DataSet
        If TablaFacturas.SelectedItems.Count > 0 Then
            Dim frm As New frmDetalleFacturaEntrada
            frm.NFactura = TablaFacturas.SelectedItems(0).SubItems(1).Text
            ' Reads the invoice header only to pass its Archivado flag to the detail form. If no
            ' header row is found, archivado keeps the detail form's own default value.
            ConsultaSQL("SELECT * FROM FacturasEntrada WHERE NFactura='" & TablaFacturas.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'", dtFactura)
            If dtFactura.Tables(0).Rows.Count > 0 Then
                frm.archivado = CBool(ExtraeCampo(dtFactura.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy"))
            End If
            ' The detail form is opened through Principal.AbrirForm, titled "Fact. Ent. " followed
            ' by the invoice number.
            Principal.AbrirForm(frm, "Fact. Ent. " & frm.NFactura)
        End If
    End Sub
#Region "Compra de articulos"
    Private Sub ckFamiliaCompras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckFamiliaCompras.CheckedChanged
        ' Shows the family picker panel only while the box is ticked, then schedules a purchases
        ' refresh.
        If ckFamiliaCompras.Checked Then
            PanelFamiliaCompras.Visible = True
        Else
            PanelFamiliaCompras.Visible = False
        End If
        IniciaTimer(tmrCompras)
    End Sub

    Private Sub btnBuscarFamiliaCompras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnBuscarFamiliaCompras.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlgBuscador.ShowDialog()

        ' Only a numeric code from the search dialog is used; any other result leaves the previous
        ' family selection and the grid unchanged. The id goes into Tag for the query and the
        ' visible reference into Text.
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefFamiliaCompras.Tag = dlgBuscador.Codigo
            lbRefFamiliaCompras.Text = dlgBuscador.Referencia
            lbFamiliaCompras.Text = dlgBuscador.Nombre
            IniciaTimer(tmrCompras)
        End If
    End Sub

    Private Sub ckSubfamiliaCompras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckSubfamiliaCompras.CheckedChanged
        ' Unlike the other filter checkboxes, this one only toggles its panel and restarts no
        ' timer, so the subfamily filter takes effect at the next refresh triggered elsewhere.
        If ckSubfamiliaCompras.Checked Then
            PanelSubfamiliaCompras.Visible = True
        Else
            PanelSubfamiliaCompras.Visible = False
        End If
    End Sub

    Private Sub btnBuscarSubfamiliaCompras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnBuscarSubfamiliaCompras.Click
        ' A family must be chosen first, because its id is passed to the dialog as NFamilia to
        ' limit the subfamilies offered.
        If CStr(lbRefFamiliaCompras.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.NFamilia = CStr(lbRefFamiliaCompras.Tag)
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlgBuscador.ShowDialog()

        ' Storing the subfamily does not restart tmrCompras, so the grid keeps its current rows
        ' until another filter change triggers a refresh.
        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefSubfamiliaCompras.Tag = dlgBuscador.Codigo
            lbRefSubfamiliaCompras.Text = dlgBuscador.Referencia
            lbSubfamiliaCompras.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub ckMarcaCompras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckMarcaCompras.CheckedChanged
        If ckMarcaCompras.Checked Then
            PanelMarcaCompras.Visible = True
        Else
            PanelMarcaCompras.Visible = False
        End If
        IniciaTimer(tmrCompras)
    End Sub

    Private Sub btnBuscarMarcaCompras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnBuscarMarcaCompras.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        ' Same pattern as the family search: a numeric code updates Tag, reference and name, then
        ' schedules a purchases refresh.
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Marcas
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefMarcaCompras.Tag = dlgBuscador.Codigo
            lbRefMarcaCompras.Text = dlgBuscador.Referencia
            lbMarcaCompras.Text = dlgBuscador.Nombre
            IniciaTimer(tmrCompras)
        End If
    End Sub

    Private Sub ckCalidadCompras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckCalidadCompras.CheckedChanged
        If ckCalidadCompras.Checked Then
            PanelCalidadCompras.Visible = True
        Else
            PanelCalidadCompras.Visible = False
        End If
        IniciaTimer(tmrCompras)
    End Sub

    Private Sub btnBuscarCalidadCompras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnBuscarCalidadCompras.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        ' Same pattern as the family search, applied to quality.
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefCalidadCompras.Tag = dlgBuscador.Codigo
            lbRefCalidadCompras.Text = dlgBuscador.Referencia
            lbCalidadCompras.Text = dlgBuscador.Nombre
            IniciaTimer(tmrCompras)
        End If
    End Sub

    Private Sub cbOrigenCompras_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         cbOrigenCompras.SelectedIndexChanged
        ' Me.Created skips the change raised while the form is still being built, and the index
        ' check skips a cleared combo. The size column is hidden for raw materials (index 1) and
        ' shown for articles.
        If Me.Created And cbOrigenCompras.SelectedIndex >= 0 Then
            dgCompras.Columns(cTallaCompras.Name).Visible = cbOrigenCompras.SelectedIndex <> 1
            IniciaTimer(tmrCompras)
        End If
    End Sub

    Private Sub tmrArticulos_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrArticulos.Tick
        ' Stopping and disabling the timer on the first tick makes each restart produce exactly
        ' one rebuild.
        tmrArticulos.Stop()
        tmrArticulos.Enabled = False

        GeneraTablaArticulos()
    End Sub

    ''' <summary>
    ''' Builds the supplier's reference list. It uses the same origin and filter rules as the
    ''' purchases query but has no date range, and its results go into dtArticulos bound to
    ''' dgArticulos.
    ''' </summary>
    Private Sub GeneraTablaArticulos()
        Dim nomTablaRef, columnaArticulo, joinRefProv As String
        If txtCodigo.Text <> "" Then
            Dim filtro As String = ""
            ' Raw materials join the supplier data table on NMateriaPrima; articles join the
            ' supplier references table on NArticulo. In both cases t2 carries the NProveedor
            ' column used in the WHERE clause.
            If cbOrigenArticulos.SelectedIndex = 1 Then
                nomTablaRef = "MateriasPrimas"
                columnaArticulo = "NMateriaPrima"
                joinRefProv = "INNER JOIN DatosProveedoresMateriasPrimas t2 ON t1.NMateriaPrima=t2.NMateriaPrima "
            Else
                nomTablaRef = "Articulos"
                columnaArticulo = "NArticulo"
                joinRefProv = "INNER JOIN ReferenciasProveedores t2 ON t1.NArticulo=t2.NArticulo "
            End If
            ' The filters follow the same checkbox, label and Tag rule as the purchases grid, and
            ' subfamily is again only applied inside the family branch.
            If ckFamiliaArticulos.Checked Then
                filtro &= IIf(lbRefFamiliaArticulos.Text <> "", " AND t1.NFamilia='" & CStr(lbRefFamiliaArticulos.Tag) & "'", "")
                If ckSubfamiliaArticulos.Checked Then
                    filtro &= IIf(lbRefSubfamiliaArticulos.Text <> "", " AND t1.NSubfamilia='" & CStr(lbRefSubfamiliaArticulos.Tag) & "'", "")
                End If
            End If
            If ckMarcaArticulos.Checked Then
                filtro &= IIf(lbRefMarcaArticulos.Text <> "", " AND t1.NMarca='" & CStr(lbRefMarcaArticulos.Tag) & "'", "")
            End If
            If ckCalidadArticulos.Checked Then
                filtro &= IIf(lbRefcalidadArticulos.Text <> "", " AND t1.NCalidad='" & CStr(lbRefcalidadArticulos.Tag) & "'", "")
            End If

            ' The t2 key is aliased as NArticulo so the grid binds one column name for both
            ' origins. t2.Referencia becomes ReferenciaProveedor to keep it apart from the
            ' internal t1.Referencia, and rows are ordered by the internal reference.
            ConsultaSQL("SELECT t2." & columnaArticulo & " as NArticulo,t1.Referencia,t1.Nombre,t2.Referencia as ReferenciaProveedor,t2.* FROM " & nomTablaRef & " t1 " & joinRefProv & "WHERE t2.NProveedor='" & txtCodigo.Text.Replace("'", "''") & "' " & filtro & " ORDER BY t1.Referencia", dtArticulos, -1)

            ' Cost price uses the same purchase decimals as the purchases grid.
            cPrecioCosteArticulos.DefaultCellStyle.Format = "N" & Aplicacion.Decimales.NumDigitosCompra

            dgArticulos.DataSource = dtArticulos
        Else
            dgArticulos.DataSource = Nothing
            ' Replaces dtArticulos with an empty table so no earlier supplier's rows remain in the
            ' field.
            dtArticulos = New DataTable
        End If
    End Sub

    Private Sub ckFamiliaArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckFamiliaArticulos.CheckedChanged
        If ckFamiliaArticulos.Checked Then
            PanelFamiliaArticulos.Visible = True
        Else
            PanelFamiliaArticulos.Visible = False
        End If
        IniciaTimer(tmrArticulos)
    End Sub

    Private Sub btnBuscarFamiliaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnBuscarFamiliaArticulos.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefFamiliaArticulos.Tag = dlgBuscador.Codigo
            lbRefFamiliaArticulos.Text = dlgBuscador.Referencia
            lbFamiliaArticulos.Text = dlgBuscador.Nombre
            IniciaTimer(tmrArticulos)
        End If
    End Sub

    Private Sub ckSubfamiliaArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckSubfamiliaArticulos.CheckedChanged
        ' As with the purchases subfamily box, this only toggles the panel and does not reschedule
        ' a refresh.
        If ckSubfamiliaArticulos.Checked Then
            PanelSubfamiliaArticulos.Visible = True
        Else
            PanelSubfamiliaArticulos.Visible = False
        End If
    End Sub

    Private Sub btnBuscarSubfamiliaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnBuscarSubfamiliaArticulos.Click
        ' Requires a chosen family, whose id limits the subfamily search. The selection made here
        ' also restarts no timer.
        If CStr(lbRefFamiliaArticulos.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.NFamilia = CStr(lbRefFamiliaArticulos.Tag)
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefSubfamiliaArticulos.Tag = dlgBuscador.Codigo
            lbRefSubfamiliaArticulos.Text = dlgBuscador.Referencia
            lbSubfamiliaArticulos.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub ckMarcaArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckMarcaArticulos.CheckedChanged
        If ckMarcaArticulos.Checked Then
            PanelMarcaArticulos.Visible = True
        Else
            PanelMarcaArticulos.Visible = False
        End If
        IniciaTimer(tmrArticulos)
    End Sub

    Private Sub btnBuscarMarcaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnBuscarMarcaArticulos.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Marcas
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefMarcaArticulos.Tag = dlgBuscador.Codigo
            lbRefMarcaArticulos.Text = dlgBuscador.Referencia
            lbMarcaArticulos.Text = dlgBuscador.Nombre
            IniciaTimer(tmrArticulos)
        End If
    End Sub

    Private Sub ckCalidadArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         ckCalidadArticulos.CheckedChanged
        If ckCalidadArticulos.Checked Then
            PanelCalidadArticulos.Visible = True
        Else
            PanelCalidadArticulos.Visible = False
        End If
        IniciaTimer(tmrArticulos)
    End Sub

    Private Sub btnBuscarCalidadArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         btnBuscarCalidadArticulos.Click
        Dim dlgBuscador As New dlgBuscador
        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefcalidadArticulos.Tag = dlgBuscador.Codigo
            lbRefcalidadArticulos.Text = dlgBuscador.Referencia
            lbCalidadArticulos.Text = dlgBuscador.Nombre
            IniciaTimer(tmrArticulos)
        End If
    End Sub

    Private Sub cbOrigenArticulos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
         cbOrigenArticulos.SelectedIndexChanged
        ' For raw materials (index 1) the size column is hidden while the supplier name and cost
        ' price columns are shown; for articles the reverse applies. A refresh is then scheduled,
        ' guarded as on the purchases combo.
        If Me.Created And cbOrigenArticulos.SelectedIndex >= 0 Then
            dgArticulos.Columns(cTallaArticulos.Name).Visible = cbOrigenArticulos.SelectedIndex <> 1
            dgArticulos.Columns(cNombreProveedorArticulos.Name).Visible = cbOrigenArticulos.SelectedIndex = 1
            dgArticulos.Columns(cPrecioCosteArticulos.Name).Visible = cbOrigenArticulos.SelectedIndex = 1
            IniciaTimer(tmrArticulos)
        End If
    End Sub
#End Region

End Class
