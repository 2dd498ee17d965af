' Rebuilds the class field dtVistaDetallePreparacionUbicaciones as a pick list of preparation
' lines ordered by the warehouse walking route. The steps in DetalleRecorridoAlmacen are read in
' route order, and each step takes the lines for its warehouse and aisle. Lines placed by a route
' step are deleted from the caller's table, so a line is placed at most once. The lines left over
' are appended at the end, but only those with a complete location. The caller's DataTable is
' changed by this call: its placed rows are removed and its pending changes are accepted.
Partial Public Class clsPreparacionArticulosCompuestos

    ''' <summary>
    ''' dt must have every column read below; a missing column fails in the row indexer before
    ''' anything is added.
    ''' </summary>
    Public Sub OrdenarVistaDetallePreparacionArticulosCompuestos(ByVal dt As DataTable)

        ' The field is replaced even when dt is empty, so callers get an empty table rather than a
        ' stale one.
        dtVistaDetallePreparacionUbicaciones = New dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable

        If dt.Rows.Count > 0 Then

            ' The view shares dt's rows, so deleting through it later removes them from dt itself.
            Dim dvLineas As New DataView(dt)
            Dim dtRecorrido As New DataTable
            ' The ORDER BY fixes the walking sequence: warehouse, then route, then Indice within
            ' the route.
            ConsultaSQL("SELECT * FROM DetalleRecorridoAlmacen ORDER BY NAlmacen,NRecorrido,Indice", dtRecorrido, -1)

            If dtRecorrido.Rows.Count > 0 Then

                For Each drRecorrido As DataRow In dtRecorrido.Rows
                    ' One route step selects one warehouse and aisle pair.
                    dvLineas.RowFilter = "NAlmacen='" & ExtraeCampo(drRecorrido("NAlmacen"), "", "dd/MM/yy") & "' AND NPasillo='" & ExtraeCampo(drRecorrido("NPasillo"), "0", "dd/MM/yy") & "'"
                    dvLineas.Sort = "Hilera" & IIf(ExtraeCampo(drRecorrido("Ascendente"), True, "dd/MM/yy"), "", " DESC") & ",Altura,NConcepto"
                    If dvLineas.Count > 0 Then
                        ' ToTable copies the filtered rows in sorted order, so the copy is read
                        ' before the originals are deleted below.
                        Dim dtLineas As DataTable = dvLineas.ToTable
                        For Each drLinea As DataRow In dtLineas.Rows
                            dtVistaDetallePreparacionUbicaciones.AddVistaDetallePreparacionArticulosCompuestosUbicRow(ExtraeCampo(drLinea("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("NArticulo"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Referencia"), "", "dd/MM/yy"), ExtraeCampo(drLinea("Concepto"), "", "dd/MM/yy"), ExtraeCampo(drLinea("Talla"), "", "dd/MM/yy"), ExtraeCampo(drLinea("Color"), "", "dd/MM/yy"), ExtraeCampo(drLinea("CantidadPreparar"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("CantidadPreparada"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Precio"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Importe"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("ImporteConDto1"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Dto"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Dto2"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("NTipoIva"), "", "dd/MM/yy"), ExtraeCampo(drLinea("NombreTipoIva"), "", "dd/MM/yy"), ExtraeCampo(drLinea("CodBarras"), "", "dd/MM/yy"), ExtraeCampo(drLinea("CodBarras2"), "", "dd/MM/yy"), ExtraeCampo(drLinea("ReferenciaCliente"), "", "dd/MM/yy"), ExtraeCampo(drLinea("CodBarrasCliente"), "", "dd/MM/yy"), ExtraeCampo(drLinea("ReferenciaProveedor"), "", "dd/MM/yy"), ExtraeCampo(drLinea("CodBarrasProveedor"), "", "dd/MM/yy"), ExtraeCampo(drLinea("NMedida"), "", "dd/MM/yy"), ExtraeCampo(drLinea("CantidadMedida"), "", "dd/MM/yy"), ExtraeCampo(drLinea("PorcentajeComision"), "", "dd/MM/yy"), ExtraeCampo(drLinea("valorComision"), "", "dd/MM/yy"), ExtraeCampo(drLinea("NCliente"), "", "dd/MM/yy"), ExtraeCampo(drLinea("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(drLinea("Indice"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Ubicacion"), "", "dd/MM/yy"), ExtraeCampo(drLinea("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(drLinea("NombreAlmacen"), "", "dd/MM/yy"), ExtraeCampo(drLinea("NPasillo"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Hilera"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Altura"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("Bloqueo"), False, "dd/MM/yy"), ExtraeCampo(drLinea("CantidadPrepararUbicacion"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("CantidadPreparadaUbicacion"), 0, "dd/MM/yy"), ExtraeCampo(drLinea("CantidadConfirmadaUbicacion"), 0, "dd/MM/yy"), 0, "", "")
                        Next
                        ' Removing placed lines means a later step with the same aisle finds
                        ' nothing, and the leftover pass below skips them. Delete(0) is repeated
                        ' because each deletion drops the row from the filtered view.
                        Do While dvLineas.Count > 0
                            dvLineas.Delete(0)
                        Loop
                    End If
                Next

            End If

            ' Accepting changes turns the deletions into real removals. Deleted rows then no
            ' longer reach the unfiltered view, and any other pending changes in dt are committed
            ' too.
            dt.AcceptChanges()
            dvLineas.RowFilter = ""
            ' Leftovers, such as lines in aisles absent from the route or all lines when the route
            ' table is empty, follow in plain location order.
            dvLineas.Sort = "NAlmacen, NPasillo, Hilera, Altura, NConcepto"
            For Each drvLinea As DataRowView In dvLineas
                ' A leftover with no warehouse, or with aisle, Hilera or Altura at 0 or below, is
                ' left out of the result. For example, a line in aisle 5 with Hilera 2 and Altura
                ' 1 is kept, but the same line with Altura 0 is dropped.
                If ExtraeCampo(drvLinea("NAlmacen"), "", "dd/MM/yy") <> "" And ExtraeCampo(drvLinea("NPasillo"), 0, "dd/MM/yy") > 0 And ExtraeCampo(drvLinea("Hilera"), 0, "dd/MM/yy") > 0 And ExtraeCampo(drvLinea("Altura"), 0, "dd/MM/yy") > 0 Then
                    ' The field list matches the route pass above, with the same fixed 0, "" and
                    ' "" in the last three positions.
                    dtVistaDetallePreparacionUbicaciones.AddVistaDetallePreparacionArticulosCompuestosUbicRow(ExtraeCampo(drvLinea("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("NArticulo"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Referencia"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("Concepto"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("Talla"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("Color"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("CantidadPreparar"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("CantidadPreparada"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Precio"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Importe"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("ImporteConDto1"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Dto"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Dto2"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("NTipoIva"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("NombreTipoIva"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("CodBarras"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("CodBarras2"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("ReferenciaCliente"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("CodBarrasCliente"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("ReferenciaProveedor"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("CodBarrasProveedor"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("NMedida"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("CantidadMedida"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("PorcentajeComision"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("valorComision"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("NCliente"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("Indice"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Ubicacion"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("NombreAlmacen"), "", "dd/MM/yy"), ExtraeCampo(drvLinea("NPasillo"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Hilera"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Altura"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("Bloqueo"), False, "dd/MM/yy"), ExtraeCampo(drvLinea("CantidadPrepararUbicacion"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("CantidadPreparadaUbicacion"), 0, "dd/MM/yy"), ExtraeCampo(drvLinea("CantidadConfirmadaUbicacion"), 0, "dd/MM/yy"), 0, "", "")
                End If
            Next
        End If

    End Sub


End Class
