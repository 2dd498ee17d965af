' Prints, previews or exports a Crystal Reports cross-tab of the lines of one or more orders,
' keyed by size. ImprimirTablaCruzadaR builds one OR filter from the order numbers. It then fills
' the Tallas table of a DataSetImp with the sizes of every size group involved and its
' DetallePedido table with the order lines. It picks the report by the Resumen and SinValorar
' flags and sends it to one output. The two private helpers total the Precio and join the Nombre
' of the TasasDocumentos rows of one line.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class clsPedidoSalida

    ''' <summary>
    ''' Exactly one output happens per call: export to disk when Exportar is set, else the preview
    ''' dialog, else a printer chosen by dialog, by ParametrosImpresion or by the report's own
    ''' setting. TotalPedido chooses between ordered quantity and still-pending quantity.
    ''' </summary>
    Public Shared Sub ImprimirTablaCruzadaR(ByVal ArrayPedidos As ArrayList, ByVal TotalPedido As Boolean, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing, Optional ByVal Exportar As Boolean = False, Optional ByVal TipoExportacion As CrystalDecisions.Shared.ExportFormatType = 5, Optional ByVal Resumen As Boolean = False, Optional ByVal SinValorar As Boolean = False, Optional ByVal CarpetaExportacion As String = "")
        ' The temp path already ends in a separator, and a caller-given folder gets one appended,
        ' so the export step can concatenate the file name directly.
        If CarpetaExportacion = "" Then
            CarpetaExportacion = System.IO.Path.GetTempPath
        Else
            CarpetaExportacion = CarpetaExportacion & "\"
        End If
        Dim Where As String
        Dim DatosReport As New DataSetImp
        Dim DTCabecera As New DataSet
        Dim DtTallas As New DataSet
        Dim TextoPedidos As String
        ' Minimum number of distinct size entries in the summary layout; fewer real sizes are
        ' padded with filler rows up to this count.
        Dim MaxLineas As Integer = 20
        TextoPedidos = "Pedidos: "
        ' With no order selected there is nothing to list, and the empty Where below could not be trimmed.
        If ArrayPedidos.Count = 0 Then Exit Sub

        ' Each order number adds an OR term with its single quotes doubled, and a comma-terminated
        ' entry to the heading text.
        For Each numP As String In ArrayPedidos
            Where += " or Npedido='" & Replace(numP, "'", "''") & "' "
            TextoPedidos += numP & ","
        Next
        ' Starting at character 4 drops the leading " or", and the oversized length just runs to
        ' the end. For A1 and B2 this leaves " Npedido='A1'  or Npedido='B2' ", and the next line
        ' makes the heading "Pedidos: A1,B2".
        Where = Mid(Where, 4, Len(Where) - 1)
        TextoPedidos = Mid(TextoPedidos, 1, Len(TextoPedidos) - 1)

        ' datos de la empresa
        Module1.CargarDatosEmpresa(DatosReport, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)

        Dim dr As DataRow
        Dim dr2 As DataRow

        Dim Talla As String

        Dim Color As String
        'buscamos los distintos grupos de tallas

        ConsultaSQL("Select  DISTINCT  Articulos.NGrupoTallas from ArticulosPedidos left outer JOIN  Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo Where " & Where & " order by Articulos.Ngrupotallas", DTCabecera)
        For Each dr In DTCabecera.Tables(0).Rows
            ' A null or empty group is matched with "is null", since an equality test would not
            ' find null rows; sizes come back in their Orden sequence.
            ConsultaSQL("Select * from Tallas Where NGrupoTallas" & IIf(ExtraeCampo(dr("NGrupoTallas"), "", "dd/MM/yy") = "", " is null", "='" & Replace(ExtraeCampo(dr("NGrupoTallas"), "", "dd/MM/yy"), "'", "''") & "'") & " order by Orden", DtTallas)
            If DtTallas.Tables(0).Rows.Count Then
                For Each dr2 In DtTallas.Tables(0).Rows
                    ' The placeholder size NINGUNA is stored blank so no heading text shows for
                    ' it.
                    Talla = IIf(ExtraeCampo(dr2("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(dr2("Talla"), "", "dd/MM/yy"))

                    DatosReport.Tallas.AddTallasRow(Talla, ExtraeCampo(dr("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(dr2("Orden"), "", "dd/MM/yy"), TextoPedidos)
                Next
            Else
                ' A group with no sizes still gets one blank entry carrying the order heading.
                DatosReport.Tallas.AddTallasRow("", "", 0, TextoPedidos)
            End If
        Next
        ' Lines come sorted by size group, article and concept, and the article's group is
        ' returned as NGrupoT so it can be stored with each detail row.
        ConsultaSQL("SELECT ArticulosPedidos.*, Articulos.NGrupoTallas AS NGrupoT,isnull(Articulos.Nombre,Concepto) AS Articulo FROM  ArticulosPedidos left outer JOIN  Articulos ON ArticulosPedidos.NArticulo = Articulos.NArticulo Where " & Where & " Order By Articulos.NGrupoTallas,ArticulosPedidos.NArticulo,ArticulosPedidos.NConcepto", DTCabecera)

        For Each dr In DTCabecera.Tables(0).Rows
            Talla = IIf(ExtraeCampo(dr("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(dr("Talla"), "", "dd/MM/yy"))

            Color = IIf(ExtraeCampo(dr("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(dr("Color"), "", "dd/MM/yy"))

            Dim PrecioT As Double

            If TotalPedido Then
                ' Both discounts are applied as one summed percentage, not compounded: Precio 100,
                ' Dto 10 and Dto2 5 give 100 - 100*15/100 = 85.
                PrecioT = ExtraeCampo(dr("Precio"), 0, "dd/MM/yy") - ((ExtraeCampo(dr("Precio"), 0, "dd/MM/yy") * (ExtraeCampo(dr("Dto"), 0, "dd/MM/yy") + ExtraeCampo(dr("Dto2"), 0, "dd/MM/yy"))) / 100)
                DatosReport.DetallePedido.AddDetallePedidoRow(ExtraeCampo(dr("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(dr("Referencia"), "", "dd/MM/yy"), ExtraeCampo(dr("Articulo"), "", "dd/MM/yy"), Color, Talla, ExtraeCampo(dr("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(dr("Precio"), 0, "dd/MM/yy"), ExtraeCampo(dr("Importe"), 0, "dd/MM/yy"), ExtraeCampo(dr("NGrupoT"), "", "dd/MM/yy"), PrecioT, "")
            Else
                ' Without TotalPedido the quantity is what is still to be served, Cantidad minus
                ' CantidadServida, passed as text: 10 ordered and 4 served gives "6".
                Dim cant As String
                If (ExtraeCampo(dr("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(dr("CantidadServida"), 0, "dd/MM/yy")) = 0 Then
                    cant = "0"
                Else

                    cant = ExtraeCampo(dr("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(dr("CantidadServida"), 0, "dd/MM/yy")
                End If
                PrecioT = ExtraeCampo(dr("Precio"), 0, "dd/MM/yy") - ((ExtraeCampo(dr("Precio"), 0, "dd/MM/yy") * (ExtraeCampo(dr("Dto"), 0, "dd/MM/yy") + ExtraeCampo(dr("Dto2"), 0, "dd/MM/yy"))) / 100)
                DatosReport.DetallePedido.AddDetallePedidoRow(ExtraeCampo(dr("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(dr("Referencia"), "", "dd/MM/yy"), ExtraeCampo(dr("Articulo"), "", "dd/MM/yy"), Color, Talla, cant, ExtraeCampo(dr("Precio"), 0, "dd/MM/yy"), ExtraeCampo(dr("Importe"), 0, "dd/MM/yy"), ExtraeCampo(dr("NGrupoT"), "", "dd/MM/yy"), PrecioT, "")
            End If
        Next

        If Resumen Then
            Dim VistaTallas As New DataView(DTCabecera.Tables(0))
            Dim TablaTallas As DataTable
            Dim NumLinea As Double
            ' Counts distinct Talla values of the order lines, not the size entries added earlier.
            TablaTallas = VistaTallas.ToTable(True, "Talla")
            NumLinea = TablaTallas.Rows.Count
            ' Each filler uses NumLinea spaces as size and "---" padded to that width as group, so
            ' no two fillers are equal, with Orden 1000 + NumLinea. Three real sizes give 17
            ' fillers, NumLinea 3 to 19.
            While NumLinea < MaxLineas
                DatosReport.Tallas.AddTallasRow("".PadRight(NumLinea), "---".PadRight(NumLinea), 1000 + NumLinea, TextoPedidos)
                DatosReport.DetallePedido.AddDetallePedidoRow("", "", "", "", "".PadRight(NumLinea), 0, 0, 0, "---".PadRight(NumLinea), 0, "")
                NumLinea += 1
            End While
        End If

        Dim oRep As New ReportClass
        If Resumen Then


            ' SinValorar selects the summary layout without prices; outside Resumen it has no
            ' effect.
            If SinValorar = False Then
                oRep = New PedidoTablaCruzadaResumenVarios
                oRep.SetDataSource(DatosReport)
            Else
                oRep = New PedidoTablaCruzadaResumenVariosSinValorar
                oRep.SetDataSource(DatosReport)
            End If
        Else


            oRep = New PedidoTablaCruzada
            oRep.SetDataSource(DatosReport)
        End If

        If Exportar = False Then
            If Previsualizar Then
                Dim DlgImpr As New dlgImprimir
                DlgImpr.Impresora.ReportSource = oRep
                DlgImpr.Impresora.Refresh()
                DlgImpr.ShowDialog()
            Else
                If SolicitarImpresora Then
                    Dim dlg As New PrintDialog

                    dlg.PrinterSettings = New Printing.PrinterSettings
                    ' Printer name, copies, collation and page range all come from the dialog;
                    ' cancelling prints nothing.
                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        oRep.PrintOptions.PrinterName = dlg.PrinterSettings.PrinterName
                        oRep.PrintToPrinter(dlg.PrinterSettings.Copies, dlg.PrinterSettings.Collate, dlg.PrinterSettings.FromPage, dlg.PrinterSettings.ToPage)
                    End If
                Else
                    oRep.SetDataSource(DatosReport)
                    If Not ParametrosImpresion Is Nothing Then
                        oRep.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                        oRep.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)

                    Else
                        ' With no settings given, one uncollated copy goes to the printer already
                        ' set in the report options, with page bounds 0 and 0.
                        oRep.PrintToPrinter(1, False, 0, 0)
                    End If

                End If


            End If
        Else
            Dim Formato As String
            ' FormatoExportacion supplies the extension appended to the fixed name "Pedidos
            ' varios", so every call targets the same file name in that folder.
            Formato = ModuloComun.FormatoExportacion(TipoExportacion)
            oRep.ExportToDisk(TipoExportacion, CarpetaExportacion & "Pedidos varios" & Formato)

        End If
    End Sub


    ''' <summary>
    ''' Sums Precio over the current rows of TablaTasas whose NLinea equals nlinea, returning 0 when
    ''' none match. Because nlinea goes unquoted into the filter, it must read as a numeric literal.
    ''' </summary>
    Private Shared Function ObtenerTasasLinea(ByVal TablaTasas As dsAplicacion.TasasDocumentosDataTable, ByVal nlinea As String) As Double
        Dim view As New DataView(TablaTasas, "NLinea=" & nlinea, "", DataViewRowState.CurrentRows)
        Dim ftable As DataTable
        Dim r As DataRow
        Dim Precio As Double
        ftable = view.ToTable
        For Each r In ftable.Rows
            Precio += r("Precio")
        Next
        Return Precio

    End Function
    ''' <summary>
    ''' Returns the Nombre of the matching rows joined with ", ", or Nothing when no row matches.
    ''' </summary>
    Private Shared Function ObtenerNombreTasasLinea(ByVal TablaTasas As dsAplicacion.TasasDocumentosDataTable, ByVal nlinea As String) As String
        ' Uses the same NLinea filter as ObtenerTasasLinea; the first name starts the list so no
        ' leading separator appears.
        Dim view As New DataView(TablaTasas, "NLinea=" & nlinea, "", DataViewRowState.CurrentRows)
        Dim ftable As DataTable
        Dim r As DataRow
        Dim Nombre As String
        ftable = view.ToTable
        For Each r In ftable.Rows
            If String.IsNullOrEmpty(Nombre) Then
                Nombre = r("Nombre")
            Else
                Nombre &= ", " & r("Nombre")
            End If
        Next
        Return Nombre

    End Function


End Class
