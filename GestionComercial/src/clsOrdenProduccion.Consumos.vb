' Records raw-material consumption for production orders and handles the delivery and reception
' notes of external processes. All SQL is built by concatenation, with quotes doubled in string
' arguments, and is run through EjecutaSQL or ConsultaSQL. Methods that take an optional
' SqlConnection fall back to the shared Conexion, so a caller can keep several steps on one
' connection. Note numbers and consumption indexes come from the current MAX plus one. A
' consumption is recorded by taking an index from AsignarIndiceConsumoMP, then calling
' InsertarNuevoConsumoMateriaPrima, which also subtracts stock; ActualizarNLote then writes a lot
' number derived by ComprobarLotesConsumidos onto the order lines.
Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient

Partial Public Class clsOrdenProduccion

#Region "Albaranes externos"

    ''' <summary>
    ''' Marks one external-process unit as received by stamping the server time and the receiving
    ''' operator on its ControlProcesosExternosArticulos row; it runs on the default connection.
    ''' </summary>
    Public Shared Sub InsertarNuevaRecepcionUnidad(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal IDUnidad As Integer, ByVal NOperario As Integer)
        Dim sql As String = "UPDATE ControlProcesosExternosArticulos SET FechaRecepcion='" & ObtenerFechaServidor() & "', NOperarioRecepcion='" & NOperario & "' WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND IDUnidad='" & IDUnidad & "'"
        EjecutaSQL(sql)
    End Sub


    ''' <summary>
    ''' The correlated subquery recounts the line's units that are finished (FechaFinalizacion set)
    ''' and have Ok=1. The value is rebuilt rather than incremented, so calling this again after any
    ''' change gives the same result.
    ''' </summary>
    Public Shared Sub ActualizarCantidadProducida(ByVal NOrden As String, ByVal IDLinea As Integer, Optional ByVal Conex As SqlConnection = Nothing)
        If IsNothing(Conex) Then Conex = GestionComercial.ModuloComun.Conexion
        Dim sql As String = "UPDATE DetalleArticulosOrden SET CantidadProducida=(SELECT COUNT(*) FROM UnidadesProduccion WHERE NOrden=DetalleArticulosOrden.NOrden AND IDLineaArticulo=DetalleArticulosOrden.Indice AND FechaFinalizacion IS NOT NULL AND Ok=1) WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND Indice='" & IDLinea & "'"
        EjecutaSQL(sql, Conex)
    End Sub

    ''' <summary>
    ''' Builds the next raw-material delivery note number from Serie plus the two-digit year. For
    ''' example, with Serie "A" in 2024 and a MAX of "A2400017", Mid from character 4 takes "00017",
    ''' adds one, and returns "A2400018". Character 4 is the first digit after a one-character
    ''' series and the year. The empty branch covers the NULL that MAX gives when no number exists
    ''' for the prefix, and returns "A2400001".
    ''' </summary>
    Public Shared Function AsignarCodigoAlbaranExternoEntregaMP(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim dtDatos As New DataTable
        ' The LIKE prefix includes the year, so numbering starts again at 00001 for each new year
        ' of Fecha.
        Dim sql As String = "SELECT MAX(NAlbaranEntrega) as Maximo FROM ControlProcesosExternosMP WHERE NAlbaranEntrega LIKE '" & Replace(Serie, "'", "''") & Fecha.ToString("yy") & "%'"
        ConsultaSQL(sql, dtDatos)

        If ExtraeCampo(dtDatos.Rows(0).Item(0)) = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(dtDatos.Rows(0).Item(0)), 4, 5)) + 1, "00000")
        End If
    End Function

    ''' <summary>
    ''' Same scheme as the delivery numbering, applied to NAlbaranRecepcion on the raw-material
    ''' table.
    ''' </summary>
    Public Shared Function AsignarCodigoAlbaranExternoRecepcionMP(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim dtDatos As New DataTable
        Dim sql As String = "SELECT MAX(NAlbaranRecepcion) as Maximo FROM ControlProcesosExternosMP WHERE NAlbaranRecepcion LIKE '" & Replace(Serie, "'", "''") & Fecha.ToString("yy") & "%'"
        ConsultaSQL(sql, dtDatos)

        If ExtraeCampo(dtDatos.Rows(0).Item(0)) = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(dtDatos.Rows(0).Item(0)), 4, 5)) + 1, "00000")
        End If
    End Function

    ''' <summary>
    ''' Lists the delivery movements (Operacion=0) for one order line, process, material and colour.
    ''' The LEFT joins keep rows whose operator or material has no match, leaving that name empty.
    ''' </summary>
    Public Shared Function ObtenerListadoAlbaranesEntregaMP(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal NMateriaPrima As Integer, ByVal Color As String) As DataTable
        Dim dtDatos As New DataTable
        Dim sql As String = "SELECT ControlProcesosExternosMP.*, MateriasPrimas.Nombre AS MateriaPrima, Operarios.Nombre AS Operario " & _
                            " FROM ControlProcesosExternosMP LEFT OUTER JOIN Operarios ON ControlProcesosExternosMP.NOperario = Operarios.NOperario LEFT OUTER JOIN MateriasPrimas ON ControlProcesosExternosMP.NMateriaPrima = MateriasPrimas.NMateriaPrima " & _
                            " WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND ControlProcesosExternosMP.NMateriaPrima='" & NMateriaPrima & "' AND ControlProcesosExternosMP.Color='" & Replace(Color, "'", "''") & "' AND Operacion=0"
        ConsultaSQL(sql, dtDatos)
        Return dtDatos
    End Function

    ''' <summary>
    ''' Same query as the delivery listing, but filtered to Operacion=1, the reception movements.
    ''' </summary>
    Public Shared Function ObtenerListadoAlbaranesRecepcionMP(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal NMateriaPrima As Integer, ByVal Color As String) As DataTable
        Dim dtDatos As New DataTable
        Dim sql As String = "SELECT ControlProcesosExternosMP.*, MateriasPrimas.Nombre AS MateriaPrima, Operarios.Nombre AS Operario " & _
                            " FROM ControlProcesosExternosMP LEFT OUTER JOIN Operarios ON ControlProcesosExternosMP.NOperario = Operarios.NOperario LEFT OUTER JOIN MateriasPrimas ON ControlProcesosExternosMP.NMateriaPrima = MateriasPrimas.NMateriaPrima " & _
                            " WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND ControlProcesosExternosMP.NMateriaPrima='" & NMateriaPrima & "' AND ControlProcesosExternosMP.Color='" & Replace(Color, "'", "''") & "' AND Operacion=1"
        ConsultaSQL(sql, dtDatos)
        Return dtDatos
    End Function

    ''' <summary>
    ''' Same numbering as the raw-material notes, applied to NAlbaranEntrega of
    ''' ControlProcesosExternosArticulos.
    ''' </summary>
    Public Shared Function AsignarCodigoAlbaranExternoEntregaArticulo(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim dtDatos As New DataTable
        Dim sql As String = "SELECT MAX(NAlbaranEntrega) as Maximo FROM ControlProcesosExternosArticulos WHERE NAlbaranEntrega LIKE '" & Replace(Serie, "'", "''") & Fecha.ToString("yy") & "%'"
        ConsultaSQL(sql, dtDatos)

        If ExtraeCampo(dtDatos.Rows(0).Item(0)) = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(dtDatos.Rows(0).Item(0)), 4, 5)) + 1, "00000")
        End If
    End Function

    ''' <summary>
    ''' Same numbering, applied to NAlbaranRecepcion of ControlProcesosExternosArticulos.
    ''' </summary>
    Public Shared Function AsignarCodigoAlbaranExternoRecepcionArticulo(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim dtDatos As New DataTable
        Dim sql As String = "SELECT MAX(NAlbaranRecepcion) as Maximo FROM ControlProcesosExternosArticulos WHERE NAlbaranRecepcion LIKE '" & Replace(Serie, "'", "''") & Fecha.ToString("yy") & "%'"
        ConsultaSQL(sql, dtDatos)

        If ExtraeCampo(dtDatos.Rows(0).Item(0)) = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(dtDatos.Rows(0).Item(0)), 4, 5)) + 1, "00000")
        End If
    End Function

#End Region

#Region "Consumos"

    ''' <summary>
    ''' Returns one row per material, colour and consumed lot, with needed, consumed and pending
    ''' quantities. Pending is clamped at zero, so needing 10 and consuming 12 shows 0. The default
    ''' IDLinea of -1, or any negative value, takes the whole-order branch.
    ''' </summary>
    Public Shared Function ObtenerResumenConsumoMateriaPrima(ByVal NOrden As String, Optional ByVal IDLinea As Integer = -1) As DataTable
        Dim dtDatos As New DataTable

        ' With a line given, detail rows join consumption grouped per lot. The need is therefore
        ' repeated for each lot: needing 10 with 4 taken from lot L1 and 3 from L2 gives two rows,
        ' each with a need of 10, showing pending 6 and 7.
        If IDLinea >= 0 Then
            Dim sqlCondicionLinea As String = " AND DetalleMateriasPrimasArticulosOrden.IDLineaArticulo='" & IDLinea & "'"

            Dim sql As String = "SELECT DetalleMateriasPrimasArticulosOrden.NMateriaPrima,MateriasPrimas.ControlLotes, MateriasPrimas.Nombre AS MateriaPrima, DetalleMateriasPrimasArticulosOrden.Color, T1.NLote, ROUND(SUM(DetalleMateriasPrimasArticulosOrden.Cantidad),3) AS CantidadNecesaria, " & _
            "MateriasPrimas.Referencia, MateriasPrimas.Medida, MateriasPrimas.NMateriaPrima, ROUND(SUM(isnull(T1.Cantidad,0)),3) AS CantidadConsumida, " & _
            " ROUND(CASE WHEN SUM(DetalleMateriasPrimasArticulosOrden.Cantidad)- SUM(ISNULL(T1.Cantidad, 0)) < 0 THEN 0 ELSE SUM(DetalleMateriasPrimasArticulosOrden.Cantidad) - SUM(ISNULL(T1.Cantidad, 0)) END, 3) AS CantidadPendienteConsumir " & _
            "FROM MateriasPrimas INNER JOIN DetalleMateriasPrimasArticulosOrden ON MateriasPrimas.NMateriaPrima = DetalleMateriasPrimasArticulosOrden.NMateriaPrima LEFT OUTER JOIN " & _
            "(SELECT SUM(Cantidad) AS Cantidad, NOrden, IDLineaArticulo, NMateriaPrima, Color, NLote FROM ConsumosMateriasPrimas GROUP BY NOrden, IDLineaArticulo, NMateriaPrima, Color, NLote) AS T1 " & _
            " ON DetalleMateriasPrimasArticulosOrden.Color = T1.Color AND DetalleMateriasPrimasArticulosOrden.NMateriaPrima = T1.NMateriaPrima AND DetalleMateriasPrimasArticulosOrden.IDLineaArticulo = T1.IDLineaArticulo And DetalleMateriasPrimasArticulosOrden.NOrden = T1.NOrden " & _
            "WHERE DetalleMateriasPrimasArticulosOrden.NOrden = '" & Replace(NOrden, "'", "''") & "'" & sqlCondicionLinea & " GROUP BY DetalleMateriasPrimasArticulosOrden.NMateriaPrima,MateriasPrimas.ControlLotes, MateriasPrimas.Nombre, DetalleMateriasPrimasArticulosOrden.Color, T1.NLote, MateriasPrimas.Referencia, MateriasPrimas.Medida, MateriasPrimas.NMateriaPrima ORDER BY MateriasPrimas.Nombre,DetalleMateriasPrimasArticulosOrden.Color,T1.NLote"
            ConsultaSQL(sql, dtDatos)
        Else
            ' For the whole order, detail and consumption are first summed per order, material and
            ' colour (plus lot for consumption). Because of this, several article lines sharing a
            ' material add their needs once instead of multiplying the joined consumption.
            Dim sql As String = "SELECT dmp.NMateriaPrima,MateriasPrimas.ControlLotes, MateriasPrimas.Nombre AS MateriaPrima, dmp.Color, T1.NLote, ROUND(SUM(dmp.Cantidad),3) AS CantidadNecesaria, " & _
            "MateriasPrimas.Referencia, MateriasPrimas.Medida, MateriasPrimas.NMateriaPrima, ROUND(SUM(isnull(T1.Cantidad,0)),3) AS CantidadConsumida, " & _
            " ROUND(CASE WHEN SUM(dmp.Cantidad)- SUM(ISNULL(T1.Cantidad, 0)) < 0 THEN 0 ELSE SUM(dmp.Cantidad) - SUM(ISNULL(T1.Cantidad, 0)) END, 3) AS CantidadPendienteConsumir " & _
            "FROM MateriasPrimas INNER JOIN (SELECT NOrden,NMateriaPrima,Color,SUM(Cantidad) AS Cantidad FROM DetalleMateriasPrimasArticulosOrden GROUP BY NOrden,NMateriaPrima,Color) dmp ON MateriasPrimas.NMateriaPrima = dmp.NMateriaPrima LEFT OUTER JOIN " & _
            "(SELECT SUM(Cantidad) AS Cantidad, NOrden, NMateriaPrima, Color, NLote FROM ConsumosMateriasPrimas GROUP BY NOrden, NMateriaPrima, Color, NLote) AS T1 " & _
            " ON dmp.Color = T1.Color AND dmp.NMateriaPrima = T1.NMateriaPrima And dmp.NOrden = T1.NOrden " & _
            "WHERE dmp.NOrden = '" & Replace(NOrden, "'", "''") & "' GROUP BY dmp.NMateriaPrima,MateriasPrimas.ControlLotes, MateriasPrimas.Nombre, dmp.Color, T1.NLote, MateriasPrimas.Referencia, MateriasPrimas.Medida, MateriasPrimas.NMateriaPrima  ORDER BY MateriasPrimas.Nombre,dmp.Color,T1.NLote"
            ConsultaSQL(sql, dtDatos)
        End If

        Return dtDatos
    End Function

    ''' <summary>
    ''' Next consumption Indice within an order line. When the line has no consumptions, MAX+1 is
    ''' NULL, and the fallback given to ExtraeCampo is 0. Pass the same connection used for the
    ''' insert so both steps see the same data.
    ''' </summary>
    Public Shared Function AsignarIndiceConsumoMP(ByVal NOrden As String, ByVal IDLinea As Integer, Optional ByVal Conex As SqlConnection = Nothing) As String
        Dim dtDatos As New DataTable
        If IsNothing(Conex) Then Conex = GestionComercial.ModuloComun.Conexion
        Dim sql As String = "SELECT MAX(Indice)+1 as Maximo FROM ConsumosMateriasPrimas WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "'"
        ConsultaSQL(sql, dtDatos, Conex)

        Return ExtraeCampo(dtDatos.Rows(0).Item("Maximo"), 0)
    End Function

    ''' <summary>
    ''' NProceso is written as 0. The server time is read once, so the consumption row and its stock
    ''' movement carry the same timestamp.
    ''' </summary>
    Public Shared Sub InsertarNuevoConsumoMateriaPrima(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal Indice As Integer, ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal NLote As String, ByVal Cantidad As Double, ByVal NOperario As Integer, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, Optional ByVal Conex As SqlConnection = Nothing)
        If IsNothing(Conex) Then Conex = GestionComercial.ModuloComun.Conexion
        Dim FechaHoraActual As Date = ObtenerFechaServidor(Conex)

        Dim sql As String = "INSERT INTO ConsumosMateriasPrimas(NOrden,IDLineaArticulo,NProceso,Indice,NMateriaPrima,Color,NLote,Cantidad,Fecha,NOperario,NAlmacen,NPasillo,Hilera,Altura) VALUES ('" & _
        Replace(NOrden, "'", "''") & "','" & IDLinea & "','0','" & Indice & "','" & NMateriaPrima & "','" & Replace(Color, "'", "''") & "','" & Replace(NLote, "'", "''") & "','" & Str(Cantidad) & "','" & FechaHoraActual & "','" & NOperario & "','" & Replace(NAlmacen, "'", "''") & "','" & NPasillo & "','" & Hilera & "','" & Altura & "')"
        EjecutaSQL(sql, Conex)

        ' Stock is subtracted on the same connection right after the insert. If the insert throws,
        ' no stock movement is made.
        clsMateriasPrimas.OperacionStock(NMateriaPrima, Color, NAlmacen, NPasillo, Hilera, Altura, Cantidad, clsMateriasPrimas.OperacionesStock.Restar, clsMateriasPrimas.TiposDocumentos.Consumo, NOrden, IDLinea, FechaHoraActual, NOperario, True, NLote, Conex)
    End Sub

    ''' <summary>
    ''' With IDLinea -1, every line of the order receives the lot; otherwise only the line whose
    ''' Indice matches. An empty derived lot leaves the table unchanged.
    ''' </summary>
    Public Shared Sub ActualizarNLote(ByVal NOrden As String, ByVal IDLinea As Integer)
        Dim DatosNLote As String = ComprobarLotesConsumidos(NOrden)

        If DatosNLote <> "" Then
            If IDLinea = -1 Then
                Dim Sql As String = "UPDATE DetalleArticulosOrden SET NLote='" & Replace(DatosNLote, "'", "''") & "' WHERE NOrden='" & Replace(NOrden, "'", "''") & "'"
                EjecutaSQL(Sql)
            Else
                Dim Sql As String = "UPDATE DetalleArticulosOrden SET NLote='" & Replace(DatosNLote, "'", "''") & "' WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND Indice='" & IDLinea & "'"
                EjecutaSQL(Sql)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Derives a new lot number for this order. It takes the material, colour and lot triples this
    ''' order consumed, finds the lot numbers of other orders' lines that consumed the same triples,
    ''' keeps the highest that shares the first row's base, and increments its suffix. It returns ""
    ''' when no other order matches. When this order has no consumptions the filter is empty, and
    ''' all other orders' consumptions are considered.
    ''' </summary>
    Public Shared Function ComprobarLotesConsumidos(ByVal NOrden As String) As String
        Dim sqlWhere As String
        Dim dtDatos1 As New DataTable
        Dim dtDatos2 As New DataTable

        'Obtenemos los Lotes utilizados para el consumo de las materias primas
        ConsultaSQL("SELECT DISTINCT NMateriaPrima, Color, NLote FROM ConsumosMateriasPrimas WHERE NOrden = '" & Replace(NOrden, "'", "''") & "'", dtDatos1)

        For Each Linea As DataRow In dtDatos1.Rows
            ' Each triple is compared as one string, material number, colour and lot joined by
            ' "/", and matched against the same concatenation on the server side.
            sqlWhere &= " OR cast(ConsumosMateriasPrimas.NMateriaPrima as varchar) + '/' + ConsumosMateriasPrimas.Color + '/' + ConsumosMateriasPrimas.NLote ='" & ExtraeCampo(Linea.Item("NMateriaPrima")).ToString & "/" & Replace(ExtraeCampo(Linea.Item("Color")), "'", "''") & "/" & Replace(ExtraeCampo(Linea.Item("NLote")), "'", "''") & "' "
        Next
        ' Substring(4) removes the leading " OR " of the first condition before wrapping the list
        ' in parentheses.
        If sqlWhere <> "" Then sqlWhere = " AND (" & sqlWhere.Substring(4) & ")"

        'Obtenemos los Lotes que han sido utilizados en otra Órden de Producción para el consumo de materias primas
        Dim sql As String = "SELECT DISTINCT ISNULL(DetalleArticulosOrden.NLote, '') AS NLote FROM ConsumosMateriasPrimas LEFT OUTER JOIN DetalleArticulosOrden ON ConsumosMateriasPrimas.NOrden = DetalleArticulosOrden.NOrden AND ConsumosMateriasPrimas.IDLineaArticulo = DetalleArticulosOrden.Indice WHERE ConsumosMateriasPrimas.NOrden <> '" & Replace(NOrden, "'", "''") & "'" & sqlWhere & " ORDER BY NLote DESC"
        ConsultaSQL(sql, dtDatos2)

        'Calculamos el siguente Lote no utilizado
        If dtDatos2.Rows.Count > 0 Then
            ' Rows come in descending string order, so the starting value is the greatest by text,
            ' and its part before "/" sets the base that candidates must share.
            Dim NLote As String = ExtraeCampo(dtDatos2.Rows(0).Item("NLote"))
            For Each Fila As DataRow In dtDatos2.Rows
                Dim Candidato As String = ExtraeCampo(Fila.Item("NLote"))
                ' Length is compared before text so that numeric suffixes order correctly. For
                ' example, with "L5/9" first, "L5/10" is longer and replaces it.
                If Candidato.Split("/")(0) = NLote.Split("/")(0) AndAlso (Candidato.Length > NLote.Length OrElse (Candidato.Length = NLote.Length AndAlso String.CompareOrdinal(Candidato, NLote) > 0)) Then NLote = Candidato
            Next

            If NLote.Contains("/") Then
                ' The part after the first "/" is read with CInt and raised by one, so "L5/10"
                ' becomes "L5/11". A lot without a suffix becomes "L5/1".
                NLote = NLote.Split("/")(0) & "/" & CInt(NLote.Split("/")(1)) + 1
            Else
                NLote = NLote & "/" & "1"
            End If

            Return NLote
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' True when the line already has at least one consumption of this material from exactly this
    ''' lot.
    ''' </summary>
    Public Shared Function ComprobarExistenciaConsumoLote(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NMateriaPrima As Integer, ByVal NLote As String) As Boolean
        Dim dtDatos As New DataTable
        Dim sql As String = "SELECT * FROM ConsumosMateriasPrimas WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NMateriaPrima='" & NMateriaPrima & "' AND NLote='" & Replace(NLote, "'", "''") & "'"
        ConsultaSQL(sql, dtDatos)

        If dtDatos.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' True when the same material on this line was consumed from any lot other than NLote.
    ''' </summary>
    Public Shared Function ComprobarConsumoLoteDiferenteMateriaPrima(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NMateriaPrima As Integer, ByVal NLote As String) As Boolean
        Dim dtDatos As New DataTable
        Dim sql As String = "SELECT * FROM ConsumosMateriasPrimas WHERE NOrden='" & Replace(NOrden, "'", "''") & "' AND IDLineaArticulo='" & IDLinea & "' AND NMateriaPrima='" & NMateriaPrima & "' AND NLote<>'" & Replace(NLote, "'", "''") & "'"
        ConsultaSQL(sql, dtDatos)

        If dtDatos.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function


#End Region

End Class
