' Reverses the stock movements of a composite-article preparation and works out a preparation's
' status from its detail lines. Two private routines read the prepared locations of one
' preparation: one reads the composite articles and the other reads their base components. Each
' location row goes to clsDatosArticulo.OperacionStock. Composite lines are subtracted and base
' lines are added back, each under its own document type and tagged with the preparation number
' and the location index. The status function does not depend on them and only reads the in-memory
' detail table of a preparation object.
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun

Partial Public Class clsPreparacionArticulosCompuestos

    ''' <summary>
    ''' Subtracts from stock the composite articles that preparation NPrep placed, with one movement
    ''' per prepared location row.
    ''' </summary>
    Private Shared Sub DevolverStockArticulosCompuestos(ByVal NPrep As String)
        Dim dt As New DataTable
        ' The right outer join starts from the location rows, but the WHERE on the header's
        ' preparation number keeps only rows that match both the detail line and the header, so a
        ' location row with no detail line is not returned. Single quotes in NPrep are doubled so
        ' the value stays inside the SQL string literal.
        ConsultaSQL("SELECT DetallePreparacionArticulosCompuestos.NArticulo, DetallePreparacionArticulosCompuestosUbicacionesPreparado.NAlmacen, " & _
                    " DetallePreparacionArticulosCompuestosUbicacionesPreparado.NPasillo, DetallePreparacionArticulosCompuestosUbicacionesPreparado.Hilera, " & _
                    " DetallePreparacionArticulosCompuestosUbicacionesPreparado.Altura, DetallePreparacionArticulosCompuestos.Talla, " & _
                    " DetallePreparacionArticulosCompuestos.Color, DetallePreparacionArticulosCompuestosUbicacionesPreparado.Cantidad, " & _
                    " DetallePreparacionArticulosCompuestos.CantidadMedida, DetallePreparacionArticulosCompuestosUbicacionesPreparado.Indice, " & _
                    " PreparacionesArticulosCompuestos.Fecha" & _
                    " FROM DetallePreparacionArticulosCompuestos INNER JOIN PreparacionesArticulosCompuestos ON " & _
                    " DetallePreparacionArticulosCompuestos.NPreparacion = PreparacionesArticulosCompuestos.NPreparacion RIGHT OUTER JOIN DetallePreparacionArticulosCompuestosUbicacionesPreparado ON " & _
                    " DetallePreparacionArticulosCompuestos.NPreparacion = DetallePreparacionArticulosCompuestosUbicacionesPreparado.NPreparacion And " & _
                    " DetallePreparacionArticulosCompuestos.NConcepto = DetallePreparacionArticulosCompuestosUbicacionesPreparado.NConcepto" & _
                    " where PreparacionesArticulosCompuestos.nPreparacion='" & Replace(NPrep, "'", "''") & "'", dt, -1)

        For Each dw As DataRow In dt.Rows
            ' The quantity moved is Cantidad times CantidadMedida, with 0 and 1 passed as the
            ' fallback values. For example, 4 units with a measure of 2.5 subtract 10. The
            ' movement date is the preparation's Fecha, or the server date when that field is
            ' missing.
            clsDatosArticulo.OperacionStock(ExtraeCampo(dw("NArticulo"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Talla"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Color"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("NAlmacen"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("NPasillo"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Hilera"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Altura"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Cantidad"), 0, "dd/MM/yy") * ExtraeCampo(dw("CantidadMedida"), 1, "dd/MM/yy"),
                                            clsDatosArticulo.OperacionesStock.Restar,
                                            clsDatosArticulo.TiposDocumentos.ComposicionArticulosBase,
                                            NPrep,
                                            ExtraeCampo(dw("Indice"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("fecha"), ObtenerFechaServidor(Nothing), "dd/MM/yy"),
                                            NOperarioActual,
                                            True,
                                            Nothing,
                                            "")
        Next
    End Sub

    ''' <summary>
    ''' Mirrors the routine above for the base components, using the same query shape over the Base
    ''' tables. Each row is added back to stock under the ComposicionArticulos document type instead
    ''' of being subtracted, which returns what the preparation consumed.
    ''' </summary>
    Private Shared Sub DevolverStockArticulosCompuestosBase(ByVal NPrep As String)
        Dim dt As New DataTable
        ConsultaSQL("SELECT DetallePreparacionArticulosCompuestosBase.NArticulo, DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NAlmacen, " & _
                    " DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NPasillo, DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.Hilera, " & _
                    " DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.Altura, DetallePreparacionArticulosCompuestosBase.Talla, " & _
                    " DetallePreparacionArticulosCompuestosBase.Color, DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.Cantidad, " & _
                    " DetallePreparacionArticulosCompuestosBase.CantidadMedida, DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.Indice, " & _
                    " PreparacionesArticulosCompuestos.Fecha" & _
                    " FROM DetallePreparacionArticulosCompuestosBase INNER JOIN PreparacionesArticulosCompuestos ON " & _
                    " DetallePreparacionArticulosCompuestosBase.NPreparacion = PreparacionesArticulosCompuestos.NPreparacion RIGHT OUTER JOIN DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado ON " & _
                    " DetallePreparacionArticulosCompuestosBase.NPreparacion = DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NPreparacion And " & _
                    " DetallePreparacionArticulosCompuestosBase.NConcepto = DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado.NConcepto" & _
                    " where PreparacionesArticulosCompuestos.nPreparacion='" & Replace(NPrep, "'", "''") & "'", dt, -1)

        For Each dw As DataRow In dt.Rows
            ' Sumar and Restar are swapped relative to the composite routine, so running both for
            ' one preparation moves stock in opposite directions for the result and for its
            ' components.
            clsDatosArticulo.OperacionStock(ExtraeCampo(dw("NArticulo"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Talla"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Color"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("NAlmacen"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("NPasillo"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Hilera"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Altura"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("Cantidad"), 0, "dd/MM/yy") * ExtraeCampo(dw("CantidadMedida"), 1, "dd/MM/yy"),
                                            clsDatosArticulo.OperacionesStock.Sumar,
                                            clsDatosArticulo.TiposDocumentos.ComposicionArticulos,
                                            NPrep,
                                            ExtraeCampo(dw("Indice"), "", "dd/MM/yy"),
                                            ExtraeCampo(dw("fecha"), ObtenerFechaServidor(Nothing), "dd/MM/yy"),
                                            NOperarioActual,
                                            True,
                                            Nothing,
                                            "")
        Next
    End Sub

    ''' <summary>
    ''' Derives the state only from CantidadPreparada compared with CantidadPreparar on each detail
    ''' row of Prep.dtDetallePreparacion; no database access is made here.
    ''' </summary>
    Public Shared Function ObtenerEstadoPreparacion(ByVal Prep As clsPreparacionArticulosCompuestos) As EstadosPreparacion
        Dim TodosCompletos As Boolean = True
        Dim AlgunaPreparada As Boolean = False
        Dim TodosPendientes As Boolean = True

        'Si deja todos los articulos totalmente preparados entonces pasa a estar preparado, 
        'sino a si queda alguno parcialmente preparado entonces se queda en curso, 
        'sino pasa a estar pendiente donde solo quedan pendientes de preparar.
        For Each drPreparacion As dsAplicacion.DetallePreparacionArticulosCompuestosRow In Prep.dtDetallePreparacion.Rows
            ' Only exact equality counts as complete, so a line with 0 to prepare and 0 prepared
            ' is complete. A line with more prepared than required is not complete but still marks
            ' progress through the branch below.
            If drPreparacion.CantidadPreparada = drPreparacion.CantidadPreparar Then
                TodosPendientes = False
                AlgunaPreparada = True
            Else
                TodosCompletos = False
                If drPreparacion.CantidadPreparada > 0 Then AlgunaPreparada = True
            End If
        Next
        If TodosCompletos Then Return EstadosPreparacion.Preparado
        If AlgunaPreparada Then Return EstadosPreparacion.EnCurso
        Return EstadosPreparacion.Pendiente
    End Function
End Class
