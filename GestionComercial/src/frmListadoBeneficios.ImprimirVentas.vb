' Builds a printable profit listing of sales from the results grid and handles several of the
' filter controls that feed it. The print button runs ImprimirVentas only for the first tab.
' ImprimirVentas writes one text line per active filter, copies each grid row into the typed
' report dataset, adds a single row of conditions and totals, and binds the dataset to one of two
' report layouts shown in a modal print dialog. The article lookup keeps the article's internal
' number in the reference box's Tag and its name in a label, and the representative lookup fills a
' panel that its checkbox shows or hides.
Partial Public Class frmListadoBeneficios
    Inherits System.Windows.Forms.Form

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' Any other tab index matches no case, so the button does nothing there.
        Select Case TabControl1.SelectedIndex
            Case 0
                ImprimirVentas()
        End Select
    End Sub

    Private Sub ImprimirVentas()
        Dim ds As New DataSetImp
        Dim informe As Object
        Dim f As DataGridViewRow
        Dim visu As dlgImprimir
        Dim cad As String

        ' cad gathers the filter description that becomes the report's conditions text.
        cad = ""

        ' If the box is checked but the field is empty, IIf returns "" while vbCrLf is still
        ' appended, so the printed conditions get a blank line.
        If ckArticulo.Checked Then
            cad = cad & IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
        End If
        If ckFechaLiquidación.Checked Then
            cad = cad & " Ventas entre las fechas: '" & dtDesde.Value.ToString("dd/MM/yyyy") & "' y '" & dtHasta.Value.ToString("dd/MM/yyyy") & "'" & vbCrLf
        End If
        If ckCategoria.Checked Then
            cad = cad & IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
        End If
        If ckFamilia.Checked Then
            cad = cad & IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
        End If
        If chSubfamilia.Checked Then
            cad = cad & IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
        End If
        If ckMarca.Checked Then
            cad = cad & IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
        End If

        If ckCalidad.Checked Then
            cad = cad & IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
        End If

        If ckTemporada.Checked Then
            cad = cad & IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf
        End If

        If chTipoCliente.Checked Then
            cad = cad & IIf(lbNtipoCliente.Text <> "", "Tipo de Cliente: " & lbTipoCliente.Text & "'", "") & vbCrLf
        End If

        If chCliente.Checked Then
            cad = cad & IIf(lbNCliente.Text <> "", "Cliente: " & lbCliente.Text & "'", "") & vbCrLf
        End If

        If chAgrupar.Checked Then
            If rbAgruparCategoria.Checked Then
                cad = cad & "Agrupado por Categoria" & vbCrLf
            ElseIf rbAgruparFamilias.Checked Then
                cad = cad & "Agrupado por Familia" & vbCrLf
            ElseIf rbAgruparSubfamilias.Checked Then
                cad = cad & "Agrupado por Subfamilia" & vbCrLf
            End If
        End If

        ' Indexes 3 and 4 exist in the combo, as its change handler shows, but add no line here.
        Select Case cbTipoCoste.SelectedIndex
            Case 0
                cad = cad & "Precio de coste igual a precio medio ponderado." & vbCrLf
            Case 1
                cad = cad & "Precio de coste igual al precio de la última compra." & vbCrLf
            Case 2
                ' For this option the text includes the invoice count typed in txtNumFacturas,
                ' which is only visible while index 2 is selected.
                cad = cad & "Precio de coste igual a precio medio de las ultimas " & txtNumFacturas.Text & " facturas. " & vbCrLf
        End Select

        ' Each grid row becomes one ListadoVentas row, and numeric cells go through ExtraeCampo
        ' with 0 as the default. The two trailing flags classify rows by their cells. For example,
        ' empty article number, empty quantity and text in the article column set the first flag.
        ' Empty article number with a quantity sets the second. A normal article row sets neither.
        For Each f In TablaBeneficios.Rows
            ds.ListadoVentas.AddListadoVentasRow(f.Cells(cNArticulo.Name).Value, f.Cells(cReferencia.Name).Value, f.Cells(cArticulo.Name).Value, f.Cells(cTalla.Name).Value, f.Cells(cColor.Name).Value, "", ExtraeCampo(f.Cells(cCantidad.Name).Value, 0, "dd/MM/yy"), ExtraeCampo(f.Cells(cPrecioV.Name).Value, 0, "dd/MM/yy"), ExtraeCampo(f.Cells(cImporteV.Name).Value, 0, "dd/MM/yy"), ExtraeCampo(f.Cells(cPrecioC.Name).Value, 0, "dd/MM/yy"), ExtraeCampo(f.Cells(cImporteC.Name).Value, 0, "dd/MM/yy"), ExtraeCampo(f.Cells(cBeneficioEur.Name).Value, 0, "dd/MM/yy"), ExtraeCampo(f.Cells(cBeneficioPorc.Name).Value, 0, "dd/MM/yy"), IIf(CStr(f.Cells(cNArticulo.Name).Value) = "" And CStr(f.Cells(cCantidad.Name).Value) = "" And CStr(f.Cells(cArticulo.Name).Value) <> "", True, False), IIf(CStr(f.Cells(cNArticulo.Name).Value) = "" And CStr(f.Cells(cCantidad.Name).Value) <> "", True, False))

        Next

        ' Exactly one Condiciones2 row carries the filter text and the totals already shown in the
        ' form's labels.
        ds.Condiciones2.AddCondiciones2Row(cad, lbTotalBenef.Text, lbBenefPorc.Text, lbTotalCant.Text, lbTotalImp.Text, lbTotalCompras.Text, "")

        ' Both layouts receive the same dataset; moduloSinTallaColor only chooses which report
        ' class renders it.
        If moduloSinTallaColor Then
            informe = New rptListadoBeneficiosSinTallaColor
        Else
            informe = New rptListadoBeneficios
        End If

        ' informe is typed as Object, so SetDataSource and Dispose are resolved late, at run time.
        informe.SetDataSource(ds)
        visu = New dlgImprimir
        visu.Owner = Me
        visu.Impresora.ReportSource = informe
        visu.Impresora.Refresh()
        visu.ShowDialog()
        ' The dialog and the report are disposed only after ShowDialog returns, once the preview
        ' is closed.
        visu.Dispose()
        informe.Dispose()

    End Sub

    Private Sub txtNumFacturas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumFacturas.TextChanged

        FormatoTextBox(sender, 1)

    End Sub

    Private Sub cbTipoCoste_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoCoste.SelectedIndexChanged

        ' The invoice-count panel is visible only for index 2, the average over the last N
        ' invoices.
        Select Case cbTipoCoste.SelectedIndex
            Case 0
                pCompras.Visible = False
            Case 1
                pCompras.Visible = False
            Case 2
                pCompras.Visible = True
            Case 3
                pCompras.Visible = False
            Case 4
                pCompras.Visible = False

        End Select

    End Sub
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click

        Dim Dlg As New dlgBuscadorArticulos


        Dlg.Owner = Me
        Dlg.ShowDialog()

        ' The Tag set from Dlg.Codigo is then overwritten by CargarDatosArticulo, which reloads
        ' the article by its reference.
        If Dlg.OK Then
            txtRefArticulo.Text = Dlg.Referencia
            txtRefArticulo.Tag = Dlg.Codigo
            CargarDatosArticulo()
        End If

    End Sub

    Private Sub CargarDatosArticulo()
        Dim ds As DataSet

        ds = New DataSet
        If txtRefArticulo.Text <> "" Then
            ' Apostrophes are doubled so a reference containing one stays inside the SQL string
            ' literal.
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", ds)

            ' Only the first matching row is used. With no match, the name and Tag are cleared but
            ' the typed reference is kept.
            If ds.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If


    End Sub

    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim Dlg As New dlgBuscador
        Dlg.Owner = Me
        Dlg.TipoBuscador = dlgBuscador.Buscadores.Representantes
        Dlg.ShowDialog()

        ' A non-numeric code, for example when nothing was chosen, leaves the previous
        ' representative unchanged.
        If IsNumeric(Dlg.Codigo) Then
            lbNRepresentante.Tag = Dlg.Codigo
            lbNRepresentante.Text = Dlg.Codigo
            lbRepresentante.Text = Dlg.Nombre
        End If
    End Sub

    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        ' The representative panel is shown only while its checkbox is checked.
        If chRepresentante.Checked Then
            pRepresentante.Visible = True
        Else
            pRepresentante.Visible = False
        End If
    End Sub

End Class
