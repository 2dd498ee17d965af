' Builds and prints two kinds of delivery note for external process providers: one counts
' delivered units per balance level, and the other lists raw materials. Each print routine fills a
' DataSetImp in three steps: company data first, then one header row from the first query row,
' then detail rows. It then binds the dataset to a Crystal report, which it previews, prints after
' a printer dialog, prints with given settings, or prints once to the default printer. The three
' functions at the end read totals from outgoing and incoming delivery-note details, and the
' machines assigned to an order line and process. All SQL is built by concatenation, with single
' quotes doubled in text arguments, and ConsultaSQL fills the DataTable passed to it.
Imports MySql.Data.MySqlClient
Imports System.data.sqlclient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Runtime.InteropServices.Marshal

Partial Public Class clsOrdenProduccion
    ''' <summary>
    ''' Prints the units note. The header, and the order and line whose balance levels are listed,
    ''' both come from the first row of the query only. Output mode is chosen in this order:
    ''' Previsualizar first, then SolicitarImpresora, then ParametrosImpresion, then the default
    ''' printer.
    ''' </summary>
    Public Shared Sub ImprimirAlbaranEntregaUnidades(ByVal NAlbaran As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing)
        Dim IDLinea As Integer
        ' If the note has no rows, NOrden stays Nothing and IDLinea stays 0 when they are passed
        ' to ObtenerTodosNivelesSaldoLineaArticulo below.
        Dim NOrden As String
        Dim CantidadSaldoEntregada As Integer
        Dim DataSetImprimir = New DataSetImp()
        ' Company data goes into the same dataset the report is bound to later, so it is loaded
        ' even when the note has no lines.
        CargarDatosEmpresa(DataSetImprimir, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)

        Dim TablaLineasAlbaran As New DataTable
        Dim TablaNivelesConsumoLinea As New DataTable
        Dim TablaCantidadEntregada As New DataTable
        ' Each ControlProcesosExternosArticulos record is one delivered unit (the per-level count
        ' below uses COUNT(*)). The GROUP BY over every selected column collapses those units to
        ' one row per order line. The inner joins drop records with no matching article line or
        ' process row. The left join keeps rows without a provider, whose Proveedor comes back
        ' null.
        Dim QRorden As String = "SELECT ControlProcesosExternosArticulos.NOrden, " _
                     & "ControlProcesosExternosArticulos.IDLineaArticulo, " _
                     & "ControlProcesosExternosArticulos.NAlbaranEntrega, " _
                     & "ControlProcesosExternosArticulos.FechaEntrega, " _
                     & "ControlProcesosExternosArticulos.NOrden,  " _
                     & "DetalleArticulosOrden.Referencia, " _
                     & "DetalleArticulosOrden.Articulo, " _
                     & "DetalleArticulosOrden.Color, " _
                     & "DetalleArticulosOrden.Talla, " _
                     & "Proveedores.Nombre AS Proveedor " _
                     & "FROM ControlProcesosExternosArticulos INNER JOIN " _
                     & "DetalleArticulosOrden ON " _
                     & "ControlProcesosExternosArticulos.NOrden = DetalleArticulosOrden.NOrden AND " _
                     & " ControlProcesosExternosArticulos.IDLineaArticulo = DetalleArticulosOrden.Indice INNER " _
                     & "JOIN DetalleProcesosOrden ON " _
                     & "ControlProcesosExternosArticulos.NOrden = DetalleProcesosOrden.NOrden AND " _
                     & " ControlProcesosExternosArticulos.IDLineaArticulo = DetalleProcesosOrden.IDLineaArticulo AND " _
                     & " ControlProcesosExternosArticulos.NProceso = DetalleProcesosOrden.NProceso LEFT OUTER JOIN " _
                     & "Proveedores ON DetalleProcesosOrden.NProveedor = Proveedores.NProveedor " _
                     & " WHERE NAlbaranEntrega='" & Replace(NAlbaran, "'", "''") & "'" _
                     & " GROUP BY ControlProcesosExternosArticulos.NOrden, " _
                     & "ControlProcesosExternosArticulos.IDLineaArticulo, " _
                     & "ControlProcesosExternosArticulos.NAlbaranEntrega, " _
                     & "ControlProcesosExternosArticulos.FechaEntrega, " _
                     & "ControlProcesosExternosArticulos.NOrden,  " _
                     & "DetalleArticulosOrden.Referencia, " _
                     & "DetalleArticulosOrden.Articulo, " _
                     & "DetalleArticulosOrden.Color, " _
                     & "DetalleArticulosOrden.Talla, " _
                     & "Proveedores.Nombre"

        ConsultaSQL(QRorden, TablaLineasAlbaran, -1)
        If TablaLineasAlbaran.Rows.Count > 0 Then
            NOrden = ExtraeCampo(TablaLineasAlbaran.Rows(0).Item("NOrden"), "", "dd/MM/yy")
            IDLinea = ExtraeCampo(TablaLineasAlbaran.Rows(0).Item("IDLineaArticulo"), "", "dd/MM/yy")
            ' Arguments follow the typed row's column order, with Talla before Color, so swapping
            ' them would put size and colour in the wrong fields.
            DataSetImprimir.AlbaranEntregaProveedorExterno.AddAlbaranEntregaProveedorExternoRow(NAlbaran, _
                                                                                   ExtraeCampo(TablaLineasAlbaran.Rows(0).Item("FechaEntrega"), "", "dd/MM/yy"), _
                                                                                   NOrden, ExtraeCampo(TablaLineasAlbaran.Rows(0).Item("Referencia"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaLineasAlbaran.Rows(0).Item("Articulo"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaLineasAlbaran.Rows(0).Item("Talla"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaLineasAlbaran.Rows(0).Item("Color"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaLineasAlbaran.Rows(0).Item("Proveedor"), "", "dd/MM/yy"))
        End If
        ' Supplies every balance level of the line, each with NNivel as the key matched below and
        ' Nivel as the printed label.
        TablaNivelesConsumoLinea = ObtenerTodosNivelesSaldoLineaArticulo(NOrden, IDLinea, True)
        For Each Fila As DataRow In TablaNivelesConsumoLinea.Rows
            ' COUNT(*) always returns exactly one row, so Rows(0) below exists even when nothing
            ' matched. For example, if three records of this note carry NivelSaldoEntrega equal to
            ' the level's NNivel, that level gets 3.
            ConsultaSQL("SELECT COUNT(*) AS CantidadEntregada FROM ControlProcesosExternosArticulos WHERE NAlbaranEntrega = '" & Replace(NAlbaran, "'", "''") & "' AND NivelSaldoEntrega='" & Fila("NNivel") & "'", TablaCantidadEntregada, -1)
            CantidadSaldoEntregada = ExtraeCampo(TablaCantidadEntregada.Rows(0).Item("CantidadEntregada"), 0, "dd/MM/yy")
            ' A row is added for every level, including levels with a count of 0, so the report
            ' lists the whole scale of the line.
            DataSetImprimir.DetalleAlbaranEntregaProveedorUnidades.AddDetalleAlbaranEntregaProveedorUnidadesRow( _
            ExtraeCampo(Fila("Nivel"), "", "dd/MM/yy"), _
            CantidadSaldoEntregada)
        Next
        ' Declared As Object, so SetDataSource, PrintOptions and PrintToPrinter are resolved at
        ' run time by late binding.
        Dim Listado As Object = New AlbaranEntregaUnidades
        If Not Listado Is Nothing Then
            Listado.SetDataSource(DataSetImprimir)
            If Previsualizar Then
                Dim dlgImprimirFactura As New dlgImprimir
                dlgImprimirFactura.Impresora.ReportSource = Listado
                ' The viewer is refreshed after ReportSource is assigned so it renders the data
                ' just bound, before the modal dialog opens.
                dlgImprimirFactura.Impresora.Refresh()
                dlgImprimirFactura.ShowDialog()
                dlgImprimirFactura.Dispose()
            ElseIf SolicitarImpresora Then
                Dim printDialog1 As New PrintDialog
                ' A fresh PrinterSettings makes the dialog start from the system default rather
                ' than from any ParametrosImpresion passed in.
                printDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
                If printDialog1.ShowDialog = DialogResult.OK Then
                    Listado.PrintOptions.PrinterName = printDialog1.PrinterSettings.PrinterName
                    ' Copies, collation and page range all come from the user's choices in the
                    ' dialog. Cancelling the dialog prints nothing.
                    Listado.PrintToPrinter(printDialog1.PrinterSettings.Copies, printDialog1.PrinterSettings.Collate, printDialog1.PrinterSettings.FromPage, printDialog1.PrinterSettings.ToPage)
                End If
            ElseIf Not ParametrosImpresion Is Nothing Then
                Listado.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                Listado.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
            Else
                ' One uncollated copy. In Crystal Reports, a start and end page of 0 prints all
                ' pages.
                Listado.PrintToPrinter(1, False, 0, 0)
            End If
            ' Runs only after the modal preview has closed or printing has been sent, so the
            ' report document is released only once it is no longer used.
            Listado.Close()
            Listado.Dispose()

        Else
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Prints the raw-materials note. Unlike the units note, its query has no grouping, so every
    ''' raw-material record of the note becomes a detail line, and the first record also supplies
    ''' the header.
    ''' </summary>
    Public Shared Sub ImprimirAlbaranEntregaMateriasPrimas(ByVal NAlbaran As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing)

        Dim DataSetImprimir = New DataSetImp()
        CargarDatosEmpresa(DataSetImprimir, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)

        Dim TablaMateriasPrimas As New DataTable
        ' The inner join on MateriasPrimas drops records whose NMateriaPrima has no match. The
        ' left join on Proveedores leaves Proveedor null when the process has no provider.
        Dim QRorden As String = "SELECT ControlProcesosExternosMP.NOrden," _
                 & "ControlProcesosExternosMP.Fecha, " _
                 & "DetalleArticulosOrden.Referencia, " _
                 & "DetalleArticulosOrden.Articulo, " _
                 & " DetalleArticulosOrden.Color, " _
                 & "DetalleArticulosOrden.Talla, " _
                 & "Proveedores.Nombre AS Proveedor, " _
                 & "ControlProcesosExternosMP.Operacion, " _
                 & "MateriasPrimas.Nombre AS MateriaPrima, " _
                 & " MateriasPrimas.Referencia AS ReferenciaMateriaPrima, " _
                 & "MateriasPrimas.Medida, " _
                 & "ControlProcesosExternosMP.Color AS ColorMateriaPrima, " _
                 & "ControlProcesosExternosMP.Cantidad " _
                 & "FROM ControlProcesosExternosMP INNER JOIN " _
                 & "DetalleArticulosOrden ON ControlProcesosExternosMP.NOrden = DetalleArticulosOrden.NOrden " _
                 & "AND  ControlProcesosExternosMP.IDLineaArticulo = DetalleArticulosOrden.Indice " _
                 & "INNER JOIN DetalleProcesosOrden ON " _
                 & "ControlProcesosExternosMP.NOrden = DetalleProcesosOrden.NOrden " _
                 & "AND  ControlProcesosExternosMP.IDLineaArticulo = DetalleProcesosOrden.IDLineaArticulo " _
                 & "AND ControlProcesosExternosMP.NProceso = DetalleProcesosOrden.NProceso " _
                 & "INNER JOIN MateriasPrimas ON ControlProcesosExternosMP.NMateriaPrima = MateriasPrimas.NMateriaPrima " _
                 & "LEFT OUTER JOIN Proveedores ON DetalleProcesosOrden.NProveedor = Proveedores.NProveedor " _
                 & " WHERE NAlbaranEntrega='" & Replace(NAlbaran, "'", "''") & "'"
        ConsultaSQL(QRorden, TablaMateriasPrimas, -1)
        If TablaMateriasPrimas.Rows.Count > 0 Then
            ' The header date here is ControlProcesosExternosMP.Fecha rather than a delivery date
            ' column, and the argument order matches the one used for the units note.
            DataSetImprimir.AlbaranEntregaProveedorExterno.AddAlbaranEntregaProveedorExternoRow(NAlbaran, _
                                                                                   ExtraeCampo(TablaMateriasPrimas.Rows(0).Item("Fecha"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaMateriasPrimas.Rows(0).Item("NOrden"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaMateriasPrimas.Rows(0).Item("Referencia"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaMateriasPrimas.Rows(0).Item("Articulo"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaMateriasPrimas.Rows(0).Item("Talla"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaMateriasPrimas.Rows(0).Item("Color"), "", "dd/MM/yy"), _
                                                                                   ExtraeCampo(TablaMateriasPrimas.Rows(0).Item("Proveedor"), "", "dd/MM/yy"))
        End If
        ' One detail line per record, in query order. A null Cantidad falls back to 0 and null
        ' text fields fall back to "".
        For Each Fila As DataRow In TablaMateriasPrimas.Rows
            DataSetImprimir.DetalleAlbaranEntregaProveedorMP.AddDetalleAlbaranEntregaProveedorMPRow( _
           ExtraeCampo(Fila("ReferenciaMateriaPrima"), "", "dd/MM/yy"), _
           ExtraeCampo(Fila("MateriaPrima"), "", "dd/MM/yy"), _
           ExtraeCampo(Fila("ColorMateriaPrima"), "", "dd/MM/yy"), _
           ExtraeCampo(Fila("Medida"), "", "dd/MM/yy"), _
           ExtraeCampo(Fila("Cantidad"), 0, "dd/MM/yy"))
        Next
        ' The binding, output-mode choice and disposal below follow the same order as in the units
        ' note.
        Dim Listado As Object = New AlbaranEntregaMateriasPrimas
        If Not Listado Is Nothing Then
            Listado.SetDataSource(DataSetImprimir)
            If Previsualizar Then
                Dim dlgImprimirFactura As New dlgImprimir
                dlgImprimirFactura.Impresora.ReportSource = Listado
                dlgImprimirFactura.Impresora.Refresh()
                dlgImprimirFactura.ShowDialog()
                dlgImprimirFactura.Dispose()
            ElseIf SolicitarImpresora Then
                Dim printDialog1 As New PrintDialog
                printDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
                ' Only an OK result prints. The dialog's printer name is set before PrintToPrinter
                ' so the job goes to that printer.
                If printDialog1.ShowDialog = DialogResult.OK Then
                    Listado.PrintOptions.PrinterName = printDialog1.PrinterSettings.PrinterName
                    Listado.PrintToPrinter(printDialog1.PrinterSettings.Copies, printDialog1.PrinterSettings.Collate, printDialog1.PrinterSettings.FromPage, printDialog1.PrinterSettings.ToPage)
                End If
            ElseIf Not ParametrosImpresion Is Nothing Then
                Listado.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                Listado.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
            Else
                ' With no preview, dialog or settings, one copy of every page goes to the report's
                ' default printer.
                Listado.PrintToPrinter(1, False, 0, 0)
            End If
            Listado.Close()
            Listado.Dispose()

        Else
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Returns the total quantity on outgoing delivery notes for one order line and process. Detail
    ''' lines are matched to the order line by article, colour and size, and to the note header by
    ''' order number. IDLinea and NProceso are compared as quoted literals.
    ''' </summary>
    Public Shared Function ObtenerUnidadesAlbaranSalida(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As Integer
        Dim TablaCantidades As New DataTable

        ConsultaSQL("SELECT SUM(DetalleAlbaranSalidaP.Cantidad) AS Cantidad" _
                    & " FROM DetalleAlbaranSalidaP INNER JOIN DetalleArticulosOrden ON DetalleAlbaranSalidaP.NArticulo = DetalleArticulosOrden.NArticulo AND " _
                    & " DetalleAlbaranSalidaP.Color = DetalleArticulosOrden.Color AND DetalleAlbaranSalidaP.Talla = DetalleArticulosOrden.Talla" _
                    & " INNER JOIN AlbaranesSalidaP ON DetalleAlbaranSalidaP.NAlbaran = AlbaranesSalidaP.NAlbaran AND DetalleArticulosOrden.NOrden = AlbaranesSalidaP.NOrden" _
                    & " WHERE AlbaranesSalidaP.NOrden='" & Replace(NOrden, "'", "''") & "' AND DetalleArticulosOrden.Indice='" & IDLinea & "' AND AlbaranesSalidaP.NProceso='" & NProceso & "'", TablaCantidades, -1)
        ' SUM over no matching rows gives one row holding NULL. ExtraeCampo's fallback of 0 turns
        ' that into 0, and the Rows.Count check covers an empty table.
        If TablaCantidades.Rows.Count > 0 Then
            Return ExtraeCampo(TablaCantidades.Rows(0).Item("Cantidad"), 0, "dd/MM/yy")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Mirrors ObtenerUnidadesAlbaranSalida but reads incoming notes (AlbaranesEntrada and
    ''' DetalleAlbaranEntrada). For example, two incoming lines of 40 and 15 for the same line and
    ''' process return 55.
    ''' </summary>
    Public Shared Function ObtenerUnidadesAlbaranEntrada(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As Integer
        Dim TablaCantidades As New DataTable

        ConsultaSQL("SELECT SUM(DetalleAlbaranEntrada.Cantidad) AS Cantidad" _
                    & " FROM DetalleAlbaranEntrada INNER JOIN DetalleArticulosOrden ON DetalleAlbaranEntrada.NArticulo = DetalleArticulosOrden.NArticulo AND " _
                    & " DetalleAlbaranEntrada.Color = DetalleArticulosOrden.Color AND DetalleAlbaranEntrada.Talla = DetalleArticulosOrden.Talla" _
                    & " INNER JOIN AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran = AlbaranesEntrada.NAlbaran AND DetalleArticulosOrden.NOrden = AlbaranesEntrada.NOrden" _
                    & " WHERE AlbaranesEntrada.NOrden='" & Replace(NOrden, "'", "''") & "' AND DetalleArticulosOrden.Indice='" & IDLinea & "' AND AlbaranesEntrada.NProceso='" & NProceso & "'", TablaCantidades, -1)
        If TablaCantidades.Rows.Count > 0 Then
            Return ExtraeCampo(TablaCantidades.Rows(0).Item("Cantidad"), 0, "dd/MM/yy")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the code, name and PiezasMolde of each machine assigned to the order line and
    ''' process. The caller receives an empty table when none are assigned. Rows come back in no
    ''' guaranteed order, since the query has no ORDER BY.
    ''' </summary>
    Public Shared Function ObtenerMaquinasAsignadasProceso(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As DataTable
        Dim TablaMaquinas As New DataTable
        ConsultaSQL("SELECT Maquinas.Codigo,Maquinas.Nombre,DetalleMaquinasArticulosOrden.PiezasMolde" _
                    & " FROM DetalleMaquinasArticulosOrden INNER JOIN Maquinas ON DetalleMaquinasArticulosOrden.NMaquina=Maquinas.Codigo" _
                    & " WHERE NOrden='" & Replace(NOrden, "'", "''") & "'" _
                    & " AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", TablaMaquinas, -1)
        Return TablaMaquinas
    End Function
End Class
