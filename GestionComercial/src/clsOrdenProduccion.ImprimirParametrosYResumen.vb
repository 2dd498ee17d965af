' Builds a print dataset from one production order and hands it to a report for preview or
' printing. Both shared methods load the order by number, fill company data, add one order header
' row and one row per article line, then pick the report: a stored design when a design number is
' given, otherwise a ResumenOrden. ImprimirParametros also adds the parameter values of every
' article process. Output goes to a preview dialog, a user-chosen printer, the supplied printer
' settings or the report's own printer, checked in that order, and the report is closed and
' disposed afterwards.
#Region "Imports"

Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

#End Region

Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' Prints or previews an order together with the parameters of each article process, using the
    ''' parameters-of-production-order design type.
    ''' </summary>
    Public Shared Sub ImprimirParametros(ByVal NOrden As String, ByVal NDiseño As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As PrinterSettings = Nothing)
        Dim Orden As New clsOrdenProduccion(NOrden)

        'Cargamos los datos de la empresa
        Dim oDataset As New DataSetImp
        ' Company data goes into the same dataset, so the report can show it next to the order.
        CargarDatosEmpresa(oDataset)
        oDataset.Orden.AddOrdenRow(Orden.NOrden, Orden.Descripcion, Orden.Estado, Orden.FechaOrden, Orden.FechaFinalizacion, Orden.Observaciones, Orden.NCliente, Orden.Cliente)
        'Introducimos el detalle de los articulos
        For Each fila As dsAplicacion.DetalleArticulosOrdenRow In Orden.dtDetalleArticulos
            ' Every article row is stamped with the requested order number as its last field.
            oDataset.DetalleArticulosOrden.AddDetalleArticulosOrdenRow(ExtraeCampo(fila.IDLinea), ExtraeCampo(fila.Articulo), ExtraeCampo(fila.Talla), _
                ExtraeCampo(fila.Color), ExtraeCampo(fila.Cantidad), ExtraeCampo(fila.NMedida), ExtraeCampo(fila.Referencia), ExtraeCampo(fila.NArticulo), _
                ExtraeCampo(fila.CantidadProducir), NOrden)
        Next

        'Introducimos el detalle de los parametros
        For Each filaProceso As dsAplicacion.DetalleProcesosOrdenRow In Orden.dtDetalleProcesos
            ' Keeps only the parameter rows for this process on this article line; for
            ' IDLineaArticulo 3 and NProceso 7 the filter is IDLineaArticulo='3' AND NProceso='7'.
            Dim dv As New DataView(Orden.dtDetalleParametrosArticulo, "IDLineaArticulo='" & filaProceso.IDLineaArticulo & "' AND NProceso='" & filaProceso.NProceso & "'", "", DataViewRowState.CurrentRows)
            ' ToTable builds a new table from the view's current rows, and the loop below iterates
            ' a second such copy.
            If dv.ToTable().Rows.Count > 0 Then
                For Each filaParametro As DataRow In dv.ToTable().Rows
                    Dim strValor As String

                    ' A row with no TipoDato gets an empty value, whatever Valor holds.
                    If Not IsDBNull(filaParametro("TipoDato")) Then
                        ' TipoDato 2 is shown as yes/no: Valor "False" or empty prints "No", and
                        ' any other value, such as "True", prints "Sí".
                        If ExtraeCampo(filaParametro("TipoDato"), 0) = 2 Then
                            strValor = IIf(ExtraeCampo(filaParametro("Valor"), False) = "False" Or ExtraeCampo(filaParametro("Valor")) = "", "No", "Sí")
                        Else
                            strValor = ExtraeCampo(filaParametro("Valor"))
                        End If
                    Else
                        strValor = ""
                    End If

                    oDataset.DetalleParametrosArticuloOrden.AddDetalleParametrosArticuloOrdenRow(ExtraeCampo(filaParametro("Proceso")), _
                        ExtraeCampo(filaParametro("Parametro")), strValor, ExtraeCampo(filaParametro("Unidad")), ExtraeCampo(filaParametro("IDLineaArticulo")), _
                        ExtraeCampo(filaParametro("NProceso")))
                Next
            Else
                ' A process with no parameters still gets one row with blank parameter, value and
                ' unit, so the process itself still appears in the report.
                oDataset.DetalleParametrosArticuloOrden.AddDetalleParametrosArticuloOrdenRow(ExtraeCampo(filaProceso.Proceso), "", "", "", ExtraeCampo(filaProceso("IDLineaArticulo")), _
                ExtraeCampo(filaProceso("NProceso")))
            End If
        Next
        ' Declared as Object, so SetDataSource, PrintOptions and PrintToPrinter below are resolved
        ' at run time on whatever object the design loader returns.
        Dim Informe As Object
        ' A design number of "0" or empty means no stored design, and the built-in report is used.
        If NDiseño <> "0" And NDiseño <> "" Then
            Informe = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.ParametrosOrdenProduccion)
        Else
            If moduloSinTallaColor = False Then
                Informe = New ResumenOrden
            Else
                Informe = New ResumenOrden
            End If
        End If

        ' Only the stored-design path can leave Informe as Nothing; that case ends in a warning
        ' and nothing is printed.
        If Not Informe Is Nothing Then
            Informe.SetDataSource(oDataset)
            ' Previsualizar wins over SolicitarImpresora, and both win over ParametrosImpresion.
            If Previsualizar = True Then
                Dim dlgVisualizar As New dlgImprimir
                dlgVisualizar.Impresora.ReportSource = Informe
                dlgVisualizar.Impresora.Refresh()
                dlgVisualizar.ShowDialog()
                dlgVisualizar.Dispose()
            ElseIf SolicitarImpresora = True Then
                Dim oDialogo As New PrintDialog
                ' A fresh PrinterSettings makes the dialog open on the system default printer
                ' rather than on ParametrosImpresion.
                oDialogo.PrinterSettings = New PrinterSettings

                ' If the user cancels, nothing is printed, but the report is still closed and
                ' disposed below.
                If oDialogo.ShowDialog() = DialogResult.OK Then
                    Informe.PrintOptions.PrinterName = oDialogo.PrinterSettings.PrinterName
                    Informe.PrintToPrinter( _
                        oDialogo.PrinterSettings.Copies, _
                        oDialogo.PrinterSettings.Collate, _
                        oDialogo.PrinterSettings.FromPage, _
                        oDialogo.PrinterSettings.ToPage)
                End If
            Else
                If Not ParametrosImpresion Is Nothing Then
                    Informe.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                    Informe.PrintToPrinter( _
                        ParametrosImpresion.Copies, _
                        ParametrosImpresion.Collate, _
                        ParametrosImpresion.FromPage, _
                        ParametrosImpresion.ToPage)
                Else
                    ' One copy, not collated, with pages 0 to 0, which Crystal Reports takes as
                    ' all pages, on the printer already set in the report's print options.
                    Informe.PrintToPrinter(1, False, 0, 0)
                End If
            End If
            ' Runs after preview or printing, on every path where a report was obtained.
            Informe.Close()
            Informe.Dispose()
        Else
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as ImprimirParametros but without the process parameter rows, and it loads designs
    ''' of the order-summary type.
    ''' </summary>
    Public Shared Sub ImprimirResumen(ByVal NOrden As String, ByVal NDiseño As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As PrinterSettings = Nothing)
        Dim Orden As New clsOrdenProduccion(NOrden)

        'Cargamos los datos de la empresa
        Dim oDataset As New DataSetImp
        CargarDatosEmpresa(oDataset)
        oDataset.Orden.AddOrdenRow(Orden.NOrden, Orden.Descripcion, Orden.Estado, Orden.FechaOrden, Orden.FechaFinalizacion, Orden.Observaciones, Orden.NCliente, Orden.Cliente)
        'Introducimos el detalle de los articulos
        For Each fila As dsAplicacion.DetalleArticulosOrdenRow In Orden.dtDetalleArticulos
            oDataset.DetalleArticulosOrden.AddDetalleArticulosOrdenRow(ExtraeCampo(fila.IDLinea), ExtraeCampo(fila.Articulo), ExtraeCampo(fila.Talla), _
                ExtraeCampo(fila.Color), ExtraeCampo(fila.Cantidad), ExtraeCampo(fila.NMedida), ExtraeCampo(fila.Referencia), ExtraeCampo(fila.NArticulo), _
                ExtraeCampo(fila.CantidadProducir), NOrden)

        Next

        Dim Informe As Object
        ' As in ImprimirParametros, "0" or empty selects the built-in ResumenOrden.
        If NDiseño <> "0" And NDiseño <> "" Then
            Informe = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.ResumenOrdenProduccion)
        Else
            If moduloSinTallaColor = False Then
                Informe = New ResumenOrden
            Else
                Informe = New ResumenOrden
            End If
        End If

        ' A missing stored design shows the same warning as the parameters printout.
        If Not Informe Is Nothing Then
            Informe.SetDataSource(oDataset)
            If Previsualizar = True Then
                Dim dlgVisualizar As New dlgImprimir
                dlgVisualizar.Impresora.ReportSource = Informe
                dlgVisualizar.Impresora.Refresh()
                dlgVisualizar.ShowDialog()
                dlgVisualizar.Dispose()
            ElseIf SolicitarImpresora = True Then
                Dim oDialogo As New PrintDialog
                oDialogo.PrinterSettings = New PrinterSettings

                If oDialogo.ShowDialog() = DialogResult.OK Then
                    Informe.PrintOptions.PrinterName = oDialogo.PrinterSettings.PrinterName
                    Informe.PrintToPrinter( _
                        oDialogo.PrinterSettings.Copies, _
                        oDialogo.PrinterSettings.Collate, _
                        oDialogo.PrinterSettings.FromPage, _
                        oDialogo.PrinterSettings.ToPage)
                End If
            Else
                ' Supplied settings choose printer, copies, collation and page range; without them
                ' the report prints once, on its own printer.
                If Not ParametrosImpresion Is Nothing Then
                    Informe.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                    Informe.PrintToPrinter( _
                        ParametrosImpresion.Copies, _
                        ParametrosImpresion.Collate, _
                        ParametrosImpresion.FromPage, _
                        ParametrosImpresion.ToPage)
                Else
                    Informe.PrintToPrinter(1, False, 0, 0)
                End If
            End If
            Informe.Close()
            Informe.Dispose()
        Else
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
