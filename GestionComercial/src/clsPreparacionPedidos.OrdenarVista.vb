' Builds the picking list for order preparation in the order a picker walks the warehouse. The
' detail rows passed in are matched, aisle by aisle, against the stored route steps of each
' warehouse. Within each aisle they are sorted by Hilera in the direction the step sets, then
' copied into the class field dtVistaDetallePreparacionUbicaciones. Each row a route step takes is
' deleted from the input table, so the rows left afterwards are those whose aisle is on no route;
' these are appended in plain location order if they carry a full location. Once the view is
' filled, the bultos confirmed-quantity update runs on it when dtDetalleBultos holds rows.
Imports GestionComercial.ModuloComun

Partial Public Class clsPreparacionPedidos

    ''' <summary>
    ''' Rebuilds the located picking view from the preparation detail rows in dt, and changes dt in
    ''' place. Every row placed by a route step is deleted and the deletion committed. On return, dt
    ''' holds only the rows whose warehouse and aisle matched no route step, including rows that
    ''' were skipped for lacking a full location.
    ''' </summary>
    Public Sub OrdenarVistaDetallePreparacionPedidos(ByVal dt As DataTable)
        ' The view table is replaced on every call, so earlier contents are discarded. With an
        ' empty dt it stays as this new, empty table rather than Nothing, and the bultos update at
        ' the end is not reached.
        Me.dtVistaDetallePreparacionUbicaciones = New dsAplicacion.VistaDetallePreparacionPedidosUbicDataTable
        If dt.Rows.Count > 0 Then
            ' One view over dt is reused for every route step and for the fallback pass. Filtering
            ' and sorting only change which rows it exposes, but deletions made through it act on
            ' dt itself.
            Dim dvPreparacion As New DataView(dt)
            Dim dtRecorrido As New DataTable
            ' Route steps come ordered by warehouse, route number and Indice, and that order alone
            ' decides the order of aisles in the output. If an aisle appears in several steps,
            ' only the first takes its rows, because they are already deleted by the time later
            ' steps run.
            ConsultaSQL("SELECT * FROM DetalleRecorridoAlmacen ORDER BY NAlmacen,NRecorrido,Indice", dtRecorrido, -1)
            ' With no route steps at all, this loop is skipped and every row with a full location
            ' is handled by the fallback pass below.
            If dtRecorrido.Rows.Count > 0 Then

                ' Each step is one aisle visit. Steps are walked in query order, and their rows
                ' are appended to the view in that same sequence.
                For Each fRecorrido As DataRow In dtRecorrido.Rows
                    ' Restricts the view to the rows in this step's warehouse and aisle; a null
                    ' aisle in the step is read as 0.
                    dvPreparacion.RowFilter = "NAlmacen='" & ExtraeCampo(fRecorrido("NAlmacen"), "", "dd/MM/yy") & "' AND NPasillo='" & ExtraeCampo(fRecorrido("NPasillo"), "0", "dd/MM/yy") & "'"
                    ' Within the aisle, Hilera runs ascending when the step's Ascendente is true
                    ' or null, and descending otherwise; ties are broken by Altura, then order,
                    ' then line. For example, a step for aisle 1 with Ascendente false and rows at
                    ' Hilera 1 and 3 yields Hilera 3 first, then Hilera 1.
                    dvPreparacion.Sort = "Hilera" & IIf(ExtraeCampo(fRecorrido("Ascendente"), True, "dd/MM/yy"), "", " DESC") & ",Altura,NPedido,NConcepto"

                    ' A step whose aisle has no remaining rows adds nothing and deletes nothing.
                    If dvPreparacion.Count > 0 Then
                        ' Takes a snapshot of the matched rows in the current sort, so reading
                        ' them is unaffected by the deletions that follow.
                        Dim dtAux As DataTable = dvPreparacion.ToTable

                        For Each dRecorrido As DataRow In dtAux.Rows


                            ' Both calls to AddVistaDetallePreparacionPedidosUbicRow in this
                            ' method pass the same columns in the same order, matching the typed
                            ' row's parameters. A column added to the typed table must be added to
                            ' both calls. The second argument of each ExtraeCampo call (0, empty
                            ' string, False or Now) matches the kind of value that column takes.
                            dtVistaDetallePreparacionUbicaciones.AddVistaDetallePreparacionPedidosUbicRow(ExtraeCampo(dRecorrido("NConcepto"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NArticulo"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Referencia"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Concepto"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Talla"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Color"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CantidadPreparar"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CantidadPreparada"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Precio"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Importe"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("ImporteConDto1"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Dto"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Dto2"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NTipoIva"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NombreTipoIva"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CodBarras"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CodBarras2"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("ReferenciaCliente"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CodBarrasCliente"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("ReferenciaProveedor"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CodBarrasProveedor"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NMedida"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CantidadMedida"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("PorcentajeComision"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("valorComision"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NPedido"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NCliente"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NombreCliente"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("FechaPedido"), Now, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Indice"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Ubicacion"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NAlmacen"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NombreAlmacen"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NPasillo"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Hilera"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Altura"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("Bloqueo"), False, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CantidadPrepararUbicacion"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CantidadPreparadaUbicacion"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("CantidadConfirmadaUbicacion"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("ObservacionesPedido"), "", "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("FechaEntregaPedido"), Now, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NMotivoDevolucion"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("ReferenciaMotivoDevolucion"), 0, "dd/MM/yy"), _
                                                                                                   ExtraeCampo(dRecorrido("NombreMotivoDevolucion"), 0, "dd/MM/yy"))

                        Next

                        ' Deletes the matched rows from dt through the view. Deleted rows leave
                        ' the filtered view at once, so removing index 0 until the count reaches
                        ' zero clears them all. This stops a later step for the same aisle, and
                        ' the fallback pass, from adding them again.
                        While dvPreparacion.Count > 0
                            dvPreparacion.Delete(0)
                        End While

                    End If
                Next
            End If
            ' Commits the deletions so those rows are gone from dt before the fallback pass reads
            ' it. This also commits any other pending changes the caller had made on dt.
            dt.AcceptChanges()
            ' Clears the filter so the view shows every row still in dt. Sorting them by full
            ' location keeps rows outside any route grouped by warehouse and aisle.
            dvPreparacion.RowFilter = ""
            dvPreparacion.Sort = "NAlmacen, NPasillo, Hilera, Altura, NPedido, NConcepto"

            ' Rows reach here in ascending NAlmacen, NPasillo, Hilera, Altura, NPedido, NConcepto
            ' order, with no route direction applied, and are appended after all routed rows.
            For Each fPreparacion As DataRowView In dvPreparacion

                ' Only rows with a warehouse and a positive aisle, Hilera and Altura are listed;
                ' the others stay in dt but get no place in the view. For example, a row in aisle
                ' 7, which is on no route, at Hilera 2 and Altura 1 is appended at the end, while
                ' a row with Altura 0 is skipped.
                If ExtraeCampo(fPreparacion("NAlmacen"), "", "dd/MM/yy") <> "" And ExtraeCampo(fPreparacion("NPasillo"), 0, "dd/MM/yy") > 0 And ExtraeCampo(fPreparacion("Hilera"), 0, "dd/MM/yy") > 0 And ExtraeCampo(fPreparacion("Altura"), 0, "dd/MM/yy") > 0 Then
                    ' Same column list and order as the routed call above; keep the two in step.
                    dtVistaDetallePreparacionUbicaciones.AddVistaDetallePreparacionPedidosUbicRow(ExtraeCampo(fPreparacion("NConcepto"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NArticulo"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Referencia"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Concepto"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Talla"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Color"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CantidadPreparar"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CantidadPreparada"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Precio"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Importe"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("ImporteConDto1"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Dto"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Dto2"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NTipoIva"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NombreTipoIva"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CodBarras"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CodBarras2"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("ReferenciaCliente"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CodBarrasCliente"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("ReferenciaProveedor"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CodBarrasProveedor"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NMedida"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CantidadMedida"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("PorcentajeComision"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("valorComision"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NPedido"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NCliente"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NombreCliente"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("FechaPedido"), Now, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Indice"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Ubicacion"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NAlmacen"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NombreAlmacen"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NPasillo"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Hilera"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Altura"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("Bloqueo"), False, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CantidadPrepararUbicacion"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CantidadPreparadaUbicacion"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("CantidadConfirmadaUbicacion"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("ObservacionesPedido"), "", "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("FechaEntregaPedido"), Now, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NMotivoDevolucion"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("ReferenciaMotivoDevolucion"), 0, "dd/MM/yy"), _
                                                                                             ExtraeCampo(fPreparacion("NombreMotivoDevolucion"), 0, "dd/MM/yy"))


                End If

            Next
            ' Runs only after the view holds both the routed and the fallback rows, and only when
            ' dtDetalleBultos already has rows; otherwise the view is left as built.
            If dtDetalleBultos.Rows.Count > 0 Then ActualizarCantidadConfirmadaBultosVista()

        End If


    End Sub

End Class
