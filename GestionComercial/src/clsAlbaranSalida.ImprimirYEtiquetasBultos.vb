' Builds the printed delivery note and the parcel labels for an outgoing delivery note. Imprimir
' loads the note and fills a DataSetImp with company data, one Factura header row, the detail
' lines, a VAT summary and due dates. When printing in English, it swaps article names, colours
' and sizes for English ones. It then picks a Crystal report, either a stored design or a built-in
' report class, and previews, prints or exports it. ImprimirEtiquetasBultosCrystal sums parcel
' volume, resolves a country code, and then either calls the carrier's label routine or fills one
' EtiquetaBulto row per parcel and prints it through Crystal. Both methods are Shared and rebuild
' clsAlbaranSalida from the note number, so no state carries over between calls.
Imports cc = GestionComercial.ModuloComun
Imports dp = GestionComercial.frmDlgImpresoraMatricial
Imports CrystalDecisions.Shared
Imports System.IO

Partial Public Class clsAlbaranSalida

    ''' <summary>
    ''' The caller's español value is only a default. A non-empty NDiseño other than "0" makes the
    ''' design's Ingles flag decide the language. "0" swaps in the customer's design but keeps the
    ''' language. An empty NDiseño keeps the language and leads to the built-in reports.
    ''' </summary>
    Public Shared Sub Imprimir(ByVal NAlbaran As String, ByVal valorar As Boolean, ByVal español As Boolean, ByVal NDiseño As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing, Optional ByVal Copias As Integer = 1, Optional ByVal Exportar As Boolean = False, Optional ByVal TipoExportacion As CrystalDecisions.Shared.ExportFormatType = ExportFormatType.PortableDocFormat)
        Dim dtDiseño As DataSet
        Dim DS As New DataSetImp
        Dim dtDatosCliente As New DataSet
        Dim Rep As clsRepresentante
        Dim al As New clsAlbaranSalida(NAlbaran)

        Dim dtDetalle As DataSet
        Dim dr As dsAplicacion.DetalleAlbaranSalidaRow
        Dim drIva As dsAplicacion.IvaRow
        Dim drVto As dsAplicacion.VencimientosRow
        Dim TipoIva As String

        Dim informe As Object

        Dim talla As String
        Dim color As String

        Dim NombreIngles As String
        Dim TallaIngles As String
        Dim ColorIngles As String
        Dim impresion As ImpresionExterna

        TipoIva = "€"

        ' Same company-data load as the label method, which later reads the company fields from
        ' Cabecera(0).
        CargarDatosEmpresa(DS, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        Rep = New clsRepresentante(al.NRepresentante)
        ' TotalDto is Total*DtoPPago/100, so a total of 200 with DtoPPago 5 gives 10, and a null
        ' DtoPPago gives 0. Rows(0) is read later without a count check, so the note must exist
        ' and join to its customer through the INNER JOIN.
        ConsultaSQL("SELECT Clientes.web,Clientes.Telefono,Clientes.NDiseño,(Albaranes.Total*isNull(Albaranes.DtoPPago,0)/100) As TotalDto, TiposRetencion.Valor AS ValorRetenc , TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec " & _
                    " FROM Clientes LEFT OUTER JOIN Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo " & _
                    " LEFT OUTER JOIN   Paises ON Poblaciones.NPais = Paises.Codigo " & _
                    " LEFT OUTER JOIN  Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND  " & _
                    " Poblaciones.NPais = Provincias.NPais INNER JOIN Albaranes ON Clientes.NCliente = Albaranes.NCliente LEFT OUTER JOIN " & _
                    " FormasPago ON Albaranes.CPago = FormasPago.CPago LEFT OUTER JOIN  TiposRetencion ON Albaranes.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN " & _
                    " TiposIVA ON TiposIVA.NIVA = Albaranes.TipoIva " & _
                     " WHERE Albaranes.NAlbaran='" & Replace(NAlbaran, "'", "''") & "'", dtDatosCliente)
        ' "0" means "use the customer's own design", read from the row just loaded.
        If NDiseño = "0" Then
            NDiseño = cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy")
        ElseIf NDiseño <> "" Then
            ConsultaSQL("SELECT NDiseño,Nombre,Ingles FROM DiseñosImpresiones Where NDiseño='" & Replace(NDiseño, "'", "''") & "'", dtDiseño)
            If dtDiseño.Tables(0).Rows.Count > 0 Then
                ' A true Ingles flag switches everything below to English: the title, the article
                ' names, colours and sizes.
                If cc.ExtraeCampo(dtDiseño.Tables(0).Rows(0).Item("Ingles"), False, "dd/MM/yy") Then
                    español = False
                Else
                    español = True
                End If
            End If
        End If


        ' Exactly one header row. The date goes through Format and CDate, which drops the time
        ' part. The tax base is formatted to the sales decimals and turned back into a Double, so
        ' it is stored already rounded. The payment name reads "Contado" unless the note uses a
        ' form of payment.
        DS.Factura.AddFacturaRow(NAlbaran, al.NCliente, al.DatosImpresionCliente, al.NIF, al.DireccionEntrega, al.CPostal, _
                                 al.Poblacion, al.Provincia, al.Pais, CDate(Format(al.Fecha, "dd/MM/yy")), CDbl(Format(al.BaseImponible, Aplicacion.Decimales.DecimVenta)), _
                                 Format(CDbl(cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("ValorI"), 0, "dd/MM/yy")), "0.00"), al.ImporteIva, al.Total, al.TipoFormaPago, al.NFormaPago, IIf(al.TipoFormaPago = clsAlbaranSalida.TiposFormasPago.FormaPago, al.NombreFormaPago, "Contado"), "", "", "", "", _
                                 IIf(al.ImprimirObservaciones, al.Observaciones, ""), al.DescuentoProntoPago, al.ImporteDescuentoProntoPago, "",
                                  "", cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("ValorRetenc"), 0, "dd/MM/yy"), al.ImporteRetencion, CDbl(cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("ValorRec"), 0, "dd/MM/yy")), al.ImporteRecargo.ToString("0.00"), al.SubcuentaCliente, _
                                 IIf(español = True, "ALBARÁN", "PACKING LIST"), al.NombreRepresentante, al.Bultos, al.DireccionEntrega, TipoIva, _
                                 Now, Rep.Web, cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("Telefono"), "", "dd/MM/yy"), Now, "", al.NombreTransportista, "", "", "", "", al.Telefono, al.Fax, cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("web"), "", "dd/MM/yy"))
        Dim j As Long

        ' j numbers the detail rows from 0 in load order and goes up once per line in both
        ' language branches.
        j = 0
        dtDetalle = New DataSet
        For Each dr In al.dtDetalleAlbaran

            ' The placeholder values NINGUNA and NINGUNO print as blanks rather than as text.
            talla = IIf(dr.Talla = "NINGUNA", "", dr.Talla)
            color = IIf(dr.Color = "NINGUNO", "", dr.Color)
            If español = True Then
                ' Spanish row: a zero price or amount prints blank, and the discounts go through
                ' unformatted. The extra gross field is Precio*Cantidad, so 2.5 × 4 gives 10,
                ' before any discount.
                DS.DetalleFactura.AddDetalleFacturaRow(j, dr.Cantidad, 0, dr.Concepto, dr.CodBarras, "", color, talla, IIf(dr.Precio = 0, "", Format(dr.Precio, Aplicacion.Decimales.DecimVenta)), dr.Dto, dr.Dto2, IIf(dr.Importe = 0, "", Format(dr.Importe, Aplicacion.Decimales.DecimVenta)), "", dr.Referencia, al.Importe, "", dr.NMedida, dr.CodBarras, dr.CodBarras2, dr.ReferenciaCliente, _
                                            dr.CodBarrasCliente, dr.ReferenciaCliente, dr.ReferenciaProveedor, dr.CodBarrasProveedor, (dr.Precio) * (dr.Cantidad), dr.NArticulo, dr.NLote,
                                            ObtenerTasasLinea(al.dtTasas, dr.NConcepto), ObtenerNombreTasasLinea(al.dtTasas, dr.NConcepto))
            Else
                ' English data is looked up only when the line has a real size or colour.
                ' Otherwise the Spanish concept is kept even if the article has an English name.
                If talla <> "" Or color <> "" Then
                    ' Matches the line's exact colour and size within the article's size and
                    ' colour groups. ISNULL lets an article without a group match an empty value.
                    ' dtDetalle is reused for each line.
                    ConsultaSQL("SELECT Articulos.NombreIngles, Colores.ColorIngles, Tallas.TallaIngles FROM Articulos LEFT OUTER JOIN " & _
                                " Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas LEFT OUTER JOIN " & _
                                " Colores ON Articulos.NGrupoColores = Colores.NGrupoColores WHERE (Articulos.NArticulo = '" & dr.NArticulo.ToString & "') and ISNULL(Colores.Color,'')='" & Replace(dr.Color, "'", "''") & "' and ISNULL(Tallas.Talla,'')='" & Replace(dr.Talla, "'", "''") & "'", dtDetalle)
                    If dtDetalle.Tables(0).Rows.Count > 0 Then
                        NombreIngles = cc.ExtraeCampo(dtDetalle.Tables(0).Rows(0).Item("NombreIngles"), "", "dd/MM/yy")
                        ' Checked against the raw placeholder again, so a "NINGUNA" size never
                        ' takes a translated value from the query.
                        TallaIngles = IIf(dr.Talla = "NINGUNA", "", cc.ExtraeCampo(dtDetalle.Tables(0).Rows(0).Item("TallaIngles"), "", "dd/MM/yy"))
                        ColorIngles = IIf(dr.Color = "NINGUNO", "", cc.ExtraeCampo(dtDetalle.Tables(0).Rows(0).Item("ColorIngles"), "", "dd/MM/yy"))
                    Else
                        NombreIngles = ""
                        TallaIngles = ""
                        ColorIngles = ""
                    End If
                Else
                    NombreIngles = ""
                    TallaIngles = ""
                    ColorIngles = ""
                End If
                ' Each English field falls back to the Spanish text when its translation is empty.
                ' Unlike the Spanish branch, the discounts are formatted with the sales decimals
                ' here.
                DS.DetalleFactura.AddDetalleFacturaRow(j, dr.Cantidad, 0, IIf(NombreIngles = "", dr.Concepto, NombreIngles), dr.CodBarras, "",
                                                     IIf(ColorIngles = "", color, ColorIngles), IIf(TallaIngles = "", talla, TallaIngles), IIf(dr.Precio = 0, "",
                                                     Format(dr.Precio, Aplicacion.Decimales.DecimVenta)),
                                                      Format(dr.Dto, Aplicacion.Decimales.DecimVenta), Format(dr.Dto2, Aplicacion.Decimales.DecimVenta), _
                                                     IIf(dr.Importe = 0, "", Format(dr.Importe, Aplicacion.Decimales.DecimVenta)), "", _
                                                     dr.Referencia, al.Importe, "", dr.NMedida, dr.CodBarras, dr.CodBarras2, dr.ReferenciaCliente, _
                                                     dr.CodBarrasCliente, dr.ReferenciaCliente, dr.ReferenciaProveedor, dr.CodBarrasProveedor, (dr.Precio) * (dr.Cantidad), dr.NArticulo, dr.NLote, ObtenerTasasLinea(al.dtTasas, dr.NConcepto), ObtenerNombreTasasLinea(al.dtTasas, dr.NConcepto))
            End If
            j += 1
        Next

        ' One summary row per VAT rate held in the note's dtIva table.
        For Each drIva In al.dtIva.Rows
            DS.ResumenIVA.AddResumenIVARow(drIva.BaseImponible, drIva.NombreTipoIva, drIva.CuotaIva, drIva.CuotaRecargo, drIva.Total)
        Next

        ' One row per due date, in the order of dtVencimientos.
        For Each drVto In al.dtVencimientos.Rows
            DS.Vencimientos.AddVencimientosRow(drVto.Numero, drVto.Fecha, drVto.Total, drVto.NombreClase)
        Next

        ' dtDatosCliente is reused for the series lookup. A series overrides the design only when
        ' both ForzarDiseno and OcultarSerie are true. This happens after the language was chosen,
        ' so the forced design does not change the language.
        ConsultaSQL("Select * from SeriesAlbaranes Where Serie='" & Replace(al.SerieAlbaran, "'", "''") & "'", dtDatosCliente)
        If dtDatosCliente.Tables(0).Rows.Count > 0 Then
            If (cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("ForzarDiseno"), 0, "dd/MM/yy") = True And cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("OcultarSerie"), 0, "dd/MM/yy") = True) Then
                NDiseño = cc.ExtraeCampo(dtDatosCliente.Tables(0).Rows(0).Item("NDiseño"), 0, "dd/MM/yy")
            End If
        End If
        Dim bFax As Boolean
        bFax = False
        ' A design number greater than 0 loads a stored design. A non-numeric or empty value falls
        ' through to the built-in report classes.
        If CInt(cc.TextoNumerico(NDiseño, "0", -1, False)) > 0 Then
            If valorar Then
                ' Any discount on the note selects the layout with discount columns, and no
                ' discount selects the one without them. The same three-way choice repeats in both
                ' branches below.
                If al.Descuento Or al.Descuento2 Then
                    informe = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.Albaran)
                Else
                    informe = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.AlbaranSinDto)
                End If
            Else
                informe = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.AlbaranSinValorar)
            End If
        Else
            ' moduloSinTallaColor picks the layout variants without size and colour columns.
            If Not moduloSinTallaColor Then
                If valorar Then
                    If al.Descuento Or al.Descuento2 Then
                        informe = New Albaran
                    Else
                        informe = New AlbaranSinDto
                    End If
                Else
                    informe = New AlbaranSinValorar
                End If
            Else
                If valorar Then
                    If al.Descuento Or al.Descuento2 Then
                        informe = New AlbaranSinTallaColor
                    Else
                        informe = New AlbaranSinDtoSinTallaColor
                    End If
                Else
                    informe = New AlbaranSinValorarSinTallaColor
                End If
            End If
        End If

        If bFax Then
            impresion = New ImpresionExterna
        Else
            ' The Nothing check skips all output when no report object was obtained.
            If Not informe Is Nothing Then
                ' The data source must be set before preview, print or export, or the report has
                ' no rows to show.
                informe.SetDataSource(DS)
                If Not Exportar Then
                    If Previsualizar Then
                        Dim dlgVista As New dlgImprimir
                        dlgVista.Impresora.ReportSource = informe
                        dlgVista.Impresora.Refresh()
                        dlgVista.ShowDialog()
                    Else
                        ' Printer settings, when given, supply the printer, copies, collation and
                        ' page range. Otherwise Copias goes to the report's own printer, where 0,
                        ' 0 means all pages.
                        If Not ParametrosImpresion Is Nothing Then
                            informe.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                            informe.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
                        Else
                            informe.PrintToPrinter(Copias, False, 0, 0)
                        End If
                    End If
                Else
                    Dim extension As String
                    extension = cc.FormatoExportacion(TipoExportacion)
                    ' The export file lands in the user's temp folder, named "Albaran" plus the
                    ' note number plus the extension for the chosen format.
                    informe.ExportToDisk(TipoExportacion, Path.GetTempPath & "Albaran" & NAlbaran & extension)
                End If
                ' Reached after preview, print or export alike, so the report's resources are
                ' released on each of those paths.
                informe.Close()
                informe.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' NDiseño picks both the label printer and the label layout. An empty value means the built-in
    ''' EtiquetaBulto report.
    ''' </summary>
    Public Shared Sub ImprimirEtiquetasBultosCrystal(ByVal NAlbaran As String, ByVal NDiseño As String)
        Dim clsDatosLocales As New clsDatosLocales
        Dim dlDatosLocales As dsDatosLocales.ImpresoraEtiquetasRow
        dlDatosLocales = clsDatosLocales.DatosLocales.ImpresoraEtiquetas(0)
        Dim al As New clsAlbaranSalida(NAlbaran)
        Dim dlr As dsAplicacion.DetalleBultosAlbaranRow
        Dim DS As New DataSetImp
        Dim EmpresaDS As New DataSetImp
        Dim dt As DataTable
        Dim CodInterpais As String
        Dim Volumen As Decimal
        CargarDatosEmpresa(EmpresaDS, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        ' Ends without printing when there is no company header, since every label row reads
        ' Cabecera(0).
        If EmpresaDS.Cabecera.Rows.Count <= 0 Then
            Exit Sub
        End If
        dt = New DataTable
        CodInterpais = ""
        ' Uses the first country whose name starts with the note's country text, so a partial name
        ' can match. If none matches, it falls back to the customer's NPais.
        ConsultaSQL("Select Codigo FROM Paises Where Nombre LIKE '" & Replace(al.Pais, "'", "''") & "%'", dt, -1)
        If dt.Rows.Count > 0 Then
            CodInterpais = cc.ExtraeCampo(dt.Rows(0).Item("Codigo"), "", "dd/MM/yy")
        Else
            dt = New DataTable
            ConsultaSQL("Select NPais FROM Clientes Where NCliente='" & Replace(al.NCliente, "'", "''") & "'", dt, -1)
            If dt.Rows.Count > 0 Then
                CodInterpais = cc.ExtraeCampo(dt.Rows(0).Item("NPais"), "", "dd/MM/yy")
            End If

        End If
        ' This is total volume, not a count. For example, two parcels of
        ' 0.5×0.4×0.3 give 0.06 + 0.06 = 0.12. The parcel count is dtBultos.Rows.Count.
        Volumen = 0
        For Each dlr In al.dtBultos.Rows
            Volumen = Volumen + (dlr.Alto * dlr.Ancho * dlr.Profundo)
        Next
        Dim TipoEtiquetado As clsEnvio.TiposEtiquetado

        ' The carrier's labelling type decides whether labels go to the carrier's routine or to
        ' the Crystal report.
        TipoEtiquetado = clsEnvio.TipoEtiquetadoTransportista(al.NTransportista)

        Select Case TipoEtiquetado
            Case clsEnvio.TiposEtiquetado.Azkar
                Dim Observaciones As String()
                Dim LoGip As String
                Dim Email As String
                Dim Telefono As String

                ' Lines of the shipping remarks map in order to LoGip, Email and Telefono. Empty
                ' lines are removed first, so "X", an empty line and "m@x" give LoGip X and Email
                ' m@x. Missing lines stay empty.
                Observaciones = al.ObservacionesEnvio.Split(New String() {vbNewLine}, StringSplitOptions.RemoveEmptyEntries)
                LoGip = ""
                Email = ""
                Telefono = ""

                If Observaciones.GetLength(0) > 0 Then
                    LoGip = Observaciones(0)
                End If
                If Observaciones.GetLength(0) > 1 Then
                    Email = Observaciones(1)
                End If
                If Observaciones.GetLength(0) > 2 Then
                    Telefono = Observaciones(2)
                End If

                ' The addressee is DireccionEnvio when set, otherwise the customer name. The
                ' parcel count is the number of parcel rows, and the volume is the sum computed
                ' above.
                clsEnvio.ImprimirEtiquetaEnvioAzkar(NAlbaran, IIf(al.DireccionEnvio <> "", al.DireccionEnvio, al.NombreCliente),
                                                       al.DireccionEntrega, al.CPostal, al.Poblacion, CodInterpais, al.dtBultos.Rows.Count, _
                                                       10, Volumen, clsEnvio.TiposMercanciaAzkar.Normal, LoGip, Email, _
                                                       Telefono, clsEnvio.TiposPortesAzkar.Pagados, 0, clsEnvio.TiposPortesAzkar.Pagados)
            Case Else
                ' One label row per parcel carries its NBulto and the total count. A note with no
                ' parcels still gets a single label numbered 1 of 1.
                If al.dtBultos.Rows.Count > 0 Then
                    For Each dlr In al.dtBultos.Rows
                        DS.EtiquetaBulto.AddEtiquetaBultoRow(al.NombreCliente, al.DireccionEntrega, al.CPostal, al.Telefono, al.Poblacion, al.Provincia, al.Pais, NAlbaran, EmpresaDS.Cabecera(0).Nombre, EmpresaDS.Cabecera(0).Telefono, EmpresaDS.Cabecera(0).Direccion, _
                                                           EmpresaDS.Cabecera(0).CPostal, EmpresaDS.Cabecera(0).Provincia, EmpresaDS.Cabecera(0).Poblacion, EmpresaDS.Cabecera(0).Pais, al.NombreTransportista, dlr.NBulto, al.dtBultos.Rows.Count)
                    Next
                Else
                    DS.EtiquetaBulto.AddEtiquetaBultoRow(al.NombreCliente, al.DireccionEntrega, al.CPostal, al.Telefono, al.Poblacion, al.Provincia, al.Pais, NAlbaran, EmpresaDS.Cabecera(0).Nombre, EmpresaDS.Cabecera(0).Telefono, EmpresaDS.Cabecera(0).Direccion, _
                                                           EmpresaDS.Cabecera(0).CPostal, EmpresaDS.Cabecera(0).Provincia, EmpresaDS.Cabecera(0).Poblacion, EmpresaDS.Cabecera(0).Pais, al.NombreTransportista, 1, 1)
                End If

                Dim Impresora As String

                Impresora = CargarImpresoraDiseño(NDiseño)
                ' This initial object is replaced in both branches below.
                Dim informe As New CrystalDecisions.CrystalReports.Engine.ReportDocument

                If NDiseño <> "" Then
                    informe = CargarDiseñoImpresion(NDiseño)
                Else
                    informe = New EtiquetaBulto
                End If
                informe.SetDataSource(DS)
                informe.PrintOptions.PrinterName = Impresora
                ' Prints one uncollated copy of all pages to the printer resolved from the design.
                informe.PrintToPrinter(1, False, 0, 0)
        End Select
    End Sub

End Class
