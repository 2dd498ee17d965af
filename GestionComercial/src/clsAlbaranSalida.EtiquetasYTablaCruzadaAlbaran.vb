' Part of the delivery-note class that prints documents for a note: it loads stored label designs
' and their printers, prints parcel labels, and prints a cross-tab report with sizes as columns.
' ImprimirTablaCruzada fills a DataSetImp with the company header, one header row for the note,
' the size columns for each size group and the detail lines. It then binds that data to a full or
' a summary report and previews, prints or exports it. ImprimirEtiquetasBultos3 finds a country
' code and the total parcel volume, then picks a label path based on the carrier. Every query that
' takes text doubles single quotes before adding it to the SQL.
Imports GestionComercial.ModuloComun
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class clsAlbaranSalida
#Region "Enumeraciones"
#End Region

#Region "Declaraciones"
#End Region

#Region "Propiedades"

#End Region

#Region "Metodos Publicos"


  ''' <summary>
  ''' Reads the Informe blob of the named design, writes it to tempImp.rpt in the temp folder and
  ''' loads that file as a report. It returns Nothing when no design has that name.
  ''' </summary>
  Public Shared Function CargarDiseñoImpresion(ByVal NomDiseño As String) As ReportDocument
    Dim dt As New DataTable

    ConsultaSQL("Select Informe from DetalleDiseñoEtiquetas Where Nombre='" & Replace(NomDiseño, "'", "''") & "'", dt, -1)

    If dt.Rows.Count > 0 Then
      Dim ArrayBinario As Byte()
      Dim row As DataRow = dt.Rows(0)

      ArrayBinario = ExtraeCampo(row("Informe"), "", "dd/MM/yy")

      Dim str As System.IO.FileStream
      ' FileMode.Create truncates any existing file, so each call replaces the design written by
      ' the one before.
      str = New System.IO.FileStream(System.IO.Path.GetTempPath() & "tempImp.rpt", IO.FileMode.Create)
      str.Write(ArrayBinario, 0, ArrayBinario.Length)
      str.Close()
      Dim doc As New ReportDocument
      doc.Load(System.IO.Path.GetTempPath() & "tempImp.rpt", OpenReportMethod.OpenReportByTempCopy)
      Return doc
    Else
      Return Nothing
    End If

  End Function

  ''' <summary>
  ''' Returns the printer stored with the design. When no design has that name, it falls back to the
  ''' first installed printer.
  ''' </summary>
  Public Shared Function CargarImpresoraDiseño(ByVal NomDiseño As String) As String
    Dim dt As New DataTable

    ConsultaSQL("Select Impresora from DetalleDiseñoEtiquetas Where Nombre='" & Replace(NomDiseño, "'", "''") & "'", dt, -1)

    If dt.Rows.Count > 0 Then
      Return ExtraeCampo(dt.Rows(0)("Impresora"), "", "dd/MM/yy")
    Else
      Return Printing.PrinterSettings.InstalledPrinters(0)
    End If

  End Function

  Public Shared Sub ImprimirEtiquetasBultos3(ByVal NAlbaran As String)
    Dim objDatosLocales As New clsDatosLocales
    Dim DLP As dsDatosLocales.ImpresoraEtiquetasRow = objDatosLocales.DatosLocales.ImpresoraEtiquetas(0)
    Dim alb As New clsAlbaranSalida(NAlbaran)
    Dim ds As New DataSetImp
    CargarDatosEmpresa(ds, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
    ' Without company header data, no label is printed and the method returns silently.
    If ds.Cabecera.Rows.Count <= 0 Then Exit Sub

    Dim dt As New DataTable
    Dim CodPais As String = ""
    ' The country is matched by name prefix (LIKE 'name%'), and the first returned row wins. If
    ' nothing matches, the client's NPais is used. If that also finds nothing, CodPais stays
    ' empty.
    ConsultaSQL("Select Codigo FROM Paises Where Nombre LIKE '" & Replace(alb.Pais, "'", "''") & "%'", dt, -1)
    If dt.Rows.Count > 0 Then
      CodPais = ExtraeCampo(dt.Rows(0)("Codigo"), "", "dd/MM/yy")
    Else
      dt = New DataTable
      ConsultaSQL("Select NPais FROM Clientes Where NCliente='" & Replace(alb.NCliente, "'", "''") & "'", dt, -1)
      If dt.Rows.Count > 0 Then
        CodPais = ExtraeCampo(dt.Rows(0)("NPais"), "", "dd/MM/yy")
      End If
    End If

    Dim Volumen As Decimal = 0

    ' Total volume is the sum of Alto*Ancho*Profundo over all parcels, in whatever units are
    ' stored. For example, parcels of 10x20x30 and 5x5x5 give 6000 + 125 = 6125.
    For Each dr As dsAplicacion.DetalleBultosAlbaranRow In alb.dtBultos.Rows
      Volumen += dr.Alto * dr.Ancho * dr.Profundo
    Next

    Select Case clsEnvio.TipoEtiquetadoTransportista(alb.NTransportista)
      Case clsEnvio.TiposEtiquetado.Azkar
        ' Blank lines are dropped before the first three lines are taken, so they don't use up one
        ' of the three observation slots. Lines after the third are ignored.
        Dim vec() As String = alb.ObservacionesEnvio.Split(New String() {vbNewLine}, StringSplitOptions.RemoveEmptyEntries)
        Dim ObsEnvio1 As String = ""
        Dim ObsEnvio2 As String = ""
        Dim ObsEnvio3 As String = ""

        If vec.GetLength(0) > 0 Then ObsEnvio1 = vec(0)
        If vec.GetLength(0) > 1 Then ObsEnvio2 = vec(1)
        If vec.GetLength(0) > 2 Then ObsEnvio3 = vec(2)
        ' Azkar gets a single call for the whole shipment with the parcel count and total volume.
        ' The recipient is DireccionEnvio when it is set, otherwise the client name.
        clsEnvio.ImprimirEtiquetaEnvioAzkar(NAlbaran, IIf(alb.DireccionEnvio <> "", alb.DireccionEnvio, alb.NombreCliente), alb.DireccionEntrega, alb.CPostal, alb.Poblacion, CodPais, alb.dtBultos.Rows.Count, 10, Volumen, clsEnvio.TiposMercanciaAzkar.Normal, ObsEnvio1, ObsEnvio2, ObsEnvio3, clsEnvio.TiposPortesAzkar.Pagados, 0, clsEnvio.TiposPortesAzkar.Pagados)
      Case Else
        ' Every other carrier type gets one label call per parcel, passing that parcel's NBulto
        ' along with the total parcel count.
        For Each dr As dsAplicacion.DetalleBultosAlbaranRow In alb.dtBultos.Rows
          clsEnvio.ImprimirEtiquetaEnvio(ds.Cabecera(0).Nombre, ds.Cabecera(0).Cif, ds.Cabecera(0).Telefono, NAlbaran, IIf(alb.DireccionEnvio <> "", alb.DireccionEnvio, alb.NombreCliente), alb.DireccionEntrega, alb.CPostal, alb.Poblacion, alb.Provincia, alb.Pais, dr.NBulto, alb.dtBultos.Rows.Count, alb.NombreTransportista, ds.Cabecera(0).Direccion, ds.Cabecera(0).CPostal, ds.Cabecera(0).Poblacion, ds.Cabecera(0).Provincia, ds.Cabecera(0).Pais, alb.Telefono)
        Next
    End Select
  End Sub

  ''' <summary>
  ''' Delegates to ValidarPermiso with the "ALBARANES CLIENTES" area and the "PERMITIR RIESGO"
  ''' permission.
  ''' </summary>
  Public Shared Function PermitirRiesgo() As Boolean
    Return ValidarPermiso("ALBARANES CLIENTES", "PERMITIR RIESGO", False)
  End Function

  ''' <summary>
  ''' Builds a multi-line address block. The first line is DireccionEnvio, or, when that is empty,
  ''' the client name followed by the trade name if it is set and differs. Empty parts add no line.
  ''' Postcode and town share one line, with " - " only when both are present: "28001" and "" give
  ''' "28001". Country always gets a line, and the observations come last with no trailing newline.
  ''' </summary>
  Private Function GenerarCadenaDireccion() As String
    Return IIf(DireccionEnvio = "",
               NombreCliente & vbNewLine &
               IIf(NombreComercialCliente = "" Or NombreCliente = NombreComercialCliente, "",
                   NombreComercialCliente & vbNewLine),
               DireccionEnvio & vbNewLine) & IIf(DireccionEntrega = "", "", DireccionEntrega & vbNewLine) & IIf(CPostal = "", "", CPostal) & IIf(CPostal <> "" And Poblacion <> "", " - ", "") & IIf(Poblacion = "", "", Poblacion) & IIf(CPostal <> "" Or Poblacion <> "", vbNewLine, "") & IIf(Provincia = "", "", Provincia & vbNewLine) & Pais & vbNewLine & ObservacionesEnvio
  End Function

  ''' <summary>
  ''' Queues every detail line's article, size, colour and quantity into the label buffer, using the
  ''' same fixed extra arguments each time.
  ''' </summary>
  Public Sub AnadirArticulosColaImpresion()
    For Each dr As DataRow In dtDetalleAlbaran
      clsDiseñosEtiquetas.AñadirArticuloAlBufer(dr("NArticulo"), dr("Talla"), dr("Color"), dr("Cantidad"), "", -1, "", 1.0)
    Next
  End Sub

  ''' <summary>
  ''' Output is chosen in this order: Exportar first, then Previsualizar, then SolicitarImpresora,
  ''' then direct printing. Resumen selects the summary report and adds VAT and due-date data.
  ''' </summary>
  Public Shared Sub ImprimirTablaCruzada(ByVal NAlbaran As String, Optional ByVal Previsualizar As Boolean = False,
                              Optional ByVal SolicitarImpresora As Boolean = False,
                              Optional ByVal ParametrosImpresion As PrinterSettings = Nothing,
                              Optional ByVal Exportar As Boolean = False,
                              Optional ByVal TipoExportacion As ExportFormatType = ExportFormatType.PortableDocFormat,
                              Optional ByVal Resumen As Boolean = False)

    Dim alb As New clsAlbaranSalida(NAlbaran)
    Dim Report As ReportClass
    Dim Talla As String
    Dim Color As String
    Dim Cantidad As String

    Dim ds As New DataSetImp

    Dim dt1 As New DataSet
    Dim dt2 As New DataSet
    ' Minimum number of size columns that the summary report is padded to.
    Dim ColumnasTallas As Integer = 20

    CargarDatosEmpresa(ds, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)

    ' The left joins let a missing client or rate still return the note's row, with nulls that
    ' ExtraeCampo turns into 0 or "". Rows(0) requires the note to exist.
    ConsultaSQL("SELECT Clientes.web,Clientes.Telefono,Clientes.CodContable, TiposRetencion.Valor AS ValorRetenc , TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec  FROM Albaranes LEFT OUTER JOIN Clientes ON Albaranes.NCliente=Clientes.NCliente LEFT OUTER JOIN  TiposRetencion ON Albaranes.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN  TiposIVA ON TiposIVA.NIVA = Albaranes.TipoIva  WHERE Albaranes.NAlbaran='" & Replace(NAlbaran, "'", "''") & "'", dt1)

    Dim Rep As New clsRepresentante(alb.NRepresentante)
    ' The payment name becomes "Contado" unless the payment type is FormaPago. Observations are
    ' included only when ImprimirObservaciones is set.
    ds.Factura.AddFacturaRow(NAlbaran, alb.NCliente, alb.DatosImpresionCliente, alb.NIF, alb.DireccionEntrega, alb.CPostal, alb.Poblacion, alb.Provincia, alb.Pais, alb.Fecha, alb.BaseImponible, CDbl(ExtraeCampo(dt1.Tables(0).Rows(0).Item("ValorI"), 0, "dd/MM/yy")), alb.ImporteIva, alb.Total, alb.TipoFormaPago, alb.NFormaPago, IIf(alb.TipoFormaPago = clsAlbaranSalida.TiposFormasPago.FormaPago, alb.NombreFormaPago, "Contado"), "", "", "", "", IIf(alb.ImprimirObservaciones, alb.Observaciones, ""), alb.DescuentoProntoPago, CInt(alb.Descuento2), "", "", ExtraeCampo(dt1.Tables(0).Rows(0).Item("ValorRetenc"), 0, "dd/MM/yy"), alb.ImporteRetencion, CDbl(ExtraeCampo(dt1.Tables(0).Rows(0).Item("ValorRec"), 0, "dd/MM/yy")), alb.ImporteRecargo.ToString("0.00"), ExtraeCampo(dt1.Tables(0).Rows(0).Item("CodContable"), "", "dd/MM/yy"), "ALBARAN", alb.NombreRepresentante, "", "", "€", alb.Fecha, Rep.Web, ExtraeCampo(dt1.Tables(0).Rows(0).Item("Telefono"), "", "dd/MM/yy"), alb.Fecha, "", alb.NombreTransportista, "", "", "", "", alb.Telefono, alb.Fax, ExtraeCampo(dt1.Tables(0).Rows(0).Item("web"), "", "dd/MM/yy"))
    ' Gets the distinct size groups of the note's articles. Lines without a matching article give
    ' a null group.
    ConsultaSQL("Select  DISTINCT  Articulos.NGrupoTallas from DetalleAlbaran left outer JOIN  Articulos ON DetalleAlbaran.NArticulo = Articulos.NArticulo Where NAlbaran='" & Replace(NAlbaran, "'", "''") & "' order by Articulos.Ngrupotallas", dt1)

    For Each r1 As DataRow In dt1.Tables(0).Rows
      ' A null group is queried with "is null", because an equality test against null matches no
      ' row in SQL.
      ConsultaSQL("Select * from Tallas Where NGrupoTallas" & IIf(ExtraeCampo(r1("NGrupoTallas"), "", "dd/MM/yy") = "", " is null", "='" & Replace(ExtraeCampo(r1("NGrupoTallas"), "", "dd/MM/yy"), "'", "''") & "'") & " order by Orden", dt2)
      If dt2.Tables(0).Rows.Count > 0 Then
        For Each r2 As DataRow In dt2.Tables(0).Rows
          ' The placeholder size "NINGUNA" is printed as a blank heading.
          Talla = IIf(ExtraeCampo(r2("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(r2("Talla"), "", "dd/MM/yy"))

          ds.Tallas.AddTallasRow(Talla, ExtraeCampo(r1("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(r2("Orden"), "", "dd/MM/yy"), NAlbaran)
        Next
      Else
        ' A group with no sizes defined still gets one blank size row, tagged with an empty group
        ' and Orden 0.
        ds.Tallas.AddTallasRow("", "", 0, NAlbaran)
      End If
    Next

    ' Detail lines come with their size group and the article name. Concepto is used when no
    ' article matches, and lines are ordered by group, article and concept.
    ConsultaSQL("SELECT DetalleAlbaran.*, Articulos.NGrupoTallas AS NGrupoT,isnull(Articulos.Nombre,Concepto) AS Articulo FROM  DetalleAlbaran left outer JOIN  Articulos ON DetalleAlbaran.NArticulo = Articulos.NArticulo Where NAlbaran='" & Replace(NAlbaran, "'", "''") & "' Order By Articulos.NGrupoTallas,DetalleAlbaran.NArticulo,DetalleAlbaran.NConcepto", dt1)

    For Each dr As DataRow In dt1.Tables(0).Rows
      Talla = IIf(ExtraeCampo(dr("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(dr("Talla"), "", "dd/MM/yy"))
      Color = IIf(ExtraeCampo(dr("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(dr("Color"), "", "dd/MM/yy"))
      Cantidad = ExtraeCampo(dr("Cantidad"), 0, "dd/MM/yy")
      ' The two discounts are added, not compounded. Precio 50, Dto 10 and Dto2 5 give 50 -
      ' 50*15/100 = 42.5.
      Dim PrecioConDto As Double = ExtraeCampo(dr("Precio"), 0, "dd/MM/yy") - ((ExtraeCampo(dr("Precio"), 0, "dd/MM/yy") * (ExtraeCampo(dr("Dto"), 0, "dd/MM/yy") + ExtraeCampo(dr("Dto2"), 0, "dd/MM/yy"))) / 100)
      ds.DetallePedido.AddDetallePedidoRow(ExtraeCampo(dr("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(dr("Referencia"), "", "dd/MM/yy"), ExtraeCampo(dr("Articulo"), "", "dd/MM/yy"), Color, Talla, Cantidad, ExtraeCampo(dr("Precio"), 0, "dd/MM/yy"), ExtraeCampo(dr("Importe"), 0, "dd/MM/yy"), ExtraeCampo(dr("NGrupoT"), "", "dd/MM/yy"), PrecioConDto, NAlbaran)
    Next

    If Resumen Then
      Dim dv As New DataView(dt1.Tables(0))
      ' Counts distinct Talla values across all detail lines, whatever their group. Blanked
      ' "NINGUNA" values are not counted separately, because this reads the raw column.
      Dim t As DataTable = dv.ToTable(True, "Talla")
      Dim num As Double = t.Rows.Count

      ' Pads the summary grid to at least ColumnasTallas size columns. With 7 distinct sizes, 13 filler
      ' sizes are added with Orden 1007 to 1019. Each filler's Talla is num spaces, so every
      ' filler stays a separate column. If there are already 20 or more sizes, nothing is added.
      While num < ColumnasTallas
        ds.Tallas.AddTallasRow("".PadRight(num), "---".PadRight(num), 1000 + num, NAlbaran)
        ' Each filler size also gets a detail row with zero quantity, price and amount, carrying
        ' the same padded size and group text.
        ds.DetallePedido.AddDetallePedidoRow("", "", "", "", "".PadRight(num), 0, 0, 0, "---".PadRight(num), 0, NAlbaran)
        num += 1
      End While
    End If

    If Resumen Then
      ' VAT breakdown and due dates are added only for the summary report.
      For Each dr As dsAplicacion.IvaRow In alb.dtIva.Rows
        ds.ResumenIVA.AddResumenIVARow(dr.BaseImponible, dr.NombreTipoIva, dr.CuotaIva, dr.CuotaRecargo, dr.Total)
      Next


      For Each dr As dsAplicacion.VencimientosRow In alb.dtVencimientos.Rows
        ds.Vencimientos.AddVencimientosRow(dr.Numero, dr.Fecha, dr.TotalDivisa, dr.NombreClase)
      Next
    End If

    ' This instance is always replaced by one of the two report classes below.
    Report = New ReportClass

    If Resumen Then
      Report = New AlbaranTablaCruzadaResumen
      Report.SetDataSource(ds)

    Else
      Report = New AlbaranTablaCruzada
      Report.SetDataSource(ds)
    End If

    If Not Exportar Then
      If Previsualizar Then
        ' Preview shows the bound report in the dlgImprimir viewer, refreshed before the modal
        ' dialog opens.
        Dim dlg As New dlgImprimir
        dlg.Impresora.ReportSource = Report
        dlg.Impresora.Refresh()
        dlg.ShowDialog()

      ElseIf SolicitarImpresora Then
        Dim pd As New PrintDialog
        pd.PrinterSettings = New Printing.PrinterSettings
        ' Prints only if the user confirms. Printer, copies, collation and page range all come
        ' from the dialog.
        If pd.ShowDialog() = DialogResult.OK Then
          Report.PrintOptions.PrinterName = pd.PrinterSettings.PrinterName
          Report.PrintToPrinter(pd.PrinterSettings.Copies, pd.PrinterSettings.Collate, pd.PrinterSettings.FromPage, pd.PrinterSettings.ToPage)
        End If

      Else
        Report.SetDataSource(ds)

        If ParametrosImpresion IsNot Nothing Then
          Report.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
          Report.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
        Else
          ' Without settings, one uncollated copy goes to the report's own printer. A page range
          ' of 0 to 0 asks the engine for all pages.
          Report.PrintToPrinter(1, False, 0, 0)
        End If
      End If
    Else
      Dim ext As String = FormatoExportacion(TipoExportacion)
      ' The export goes to the temp folder as "Albaran" plus the note number, with the extension
      ' that FormatoExportacion returns for the chosen format.
      Report.ExportToDisk(TipoExportacion, IO.Path.GetTempPath & "Albaran" & NAlbaran & ext)
    End If
  End Sub


#End Region

#Region "Metodos Privados"
#End Region

End Class
