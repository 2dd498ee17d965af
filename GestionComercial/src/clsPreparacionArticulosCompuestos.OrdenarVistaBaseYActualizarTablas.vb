' Orders the base-article detail lines of a composite-article preparation along the warehouse
' picking route, then rebuilds location detail tables and line totals from the view tables.
' OrdenarVistaDetallePreparacionArticulosBase fills
' dtVistaDetallePreparacionUbicacionesArticulosBase from a source table. It first follows the
' aisle sequence stored in DetalleRecorridoAlmacen, then appends the leftover rows that have a
' location. ActualizarTablasDetalleDesdeTablaVista reads that table and
' dtVistaDetallePreparacionUbicaciones to rebuild four DetalleUbicaciones tables (prepared and
' to-prepare, for composite and base articles). It also recomputes CantidadPreparada on
' dtDetallePreparacion and dtDetallePreparacionArticulosBase. The tables each method fills are
' recreated on every call, so earlier contents are discarded.
Partial Public Class clsPreparacionArticulosCompuestos



    ''' <summary>
    ''' Builds the ordered view in two passes and changes dt: rows placed by the route pass are
    ''' deleted from dt and committed, so on return dt holds only rows that matched no route step.
    ''' </summary>
    Sub OrdenarVistaDetallePreparacionArticulosBase(dt As DataTable)
        ' Recreated before the empty check, so an empty input still clears any previous ordering.
        dtVistaDetallePreparacionUbicacionesArticulosBase = New dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable

        If dt.Rows.Count > 0 Then
            Dim dv As New DataView(dt)
            Dim dtRecorrido As New DataTable
            ' Route steps are read in NAlmacen, NRecorrido, Indice order, and this order decides
            ' which aisle's rows are emitted first.
            ConsultaSQL("SELECT * FROM DetalleRecorridoAlmacen ORDER BY NAlmacen,NRecorrido,Indice", dtRecorrido)
            If dtRecorrido.Rows.Count > 0 Then
                For Each dr As DataRow In dtRecorrido.Rows
                    ' Narrows the view to the rows in this step's warehouse and aisle; if the same
                    ' aisle appears in a later step it finds nothing, because its rows were
                    ' already deleted below.
                    dv.RowFilter = "NAlmacen='" & ExtraeCampo(dr("NAlmacen"), "") & "' AND NPasillo='" & ExtraeCampo(dr("NPasillo"), "0") & "'"
                    ' Ascendente picks the row direction for the aisle and defaults to ascending
                    ' when null: with Ascendente False the sort becomes "Hilera
                    ' DESC,Altura,NConcepto", so row 5 is walked before row 1, with height and
                    ' concept breaking ties.
                    dv.Sort = "Hilera" & IIf(ExtraeCampo(dr("Ascendente"), True), "", " DESC") & ",Altura,NConcepto"

                    If dv.Count > 0 Then
                        ' ToTable takes the filtered rows in sort order as a separate table, so
                        ' the copy loop is not disturbed by the deletions that follow.
                        Dim dtTemp As DataTable = dv.ToTable
                        For Each drTemp As DataRow In dtTemp.Rows
                            ' Copies every column of the source row into the typed row; the last
                            ' three arguments are 0, "" and "" in both passes.
                            dtVistaDetallePreparacionUbicacionesArticulosBase.AddVistaDetallePreparacionArticulosCompuestosUbicRow(ExtraeCampo(drTemp("NConcepto"), 0), ExtraeCampo(drTemp("NArticulo"), 0), ExtraeCampo(drTemp("Referencia"), ""), ExtraeCampo(drTemp("Concepto"), ""), ExtraeCampo(drTemp("Talla"), ""), ExtraeCampo(drTemp("Color"), ""),
                                                                                                                        ExtraeCampo(drTemp("CantidadPreparar"), 0), ExtraeCampo(drTemp("CantidadPreparada"), 0), ExtraeCampo(drTemp("Precio"), 0), ExtraeCampo(drTemp("Importe"), 0), ExtraeCampo(drTemp("ImporteConDto1"), 0), ExtraeCampo(drTemp("Dto"), 0), ExtraeCampo(drTemp("Dto2"), 0),
                                                                                                                        ExtraeCampo(drTemp("NTipoIva"), ""), ExtraeCampo(drTemp("NombreTipoIva"), ""),
                                                                                                                          ExtraeCampo(drTemp("CodBarras"), ""), ExtraeCampo(drTemp("CodBarras2"), "") _
                                                                                                                        , ExtraeCampo(drTemp("ReferenciaCliente"), ""), ExtraeCampo(drTemp("CodBarrasCliente"), "") _
                                                                                                                        , ExtraeCampo(drTemp("ReferenciaProveedor"), ""), ExtraeCampo(drTemp("CodBarrasProveedor"), "") _
                                                                                                                        , ExtraeCampo(drTemp("NMedida"), ""), ExtraeCampo(drTemp("CantidadMedida"), ""), ExtraeCampo(drTemp("PorcentajeComision"), ""), ExtraeCampo(drTemp("valorComision"), ""), ExtraeCampo(drTemp("NCliente"), ""), ExtraeCampo(drTemp("NombreCliente"), ""), ExtraeCampo(drTemp("Indice"), 0), ExtraeCampo(drTemp("Ubicacion"), ""),
                                                                                                                        ExtraeCampo(drTemp("NAlmacen"), ""), ExtraeCampo(drTemp("NombreAlmacen"), ""), ExtraeCampo(drTemp("NPasillo"), 0), ExtraeCampo(drTemp("Hilera"), 0), ExtraeCampo(drTemp("Altura"), 0),
                                                                                                                        ExtraeCampo(drTemp("Bloqueo"), False),
                                                                                                                        ExtraeCampo(drTemp("CantidadPrepararUbicacion"), 0), ExtraeCampo(drTemp("CantidadPreparadaUbicacion"), 0), ExtraeCampo(drTemp("CantidadConfirmadaUbicacion"), 0), 0, "", "")
                        Next

                        ' Deleting through the view marks the rows deleted in dt; they drop out of
                        ' the view one by one, which ends the loop and keeps them out of the
                        ' second pass.
                        While dv.Count > 0
                            dv.Delete(0)
                        End While

                    End If
                Next
            End If

            ' Commits the deletions so the rows placed by the route pass are gone from dt before
            ' the leftovers are read.
            dt.AcceptChanges()

            'Agrego el resto
            dv.RowFilter = ""
            ' Leftovers in aisles without a route step use a fixed ascending order by warehouse,
            ' aisle, row, height and concept.
            dv.Sort = "NAlmacen, NPasillo, Hilera, Altura, NConcepto"
            For Each dr As DataRowView In dv
                ' Only rows with a complete location are appended; a leftover with an empty
                ' warehouse or a zero aisle, row or height is left out of the view table.
                If ExtraeCampo(dr("NAlmacen"), "") <> "" And ExtraeCampo(dr("NPasillo"), 0) > 0 And ExtraeCampo(dr("Hilera"), 0) > 0 And ExtraeCampo(dr("Altura"), 0) > 0 Then
                    dtVistaDetallePreparacionUbicacionesArticulosBase.AddVistaDetallePreparacionArticulosCompuestosUbicRow(ExtraeCampo(dr("NConcepto"), 0), ExtraeCampo(dr("NArticulo"), 0), ExtraeCampo(dr("Referencia"), ""), ExtraeCampo(dr("Concepto"), ""), ExtraeCampo(dr("Talla"), ""), ExtraeCampo(dr("Color"), ""),
                                                                                                          ExtraeCampo(dr("CantidadPreparar"), 0), ExtraeCampo(dr("CantidadPreparada"), 0), ExtraeCampo(dr("Precio"), 0), ExtraeCampo(dr("Importe"), 0), ExtraeCampo(dr("ImporteConDto1"), 0), ExtraeCampo(dr("Dto"), 0), ExtraeCampo(dr("Dto2"), 0),
                                                                                                          ExtraeCampo(dr("NTipoIva"), ""), ExtraeCampo(dr("NombreTipoIva"), ""),
                                                                                                          ExtraeCampo(dr("CodBarras"), ""), ExtraeCampo(dr("CodBarras2"), "") _
                                                                                                          , ExtraeCampo(dr("ReferenciaCliente"), ""), ExtraeCampo(dr("CodBarrasCliente"), "") _
                                                                                                          , ExtraeCampo(dr("ReferenciaProveedor"), ""), ExtraeCampo(dr("CodBarrasProveedor"), "") _
                                                                                                          , ExtraeCampo(dr("NMedida"), ""), ExtraeCampo(dr("CantidadMedida"), ""), ExtraeCampo(dr("PorcentajeComision"), ""), ExtraeCampo(dr("valorComision"), ""), ExtraeCampo(dr("NCliente"), ""), ExtraeCampo(dr("NombreCliente"), ""), ExtraeCampo(dr("Indice"), 0), ExtraeCampo(dr("Ubicacion"), ""),
                                                                                                          ExtraeCampo(dr("NAlmacen"), ""), ExtraeCampo(dr("NombreAlmacen"), ""), ExtraeCampo(dr("NPasillo"), 0), ExtraeCampo(dr("Hilera"), 0), ExtraeCampo(dr("Altura"), 0),
                                                                                                        ExtraeCampo(dr("Bloqueo"), False), ExtraeCampo(dr("CantidadPrepararUbicacion"), 0), ExtraeCampo(dr("CantidadPreparadaUbicacion"), 0), ExtraeCampo(dr("CantidadConfirmadaUbicacion"), 0), 0, "", "")
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Derives the per-location detail tables and the line totals from the two view tables, which
    ''' must already be filled (the base one by OrdenarVistaDetallePreparacionArticulosBase).
    ''' </summary>
    Sub ActualizarTablasDetalleDesdeTablaVista()
        Dim dv As New DataView(dtVistaDetallePreparacionUbicaciones)
        Dim dvBase As New DataView(dtVistaDetallePreparacionUbicacionesArticulosBase)

        ' The four output tables are recreated, so each call rebuilds them from scratch.
        dtDetalleUbicacionesPreparado = New dsAplicacion.DetalleUbicacionesDataTable
        dtDetalleUbicacionesPreparar = New dsAplicacion.DetalleUbicacionesDataTable

        dtDetalleUbicacionesArticulosBasePreparado = New dsAplicacion.DetalleUbicacionesDataTable
        dtDetalleUbicacionesArticulosBasePreparar = New dsAplicacion.DetalleUbicacionesDataTable

        For Each dr As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow In dtVistaDetallePreparacionUbicaciones.Rows
            ' The test uses the line's CantidadPreparada, but the stored quantity is the
            ' location's CantidadPreparadaUbicacion; a row with an incomplete location never
            ' reaches these tables.
            If dr.CantidadPreparada <> 0 And dr.NAlmacen <> "" And dr.NPasillo > 0 And dr.Hilera > 0 And dr.Altura > 0 Then
                dtDetalleUbicacionesPreparado.AddDetalleUbicacionesRow(dr.NConcepto, dr.Indice, dr.NAlmacen, dr.NombreAlmacen, dr.NPasillo, dr.Hilera, dr.Altura, dr.CantidadPreparadaUbicacion, dr.Bloqueo)
            End If
            ' Same rule for pending work: a row goes in when its line still has CantidadPreparar
            ' and its location is complete, and it carries CantidadPrepararUbicacion.
            If dr.CantidadPreparar <> 0 And dr.NAlmacen <> "" And dr.NPasillo > 0 And dr.Hilera > 0 And dr.Altura > 0 Then
                dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(dr.NConcepto, dr.Indice, dr.NAlmacen, dr.NombreAlmacen, dr.NPasillo, dr.Hilera, dr.Altura, dr.CantidadPrepararUbicacion, dr.Bloqueo)
            End If
        Next


        ' Same split for the base articles, reading the view table built by
        ' OrdenarVistaDetallePreparacionArticulosBase.
        For Each dr As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow In dtVistaDetallePreparacionUbicacionesArticulosBase.Rows
            If dr.CantidadPreparada <> 0 And dr.NAlmacen <> "" And dr.NPasillo > 0 And dr.Hilera > 0 And dr.Altura > 0 Then
                dtDetalleUbicacionesArticulosBasePreparado.AddDetalleUbicacionesRow(dr.NConcepto, dr.Indice, dr.NAlmacen, dr.NombreAlmacen, dr.NPasillo, dr.Hilera, dr.Altura, dr.CantidadPreparadaUbicacion, dr.Bloqueo)
            End If

            If dr.CantidadPreparar <> 0 And dr.NAlmacen <> "" And dr.NPasillo > 0 And dr.Hilera > 0 And dr.Altura > 0 Then
                dtDetalleUbicacionesArticulosBasePreparar.AddDetalleUbicacionesRow(dr.NConcepto, dr.Indice, dr.NAlmacen, dr.NombreAlmacen, dr.NPasillo, dr.Hilera, dr.Altura, dr.CantidadPrepararUbicacion, dr.Bloqueo)
            End If
        Next


        'Actualizo las tablas de las lineas de detalles, con las cantidades
        For Each dr As dsAplicacion.DetallePreparacionArticulosCompuestosRow In dtDetallePreparacion
            ' Selects every view row for this line, including rows without a complete location,
            ' because the filter checks only NConcepto.
            dv.RowFilter = "NConcepto='" & dr.NConcepto & "'"
            If dv.Count > 0 Then
                ' The line total is the sum of its location quantities: two rows of NConcepto 5
                ' holding 3 and 2 give CantidadPreparada 5, and ExtraeCampo falls back to 0.
                dr.CantidadPreparada = ExtraeCampo(dv.ToTable.Compute("SUM(CantidadPreparadaUbicacion)", ""), 0)
            Else
                ' A line with no location rows is reset to 0 rather than keeping its previous
                ' value.
                dr.CantidadPreparada = 0
            End If
        Next

        ' Same recalculation for the base article lines, against dvBase.
        For Each dr As dsAplicacion.DetallePreparacionArticulosCompuestosRow In dtDetallePreparacionArticulosBase
            dvBase.RowFilter = "NConcepto='" & dr.NConcepto & "'"
            If dvBase.Count > 0 Then
                dr.CantidadPreparada = ExtraeCampo(dvBase.ToTable.Compute("SUM(CantidadPreparadaUbicacion)", ""), 0)
            Else
                dr.CantidadPreparada = 0
            End If
        Next

    End Sub


End Class
