' Prints the commercial stock listing and keeps the form's filter and valuation controls in step
' with the user's choices. Printing fills a print DataSet from either the top-level tree-grid
' nodes (grouped summary) or the rows of dtStockComercial's default view (detail). It then picks a
' report class from moduloProduccion, moduloSinTallaColor and the grouping combo index, hides the
' price and amount objects when the listing is not valued, and shows the result in a modal print
' dialog. The other handlers toggle panels and columns, run the subfamily search within the chosen
' family, and pass a clicked column header's Tag to Filtrar.
Partial Public Class frmListadoStockComercial
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

#Region "Impresion"
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim DatosImp As New DataSetImp
        Dim Impresion As Object
        ' Starts as detail printing; only an OK on the grouping dialog with the summary option
        ' checked switches to a summary.
        Dim ResumenGrupos As Boolean = False

        ' Index 0 means no grouping, so the dialog is skipped. With a grouping chosen, cancelling
        ' the dialog leaves the method without printing anything.
        If cbAgrupacion.SelectedIndex > 0 Then
            Dim dlgTipoImp As New dlgTipoImpresionAgrupacion
            If dlgTipoImp.ShowDialog = Windows.Forms.DialogResult.OK Then
                ResumenGrupos = dlgTipoImp.rbResumenGrupos.Checked
            Else
                Exit Sub
            End If
        End If

        If ResumenGrupos = True Then
            ' The title carries the grouping's visible text. For example, a combo showing
            ' "Familia" gives "Stock Comercial Resumido Por Familia".
            DatosImp.Condiciones2.AddCondiciones2Row(Condiciones, "Stock Comercial Resumido Por " & Me.cbAgrupacion.Text, "", "", "", "", "")

            ' Only the root nodes are walked, so each group becomes one print row. The leading 0
            ' and the blank text fields leave per-article columns empty, and every quantity is
            ' read from the cell at the named column's index.
            For Each dFila As AdvancedDataGridView.TreeGridNode In TreeGrid.Nodes
                DatosImp.EstStockComercial.AddEstStockComercialRow(0, CStr(dFila.Cells(Me.cReferencia2.Index).Value), CStr(dFila.Cells(Me.cNombreArticulo2.Index).Value), "", "", "", _
                                                                                "", "", "", "", "", CDec(dFila.Cells(Me.cPendienteProducir.Index).Value), CDec(dFila.Cells(Me.cProducido.Index).Value), CDec(dFila.Cells(Me.cProduccion.Index).Value), CDec(dFila.Cells(Me.cStockRecibido.Index).Value), CDec(dFila.Cells(Me.cStockPendienteRecibir.Index).Value), _
                                                                                CDec(dFila.Cells(Me.cStockCompra.Index).Value), CDec(dFila.Cells(Me.cStockAlbaranado.Index).Value), CDec(dFila.Cells(Me.cStockFacturado.Index).Value), CDec(dFila.Cells(Me.cStockPendienteServir.Index).Value), CDec(dFila.Cells(Me.cVenta.Index).Value), CDec(dFila.Cells(Me.cStockActual.Index).Value), CDec(dFila.Cells(Me.cStockPreparacion.Index).Value), CDec(dFila.Cells(Me.cStockDisponible.Index).Value), CDec(dFila.Cells(Me.cStockPotencial2.Index).Value), CDec(dFila.Cells(Me.cPrecio2.Index).Value), CDec(dFila.Cells(Me.cImporte2.Index).Value))
            Next

            ' A summary always uses a layout without size and colour, whether or not
            ' moduloSinTallaColor is set; only the production flag changes the class.
            If moduloProduccion Then
                Impresion = New rptEstStockComercialSinTallaColorProd
            Else
                Impresion = New rptEstStockComercialSinTallaColor
            End If
        Else
            DatosImp.Condiciones2.AddCondiciones2Row(Condiciones, "Stock Comercial", "", "", "", "", "")
            ' The default view is used, so the printed rows follow the grid's current filter and
            ' sort. ImportRow copies each row's values into the print table's matching columns.
            For Each dFila As DataRowView In dtStockComercial.DefaultView
                DatosImp.EstStockComercial.ImportRow(dFila.Row)
            Next

            If moduloProduccion Then
                ' Indexes 1, 2 and 3 each select a grouped layout. Any other index, including 0,
                ' falls through to the ungrouped layout, and moduloSinTallaColor picks the variant
                ' in every case.
                Select Case Me.cbAgrupacion.SelectedIndex
                    Case 1
                        If moduloSinTallaColor Then
                            Impresion = New rptEstStockComercialPorFamiliaSTCProd
                        Else
                            Impresion = New rptEstStockComercialPorFamiliaProd
                        End If
                    Case 2
                        If moduloSinTallaColor Then
                            Impresion = New rptEstStockComercialPorCategoriaSTCProd
                        Else
                            Impresion = New rptEstStockComercialPorCategoriaProd
                        End If
                    Case 3
                        If moduloSinTallaColor Then
                            Impresion = New rptEstStockComercialPorTemporadaSTCProd
                        Else
                            Impresion = New rptEstStockComercialPorTemporadaProd
                        End If
                    Case Else
                        If moduloSinTallaColor Then
                            Impresion = New rptEstStockComercialSinTallaColorProd
                        Else
                            Impresion = New rptEstStockComercialProd
                        End If
                End Select
            Else
                Select Case Me.cbAgrupacion.SelectedIndex
                    Case 1
                        If moduloSinTallaColor Then
                            Impresion = New rptEstStockComercialPorFamiliaSTC
                        Else
                            Impresion = New rptEstStockComercialPorFamilia
                        End If
                    Case 2
                        If moduloSinTallaColor Then
                            Impresion = New rptEstStockComercialPorCategoriaSTC
                        Else
                            Impresion = New rptEstStockComercialPorCategoria
                        End If
                    Case 3
                        If moduloSinTallaColor Then
                            Impresion = New rptEstStockComercialPorTemporadaSTC
                        Else
                            Impresion = New rptEstStockComercialPorTemporada
                        End If
                    Case Else
                        If moduloSinTallaColor Then
                            Impresion = New rptEstStockComercialSinTallaColor
                        Else
                            Impresion = New rptEstStockComercial
                        End If
                End Select
            End If
        End If

        ' When the listing is not valued, these named objects are hidden in whichever report was
        ' chosen above. Every candidate report class must therefore contain objects with these
        ' names.
        If Me.chValorado.Checked = False Then
            Impresion.ReportDefinition.ReportObjects.Item("CabPre").ObjectFormat.EnableSuppress = True
            Impresion.ReportDefinition.ReportObjects.Item("cabImp").ObjectFormat.EnableSuppress = True
            Impresion.ReportDefinition.ReportObjects.Item("Precio1").ObjectFormat.EnableSuppress = True
            Impresion.ReportDefinition.ReportObjects.Item("Importe1").ObjectFormat.EnableSuppress = True
            Impresion.ReportDefinition.ReportObjects.Item("SumaDeImporte1").ObjectFormat.EnableSuppress = True
        End If

        Dim Dlg As New dlgImprimir
        ' The data source is attached before the report is handed to the viewer, so Refresh
        ' renders the filled data.
        Impresion.SetDataSource(DatosImp)

        Dlg.Impresora.ReportSource = Impresion
        Dlg.Impresora.Refresh()
        ' ShowDialog blocks until the user closes the viewer, so both disposals run only after
        ' printing or previewing is finished.
        Dlg.ShowDialog()
        Dlg.Dispose()
        Impresion.Dispose()
    End Sub

#End Region

#Region "Controles"
    ''' <summary>
    ''' Keeps the on-screen price and amount columns and the amount total in line with the valued
    ''' option. The same checkbox also decides whether btnImprimir_Click suppresses those objects in
    ''' the printed report.
    ''' </summary>
    Private Sub chValorado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chValorado.CheckedChanged
        If chValorado.Checked Then
            pValorado.Visible = True
            cPrecio2.Visible = True
            cImporte2.Visible = True
            Label13.Visible = True
            lbTotalImp.Visible = True
        Else
            pValorado.Visible = False
            cPrecio2.Visible = False
            cImporte2.Visible = False
            Label13.Visible = False
            lbTotalImp.Visible = False
        End If
    End Sub

    Private Sub cbTipoCoste_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCoste.SelectedIndexChanged
        ' Only index 2 shows the purchases panel; indexes 0 and 1 hide it, and any other index
        ' leaves its visibility unchanged.
        Select Case Me.cbTipoCoste.SelectedIndex
            Case 0, 1
                pCompras.Visible = False
            Case 2
                pCompras.Visible = True
        End Select

    End Sub


#End Region

#Region "Subfamilias"
    ''' <summary>
    ''' Shows the subfamily panel only while the checkbox is ticked.
    ''' </summary>
    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click

        ' lbRefFamilia.Tag holds the selected family code. The subfamily search needs it because
        ' the dialog is limited to that family via NFamilia.
        If CStr(Me.lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim Dlg As New dlgBuscador
        Dlg.Owner = Me
        Dlg.NFamilia = CStr(Me.lbRefFamilia.Tag)
        Dlg.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        Dlg.ShowDialog()

        ' A non-numeric Codigo, such as when the search is closed without a choice, leaves the
        ' previous subfamily selection untouched. The Tag keeps the code, and the labels show the
        ' reference and name.
        If IsNumeric(Dlg.Codigo) Then
            Me.lbRefSubfamilia.Tag = Dlg.Codigo
            Me.lbRefSubfamilia.Text = Dlg.Referencia
            Me.lbSubfamilia.Text = Dlg.Nombre
        End If

    End Sub

#End Region

    Private Sub chPendientesServir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPendientesServir.CheckedChanged

    End Sub

    Private Sub TreeGrid_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TreeGrid.CellContentClick

    End Sub

    Private Sub TreeGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles TreeGrid.ColumnHeaderMouseClick
        ' Each column's Tag carries the key handed to Filtrar. Clicking a header therefore filters
        ' or orders by that column rather than relying on the grid's built-in sorting.
        Call Filtrar(CStr(Me.TreeGrid.Columns(e.ColumnIndex).Tag))
    End Sub

    Private Sub PanelArticulo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelArticulo.Paint

    End Sub
End Class
