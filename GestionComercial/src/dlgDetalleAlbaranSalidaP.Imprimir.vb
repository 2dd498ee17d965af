' Builds and prints a supplier delivery note titled "ALBARAN DE ENTRADA", and keeps the dialog's
' supplier fields and line amounts up to date. The print button asks for a print type, then calls
' the shared Imprimir. Imprimir reads the header and detail rows from the database into a
' DataSetImp, chooses either a stored report design or a built-in report class, and then previews
' it, prints it through a printer dialog, or prints it directly. The supplier events all set the
' code and then call CargarDatosProveedor. CalculaImporte recomputes every grid line before the
' totals are refreshed.
#Region "Imports"
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
#End Region

Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The current Valorado checkbox state is passed to the print-type dialog, and the dialog's
    ''' value is used afterwards. Nothing prints unless the dialog reports ok, and this path always
    ''' opens the preview.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim t As New dlgTipoImpresion
        t.Owner = Me
        t.valorado = Me.chValorado.Checked

        t.ShowDialog()
        If t.ok Then
            ' The document key is the series text joined to the code label, so series "A" and code
            ' "0012" give "A0012".
            Imprimir(Me.cbSerie.Text & Me.lbCodigo.Text, True, False, t.NDiseño, t.valorado)
        End If
    End Sub

    ''' <summary>
    ''' Shared, so it can print any note without an open form. With only the number given, it prints
    ''' one copy of the built-in design on the default printer with no preview.
    ''' </summary>
    Public Shared Sub Imprimir(ByVal NAlbaranImprimir As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal NDiseño As String = "", Optional ByVal Valorado As Boolean = False)
        ' Declared without a type so it can hold either a loaded ReportDocument or one of the
        ' built-in report classes; every member call on it is late-bound.
        Dim impReport

        Dim impCabecera As New DataSetImp
        Dim imptablaEnter As New DataSet

        ' Company data goes into the same dataset the report binds to, alongside the header and
        ' line tables filled below.
        CargarDatosEmpresa(impCabecera)

        ' TotalDto is the early-payment discount worked out in SQL, with a null DtoPPago counted
        ' as 0: Total 200 with DtoPPago 5 gives 10. Because of the inner join, a note whose
        ' supplier is missing returns no rows and ends at the "not found" message.
        ConsultaSQL("SELECT AlbaranesSalidaP.*,(AlbaranesSalidaP.Total*isNull(AlbaranesSalidaP.DtoPPago,0)/100) As TotalDto,TiposRetencion.Valor AS ValorRetenc,  TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec, Proveedores.Nombre As Proveedor,Proveedores.CIF,Proveedores.Direccion,Proveedores.CPostal, " &
                " Proveedores.Poblacion,Proveedores.Provincia,Proveedores.Pais,FormasPago.Descripcion As FormaPago, Proveedores.Telefono, Proveedores.Fax,Proveedores.web FROM " &
                " Proveedores INNER JOIN " &
                " AlbaranesSalidaP ON " &
                " Proveedores.NProveedor = AlbaranesSalidaP.NProveedor LEFT OUTER JOIN " &
                " TiposRetencion ON AlbaranesSalidaP.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN " &
                " TiposIVA ON AlbaranesSalidaP.TipoIva = TiposIVA.NIVA LEFT OUTER JOIN " &
                " FormasPago ON AlbaranesSalidaP.CPago = FormasPago.CPago " &
                " WHERE AlbaranesSalidaP.Nalbaran='" & Replace(NAlbaranImprimir, "'", "''") & "'", imptablaEnter)

        ' Only the first row is read, so the note number is expected to match at most one header.
        If imptablaEnter.Tables(0).Rows.Count > 0 Then

            Dim poblacion As String = ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Poblacion"))
            Dim provincia As String = ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Provincia"))
            Dim pais As String = ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Pais"))
            Dim Cpostal As String = ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("CPostal"))

            ' Multi-line address block; CPostal 28001 and Poblacion Madrid give the line "28001 -
            ' Madrid".
            Dim Donde As String = ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Proveedor")) & vbCrLf &
                        ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Direccion")) & vbCrLf &
                        Cpostal & " - " & poblacion & vbCrLf &
                        provincia & vbCrLf &
                        pais
            ' Arguments are positional and must follow the column order of the Factura table; the
            ' empty strings fill columns this note does not use. Rates are fixed at two decimals,
            ' while TotalDto uses the sales decimal setting.
            impCabecera.Factura.AddFacturaRow(NAlbaranImprimir,
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("NProveedor")),
                     Donde,
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("CIF")),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Direccion")),
                     "",
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("CPostal")) + "  " + ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Poblacion")),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Provincia")),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Pais")),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Fecha"), Now),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("BaseImponible"), 0),
                     Format(CDbl(ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("ValorI"), 0)), "0.00"),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("ImporteIva"), 0),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Total"), 0),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("FormaPago"), "Contado"),
                     "",
                     "",
                     "",
                     "",
                     "",
                     "",
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Observaciones")),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("DtoPPago"), 0),
                     Format(ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("TotalDto"), 0), Aplicacion.Decimales.DecimVenta),
                     "",
                     "",
                     Format(CDbl(ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("ValorRetenc"), 0)), "0.00"),
                     Format(CDbl(ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("ImporteRetencion"), 0)), "0.00"),
                     Format(CDbl(ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("ImporteRecargo"), 0)), "0.00"),
                     Format(CDbl(ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("ValorRec"), 0)), "0.00"),
                     "", "ALBARAN DE ENTRADA", "", "", "", "€", Now, "", "", Now, "", "",
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("NOrden")),
                     "",
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("NProceso")),
                     "",
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Telefono")),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("Fax")),
                     ExtraeCampo(imptablaEnter.Tables(0).Rows(0).Item("web")))


            ' Sequence number for the detail rows, starting at 0 and following NConcepto order.
            Dim cont As Long = 0

            Dim impDatosAlbEnt As New DataSet

            ConsultaSQL("SELECT * FROM DetalleAlbaranSalidaP WHERE NAlbaran='" & Replace(NAlbaranImprimir, "'", "''") & "' Order By NConcepto", impDatosAlbEnt)
            Dim dr As DataRow
            For Each dr In impDatosAlbEnt.Tables(0).Rows
                ' The placeholder size "NINGUNA" and colour "NINGUNO" print as blanks.
                Dim Talla As String = IIf(ExtraeCampo(dr("Talla")) = "NINGUNA", "", ExtraeCampo(dr("Talla")))
                Dim Color As String = IIf(ExtraeCampo(dr("Color")) = "NINGUNO", "", ExtraeCampo(dr("Color")))

                impCabecera.DetalleAlbEntrada.AddDetalleAlbEntradaRow(cont,
                                         ExtraeCampo(dr("Cantidad")),
                                         ExtraeCampo(dr("Concepto")),
                                         "",
                                         Color,
                                         Talla,
                                         IIf(IsDBNull(dr(("Precio"))), "", Format(ExtraeCampo(dr(("Precio")), 0), Aplicacion.Decimales.DecimCompra)),
                                         ExtraeCampo(dr(("Dto"))),
                                         IIf(IsDBNull(dr(("Importe"))), "", Format(ExtraeCampo(dr(("Importe")), 0), Aplicacion.Decimales.DecimCompra)),
                                         "",
                                         ExtraeCampo(dr(("Referencia"))), "", "", ExtraeCampo(dr(("NMedida"))), "", "", "", "", "", "", "")
                cont = cont + 1
            Next

            ' A design number above zero selects a stored design, and text that is not numeric
            ' falls back to "0", which selects a built-in report.
            If CInt(TextoNumerico(NDiseño, "0")) > 0 Then
                If Valorado Then
                    ' Valued prints read design type 19 and non-valued prints read type 18. The
                    ' stored report bytes overwrite tempImp.rpt in the startup folder.
                    ConsultaSQL("Select Informe from DetalleDiseñoImpresion Where NDiseño='" & Replace(NDiseño, "'", "''") & "' and NTipoDiseño='19'", imptablaEnter)
                    Dim registro As DataRow = imptablaEnter.Tables(0).Rows(0)
                    Dim bytImagen() As Byte
                    bytImagen = ExtraeCampo(registro.Item("Informe"))
                    Dim longitud As Integer = bytImagen.Length
                    Dim fs As New FileStream(Application.StartupPath & "\tempImp.rpt", FileMode.Create)
                    fs.Write(bytImagen, 0, bytImagen.Length)
                    ' The stream is closed before Load so the file is complete on disk.
                    fs.Close()

                    impReport = New ReportDocument()
                    ' OpenReportByTempCopy makes the engine work on its own copy rather than
                    ' holding tempImp.rpt.
                    impReport.Load(Application.StartupPath + "\tempImp.rpt", OpenReportMethod.OpenReportByTempCopy)

                Else


                    ' Same steps as the valued branch, but for design type 18.
                    ConsultaSQL("Select Informe from DetalleDiseñoImpresion Where NDiseño='" & Replace(NDiseño, "'", "''") & "' and NTipoDiseño='18'", imptablaEnter)
                    Dim registro As DataRow = imptablaEnter.Tables(0).Rows(0)
                    Dim bytImagen() As Byte
                    bytImagen = ExtraeCampo(registro.Item("Informe"))
                    Dim longitud As Integer = bytImagen.Length
                    Dim fs As New FileStream(Application.StartupPath & "\tempImp.rpt", FileMode.Create)
                    fs.Write(bytImagen, 0, bytImagen.Length)
                    fs.Close()

                    impReport = New ReportDocument()
                    impReport.Load(Application.StartupPath + "\tempImp.rpt", OpenReportMethod.OpenReportByTempCopy)
                End If
            Else

                ' With no stored design, moduloSinTallaColor picks the layouts without size and
                ' colour, and Valorado picks the priced or unpriced variant.
                If moduloSinTallaColor Then
                    If Valorado Then
                        impReport = New AlbaranEntradaSinTallaColor
                    Else
                        impReport = New AlbaranEntradaNVSinTallaColor
                    End If
                Else
                    If Valorado Then
                        impReport = New AlbaranEntrada
                    Else
                        impReport = New AlbaranEntradaNV
                    End If
                End If
            End If

            If Not impReport Is Nothing Then

                ' Binds the whole DataSetImp, so company, header and line tables all reach the
                ' report.
                impReport.SetDataSource(impCabecera)
                ' Preview takes priority, and SolicitarImpresora is only checked when no preview
                ' is requested.
                If Previsualizar Then
                    Dim r As New dlgImprimir
                    r.Impresora.ReportSource = impReport
                    r.Impresora.Refresh()
                    r.ShowDialog()
                ElseIf SolicitarImpresora Then
                    Dim oPrintDialog1 As New PrintDialog
                    ' A fresh PrinterSettings makes the dialog open on the default printer.
                    oPrintDialog1.PrinterSettings = New Printing.PrinterSettings
                    If oPrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        impReport.PrintOptions.PrinterName = oPrintDialog1.PrinterSettings.PrinterName
                        ' Copies, collation and page range come from the dialog; cancelling prints
                        ' nothing.
                        impReport.PrintToPrinter(oPrintDialog1.PrinterSettings.Copies, oPrintDialog1.PrinterSettings.Collate, oPrintDialog1.PrinterSettings.FromPage, oPrintDialog1.PrinterSettings.ToPage)
                    End If

                Else
                    ' Start and end page 0 print every page: one copy, not collated.
                    impReport.PrintToPrinter(1, False, 0, 0)
                End If
                ' Runs after the preview closes or printing finishes, releasing the report.
                impReport.Close()
                impReport.Dispose()
            End If
        Else
            ' Reached when the header query returns no rows.
            MsgBox("NO EXISTE EL ALBARÁN A IMPRIMIR", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Enter with a code loads that supplier, and Enter on an empty box opens the search instead.
    ''' </summary>
    Private Sub txtNProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtNProveedor.Text <> "" Then
                Call CargarDatosProveedor()
            Else
                btnBuscar.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The supplier is only changed when the search returns a code; the search form is disposed
    ''' either way.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador
        f.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        f.Owner = Me
        f.Cargar = True
        f.ShowDialog()
        If f.Codigo <> "" Then
            Me.txtNProveedor.Text = f.Codigo
            Me.lblNombre.Text = f.Nombre
            Call CargarDatosProveedor()
        End If
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Takes the supplier from the maintenance form only when it reports ok.
    ''' </summary>
    Private Sub btnProveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProveedores.Click
        Dim f As New frmProveedores
        f.Owner = Me
        f.ShowDialog()
        If f.ok Then
            Me.txtNProveedor.Text = f.codigo
            Me.lblNombre.Text = f.nombre
            Call CargarDatosProveedor()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes each line amount from price, quantity and discount, then refreshes the totals.
    ''' </summary>
    Private Sub CalculaImporte()

        Dim Cantidad As Decimal
        Dim ImporteLinea As Decimal
        Dim Dto As Decimal

        Dim Precio As Decimal

        For Each row As DataGridViewRow In Me.dgConceptos.Rows
            If Not row.IsNewRow Then

                Cantidad = TextoNumerico(row.Cells(cCantidad.Name).Value)
                Precio = TextoNumerico(row.Cells(cPrecio.Name).Value)
                ' The discount counts only when both Valorado and Descuento are checked; otherwise
                ' it is 0.
                Dto = IIf(Me.chValorado.Checked And Me.chDescuento.Checked, CDec(TextoNumerico(row.Cells(cDto.Name).Value)), 0)

                ' Price 10, quantity 3 and discount 10 give 30 - 3 = 27.
                ImporteLinea = (Precio * Cantidad) - (Precio * Cantidad * Dto / 100)

                ' A row with an empty Tag and quantity 0 shows a blank amount instead of a
                ' formatted zero.
                If CStr(row.Tag) = "" And Cantidad = 0 Then
                    row.Cells(cImporte.Name).Value = ""
                Else
                    row.Cells(cImporte.Name).Value = Format(ImporteLinea, Aplicacion.Decimales.DecimCompra)
                End If


            End If
        Next

        ' Line amounts are written first so that CalcularImporte and then CalcularTotal see the
        ' new values.
        Call CalcularImporte()
        Call CalcularTotal()

    End Sub

    ''' <summary>
    ''' Adds tax and surcharge to the base and subtracts withholding, reading the shown labels;
    ''' nothing happens while bloqueo2 is set.
    ''' </summary>
    Private Sub CalcularTotal()
        If bloqueo2 Then Exit Sub

        Dim base As Decimal = TextoNumerico(Me.lbBase.Text)
        Dim iva As Decimal = TextoNumerico(Me.lbImporteIVA.Text)
        Dim recargo As Decimal = TextoNumerico(Me.lbImporteRecargo.Text)
        Dim retencion As Decimal = TextoNumerico(Me.lbImporteRetencion.Text)
        ' Base 100, IVA 21, surcharge 5.2 and withholding 15 give 111.2, formatted with the
        ' purchase decimals.
        Me.lbTotal.Text = Format(base + iva + recargo - retencion, Aplicacion.Decimales.DecimCompra)

    End Sub

End Class
