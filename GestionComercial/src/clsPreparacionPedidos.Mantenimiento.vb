' Maintains order-picking preparations in the database: numbering new ones by series and year,
' loading and colouring the list, changing their state, deleting them, and recomputing the
' quantities and preparation state of the orders they touch. Every statement is built as SQL text,
' with single quotes doubled, and run through ConsultaSQL or EjecutaSQL. Eliminar reads the
' affected order numbers before deleting, then hands them to
' ActualizarCantidadesPreparacionPedidos so those orders reflect the removal. InicializarVariables
' relies on CargarTablaSeries returning at least one row and on AsignarCodigo for the next number.
Imports GestionComercial.ModuloComun

Partial Public Class clsPreparacionPedidos

    ''' <summary>
    ''' Expects a table with an NPedido column, as Eliminar builds it. Nothing is run when the table
    ''' is empty or every NPedido is blank.
    ''' </summary>
    Public Shared Sub ActualizarCantidadesPreparacionPedidos(ByVal dtPedidos As DataTable)
        If dtPedidos.Rows.Count > 0 Then
            Dim StringPedidos As String = ""
            Dim PrimerItem As Boolean = True
            ' Builds a quoted, comma-separated IN list, for example 'P1','P2'. PrimerItem keeps
            ' the comma off the first entry.
            For Each Dr As DataRow In dtPedidos.Rows
                If ExtraeCampo(Dr("NPedido"), "", "dd/MM/yy") <> "" Then
                    If PrimerItem = True Then
                        PrimerItem = False
                        StringPedidos = StringPedidos & "'" & Replace(ExtraeCampo(Dr("NPedido"), "", "dd/MM/yy"), "'", "''") & "'"
                    Else
                        StringPedidos = StringPedidos & ",'" & Replace(ExtraeCampo(Dr("NPedido"), "", "dd/MM/yy"), "'", "''") & "'"
                    End If
                End If
            Next
            If StringPedidos <> "" Then
                ' Sets each order line's CantidadPreparar to the total still being prepared for
                ' it. Only detail rows from preparations that are neither archived nor Finalizado
                ' are counted. Lines are matched on order, article, size, colour and measure, with
                ' NULL treated as '' on both sides. A line with no match gets 0 through ISNULL.
                Dim Sql = "UPDATE ArticulosPedidos SET CantidadPreparar=(SELECT CantidadPreparar FROM (SELECT ArticulosPedidos.NPedido,ArticulosPedidos.NArticulo,ISNULL(ArticulosPedidos.Talla,'') as Talla,ISNULL(ArticulosPedidos.Color,'') as Color,ISNULL(ArticulosPedidos.NMedida,'') as NMedida,SUM(ISNULL(T1.CantidadPreparar,0)) AS CantidadPreparar FROM ArticulosPedidos LEFT OUTER JOIN (SELECT SUM(DetallePreparacionPedidos.CantidadPreparar) as CantidadPreparar,DetallePreparacionPedidos.NPedido,DetallePreparacionPedidos.NArticulo,ISNULL(DetallePreparacionPedidos.Talla,'') as Talla,ISNULL(DetallePreparacionPedidos.Color,'') as Color,ISNULL(DetallePreparacionPedidos.NMedida,'') as NMedida FROM DetallePreparacionPedidos INNER JOIN PreparacionesPedidos ON DetallePreparacionPedidos.NPreparacion=PreparacionesPedidos.NPreparacion WHERE ISNULL(PreparacionesPedidos.Archivado,'0')='0' AND PreparacionesPedidos.Estado<>'" & EstadosPreparacion.Finalizado & "' GROUP BY DetallePreparacionPedidos.NPedido,DetallePreparacionPedidos.NArticulo,ISNULL(DetallePreparacionPedidos.Talla,''),ISNULL(DetallePreparacionPedidos.Color,''),ISNULL(DetallePreparacionPedidos.NMedida,'')) as T1 ON ArticulosPedidos.NPedido=T1.NPedido and ArticulosPedidos.NArticulo=T1.NArticulo and ISNULL(ArticulosPedidos.Talla,'')=T1.Talla  and ISNULL(ArticulosPedidos.Color,'')=T1.Color and ISNULL(ArticulosPedidos.NMedida,'')=T1.NMedida GROUP BY ArticulosPedidos.NPedido,ArticulosPedidos.NArticulo,ISNULL(ArticulosPedidos.Talla,''),ISNULL(ArticulosPedidos.Color,''),ISNULL(ArticulosPedidos.NMedida,'') ) as T2 WHERE T2.NPedido=ArticulosPedidos.NPedido AND T2.NArticulo=ArticulosPedidos.NArticulo AND T2.Talla=ISNULL(ArticulosPedidos.Talla,'') AND T2.Color=ISNULL(ArticulosPedidos.Color,'') AND T2.NMedida=ISNULL(ArticulosPedidos.NMedida,'')) WHERE NPedido IN(" & StringPedidos & ")"
                EjecutaSQL(Sql, True, Nothing, Nothing)

                ' Derives the order state from three sums over its lines: the ordered total, the
                ' served total, and the pending amount. Pending is Cantidad minus (served plus in
                ' preparation) for each line, clamped at 0 so lines that are over-covered don't
                ' offset the others. The branches are mirrored for negative totals. For example,
                ' ordered 10, served 0 and preparing 4 gives pending 6; 10-6 > 0, so the state is
                ' PREPARANDO. With preparing 0, pending is 10, so the state is PENDIENTE. An order
                ' with no lines gets NULL.
                Sql = "UPDATE Pedidos SET EstadoPreparacion=(SELECT CASE WHEN (((CantidadPendientePreparar=0 AND CantidadServida < CantidadTotal) OR (CantidadTotal - CantidadPendientePreparar > CantidadServida)) AND CantidadTotal >= 0) OR (((CantidadPendientePreparar=0 AND CantidadServida > CantidadTotal) OR (CantidadTotal - CantidadPendientePreparar < CantidadServida)) AND CantidadTotal < 0)  THEN 'PREPARANDO' WHEN (CantidadPendientePreparar > 0 AND CantidadTotal >= 0) OR (CantidadPendientePreparar < 0 AND CantidadTotal < 0) THEN 'PENDIENTE' WHEN (CantidadServida >= CantidadTotal AND CantidadTotal >= 0) OR (CantidadServida <= CantidadTotal AND CantidadTotal < 0) THEN 'FINALIZADO' ELSE 'PREPARANDO PARC' END as EstadoPreparacion FROM (SELECT ArticulosPedidos.NPedido, SUM(ArticulosPedidos.Cantidad) AS CantidadTotal, SUM(ArticulosPedidos.CantidadServida) AS CantidadServida, SUM(CASE WHEN ((ArticulosPedidos.Cantidad - (ArticulosPedidos.CantidadServida + ISNULL(T1.CantidadPreparar,0))) < 0 AND ArticulosPedidos.Cantidad >= 0) OR ((ArticulosPedidos.Cantidad - (ArticulosPedidos.CantidadServida + ISNULL(T1.CantidadPreparar,0))) > 0 AND ArticulosPedidos.Cantidad < 0) THEN 0 ELSE (ArticulosPedidos.Cantidad - (ArticulosPedidos.CantidadServida + ISNULL(T1.CantidadPreparar,0))) END) as CantidadPendientePreparar FROM ArticulosPedidos LEFT OUTER JOIN (SELECT SUM(DetallePreparacionPedidos.CantidadPreparar) as CantidadPreparar,DetallePreparacionPedidos.NPedido,DetallePreparacionPedidos.NArticulo,ISNULL(DetallePreparacionPedidos.Talla,'') as Talla,ISNULL(DetallePreparacionPedidos.Color,'') as Color,ISNULL(DetallePreparacionPedidos.NMedida,'') as NMedida FROM DetallePreparacionPedidos INNER JOIN PreparacionesPedidos ON DetallePreparacionPedidos.NPreparacion=PreparacionesPedidos.NPreparacion WHERE ISNULL(PreparacionesPedidos.Archivado,'0')='0' AND PreparacionesPedidos.Estado<>'" & EstadosPreparacion.Finalizado & "' GROUP BY DetallePreparacionPedidos.NPedido,DetallePreparacionPedidos.NArticulo,ISNULL(DetallePreparacionPedidos.Talla,''),ISNULL(DetallePreparacionPedidos.Color,''),ISNULL(DetallePreparacionPedidos.NMedida,'')) as T1 ON ArticulosPedidos.NPedido=T1.NPedido AND ArticulosPedidos.NArticulo=T1.NArticulo AND ISNULL(ArticulosPedidos.Talla,'')=T1.Talla AND ISNULL(ArticulosPedidos.Color,'')=T1.Color AND ISNULL(ArticulosPedidos.NMedida,'')=T1.NMedida GROUP BY ArticulosPedidos.NPedido) AS T2 WHERE T2.NPedido=Pedidos.NPedido) WHERE NPedido IN(" & StringPedidos & ")"
                EjecutaSQL(Sql, True, Nothing, Nothing)
            End If


        End If
    End Sub

    ''' <summary>
    ''' The state is stored as the enum's integer value written as text.
    ''' </summary>
    Public Shared Sub CambiarEstadoPreparacion(ByVal NPreparacion As String, ByVal Estado As EstadosPreparacion)
        EjecutaSQL("UPDATE PreparacionesPedidos SET Estado='" & CInt(Estado) & "' WHERE NPreparacion='" & Replace(NPreparacion, "'", "''") & "'", True, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Resets the instance to a blank new preparation. It uses the first available series, the next
    ''' number for it, the current operator and empty detail tables.
    ''' </summary>
    Private Sub InicializarVariables()
        Dim dt As DataTable = CargarTablaSeries()

        ' Rows(0) always exists, because CargarTablaSeries adds an "A" row when no series qualify.
        SeriePreparacion = ExtraeCampo(dt.Rows(0).Item("Serie"), "A", "dd/MM/yy")
        NPreparacion = AsignarCodigo(SeriePreparacion, Now)
        NPreparacionModificando = ""
        Fecha = Now
        TipoAlbaranado = Aplicacion.TipoAlbaranadoPreparacionesPedidos
        Descripcion = ""
        Estado = clsPreparacionPedidos.EstadosPreparacion.Pendiente
        Observaciones = ""
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        Archivado = False
        Devolucion = False
        NMotivoDevolucionDefecto = 0
        ReferenciaMotivoDevolucionDefecto = ""
        NombreMotivoDevolucionDefecto = ""
        dtDetallePreparacion = New dsAplicacion.DetallePreparacionPedidosDataTable
        dtDetalleUbicacionesPreparar = New dsAplicacion.DetalleUbicacionesDataTable
        dtDetalleUbicacionesPreparado = New dsAplicacion.DetalleUbicacionesPreparadoDataTable
        dtDetalleBultos = New dsAplicacion.DetalleBultosPreparacionDataTable
        dtVistaDetallePreparacionUbicaciones = New dsAplicacion.VistaDetallePreparacionPedidosUbicDataTable
    End Sub

    ''' <summary>
    ''' Codes are series + two-digit year + five-digit counter. The counter restarts at 00001 for
    ''' each series and year.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim dt As New DataTable
        ' MAX works on the text, and the fixed counter width keeps that order equal to numeric
        ' order. With no match, MAX returns NULL, which takes the first branch.
        ConsultaSQL("SELECT MAX(NPreparacion) as Maximo FROM PreparacionesPedidos WHERE NPreparacion LIKE '" & Replace(Serie, "'", "''") & Fecha.ToString("yy") & "%'", dt, -1)
        If ExtraeCampo(dt.Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            ' Reads characters 4 to 8, which lines up with a one-character series. For example,
            ' series "A" in 2024 with maximum "A2400017" gives "00017", then 18, then "A2400018".
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid((ExtraeCampo(dt.Rows(0).Item(0), "", "dd/MM/yy")), 4, 5)) + 1, "00000")
        End If
    End Function

    Public Shared Function CargarTablaSeries() As DataTable
        Dim dt As New DataTable
        Dim Filtro As String
        ' When hidden series are shown, Filtro stays Nothing, and VB concatenates it as an empty
        ' string.
        If Aplicacion.MostrarSeriesOcultas = False Then Filtro = " AND isnull(SeriesPreparacionesPedidos.OcultarSerie,0)=0"
        ConsultaSQL("SELECT Serie FROM SeriesPreparacionesPedidos WHERE 1=1 " & Filtro & " ORDER BY Serie", dt, -1)
        ' A fallback "A" row means callers can always read Rows(0).
        If dt.Rows.Count <= 0 Then
            Dim Dr As DataRow = dt.NewRow
            Dr.Item("Serie") = "A"
            dt.Rows.Add(Dr)
        End If
        Return dt
    End Function

    Public Shared Function ExistePreparacion(ByVal NPreparacion As String) As Boolean
        Dim dt As New DataTable
        ConsultaSQL("SELECT NPreparacion FROM PreparacionesPedidos WHERE NPreparacion='" & Replace(NPreparacion, "'", "''") & "'", dt, -1)
        If dt.Rows.Count > 0 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Returns an error message, or "" on success. A preparation that already produced delivery
    ''' notes is left untouched.
    ''' </summary>
    Public Shared Function Eliminar(ByVal NPreparacion As String) As String
        Dim dtNPedidos As DataTable
        Dim dtAlbaranes As DataTable = CargarAlbaranesPreparacion(NPreparacion)
        If dtAlbaranes.Rows.Count > 0 Then
            Return "No se puede eliminar la preparación '" & NPreparacion & "'. existen albaranes generados con esta preparación"
        Else
            Dim NPreparacionSql As String = Replace(NPreparacion, "'", "''")
            dtNPedidos = New DataTable
            ' The affected orders must be read before the detail rows are deleted, or they could
            ' not be found afterwards.
            ConsultaSQL("SELECT DISTINCT NPedido FROM DetallePreparacionPedidos WHERE NPreparacion='" & NPreparacionSql & "'", dtNPedidos, -1)

            EjecutaSQL("DELETE FROM PreparacionesPedidos WHERE NPreparacion='" & NPreparacionSql & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE FROM DetallePreparacionPedidos WHERE NPreparacion='" & NPreparacionSql & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE FROM DetallePreparacionPedidosUbicacionesPreparar WHERE NPreparacion='" & NPreparacionSql & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE FROM DetallePreparacionPedidosUbicacionesPreparado WHERE NPreparacion='" & NPreparacionSql & "'", True, Nothing, Nothing)
            EjecutaSQL("DELETE FROM DetallePreparacionPedidosBultos WHERE NPreparacion='" & NPreparacionSql & "'", True, Nothing, Nothing)

            ' Runs after the deletes, so the recomputed quantities and states no longer count this
            ' preparation.
            ActualizarCantidadesPreparacionPedidos(dtNPedidos)

            Return ""
        End If

    End Function

    ''' <summary>
    ''' Filtro is appended as-is after WHERE 1=1, so it must start with " AND". It may refer to
    ''' SeriesPreparacionesPedidos, which is joined on the first character of the code. Operarios is
    ''' read from the database named by BasePrincipal.
    ''' </summary>
    Public Shared Function CargarTablaPreparacionesPedidos(ByVal Filtro As String) As DataTable
        Dim dt As New DataTable
        ' TDetalle is summed per preparation before the join, and its values sit in the GROUP BY.
        ' Joining several parcels therefore doesn't inflate the quantities. NumeroBultos counts
        ' distinct parcel, customer and order rows. ColorFila starts as NULL and is filled in
        ' below.
        ConsultaSQL("SELECT PreparacionesPedidos.NPreparacion,PreparacionesPedidos.Fecha,PreparacionesPedidos.Descripcion,PreparacionesPedidos.Estado,ISNULL(PreparacionesPedidos.Devolucion,'0') AS Devolucion, " & BasePrincipal & "..Operarios.Nombre as Operario,TDetalle.CantidadPreparar,TDetalle.CantidadPreparada,Count(TBultos.NBulto) as NumeroBultos,NULL as ColorFila FROM PreparacionesPedidos LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON PreparacionesPedidos.NOperario= " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN (SELECT     NPreparacion, SUM(CantidadPreparar) AS CantidadPreparar,SUM(DetallePreparacionPedidos.CantidadPreparada) as CantidadPreparada FROM DetallePreparacionPedidos GROUP BY NPreparacion) AS TDetalle ON PreparacionesPedidos.NPreparacion = TDetalle.NPreparacion LEFT OUTER JOIN (SELECT DetallePreparacionPedidosBultos.NBulto,DetallePreparacionPedidosBultos.NPreparacion,DetallePreparacionPedidosBultos.NCliente,DetallePreparacionPedidosBultos.NPedido FROM DetallePreparacionPedidosBultos GROUP BY DetallePreparacionPedidosBultos.NBulto,DetallePreparacionPedidosBultos.NPreparacion,DetallePreparacionPedidosBultos.NCliente,DetallePreparacionPedidosBultos.NPedido) as TBultos ON PreparacionesPedidos.NPreparacion=TBultos.NPreparacion LEFT OUTER JOIN SeriesPreparacionesPedidos ON SUBSTRING(PreparacionesPedidos.NPreparacion,1,1)=SeriesPreparacionesPedidos.Serie WHERE 1=1 " & Filtro & " GROUP BY PreparacionesPedidos.NPreparacion,PreparacionesPedidos.Fecha,PreparacionesPedidos.Descripcion,PreparacionesPedidos.Estado,ISNULL(PreparacionesPedidos.Devolucion,'0'), " & BasePrincipal & "..Operarios.Nombre,TDetalle.CantidadPreparar,TDetalle.CantidadPreparada ORDER BY PreparacionesPedidos.NPreparacion", dt, -1)
        For Each Dr As DataRow In dt.Rows
            ' A NULL state is read as Pendiente. Pendiente, and any value not listed, is shown in
            ' light coral.
            Select Case ExtraeCampo(Dr.Item("Estado"), EstadosPreparacion.Pendiente, "dd/MM/yy")
                Case EstadosPreparacion.EnCurso
                    ' Each colour is stored as an ARGB integer.
                    Dr.Item("ColorFila") = Color.FromArgb(252, 250, 148).ToArgb
                Case EstadosPreparacion.Preparado
                    Dr.Item("ColorFila") = Color.LightSteelBlue.ToArgb
                Case EstadosPreparacion.Finalizado
                    Dr.Item("ColorFila") = Color.LightGreen.ToArgb
                Case Else
                    Dr.Item("ColorFila") = Color.LightCoral.ToArgb
            End Select
        Next
        Return dt
    End Function


End Class
