' Loads an existing composite-article preparation, identified by its code, from the database into
' this object. The constructor first resets state through InicializarVariables, then reads the
' header row joined with the operator's name. If a header row exists, it fills six in-memory
' tables from six queries: the composite detail lines, the base-article detail lines, and the
' "preparar" and "preparado" location rows for each of those two line sets. Only after every table
' is filled does it call ActualizarUbicacionesPrepararPendientesArticulosBase and then the two
' view generators. If no header row matches, none of the detail tables are loaded and nothing
' beyond InicializarVariables runs.
Partial Public Class clsPreparacionArticulosCompuestos
    Public Sub New(ByVal CodigoPreparacion As String)
        InicializarVariables()
        ' Each single quote in the code is doubled so the value can sit inside the quoted SQL
        ' literals that all six queries build. For example, A'1 becomes A''1. The same escaped
        ' value is reused in every WHERE clause below.
        Dim codigoSQL As String = Replace(CodigoPreparacion, "'", "''")
        Dim dt As New DataTable
        ConsultaSQL("SELECT Operarios.Nombre As Operario, PreparacionesArticulosCompuestos.* FROM PreparacionesArticulosCompuestos LEFT OUTER JOIN Operarios ON PreparacionesArticulosCompuestos.NOperario=Operarios.NOperario WHERE PreparacionesArticulosCompuestos.NPreparacion='" & codigoSQL & "'", dt, -1)
        ' When no header matches, the constructor skips all detail loading and the final calls.
        ' The object is left only with what InicializarVariables set.
        If dt.Rows.Count > 0 Then
            Dim dR As DataRow = dt.Rows(0)
            ' Every field in this constructor is read through ExtraeCampo, with a fallback value
            ' of the expected kind in the second argument. The series is the first character of
            ' the preparation code: for a code of "B0042" it is "B". Mid returns an empty string
            ' when the code is empty.
            Me.SeriePreparacion = Mid(ExtraeCampo(dR("NPreparacion"), "", "dd/MM/yy"), 1, 1)
            Me.NPreparacion = ExtraeCampo(dR("NPreparacion"), "", "dd/MM/yy")
            ' The code is stored twice, once as the current number and once in
            ' NPreparacionModificando, both from the same column.
            Me.NPreparacionModificando = ExtraeCampo(dR("NPreparacion"), "", "dd/MM/yy")
            Me.Descripcion = ExtraeCampo(dR("Descripcion"), "", "dd/MM/yy")
            ' The fallback for Estado is EstadosPreparacion.Pendiente.
            Me.Estado = ExtraeCampo(dR("Estado"), EstadosPreparacion.Pendiente, "dd/MM/yy")
            ' The fallback for Fecha is today's date without a time part.
            Me.Fecha = ExtraeCampo(dR("Fecha"), Now.Date, "dd/MM/yy")
            Me.Observaciones = ExtraeCampo(dR("Observaciones"), "", "dd/MM/yy")
            ' IIf turns the extracted value into a strict True or False. Anything not equal to
            ' True, including the False fallback, becomes False.
            Me.Archivado = IIf(ExtraeCampo(dR("Archivado"), False, "dd/MM/yy") = True, True, False)
            Me.NOperario = ExtraeCampo(dR("NOperario"), "", "dd/MM/yy")
            ' The Operario column comes from the LEFT OUTER JOIN alias. When no operator row
            ' matches, it is null and falls back to an empty string.
            Me.NombreOperario = ExtraeCampo(dR("Operario"), "", "dd/MM/yy")
            'Detalle del Documento hecho
            Dim dt2 As New DataTable
            ' Composite detail lines are fetched in NConcepto order. TipoIva is aliased as
            ' NTipoIva and PorcComision as PorcentajeComision so that the names read in the loop
            ' below resolve. The LEFT OUTER JOIN keeps lines whose VAT type has no match in
            ' TiposIva; their NombreTipoIva is null.
            ConsultaSQL("SELECT DetallePreparacionArticulosCompuestos.NConcepto,DetallePreparacionArticulosCompuestos.NArticulo,DetallePreparacionArticulosCompuestos.Referencia,DetallePreparacionArticulosCompuestos.CodBarras,DetallePreparacionArticulosCompuestos.CodBarras2,DetallePreparacionArticulosCompuestos.ReferenciaCliente,DetallePreparacionArticulosCompuestos.CodBarrasCliente,DetallePreparacionArticulosCompuestos.ReferenciaProveedor,DetallePreparacionArticulosCompuestos.CodBarrasProveedor,DetallePreparacionArticulosCompuestos.Concepto,DetallePreparacionArticulosCompuestos.Color as Color,DetallePreparacionArticulosCompuestos.Talla,DetallePreparacionArticulosCompuestos.CantidadPreparar,DetallePreparacionArticulosCompuestos.CantidadPreparada,DetallePreparacionArticulosCompuestos.NMedida,DetallePreparacionArticulosCompuestos.CantidadMedida,DetallePreparacionArticulosCompuestos.Precio,DetallePreparacionArticulosCompuestos.Dto,DetallePreparacionArticulosCompuestos.Dto2,DetallePreparacionArticulosCompuestos.Importe,DetallePreparacionArticulosCompuestos.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva,DetallePreparacionArticulosCompuestos.PorcComision as PorcentajeComision,DetallePreparacionArticulosCompuestos.ValorComision FROM DetallePreparacionArticulosCompuestos  LEFT OUTER JOIN TiposIva ON DetallePreparacionArticulosCompuestos.TipoIva=TiposIva.NIva WHERE NPreparacion='" & codigoSQL & "' ORDER BY NConcepto", dt2, -1)
            ' The loop variable reuses the header's dR, which is not read again after the header
            ' fields are copied.
            For Each dR In dt2.Rows
                ' Arguments are positional and must follow the column order of the typed row. The
                ' eleventh argument is a literal 0. The last eight arguments are fixed
                ' placeholders: empty strings, Now twice, and 0. "valorComision" differs in case
                ' from the selected ValorComision, and DataRow name lookup falls back to a
                ' case-insensitive match when there is no exact one.
                dtDetallePreparacion.AddDetallePreparacionArticulosCompuestosRow(ExtraeCampo(dR("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dR("NArticulo"), 0, "dd/MM/yy"), ExtraeCampo(dR("Referencia"), "", "dd/MM/yy"), ExtraeCampo(dR("Concepto"), "", "dd/MM/yy"), ExtraeCampo(dR("Talla"), "", "dd/MM/yy"), ExtraeCampo(dR("Color"), "", "dd/MM/yy"), ExtraeCampo(dR("CantidadPreparar"), 0, "dd/MM/yy"), ExtraeCampo(dR("CantidadPreparada"), 0, "dd/MM/yy"), ExtraeCampo(dR("Precio"), 0, "dd/MM/yy"), ExtraeCampo(dR("Importe"), 0, "dd/MM/yy"), 0, ExtraeCampo(dR("Dto"), 0, "dd/MM/yy"), ExtraeCampo(dR("Dto2"), 0, "dd/MM/yy"), ExtraeCampo(dR("NTipoIva"), "", "dd/MM/yy"), ExtraeCampo(dR("NombreTipoIva"), "", "dd/MM/yy"), ExtraeCampo(dR("CodBarras"), "", "dd/MM/yy"), ExtraeCampo(dR("CodBarras2"), "", "dd/MM/yy"), ExtraeCampo(dR("ReferenciaCliente"), "", "dd/MM/yy"), ExtraeCampo(dR("CodBarrasCliente"), "", "dd/MM/yy"), ExtraeCampo(dR("ReferenciaProveedor"), "", "dd/MM/yy"), ExtraeCampo(dR("CodBarrasProveedor"), "", "dd/MM/yy"), ExtraeCampo(dR("NMedida"), "", "dd/MM/yy"), ExtraeCampo(dR("CantidadMedida"), "", "dd/MM/yy"), ExtraeCampo(dR("PorcentajeComision"), "", "dd/MM/yy"), ExtraeCampo(dR("valorComision"), "", "dd/MM/yy"), "", "", Now, Now, "", 0, "", "")
            Next

            Dim dt4 As New DataTable
            ' This query has the same column list and aliases as the composite-line query but
            ' reads the base-article table. Its rows go into dtDetallePreparacionArticulosBase
            ' through the same Add method, so both tables share one row layout.
            ConsultaSQL("SELECT DetallePreparacionArticulosCompuestosBase.NConcepto,DetallePreparacionArticulosCompuestosBase.NArticulo,DetallePreparacionArticulosCompuestosBase.Referencia,DetallePreparacionArticulosCompuestosBase.CodBarras,DetallePreparacionArticulosCompuestosBase.CodBarras2,DetallePreparacionArticulosCompuestosBase.ReferenciaCliente,DetallePreparacionArticulosCompuestosBase.CodBarrasCliente,DetallePreparacionArticulosCompuestosBase.ReferenciaProveedor,DetallePreparacionArticulosCompuestosBase.CodBarrasProveedor,DetallePreparacionArticulosCompuestosBase.Concepto,DetallePreparacionArticulosCompuestosBase.Color as Color,DetallePreparacionArticulosCompuestosBase.Talla,DetallePreparacionArticulosCompuestosBase.CantidadPreparar,DetallePreparacionArticulosCompuestosBase.CantidadPreparada,DetallePreparacionArticulosCompuestosBase.NMedida,DetallePreparacionArticulosCompuestosBase.CantidadMedida,DetallePreparacionArticulosCompuestosBase.Precio,DetallePreparacionArticulosCompuestosBase.Dto,DetallePreparacionArticulosCompuestosBase.Dto2,DetallePreparacionArticulosCompuestosBase.Importe,DetallePreparacionArticulosCompuestosBase.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva,DetallePreparacionArticulosCompuestosBase.PorcComision as PorcentajeComision,DetallePreparacionArticulosCompuestosBase.ValorComision FROM DetallePreparacionArticulosCompuestosBase  LEFT OUTER JOIN TiposIva ON DetallePreparacionArticulosCompuestosBase.TipoIva=TiposIva.NIva WHERE NPreparacion='" & codigoSQL & "' ORDER BY NConcepto", dt4, -1)
            For Each dR In dt4.Rows
                ' The argument list, including the placeholders, matches the composite-line load
                ' above. Any change to one should be mirrored in the other.
                dtDetallePreparacionArticulosBase.AddDetallePreparacionArticulosCompuestosRow(ExtraeCampo(dR("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dR("NArticulo"), 0, "dd/MM/yy"), ExtraeCampo(dR("Referencia"), "", "dd/MM/yy"), ExtraeCampo(dR("Concepto"), "", "dd/MM/yy"), ExtraeCampo(dR("Talla"), "", "dd/MM/yy"), ExtraeCampo(dR("Color"), "", "dd/MM/yy"), ExtraeCampo(dR("CantidadPreparar"), 0, "dd/MM/yy"), ExtraeCampo(dR("CantidadPreparada"), 0, "dd/MM/yy"), ExtraeCampo(dR("Precio"), 0, "dd/MM/yy"), ExtraeCampo(dR("Importe"), 0, "dd/MM/yy"), 0, ExtraeCampo(dR("Dto"), 0, "dd/MM/yy"), ExtraeCampo(dR("Dto2"), 0, "dd/MM/yy"), ExtraeCampo(dR("NTipoIva"), "", "dd/MM/yy"), ExtraeCampo(dR("NombreTipoIva"), "", "dd/MM/yy"), ExtraeCampo(dR("CodBarras"), "", "dd/MM/yy"), ExtraeCampo(dR("CodBarras2"), "", "dd/MM/yy"), ExtraeCampo(dR("ReferenciaCliente"), "", "dd/MM/yy"), ExtraeCampo(dR("CodBarrasCliente"), "", "dd/MM/yy"), ExtraeCampo(dR("ReferenciaProveedor"), "", "dd/MM/yy"), ExtraeCampo(dR("CodBarrasProveedor"), "", "dd/MM/yy"), ExtraeCampo(dR("NMedida"), "", "dd/MM/yy"), ExtraeCampo(dR("CantidadMedida"), "", "dd/MM/yy"), ExtraeCampo(dR("PorcentajeComision"), "", "dd/MM/yy"), ExtraeCampo(dR("valorComision"), "", "dd/MM/yy"), "", "", Now, Now, "", 0, "", "")
            Next

            Dim dt5 As New DataTable
            ' Locations still to be prepared for the composite lines are sorted by NConcepto, then
            ' Indice. Almacenes supplies the warehouse name. Alturas is matched on warehouse,
            ' aisle, row and height to get its outbound-block flag, and ISNULL turns a missing
            ' match into '0'.
            ConsultaSQL("SELECT DetallePreparacionArticulosCompuestosUbicacionesPreparar.*,Almacenes.Nombre as NombreAlmacen, ISNULL(Alturas.BloqueoSalidas,'0') as Bloqueo FROM DetallePreparacionArticulosCompuestosUbicacionesPreparar LEFT OUTER JOIN Almacenes ON DetallePreparacionArticulosCompuestosUbicacionesPreparar.NAlmacen = Almacenes.NAlmacen LEFT OUTER JOIN Alturas ON DetallePreparacionArticulosCompuestosUbicacionesPreparar.NAlmacen=Alturas.NAlmacen AND DetallePreparacionArticulosCompuestosUbicacionesPreparar.NPasillo=Alturas.NPasillo AND DetallePreparacionArticulosCompuestosUbicacionesPreparar.Hilera=Alturas.Hilera AND DetallePreparacionArticulosCompuestosUbicacionesPreparar.Altura=Alturas.Altura WHERE DetallePreparacionArticulosCompuestosUbicacionesPreparar.NPreparacion='" & codigoSQL & "' ORDER BY DetallePreparacionArticulosCompuestosUbicacionesPreparar.NConcepto,DetallePreparacionArticulosCompuestosUbicacionesPreparar.Indice", dt5, -1)
            For Each dR In dt5.Rows
                ' Bloqueo falls back to False. The other arguments follow the same positional
                ' order as the other three location loads.
                dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(ExtraeCampo(dR("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dR("Indice"), 0, "dd/MM/yy"), ExtraeCampo(dR("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dR("NombreAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dR("NPasillo"), 0, "dd/MM/yy"), ExtraeCampo(dR("Hilera"), 0, "dd/MM/yy"), ExtraeCampo(dR("Altura"), 0, "dd/MM/yy"), ExtraeCampo(dR("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(dR("Bloqueo"), False, "dd/MM/yy"))
            Next

            Dim dt6 As New DataTable
            ' This query matches the previous one but reads the "preparado" location table,
            ' filling dtDetalleUbicacionesPreparado in the same NConcepto, Indice order.
            ConsultaSQL("SELECT DetallePreparacionArticulosCompuestosUbicacionesPreparado.*,Almacenes.Nombre as NombreAlmacen, ISNULL(Alturas.BloqueoSalidas,'0') as Bloqueo FROM DetallePreparacionArticulosCompuestosUbicacionesPreparado LEFT OUTER JOIN Almacenes ON DetallePreparacionArticulosCompuestosUbicacionesPreparado.NAlmacen = Almacenes.NAlmacen  LEFT OUTER JOIN Alturas ON DetallePreparacionArticulosCompuestosUbicacionesPreparado.NAlmacen=Alturas.NAlmacen AND DetallePreparacionArticulosCompuestosUbicacionesPreparado.NPasillo=Alturas.NPasillo AND DetallePreparacionArticulosCompuestosUbicacionesPreparado.Hilera=Alturas.Hilera AND DetallePreparacionArticulosCompuestosUbicacionesPreparado.Altura=Alturas.Altura WHERE DetallePreparacionArticulosCompuestosUbicacionesPreparado.NPreparacion='" & codigoSQL & "' ORDER BY DetallePreparacionArticulosCompuestosUbicacionesPreparado.NConcepto,DetallePreparacionArticulosCompuestosUbicacionesPreparado.Indice", dt6, -1)
            For Each dR In dt6.Rows
                dtDetalleUbicacionesPreparado.AddDetalleUbicacionesRow(ExtraeCampo(dR("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dR("Indice"), 0, "dd/MM/yy"), ExtraeCampo(dR("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dR("NombreAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dR("NPasillo"), 0, "dd/MM/yy"), ExtraeCampo(dR("Hilera"), 0, "dd/MM/yy"), ExtraeCampo(dR("Altura"), 0, "dd/MM/yy"), ExtraeCampo(dR("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(dR("Bloqueo"), False, "dd/MM/yy"))
            Next

            ''***** DetallepreparacionArtBase
            Dim dt7 As New DataTable
            ' This query is the "preparar" location query for base-article lines, with the same
            ' joins and ordering as the composite version.
            ConsultaSQL("SELECT DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.*,Almacenes.Nombre as NombreAlmacen, ISNULL(Alturas.BloqueoSalidas,'0') as Bloqueo FROM DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar LEFT OUTER JOIN Almacenes ON DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.NAlmacen = Almacenes.NAlmacen LEFT OUTER JOIN Alturas ON DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.NAlmacen=Alturas.NAlmacen AND DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.NPasillo=Alturas.NPasillo AND DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.Hilera=Alturas.Hilera AND DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.Altura=Alturas.Altura WHERE DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.NPreparacion='" & codigoSQL & "' ORDER BY DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.NConcepto,DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar.Indice", dt7, -1)
            For Each dR In dt7.Rows
                ' The rows go into the base-article "preparar" location table, with the same
                ' argument order as the composite version.
                dtDetalleUbicacionesArticulosBasePreparar.AddDetalleUbicacionesRow(ExtraeCampo(dR("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dR("Indice"), 0, "dd/MM/yy"), ExtraeCampo(dR("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dR("NombreAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dR("NPasillo"), 0, "dd/MM/yy"), ExtraeCampo(dR("Hilera"), 0, "dd/MM/yy"), ExtraeCampo(dR("Altura"), 0, "dd/MM/yy"), ExtraeCampo(dR("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(dR("Bloqueo"), False, "dd/MM/yy"))
            Next

            Dim dt8 As New DataTable
            ' This query is the "preparado" location query for base-article lines, with the same
            ' joins and ordering as the composite versions.
            ConsultaSQL("SELECT DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.*,Almacenes.Nombre as NombreAlmacen, ISNULL(Alturas.BloqueoSalidas,'0') as Bloqueo FROM DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado LEFT OUTER JOIN Almacenes ON DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NAlmacen = Almacenes.NAlmacen  LEFT OUTER JOIN Alturas ON DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NAlmacen=Alturas.NAlmacen AND DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NPasillo=Alturas.NPasillo AND DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.Hilera=Alturas.Hilera AND DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.Altura=Alturas.Altura WHERE DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NPreparacion='" & codigoSQL & "' ORDER BY DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NConcepto,DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.Indice", dt8, -1)
            For Each dR In dt8.Rows
                dtDetalleUbicacionesArticulosBasePreparado.AddDetalleUbicacionesRow(ExtraeCampo(dR("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dR("Indice"), 0, "dd/MM/yy"), ExtraeCampo(dR("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dR("NombreAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dR("NPasillo"), 0, "dd/MM/yy"), ExtraeCampo(dR("Hilera"), 0, "dd/MM/yy"), ExtraeCampo(dR("Altura"), 0, "dd/MM/yy"), ExtraeCampo(dR("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(dR("Bloqueo"), False, "dd/MM/yy"))
            Next
            ' This call runs only after all six tables are filled. It comes before the two
            ' view-generation calls.
            ActualizarUbicacionesPrepararPendientesArticulosBase()
            ' Both views are generated last: first the composite-line view, then the base-article
            ' view.
            GenerarVistaDetallePreparacionArticulosCompuestos()
            GenerarVistaDetallePreparacionArticulosBase()
        End If
    End Sub

End Class
