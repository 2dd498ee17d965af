' Partial part of the outgoing delivery-note class that prints a packing list through Crystal
' Reports and adds lookup helpers between names and codes for VAT types, withholding types and
' due-date classes. ImprimirPackingList builds one header row and one detail row per packaged item
' in a DataSetImp, then binds it to a report. The report is either a design stored in the
' database, written to tempImp.rpt first, or a built-in PackingList report. It then previews,
' prints or exports that report. The code and name helpers each run their own query or Select
' Case, and none of them shares state with the others.
Partial Public Class clsAlbaranSalida


    Public Shared Function NumeroTipoIva(ByVal NombreTipoIva As String) As String
        Dim Tabla As New DataTable
        ' Single quotes in the name are doubled so that names containing an apostrophe still
        ' match. Only the first matching row is read, and an unknown name gives "".
        ConsultaSQL("SELECT NIVA FROM TiposIVA WHERE Nombre='" & Replace(NombreTipoIva, "'", "''") & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("NIVA"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function

    Public Shared Function NomTipoIva(ByVal NTipoIva As String) As String
        Dim Tabla As New DataTable
        ' This is the reverse of NumeroTipoIva. It finds the name for an NIVA code and gives ""
        ' when no row matches.
        ConsultaSQL("SELECT Nombre FROM TiposIVA WHERE NIVA='" & Replace(NTipoIva, "'", "''") & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function

    Public Shared Function NumeroTipoRetencion(ByVal NombreTipoRetencion As String) As String
        Dim Tabla As New DataTable
        ' This does the same for withholding types: a name maps to its NRetencion code, or to ""
        ' when nothing matches.
        ConsultaSQL("SELECT NRetencion FROM TiposRetencion WHERE Nombre='" & Replace(NombreTipoRetencion, "'", "''") & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("NRetencion"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function

    Public Shared Function NomTipoRetencion(ByVal NTipoRetencion As String) As String
        Dim Tabla As New DataTable
        ' The NRetencion code is compared as quoted text, and the first matching name is returned.
        ConsultaSQL("SELECT Nombre FROM TiposRetencion WHERE NRetencion='" & Replace(NTipoRetencion, "'", "''") & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function

    Public Shared Function NumeroClaseVencimiento(ByVal NombreClase As String) As ClasesVencimientos
        ' Any unrecognised text falls to Contado, so "Giro" or "" both give
        ' ClasesVencimientos.Contado. The match is exact and case-sensitive, accents included.
        Select Case NombreClase
            Case "Talón"
                Return ClasesVencimientos.Talon
            Case "Pagaré"
                Return ClasesVencimientos.Pagare
            Case "Remesa"
                Return ClasesVencimientos.Remesa
            Case "Contado"
                Return ClasesVencimientos.Contado
            Case "Transferencia"
                Return ClasesVencimientos.Transferencia
            Case "Remesa Exportación"
                Return ClasesVencimientos.RemesaExportacion
            Case Else
                Return ClasesVencimientos.Contado
        End Select
    End Function

    Public Shared Function NombreClaseVencimiento(ByVal NClase As ClasesVencimientos) As String
        ' This is the inverse of NumeroClaseVencimiento, using the same accented spellings, so a
        ' name survives a round trip. Any other enum value prints as "Contado".
        Select Case NClase

            Case ClasesVencimientos.Talon
                Return "Talón"
            Case ClasesVencimientos.Pagare
                Return "Pagaré"
            Case ClasesVencimientos.Remesa
                Return "Remesa"
            Case ClasesVencimientos.Contado
                Return "Contado"
            Case ClasesVencimientos.Transferencia
                Return "Transferencia"
            Case ClasesVencimientos.RemesaExportacion
                Return "Remesa Exportación"
            Case Else
                Return "Contado"
        End Select

    End Function

    Public Shared Sub ImprimirPackingList(ByVal NAlbaran As String,
                                         ByVal NDiseño As String, _
                                         Optional ByVal Previsualizar As Boolean = False, _
                                         Optional ByVal ParametrosImpresion As Printing.PrinterSettings = Nothing, _
                                         Optional ByVal Copias As Integer = 1, _
                                         Optional ByVal Exportar As Boolean = False, _
                                         Optional ByVal TipoExportacion As CrystalDecisions.Shared.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)

        ' Informe is declared without a type, so SetDataSource, PrintToPrinter and the other calls
        ' on it are resolved at run time for either report kind.
        Dim Informe
        Dim DSR As New DataSetImp
        Dim D As DataSet
        Dim TablaImpresion As New DataSet
        Dim DiseñoCliente As DataSet
        Dim DiseñoIngles As Boolean
        Dim ArticuloIngles As String
        Dim ColorIngles As String
        Dim TallaIngles As String

        Dim Albaran As New clsAlbaranSalida(NAlbaran)

        ' Company data is loaded into DSR first, because the report reads it from the same dataset
        ' as the document rows.
        CargarDatosEmpresa(DSR, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)

        ConsultaSQL("SELECT * FROM Clientes INNER JOIN Albaranes ON Clientes.NCliente = Albaranes.NCliente WHERE Albaranes.NAlbaran='" & Replace(NAlbaran, "'", "''") & "'", TablaImpresion)

        ' "0" means use the design assigned to the customer, read from the joined customer and
        ' delivery-note row. Any other non-empty value is a design number whose Ingles flag sets
        ' DiseñoIngles, and "" leaves no design so that the built-in report is used.
        If NDiseño = "0" Then
            NDiseño = ExtraeCampo(TablaImpresion.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy")
        ElseIf NDiseño <> "" Then
            'Averiguamos el idioma del diseño
            ConsultaSQL("SELECT NDiseño,Nombre,Ingles FROM DiseñosImpresiones Where NDiseño='" & Replace(NDiseño, "'", "''") & "'", DiseñoCliente)
            If DiseñoCliente.Tables(0).Rows.Count > 0 Then
                ' A design flagged Ingles sets DiseñoIngles to False, and any other flag value
                ' sets it to True. DiseñoIngles also stays False when NDiseño is "0" or "", or
                ' when no design row is found.
                If ExtraeCampo(DiseñoCliente.Tables(0).Rows(0).Item("Ingles"), False, "dd/MM/yy") Then
                    DiseñoIngles = False
                Else
                    DiseñoIngles = True
                End If
            End If
        End If

        ' This adds the single header row. The payment name prints only for a real payment method
        ' and shows "Contado" otherwise, observations print only when ImprimirObservaciones is
        ' set, and many columns the packing list does not use get "", 0 or Now().
        DSR.Factura.AddFacturaRow(NAlbaran, Albaran.NCliente, Albaran.DatosImpresionCliente, _
             Albaran.NIF, Albaran.DireccionEntrega, Albaran.CPostal, Albaran.Poblacion, _
             Albaran.Provincia, Albaran.Pais, Format(Albaran.Fecha, "dd/MM/yy"), _
             Format(Albaran.BaseImponible, Aplicacion.Decimales.DecimVenta), 0, _
             Albaran.ImporteIva, Albaran.Total, Albaran.TipoFormaPago, Albaran.NFormaPago, _
             IIf(Albaran.TipoFormaPago = TiposFormasPago.FormaPago, Albaran.NombreFormaPago, "Contado"), "", "", "", "", IIf(Albaran.ImprimirObservaciones, Albaran.Observaciones, ""), _
             Albaran.DescuentoProntoPago, Albaran.ImporteDescuentoProntoPago, "", "", 0, Albaran.ImporteRetencion, "", "", Albaran.SubcuentaCliente, _
             "", "", Albaran.Bultos, Albaran.DireccionEntrega, "", Now(), "", "", Now(), "", Albaran.NombreTransportista, "", "", "", "", Albaran.Telefono, Albaran.Fax, "")


        Dim Talla As String
        Dim Color As String


        ' Each packaged-item row becomes one detail row that carries its package number,
        ' reference, measure and the customer's barcode.
        For Each DR As dsAplicacion.DetalleArticulosBultosAlbaranRow In Albaran.dtDetalleArticulosBultos

            ' The markers "NINGUNA" and "NINGUNO" mean no size or colour and print as blank.
            Talla = IIf(DR.Talla = "NINGUNA", "", DR.Talla)
            Color = IIf(DR.Color = "NINGUNO", "", DR.Color)

            'Datos del diseño
            If DiseñoIngles Then

                Dim DA As New clsDatosArticulo
                ' The article is loaded by exact article number together with the blanked size,
                ' colour and customer. Only its customer barcode is used afterwards.
                DA.CargarDatosDesdeColumna(DR.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, "", "", Albaran.NCliente, "", "", False, "", "")

                DSR.DetalleFactura.AddDetalleFacturaRow(0, DR.Cantidad, 0, DR.NombreArticulo, "", "", Color, Talla, 0, 0, 0, "", _
                    DR.NBulto, DR.Referencia, 0, "", DR.NMedida, "", "", "", DA.CodBarrasCliente, "", "", "", "", DR.NArticulo, "", 0, "")

            Else
                ' Lines with neither size nor colour skip the lookup, so they keep the stored
                ' article name even on this branch.
                If Talla <> "" Or Color <> "" Then

                    ' The filter uses the raw stored size and colour, markers included, and ISNULL
                    ' makes articles without a size or colour group match ''. Only the first
                    ' returned row is used.
                    ConsultaSQL("SELECT Articulos.NombreIngles, Colores.ColorIngles, Tallas.TallaIngles FROM Articulos LEFT OUTER JOIN  Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas LEFT OUTER JOIN  Colores ON Articulos.NGrupoColores = Colores.NGrupoColores WHERE (Articulos.NArticulo = '" & Replace(DR.NArticulo.ToString, "'", "''") & "') and ISNULL(Colores.Color,'')='" & Replace(DR.Color, "'", "''") & "' and ISNULL(Tallas.Talla,'')='" & Replace(DR.Talla, "'", "''") & "'", D)

                    If D.Tables(0).Rows.Count > 0 Then
                        ArticuloIngles = ExtraeCampo(D.Tables(0).Rows(0).Item("NombreIngles"), "", "dd/MM/yy")
                        ' Even when a row is found, a "NINGUNA" size or "NINGUNO" colour still
                        ' prints blank rather than as its English value.
                        TallaIngles = IIf(DR.Talla = "NINGUNA", "", ExtraeCampo(D.Tables(0).Rows(0).Item("TallaIngles"), "", "dd/MM/yy"))
                        ColorIngles = IIf(DR.Color = "NINGUNO", "", ExtraeCampo(D.Tables(0).Rows(0).Item("ColorIngles"), "", "dd/MM/yy"))
                    Else
                        ArticuloIngles = ""
                        TallaIngles = ""
                        ColorIngles = ""
                    End If

                Else
                    ArticuloIngles = ""
                    TallaIngles = ""
                    ColorIngles = ""
                End If

                Dim DA As New clsDatosArticulo
                DA.CargarDatosDesdeColumna(DR.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, "", "", Albaran.NCliente, "", "", False, "", "")

                ' Each value found by the lookup falls back to its stored counterpart when empty.
                ' For example, with no NombreIngles the article keeps DR.NombreArticulo.
                DSR.DetalleFactura.AddDetalleFacturaRow(0, DR.Cantidad, 0, IIf(ArticuloIngles = "", DR.NombreArticulo, ArticuloIngles), "", "", IIf(ColorIngles = "", Color, ColorIngles), _
                                                        IIf(TallaIngles = "", Talla, TallaIngles), 0, 0, 0, "", DR.NBulto, DR.Referencia, 0, "", DR.NMedida, "", "", "", DA.CodBarrasCliente, "", "", "", "", DR.NArticulo, "", 0, "")

            End If
        Next

        ' Design numbers above zero use the report stored in the database with NTipoDiseño 23.
        ' Empty or non-numeric values go to the built-in reports.
        If CInt(TextoNumerico(NDiseño, "0", -1, False)) > 0 Then
            ConsultaSQL("Select Informe from DetalleDiseñoImpresion Where NDiseño='" & Replace(NDiseño, "'", "''") & "' and NTipoDiseño='23'", TablaImpresion)
            If TablaImpresion.Tables(0).Rows.Count > 0 Then
                Dim b As Byte()
                Dim FE As System.IO.FileStream
                Dim S As DataRow

                S = TablaImpresion.Tables(0).Rows(0)
                b = ExtraeCampo(S("Informe"), "", "dd/MM/yy")

                ' The stored report bytes are written to tempImp.rpt in the program folder and
                ' loaded from there. The file is overwritten on each call.
                FE = New System.IO.FileStream(Application.StartupPath + "\tempImp.rpt", System.IO.FileMode.Create)
                FE.Write(b, 0, b.Length)
                FE.Close()

                Informe = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                Informe.Load(Application.StartupPath + "\tempImp.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByTempCopy)
            Else
                ' When no report row exists, Informe stays Nothing, so the block below is skipped
                ' and nothing is printed or exported.
                MsgBox("No se encuentra el informe.", MsgBoxStyle.Exclamation)
            End If
        Else
            ' The module flag chooses between the built-in layout with size and colour columns and
            ' the one without them.
            If moduloSinTallaColor = False Then
                Informe = New PackingList
            Else
                Informe = New PackingListSinTallaColor
            End If
        End If

        If Not Informe Is Nothing Then

            Informe.SetDataSource(DSR)

            If Exportar = False Then
                If Previsualizar Then

                    Dim Dlg As New dlgImprimir
                    Dlg.Impresora.ReportSource = Informe
                    Dlg.Impresora.Refresh()
                    Dlg.ShowDialog()

                Else
                    ' Printer settings, when given, replace Copias and also supply the printer
                    ' name, collation and page range. Without them, Copias copies are printed
                    ' uncollated on the report's default printer, with 0 and 0 as the page range.
                    If Not ParametrosImpresion Is Nothing Then
                        Informe.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                        Informe.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
                    Else
                        Informe.PrintToPrinter(Copias, False, 0, 0)
                    End If
                End If
            Else
                Dim Ext As String = FormatoExportacion(TipoExportacion)
                ' The file goes to the temp folder with no dialog. For delivery note 1500 it is
                ' named Albaran1500 followed by the extension that FormatoExportacion gives for
                ' the format.
                Informe.ExportToDisk(TipoExportacion, System.IO.Path.GetTempPath() & "Albaran" & NAlbaran & Ext)
            End If
            ' The report is closed and disposed on every path that created it, whether it was
            ' previewed, printed or exported.
            Informe.Close()
            Informe.Dispose()

        End If

    End Sub

    Private Shared Function ObtenerTasasLinea(ByVal TablaTasas As dsAplicacion.TasasDocumentosDataTable, ByVal nlinea As String) As Double
        ' The row filter is built by concatenation, so nlinea must be valid as a filter value,
        ' such as "3". Lines with no tax rows leave the Double result at 0.
        Dim dv As New DataView(TablaTasas, "NLinea=" & nlinea, "", DataViewRowState.CurrentRows)
        For Each dr As DataRow In dv.ToTable.Rows
            ' This adds the Precio of each tax row on the line, so prices of 1.5 and 2 give 3.5.
            ObtenerTasasLinea = ObtenerTasasLinea + dr("Precio")
        Next
    End Function
    ''' <summary>
    ''' With several tax rows, their names are joined with ", ". With none, the result is Nothing.
    ''' </summary>
    Private Shared Function ObtenerNombreTasasLinea(ByVal TablaTasas As dsAplicacion.TasasDocumentosDataTable, ByVal nlinea As String) As String
        Dim dv As New DataView(TablaTasas, "NLinea=" & nlinea, "", DataViewRowState.CurrentRows)
        For Each dr As DataRow In dv.ToTable.Rows
            ' An empty first name counts as nothing, so the next name replaces it instead of being
            ' appended after a leading ", ".
            If String.IsNullOrEmpty(ObtenerNombreTasasLinea) Then
                ObtenerNombreTasasLinea = dr("Nombre")
            Else
                ObtenerNombreTasasLinea &= ", " & dr("Nombre")
            End If
        Next
    End Function

End Class
