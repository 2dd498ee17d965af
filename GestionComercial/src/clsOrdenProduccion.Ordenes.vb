Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' Builds the next order code as Serie, then the two-digit year of Fecha, then a five-digit
    ''' counter. MAX picks the highest existing code with that prefix, and the counter is read from
    ''' position Len(Serie)+3. Example: Serie "A" and yy "24" with a highest code of "A2400041" read
    ''' "00041" and return "A2400042". With no match the result is "A2400001". After 99999 the
    ''' counter takes six digits.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String

        Dim dtOrden As New DataTable
        ConsultaSQL("SELECT MAX(NOrden) as Maximo FROM Ordenes WHERE NOrden LIKE '" + Replace(Serie, "'", "''") + Fecha.ToString("yy") + "%'", dtOrden, -1)
        ' MAX always returns one row, so Rows(0) exists. When no code matches, the value is NULL
        ' and ExtraeCampo gives "".
        If ExtraeCampo(dtOrden.Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return Serie + Fecha.ToString("yy") + "00001"
        Else
            Return Serie + Fecha.ToString("yy") + Format(CDbl(Mid(CStr(ExtraeCampo(dtOrden.Rows(0).Item(0), "", "dd/MM/yy")), Len(Serie) + 3, 5)) + 1, "00000")
        End If

    End Function

    ''' <summary>
    ''' Lists the order series sorted by name. Hidden series are left out unless
    ''' Aplicacion.MostrarSeriesOcultas is set.
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable

        Dim dtSeries As New DataTable
        Dim Filtro As String
        Dim NuevaFila As DataRow

        ' When hidden series are shown, Filtro stays Nothing and adds nothing to the query. A NULL
        ' OcultarSerie counts as visible.
        If Aplicacion.MostrarSeriesOcultas = False Then Filtro = " AND isnull(SeriesOrdenes.OcultarSerie,0)=0"

        ConsultaSQL("SELECT Serie FROM SeriesOrdenes WHERE 1=1 " + Filtro + " ORDER BY Serie", dtSeries, -1)
        ' An empty result gets one in-memory row "A", so callers always have at least one series.
        ' That row is not written to SeriesOrdenes.
        If dtSeries.Rows.Count <= 0 Then
            NuevaFila = dtSeries.NewRow
            NuevaFila.Item("Serie") = "A"
            dtSeries.Rows.Add(NuevaFila)
        End If

        Return dtSeries

    End Function

    Public Shared Function ExisteOrden(ByVal NOrden As String) As Boolean

        ' Doubling single quotes keeps the code a single SQL string literal.
        NOrden = Replace(NOrden, "'", "''")
        Dim dtOrden As New DataTable
        ConsultaSQL("SELECT NOrden FROM Ordenes WHERE NOrden='" + NOrden + "'", dtOrden, -1)
        If dtOrden.Rows.Count > 0 Then Return True Else Return False

    End Function

    ''' <summary>
    ''' Deletes an order and its dependent rows. Entry and supplier delivery notes tied to it are
    ''' either deleted through their own classes or unlinked, as the user chooses in a message box
    ''' for each kind. Each statement runs as its own EjecutaSQL call.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NOrden As String)

        NOrden = Replace(NOrden, "'", "''")
        Dim dtAlbaranes As New DataTable
        ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NOrden='" + NOrden + "'", dtAlbaranes, -1)
        If dtAlbaranes.Rows.Count > 0 Then
            If MsgBox("Atención: Existen albaranes de entrada asociados a esta orden, ¿Desea eliminarlos también?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                For Each Fila As DataRow In dtAlbaranes.Rows
                    clsAlbaranEntrada.Eliminar(CStr(ExtraeCampo(Fila.Item("NAlbaran"), "", "dd/MM/yy")))
                Next
            Else
                For Each Fila As DataRow In dtAlbaranes.Rows
                    ' Unlinking keeps the delivery note but clears both its order and its process
                    ' reference.
                    EjecutaSQL("UPDATE AlbaranesEntrada SET NOrden=NULL, NProceso=NULL WHERE NAlbaran='" & Replace(CStr(ExtraeCampo(Fila.Item("NAlbaran"), "", "dd/MM/yy")), "'", "''") & "'", True, Nothing, Nothing)
                Next
            End If
        End If
        ' Supplier delivery notes get the same choice as the entry notes above.
        ConsultaSQL("SELECT * FROM AlbaranesSalidaP WHERE NOrden='" + NOrden + "'", dtAlbaranes, -1)
        If dtAlbaranes.Rows.Count > 0 Then
            If MsgBox("Atención: Existen albaranes de salida a proveedor asociados a esta orden, ¿Desea eliminarlos también?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                For Each Fila As DataRow In dtAlbaranes.Rows
                    clsAlbaranSalidaP.Eliminar(CStr(ExtraeCampo(Fila.Item("NAlbaran"), "", "dd/MM/yy")))
                Next
            Else
                For Each Fila As DataRow In dtAlbaranes.Rows
                    EjecutaSQL("UPDATE AlbaranesSalidaP SET NOrden=NULL, NProceso=NULL WHERE NAlbaran='" & Replace(CStr(ExtraeCampo(Fila.Item("NAlbaran"), "", "dd/MM/yy")), "'", "''") & "'", True, Nothing, Nothing)
                Next
            End If
        End If

        ' The header is deleted first, then each detail table keyed by NOrden.
        EjecutaSQL("DELETE FROM Ordenes WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)

        EjecutaSQL("DELETE FROM DetalleArticulosOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleParametrosArticulosOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleMateriasPrimasArticulosOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleNivelesSaldoOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleDocumentacionOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleProcesosOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM UnidadesProduccion WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleUnidadesProduccion WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleEtiquetadoOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM Envases WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM RegistroCambioEstadoOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM RegistroCambioEstadoProceso WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM ControlProcesosExternosMP WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM ControlProcesosExternosArticulos WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM ConsumosMateriasPrimas WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        ' Once these check-ins are removed, later runs of CalcularTiempoJornada no longer count
        ' this order's time. Shift totals already stored in JornadasOperarios are left as they
        ' were.
        EjecutaSQL("DELETE FROM ValidacionOperariosProduccion WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleMaquinasArticulosOrden WHERE NOrden='" + NOrden + "'", True, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Only the Estado column changes. Nothing is written to RegistroCambioEstadoOrden, which
    ''' RegistrarCambioEstadoOrden handles separately.
    ''' </summary>
    Public Shared Sub CambiarEstadoOrden(ByVal NOrden As String, ByVal Estado As Integer)
        EjecutaSQL("UPDATE Ordenes SET Estado='" & Estado & "' WHERE NOrden='" & Replace(NOrden, "'", "''") & "'", True, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Filtro is appended after WHERE 1=1 as it stands, so it must start with " AND ". The joins to
    ''' the process and article detail tables add no columns and can give several rows per order.
    ''' Their columns are only reachable through Filtro, and DISTINCT folds the repeated rows.
    ''' </summary>
    Public Shared Function CargarTablaOrdenes(ByVal Filtro As String) As DataTable

        Dim dtOrdenes As New DataTable
        ' ColorFila and NombreEstado are placeholder columns that the loop below fills in.
        ConsultaSQL("SELECT DISTINCT Operarios.Nombre as Operario,Clientes.Nombre as Cliente, 0 AS ColorFila,Ordenes.NOrden, Ordenes.Estado, Ordenes.Descripcion, Ordenes.Fecha, Ordenes.Archivado, '' AS NombreEstado " & _
             " FROM Ordenes LEFT OUTER JOIN DetalleProcesosOrden ON Ordenes.NOrden = DetalleProcesosOrden.NOrden LEFT OUTER JOIN Operarios ON Ordenes.NOperario = Operarios.NOperario LEFT OUTER JOIN SeriesOrdenes ON Ordenes.NOrden = SeriesOrdenes.Serie LEFT OUTER JOIN Clientes ON Ordenes.NCliente = Clientes.NCliente LEFT OUTER JOIN DetalleArticulosOrden ON Ordenes.NOrden = DetalleArticulosOrden.NOrden " & _
             " WHERE 1=1 " + Filtro + " ORDER BY Ordenes.NOrden", dtOrdenes, -1)

        For Each Fila As DataRow In dtOrdenes.Rows

            ' An archived order is coloured as archived whatever its Estado is. Colours are stored
            ' as ARGB integers.
            If ExtraeCampo(Fila.Item("Archivado"), False, "dd/MM/yy") Then
                Fila.Item("ColorFila") = System.Drawing.Color.LightSteelBlue.ToArgb
                Fila.Item("NombreEstado") = clsOrdenProduccion.EstadosOrden.ARCHIVADA
            Else
                Dim Valor = ExtraeCampo(Fila.Item("Estado"), "", "dd/MM/yy")
                ' Example: an order that is not archived with Estado 1 gets LightYellow and
                ' FABRICANDO. Other Estado values keep ColorFila 0 and an empty NombreEstado.
                If Valor = 0 Then
                    Fila.Item("ColorFila") = System.Drawing.Color.Salmon.ToArgb
                    Fila.Item("NombreEstado") = clsOrdenProduccion.EstadosOrden.PENDIENTE
                ElseIf Valor = 1 Then
                    Fila.Item("ColorFila") = System.Drawing.Color.LightYellow.ToArgb
                    Fila.Item("NombreEstado") = clsOrdenProduccion.EstadosOrden.FABRICANDO
                ElseIf Valor = 2 Then
                    Fila.Item("ColorFila") = System.Drawing.Color.LightGreen.ToArgb
                    Fila.Item("NombreEstado") = clsOrdenProduccion.EstadosOrden.FINALIZADA
                End If
            End If


        Next

        Return dtOrdenes

    End Function

    ''' <summary>
    ''' The inner join keeps only article lines that have at least one process row. DISTINCT folds
    ''' the repeats, giving one row per process down to one per line. Filtro is appended as it
    ''' stands and may refer to columns of either table.
    ''' </summary>
    Public Shared Function CargarTablaArticulosOrden(ByVal NOrden As String, ByVal Filtro As String)

        NOrden = Replace(NOrden, "'", "''")
        Dim dtArticulosOrden As New DataTable
        ConsultaSQL("SELECT DISTINCT DetalleArticulosOrden.*  FROM DetalleArticulosOrden INNER JOIN DetalleProcesosOrden ON DetalleArticulosOrden.NOrden = DetalleProcesosOrden.NOrden AND  DetalleArticulosOrden.Indice = DetalleProcesosOrden.IDLineaArticulo WHERE DetalleArticulosOrden.NOrden='" + NOrden + "'" + Filtro + " ORDER BY DetalleArticulosOrden.Indice", dtArticulosOrden, -1)
        Return dtArticulosOrden

    End Function

End Class
