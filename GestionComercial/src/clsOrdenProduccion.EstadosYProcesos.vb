' Helpers for production orders: they print a machine's assigned order lines through a Crystal
' Reports design, open the order detail form, and convert order states between names and
' EstadosOrden values. They also summarise raw materials, parameters and process states, and query
' the database for order and process states. The instance functions read only the detail tables
' held by the object (dtDetalleMPArticulo, dtDetalleParametrosArticulo, dtDetalleProcesos), so
' their results reflect whatever those tables contain at the time of the call. The shared
' functions run SQL through ConsultaSQL and double any single quotes in the order number before
' placing it in the query text.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class clsOrdenProduccion
#Region "Declaraciones Generales"

#End Region

#Region "Procedimientos"
    ''' <summary>
    ''' Fills a DataSetImp with one header row (process name and machine) and one detail row per
    ''' line returned by ObtenerLineasPedidosAbiertos for the same process and machine, then binds
    ''' it to the report. Output is chosen by priority: Previsualizar wins over SolicitarImpresora,
    ''' which wins over ParametrosImpresion; with none of them set, the report goes straight to the
    ''' report's printer as one uncollated copy with page range 0, 0.
    ''' </summary>
    Public Shared Sub ImprimirAsignacionOrdenesMaquina(ByVal NProceso As Integer, ByVal Proceso As String, ByVal NMaquina As Integer, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As PrinterSettings = Nothing)
        Dim DatosImpresion As New DataSetImp
        Dim dtLineas As New DataTable
        ' The header row is added before the detail rows so the report has a single
        ' process/machine heading for all listed lines.
        DatosImpresion.AsignacionProcesoMaquina.AddAsignacionProcesoMaquinaRow(Proceso, NMaquina)
        dtLineas = ObtenerLineasPedidosAbiertos(NProceso, NMaquina)
        For Each Linea As DataRow In dtLineas.Rows
            DatosImpresion.DetalleArticulosOrden.AddDetalleArticulosOrdenRow(ExtraeCampo(Linea.Item("IDLineaArticulo"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("Articulo"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("Cantidad"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("NMedida"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("CantidadProducir"), "", "dd/MM/yy"), ExtraeCampo(Linea.Item("NOrden"), "", "dd/MM/yy"))
        Next
        Dim ImpresoAsignacionOrdenes

        If moduloSinTallaColor = False Then
            ImpresoAsignacionOrdenes = New AsignacionOrdenesMaquina
        Else
            ImpresoAsignacionOrdenes = New AsignacionOrdenesMaquina
        End If
        If Not ImpresoAsignacionOrdenes Is Nothing Then
            ImpresoAsignacionOrdenes.SetDataSource(DatosImpresion)
            If Previsualizar Then
                ' The preview is modal, so the report is closed and disposed below only after the
                ' user closes the preview window.
                Dim Impresora As New dlgImprimir
                Impresora.Impresora.ReportSource = ImpresoAsignacionOrdenes
                Impresora.Impresora.Refresh()
                Impresora.ShowDialog()
                Impresora.Dispose()
            ElseIf SolicitarImpresora Then
                Dim dlgImpresion As New PrintDialog
                ' The dialog starts from a fresh PrinterSettings, so it always opens on the
                ' default printer rather than a previously chosen one; cancelling prints nothing
                ' but still reaches the Close and Dispose below.
                dlgImpresion.PrinterSettings = New PrinterSettings
                If dlgImpresion.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ImpresoAsignacionOrdenes.PrintOptions.PrinterName = dlgImpresion.PrinterSettings.PrinterName
                    ImpresoAsignacionOrdenes.PrintToPrinter(dlgImpresion.PrinterSettings.Copies, dlgImpresion.PrinterSettings.Collate, dlgImpresion.PrinterSettings.FromPage, dlgImpresion.PrinterSettings.ToPage)
                End If
            Else
                If Not ParametrosImpresion Is Nothing Then
                    ImpresoAsignacionOrdenes.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                    ImpresoAsignacionOrdenes.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
                Else
                    ImpresoAsignacionOrdenes.PrintToPrinter(1, False, 0, 0)
                End If
            End If
            ' Closing and disposing here runs on every path through the three output modes,
            ' releasing the report once it has been shown or sent.
            ImpresoAsignacionOrdenes.Close()
            ImpresoAsignacionOrdenes.Dispose()

        Else
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' An empty NOrden opens the form for a new order; otherwise the number is passed through
    ''' NOrdenCargar before the form is shown, so the form can load that order. Dialogo chooses a
    ''' modal window with the title set here, instead of handing the form to Principal.AbrirForm
    ''' with the same title.
    ''' </summary>
    Public Shared Sub AbrirFormDetalleOrden(Optional ByVal NOrden As String = "", Optional ByVal Dialogo As Boolean = False)
        Dim FrmDetalle As New frmDetalleOrdenProduccion
        FrmDetalle.NOrdenCargar = NOrden
        If NOrden = "" Then
            If Dialogo Then
                FrmDetalle.Text = "Nueva Orden"
                FrmDetalle.ShowDialog()
            Else
                Principal.AbrirForm(FrmDetalle, "Nueva Orden")
            End If
        Else
            If Dialogo Then
                FrmDetalle.Text = "Orden " & NOrden
                FrmDetalle.ShowDialog()
            Else
                Principal.AbrirForm(FrmDetalle, "Orden " & NOrden)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The match is case-insensitive because of ToUpper, and any unrecognised name falls back to
    ''' PENDIENTE; a Nothing argument raises an exception at ToUpper.
    ''' </summary>
    Public Shared Function NumeroEstado(ByVal NombreEstado As String) As EstadosOrden
        Select Case NombreEstado.ToUpper
            Case "PENDIENTE"
                Return EstadosOrden.PENDIENTE
            Case "FABRICANDO"
                Return EstadosOrden.FABRICANDO
            Case "FINALIZADA"
                Return EstadosOrden.FINALIZADA
            Case "ARCHIVADA"
                Return EstadosOrden.ARCHIVADA
            Case Else
                Return EstadosOrden.PENDIENTE
        End Select
    End Function

    ''' <summary>
    ''' Inverse of NumeroEstado; any value outside the four listed states is reported as
    ''' "PENDIENTE", so the pair round-trips only for those four.
    ''' </summary>
    Public Shared Function NombreEstado(ByVal NumeroEstado As EstadosOrden) As String
        Select Case NumeroEstado
            Case EstadosOrden.PENDIENTE
                Return "PENDIENTE"
            Case EstadosOrden.FABRICANDO
                Return "FABRICANDO"
            Case EstadosOrden.FINALIZADA
                Return "FINALIZADA"
            Case EstadosOrden.ARCHIVADA
                Return "ARCHIVADA"
            Case Else
                Return "PENDIENTE"
        End Select
    End Function

    ''' <summary>
    ''' Walks every value of EstadosOrden but adds rows only for PENDIENTE and FABRICANDO, with the
    ''' numbers 0 and 1 written literally rather than taken from the enum, so the table has at most
    ''' two rows.
    ''' </summary>
    Public Shared Function CargarTablaEstadosOrden() As DataTable
        Dim vResultado As New DataTable
        vResultado.Columns.Add("NEstado", GetType(Integer))
        vResultado.Columns.Add("Estado", "".GetType)
        Dim Campos As Array = System.Enum.GetValues(GetType(EstadosOrden))
        For n As Integer = 0 To Campos.GetLength(0) - 1
            Select Case Campos.GetValue(n)
                Case EstadosOrden.PENDIENTE
                    vResultado.Rows.Add(0, "PENDIENTE")
                Case EstadosOrden.FABRICANDO
                    vResultado.Rows.Add(1, "FABRICANDO")

            End Select
        Next
        Return vResultado
    End Function

    Public Function ObtenerResumenMateriasPrimas() As dsAplicacion.ResumenMPOrdenDataTable
        ' The DataView copy with distinct=True keeps one row per unique combination of material
        ' number, reference, name, measure and colour across all article lines of the order.
        Dim dtResumenMP As DataTable = New DataView(dtDetalleMPArticulo).ToTable(True, "NMateriaPrima", "Referencia", "MateriaPrima", "Medida", "Color")
        Dim dtOrdenResumen As New dsAplicacion.ResumenMPOrdenDataTable
        For Each DRFila As DataRow In dtResumenMP.Rows
            ' The quantity for each distinct row is the SUM of Cantidad over every detail row with
            ' the same NMateriaPrima and Color; for example, rows of material 5 in the same colour
            ' with quantities 2 and 3 on two article lines give 5. Compute yields DBNull when
            ' nothing matches, so 0 is passed as the fallback for that field.
            dtOrdenResumen.AddResumenMPOrdenRow(ExtraeCampo(DRFila.Item("NMateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(DRFila.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(DRFila.Item("MateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(DRFila.Item("Medida"), "", "dd/MM/yy"), ExtraeCampo(dtDetalleMPArticulo.Compute("SUM(Cantidad)", "NMateriaPrima='" & ExtraeCampo(DRFila.Item("NMateriaPrima"), "", "dd/MM/yy") & "' AND Color='" & ExtraeCampo(DRFila.Item("Color"), "", "dd/MM/yy") & "'"), 0, "dd/MM/yy"), ExtraeCampo(DRFila.Item("Color"), "", "dd/MM/yy"))
        Next
        Return dtOrdenResumen
    End Function

    Public Function ObtenerMateriasPrimasArticulo(ByVal IDLinea As Integer) As dsAplicacion.ResumenMPOrdenDataTable
        ' Same as ObtenerResumenMateriasPrimas, but both the distinct list and the summed quantity
        ' are limited to rows of the given article line.
        Dim dtResumenMP As DataTable = New DataView(dtDetalleMPArticulo, "IDLineaArticulo='" & IDLinea & "'", "", DataViewRowState.CurrentRows).ToTable(True, "NMateriaPrima", "Referencia", "MateriaPrima", "Medida", "Color")
        Dim dtOrdenResumen As New dsAplicacion.ResumenMPOrdenDataTable
        For Each DRFila As DataRow In dtResumenMP.Rows
            dtOrdenResumen.AddResumenMPOrdenRow(ExtraeCampo(DRFila.Item("NMateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(DRFila.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(DRFila.Item("MateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(DRFila.Item("Medida"), "", "dd/MM/yy"), ExtraeCampo(dtDetalleMPArticulo.Compute("SUM(Cantidad)", "IDLineaArticulo='" & IDLinea & "' AND NMateriaPrima='" & ExtraeCampo(DRFila.Item("NMateriaPrima"), "", "dd/MM/yy") & "' AND Color='" & ExtraeCampo(DRFila.Item("Color"), "", "dd/MM/yy") & "'"), 0, "dd/MM/yy"), ExtraeCampo(DRFila.Item("Color"), "", "dd/MM/yy"))
        Next
        Return dtOrdenResumen
    End Function

    Public Function ObtenerParametrosArticuloProceso(ByVal IDLinea As Integer, ByVal NProceso As Integer) As DataTable
        ' Returns the distinct parameter rows (name, value, minimum, maximum) recorded for one
        ' article line in one process, read from the in-memory table rather than the database.
        Dim dtResumenParametros As DataTable = New DataView(dtDetalleParametrosArticulo, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", "", DataViewRowState.CurrentRows).ToTable(True, "Parametro", "Valor", "ValorMinimo", "ValorMaximo")
        Return dtResumenParametros
    End Function

    Public Shared Function ObtenerProcesosArticulo(ByVal NOrden As String, ByVal IDLinea As Integer) As DataTable
        Dim dtResultado As New DataTable
        ' Rows come in the order set by OrdenProceso. NombreEstado and ColorFila start as
        ' placeholder columns ('' and '0') that the loop below overwrites.
        ConsultaSQL("SELECT IDLineaArticulo, NProceso, ProcesosProduccion.Nombre as Proceso, Estado, '' AS NombreEstado, '0' AS ColorFila FROM DetalleProcesosOrden INNER JOIN ProcesosProduccion ON ProcesosProduccion.Codigo=DetalleProcesosOrden.NProceso WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' ORDER BY DetalleProcesosOrden.OrdenProceso", dtResultado, -1)
        For Each DRFila As DataRow In dtResultado.Rows
            ' Estado 0, 1 and 2 get a salmon, light yellow or light green ARGB colour and a
            ' matching label; any other value keeps ColorFila '0' and an empty NombreEstado.
            Select Case ExtraeCampo(DRFila.Item("Estado"), 0, "dd/MM/yy")
                Case 0
                    DRFila.Item("ColorFila") = System.Drawing.Color.Salmon.ToArgb
                    DRFila.Item("NombreEstado") = "PENDIENTE"
                Case 1
                    DRFila.Item("ColorFila") = System.Drawing.Color.LightYellow.ToArgb
                    DRFila.Item("NombreEstado") = "ABIERTO"
                Case 2
                    DRFila.Item("ColorFila") = System.Drawing.Color.LightGreen.ToArgb
                    DRFila.Item("NombreEstado") = "FINALIZADO"
            End Select
        Next

        Return dtResultado
    End Function

    ''' <summary>
    ''' Only the first matching row is read; an unknown order number returns 0. Appending "" turns a
    ''' Nothing argument into an empty string before the quotes are doubled.
    ''' </summary>
    Public Shared Function ObtenerEstadoOrden(ByVal NOrden As Object) As Integer
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(NOrden & "", "'", "''") & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("Estado"), 0, "dd/MM/yy")
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Looks in the in-memory process table rather than the database. When no row matches it
    ''' returns 0, the same value that ObtenerProcesosPendientes treats as pending, so a missing
    ''' process cannot be told apart from a pending one.
    ''' </summary>
    Public Function ObtenerEstadoProceso(ByVal IDLinea As Integer, ByVal NProceso As Integer) As Integer
        Dim dtDatosDetalle As DataView = New DataView(dtDetalleProcesos, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", "", DataViewRowState.CurrentRows)
        If dtDatosDetalle.ToTable.Rows.Count > 0 Then
            Return ExtraeCampo(dtDatosDetalle.ToTable.Rows(0).Item("Estado"), 0, "dd/MM/yy")
        Else
            Return 0
        End If
    End Function
    Public Function ObtenerProcesosPendientes() As DataTable
        ' Copies every process row whose Estado is 0 into a new table, independent of the source.
        Dim dtDatosDetalle As DataView = New DataView(dtDetalleProcesos, "Estado='" & 0 & "'", "", DataViewRowState.CurrentRows)
        Return dtDatosDetalle.ToTable
    End Function
    ''' <summary>
    ''' Devuelve las operaciones abiertas en los que un operario está validado o no en funcion de la variable Validacion.
    ''' Validacion = True obtiene aquellas en las que el operario NO aparece validado.
    ''' Validacion = False obtiene aquellas en las que el operario aparece validado.
    ''' </summary>
    ''' <param name="NOperario">Codigo del operario</param>
    ''' <param name="Validacion">True obtiene aquellas en las que el operario NO aparece validado. False obtiene aquellas en las que el operario aparece validado.</param>
    Public Shared Function ObtenerProcesosAbiertos(ByVal NOperario As Integer, ByVal Validacion As Boolean, Optional ByVal NProceso As Integer = 0) As DataTable
        Dim dtResultado As New DataTable
        Dim vSQL, vProceso As String
        ' With NProceso 0 or less, vProceso stays Nothing and adds nothing to the query, so all
        ' processes are included.
        If NProceso > 0 Then vProceso = " AND DetalleProcesosOrden.NProceso='" & NProceso & "' "
        ' Only processes with Estado 1 are listed. The subquery keeps this operator's validation
        ' records that have no FechaSalida, and the LEFT JOIN on order, article line and process
        ' lets rows with no such record come out as 'No Validado' through ISNULL. The literal
        ' 'Validado   ' carries trailing spaces in both the subquery and the IIf, so the
        ' comparison text matches the value produced in the subquery.
        ConsultaSQL("SELECT DISTINCT T1.FechaEntrada, DetalleProcesosOrden.NOrden," & _
                    "DetalleProcesosOrden.OrdenProceso, Articulos.Nombre AS Articulo, DetalleArticulosOrden.Color, DetalleArticulosOrden.Talla, " & _
                    "ProcesosProduccion.Nombre AS Proceso, DetalleProcesosOrden.IDLineaArticulo, DetalleProcesosOrden.NProceso, ISNULL(T1.Validacion,'No Validado') AS Validacion" & _
                    " FROM DetalleProcesosOrden INNER JOIN DetalleArticulosOrden ON DetalleProcesosOrden.NOrden = DetalleArticulosOrden.NOrden AND " & _
                    " DetalleProcesosOrden.IDLineaArticulo = DetalleArticulosOrden.Indice INNER JOIN Articulos ON" & _
                    " DetalleArticulosOrden.NArticulo = Articulos.NArticulo INNER JOIN ProcesosProduccion ON DetalleProcesosOrden.NProceso =" & _
                    " ProcesosProduccion.Codigo LEFT OUTER JOIN (SELECT FechaEntrada, NOrden, IDLineaArticulo, NProceso, CASE FechaEntrada" & _
                    " WHEN NULL THEN 'No Validado' ELSE 'Validado   '" & _
                    " END AS Validacion FROM ValidacionOperariosProduccion WHERE NOperario = '" & NOperario & "' AND FechaSalida IS NULL) T1 " & _
                    " ON DetalleProcesosOrden.NOrden = T1.NOrden AND " & _
                    " DetalleProcesosOrden.IDLineaArticulo = T1.IDLineaArticulo AND " & _
                    " DetalleProcesosOrden.NProceso = T1.NProceso " & _
                    " WHERE DetalleProcesosOrden.Estado = 1 AND ISNULL(T1.Validacion, 'No Validado') ='" & IIf(Validacion, "No Validado", "Validado   ") & "'" & vProceso & _
                    " ORDER BY DetalleProcesosOrden.NOrden,DetalleProcesosOrden.OrdenProceso", dtResultado, -1)
        Return dtResultado
    End Function
#End Region

End Class
