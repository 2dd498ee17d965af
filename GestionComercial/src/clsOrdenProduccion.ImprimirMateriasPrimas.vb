' Builds and outputs two reports for a production order: a raw-materials report, and a variant
' that also lists each process's parameters. Each method loads the order by number, copies its
' header and detail rows into a fresh DataSetImp, and then chooses a report object. That object is
' either a saved design for the matching print type or the built-in report class. The filled
' dataset is bound to the report, which is then previewed, printed through a printer dialog,
' printed with supplied PrinterSettings, or printed once with defaults. The report object is
' always closed and disposed afterwards.
Imports GestionComercial.Module1
Imports System
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' NDiseño selects a saved design, and "0" or "" means the built-in report. Output options are
    ''' checked in this order: Previsualizar, then SolicitarImpresora, then ParametrosImpresion; the
    ''' first one that applies wins.
    ''' </summary>
    Shared Sub ImprimirMateriasPrimas(ByVal NOrden As String, ByVal NDiseño As String, Optional ByVal Previsualizar As Boolean = False,
                                      Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As PrinterSettings = Nothing)

        ' The loaded order supplies the header values and the article and raw-material tables
        ' copied below.
        Dim Orden As New clsOrdenProduccion(NOrden)
        Dim Impresion As New DataSetImp()

        ' Both methods call this with identical arguments, so the two reports start from the same
        ' dataset setup before any order data is added.
        CargarDatosEmpresa(Impresion, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        ' Exactly one Orden row is added, so the report always has a single header record.
        Impresion.Orden.AddOrdenRow(Orden.NOrden, Orden.Descripcion, Orden.Estado, Orden.FechaOrden, Orden.FechaFinalizacion, Orden.Observaciones, Orden.NCliente, Orden.Cliente)
        Dim drDetalleArticulosOrden As dsAplicacion.DetalleArticulosOrdenRow
        For Each drDetalleArticulosOrden In Orden.dtDetalleArticulos
            ' Each article line is copied field by field through ExtraeCampo with "" as its
            ' fallback, and NOrden is appended as the last column.
            Impresion.DetalleArticulosOrden.AddDetalleArticulosOrdenRow(ExtraeCampo(drDetalleArticulosOrden.IDLinea, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.Articulo, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.Talla, "", "dd/MM/yy"),
                                                                        ExtraeCampo(drDetalleArticulosOrden.Color, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.Cantidad, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.NMedida, "", "dd/MM/yy"),
                                                                        ExtraeCampo(drDetalleArticulosOrden.Referencia, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.NArticulo, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.CantidadProducir, "", "dd/MM/yy"), NOrden)
        Next

        Dim drDetalleMPArticuloOrden As dsAplicacion.DetalleMPArticuloOrdenRow
        For Each drDetalleMPArticuloOrden In Orden.dtDetalleMPArticulo
            ' IDLineaArticulo is kept so each raw-material row stays tied to its article line. The
            ' parameters method filters on this same key.
            Impresion.DetalleMPArticuloOrden.AddDetalleMPArticuloOrdenRow(ExtraeCampo(drDetalleMPArticuloOrden.Referencia, "", "dd/MM/yy"), ExtraeCampo(drDetalleMPArticuloOrden.MateriaPrima, "", "dd/MM/yy"), ExtraeCampo(drDetalleMPArticuloOrden.Medida, "", "dd/MM/yy"),
                                                                          ExtraeCampo(drDetalleMPArticuloOrden.Cantidad, "", "dd/MM/yy"), ExtraeCampo(drDetalleMPArticuloOrden.Color, "", "dd/MM/yy"), ExtraeCampo(drDetalleMPArticuloOrden.IDLineaArticulo, "", "dd/MM/yy"))
        Next

        ' Informe is declared without a type, so the SetDataSource, PrintOptions and PrintToPrinter
        ' calls below are late-bound and only fail at run time if the object lacks them.
        Dim Informe
        ' A design number other than "0" or "" loads the saved layout registered for the
        ' raw-materials print type.
        If NDiseño <> "0" And NDiseño <> "" Then
            Informe = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.MateriasPrimasOrdenProduccion)
        Else
            If Not moduloSinTallaColor Then

                Informe = New MateriasPrimasOrden


            Else

                Informe = New MateriasPrimasOrden


            End If

        End If

        ' Informe can only be Nothing here when a saved design was requested and
        ' CargarDiseñoImpresion returned nothing for it.
        If Not (Informe Is Nothing) Then

            ' The data source must be bound before preview or printing, because both read the
            ' report from Impresion.
            Informe.SetDataSource(Impresion)
            If Previsualizar Then
                Dim dlgVisualizar As New dlgImprimir
                ' The viewer is given the already-bound report and refreshed, so it renders the
                ' data added above.
                dlgVisualizar.Impresora.ReportSource = Informe
                dlgVisualizar.Impresora.Refresh()
                dlgVisualizar.ShowDialog()
                ' Dispose runs only after the modal preview has closed.
                dlgVisualizar.Dispose()

            ElseIf SolicitarImpresora Then
                'solicitamos los valores de la impresora mediante el diálogo predeterminado.
                Dim dialogo As New PrintDialog
                ' A new PrinterSettings makes the dialog start from the system default printer
                ' rather than a previous choice.
                dialogo.PrinterSettings = New PrinterSettings
                ' If the dialog is cancelled, nothing is printed, but the report is still closed
                ' and disposed below.
                If dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Informe.PrintOptions.PrinterName = dialogo.PrinterSettings.PrinterName
                    Informe.PrintToPrinter(dialogo.PrinterSettings.Copies, dialogo.PrinterSettings.Collate, dialogo.PrinterSettings.FromPage, dialogo.PrinterSettings.ToPage)
                End If
            ElseIf ParametrosImpresion IsNot Nothing Then


                Informe.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                ' Copies, collation and page range come straight from the caller's settings. For
                ' example, Copies 2 and FromPage 1 to ToPage 3 prints pages 1 to 3 twice.
                Informe.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)

            Else
                ' Crystal treats start and end pages of 0 as all pages, so this prints one
                ' uncollated copy on the report's own printer.
                Informe.PrintToPrinter(1, False, 0, 0)

            End If

            ' Close and Dispose run after every output branch, including a cancelled dialog.
            Informe.Close()
            Informe.Dispose()

        Else
            ' This is reached only when a saved design was requested but no report object was
            ' returned for it.
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same steps as ImprimirMateriasPrimas, but also fills
    ''' DetalleParametrosArticuloOrden with one or more rows per process and loads designs of the
    ''' parameters print type.
    ''' </summary>
    Shared Sub ImprimirParametrosMateriasPrimas(ByVal NOrden As String, ByVal NDiseño As String, Optional ByVal Previsualizar As Boolean = False,
                                      Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As PrinterSettings = Nothing)

        Dim Orden As New clsOrdenProduccion(NOrden)
        Dim Impresion As New DataSetImp()

        CargarDatosEmpresa(Impresion, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        Impresion.Orden.AddOrdenRow(Orden.NOrden, Orden.Descripcion, Orden.Estado, Orden.FechaOrden, Orden.FechaFinalizacion, Orden.Observaciones, Orden.NCliente, Orden.Cliente)
        Dim drDetalleArticulosOrden As dsAplicacion.DetalleArticulosOrdenRow
        For Each drDetalleArticulosOrden In Orden.dtDetalleArticulos
            Impresion.DetalleArticulosOrden.AddDetalleArticulosOrdenRow(ExtraeCampo(drDetalleArticulosOrden.IDLinea, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.Articulo, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.Talla, "", "dd/MM/yy"),
                                                                        ExtraeCampo(drDetalleArticulosOrden.Color, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.Cantidad, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.NMedida, "", "dd/MM/yy"),
                                                                        ExtraeCampo(drDetalleArticulosOrden.Referencia, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.NArticulo, "", "dd/MM/yy"), ExtraeCampo(drDetalleArticulosOrden.CantidadProducir, "", "dd/MM/yy"), NOrden)
        Next

        Dim drDetalleProcesosOrden As dsAplicacion.DetalleProcesosOrdenRow
        ' Each process of the order is matched with its parameter rows by both article line and
        ' process number.
        For Each drDetalleProcesosOrden In Orden.dtDetalleProcesos
            Dim dr As DataRow
            Dim Valor As String
            ' The view keeps only current rows whose IDLineaArticulo and NProceso equal this
            ' process's values. Both values are compared as quoted strings.
            Dim view As New DataView(Orden.dtDetalleParametrosArticulo, "IDLineaArticulo='" & drDetalleProcesosOrden.IDLineaArticulo & "' AND NProceso='" & drDetalleProcesosOrden.NProceso & "'", "", DataViewRowState.CurrentRows)
            If view.ToTable.Rows.Count > 0 Then
                ' Each matching parameter becomes one report row, with its value formatted
                ' according to TipoDato.
                For Each dr In view.ToTable.Rows
                    If Not IsDBNull(dr.Item("TipoDato")) Then
                        ' TipoDato 2 is printed as a yes/no answer. A stored value of "False" or
                        ' an empty value gives "No", and anything else, such as "True", gives
                        ' "Sí".
                        If ExtraeCampo(dr.Item("TipoDato"), 0, "dd/MM/yy") = 2 Then
                            Valor = IIf(ExtraeCampo(dr.Item("Valor"), False, "dd/MM/yy") = "False" Or ExtraeCampo(dr.Item("Valor"), "", "dd/MM/yy") = "", "No", "Sí")
                        Else
                            Valor = ExtraeCampo(dr.Item("Valor"), "", "dd/MM/yy")
                        End If
                    Else
                        ' A parameter with no TipoDato prints an empty value, whatever is stored
                        ' in Valor.
                        Valor = ""
                    End If
                    Impresion.DetalleParametrosArticuloOrden.AddDetalleParametrosArticuloOrdenRow(ExtraeCampo(dr.Item("Proceso"), "", "dd/MM/yy"), ExtraeCampo(dr.Item("Parametro"), "", "dd/MM/yy"),
                                                                                                  Valor, ExtraeCampo(dr.Item("Unidad"), "", "dd/MM/yy"), ExtraeCampo(dr.Item("IDLineaArticulo"), "", "dd/MM/yy"), ExtraeCampo(dr.Item("NProceso"), "", "dd/MM/yy"))
                Next
            Else
                ' A process with no parameters still gets one row holding its name and keys and
                ' blank parameter, value and unit columns, so it appears in the report.
                Impresion.DetalleParametrosArticuloOrden.AddDetalleParametrosArticuloOrdenRow(ExtraeCampo(drDetalleProcesosOrden.Proceso, "", "dd/MM/yy"), "", "", "", ExtraeCampo(drDetalleProcesosOrden.Item("IDLineaArticulo"), "", "dd/MM/yy"), ExtraeCampo(drDetalleProcesosOrden.Item("NProceso"), "", "dd/MM/yy"))

            End If
        Next

        Dim drDetalleMPArticuloOrden As dsAplicacion.DetalleMPArticuloOrdenRow
        For Each drDetalleMPArticuloOrden In Orden.dtDetalleMPArticulo
            ' The raw-material rows are copied exactly as in ImprimirMateriasPrimas, after all
            ' parameter rows.
            Impresion.DetalleMPArticuloOrden.AddDetalleMPArticuloOrdenRow(ExtraeCampo(drDetalleMPArticuloOrden.Referencia, "", "dd/MM/yy"), ExtraeCampo(drDetalleMPArticuloOrden.MateriaPrima, "", "dd/MM/yy"), ExtraeCampo(drDetalleMPArticuloOrden.Medida, "", "dd/MM/yy"),
                                                                          ExtraeCampo(drDetalleMPArticuloOrden.Cantidad, "", "dd/MM/yy"), ExtraeCampo(drDetalleMPArticuloOrden.Color, "", "dd/MM/yy"), ExtraeCampo(drDetalleMPArticuloOrden.IDLineaArticulo, "", "dd/MM/yy"))
        Next

        Dim Informe
        If NDiseño <> "0" And NDiseño <> "" Then
            ' Saved designs are looked up under the parameters print type, so a design number
            ' meant for the plain raw-materials report is looked up under a different print type.
            Informe = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.ParametrosMateriasPrimasOrdenesProduccion)
        Else
            If Not moduloSinTallaColor Then

                Informe = New ParametrosMateriasPrimasOrden


            Else

                Informe = New ParametrosMateriasPrimasOrden


            End If

        End If

        If Not (Informe Is Nothing) Then

            ' Binding must happen after the articles, parameters and raw materials are all added,
            ' since the report reads all three tables.
            Informe.SetDataSource(Impresion)
            If Previsualizar Then

                Dim dlgVisualizar As New dlgImprimir
                dlgVisualizar.Impresora.ReportSource = Informe
                dlgVisualizar.Impresora.Refresh()
                dlgVisualizar.ShowDialog()
                dlgVisualizar.Dispose()
            ElseIf SolicitarImpresora Then

                'solicitamos los valores de la impresora mediante el diálogo predeterminado.
                Dim dialogo As New PrintDialog
                dialogo.PrinterSettings = New PrinterSettings
                ' Cancelling prints nothing, and the report is still released below.
                If dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Informe.PrintOptions.PrinterName = dialogo.PrinterSettings.PrinterName
                    Informe.PrintToPrinter(dialogo.PrinterSettings.Copies, dialogo.PrinterSettings.Collate, dialogo.PrinterSettings.FromPage, dialogo.PrinterSettings.ToPage)
                End If

            ElseIf ParametrosImpresion IsNot Nothing Then


                Informe.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                Informe.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)

            Else

                ' With no preview, dialog or settings, one copy of all pages is printed on the
                ' report's own printer.
                Informe.PrintToPrinter(1, False, 0, 0)

            End If
            ' The report object is released after every branch, as in the first method.
            Informe.Close()
            Informe.Dispose()
        Else
            ' Shown only when a requested saved design produced no report object.
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If

    End Sub

End Class
