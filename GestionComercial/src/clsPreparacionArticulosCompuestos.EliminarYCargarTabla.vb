Imports System.Math
Imports System.Windows.Forms

Partial Public Class clsPreparacionArticulosCompuestos

    ''' <summary>
    ''' Deletes a composite-article preparation and loads the list of preparations for display.
    ''' Eliminar first passes the preparation number to the two stock-return routines. It then
    ''' removes the header row and every detail and location row from seven tables keyed on
    ''' NPreparacion. CargarTablaPreparacionesArticulosCompuestos runs one query that totals the
    ''' quantities to prepare and already prepared for each preparation. It then walks the rows and
    ''' stores a colour chosen from each row's state.
    ''' </summary>
    Public Shared Function Eliminar(ByVal NPreparacion As String) As String
        ' Single quotes are doubled so the number can sit inside a SQL literal: A'01 becomes
        ' A''01. Only the DELETE statements use this escaped copy.
        Dim NPreparacionSQL As String = Replace(NPreparacion, "'", "''")

        'devolvemos el stock 
        DevolverStockArticulosCompuestos(NPreparacion)
        DevolverStockArticulosCompuestosBase(NPreparacion)

        ' Stock is returned above before any of these rows are removed, and each statement clears
        ' one table by the same key.
        EjecutaSQL("DELETE FROM PreparacionesArticulosCompuestos WHERE NPreparacion='" & NPreparacionSQL & "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetallePreparacionArticulosCompuestos WHERE NPreparacion='" & NPreparacionSQL & "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetallePreparacionArticulosCompuestosUbicacionesPreparar WHERE NPreparacion='" & NPreparacionSQL & "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetallePreparacionArticulosCompuestosUbicacionesPreparado WHERE NPreparacion='" & NPreparacionSQL & "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetallePreparacionArticulosCompuestosBase WHERE NPreparacion='" & NPreparacionSQL & "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar WHERE NPreparacion='" & NPreparacionSQL & "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado WHERE NPreparacion='" & NPreparacionSQL & "'", True, Nothing, Nothing)
        ' The result is always an empty string.
        Return ""
    End Function

    Public Shared Function CargarTablaPreparacionesArticulosCompuestos(ByVal Filtro As String) As DataTable
        Dim TablaPreparacionesArticulosCompuestos As New DataTable
        Dim Estado As Object


        ' Filtro is pasted after WHERE 1=1, so it must be empty or begin with AND. The LEFT joins
        ' keep preparations with no operator or no detail lines, and those rows get NULL totals.
        ' The series join matches the first character of NPreparacion, so A0001 matches serie A.
        ' None of its columns are selected, so it is there only for Filtro to use. ColorFila
        ' starts as NULL and is filled below.
        ConsultaSQL("SELECT PreparacionesArticulosCompuestos.NPreparacion,PreparacionesArticulosCompuestos.Fecha,PreparacionesArticulosCompuestos.Descripcion,PreparacionesArticulosCompuestos.Estado, " _
                     & " Operarios.Nombre as Operario,TDetalle.CantidadPreparar,TDetalle.CantidadPreparada,NULL as ColorFila" _
                     & " FROM " _
                     & " PreparacionesArticulosCompuestos LEFT OUTER JOIN Operarios" _
                     & " ON PreparacionesArticulosCompuestos.NOperario=Operarios.NOperario LEFT OUTER JOIN" _
                     & " (SELECT NPreparacion, SUM(CantidadPreparar) AS CantidadPreparar,SUM(DetallePreparacionArticulosCompuestos.CantidadPreparada) as CantidadPreparada FROM DetallePreparacionArticulosCompuestos" _
                     & " GROUP BY NPreparacion) AS TDetalle ON PreparacionesArticulosCompuestos.NPreparacion = TDetalle.NPreparacion LEFT OUTER JOIN SeriesPreparacionesArticulosCompuestos ON SUBSTRING(PreparacionesArticulosCompuestos.NPreparacion,1,1)=SeriesPreparacionesArticulosCompuestos.Serie" _
                     & " WHERE 1=1 " & Filtro _
                     & " GROUP BY PreparacionesArticulosCompuestos.NPreparacion,PreparacionesArticulosCompuestos.Fecha,PreparacionesArticulosCompuestos.Descripcion,PreparacionesArticulosCompuestos.Estado,Operarios.Nombre,TDetalle.CantidadPreparar,TDetalle.CantidadPreparada" _
                     & " ORDER BY PreparacionesArticulosCompuestos.NPreparacion", TablaPreparacionesArticulosCompuestos, -1)

        For Each fila As DataRow In TablaPreparacionesArticulosCompuestos.Rows
            Estado = ExtraeCampo(fila("Estado"), EstadosPreparacion.Pendiente, "dd/MM/yy")
            If Estado = EstadosPreparacion.EnCurso Then
                ' In-progress rows get a custom pale yellow, stored as an ARGB integer like the
                ' other colours.
                fila("ColorFila") = Drawing.Color.FromArgb(252, 250, 148).ToArgb
            ElseIf Estado = EstadosPreparacion.Preparado Then
                fila("ColorFila") = Drawing.Color.LightSteelBlue.ToArgb
            ElseIf Estado = EstadosPreparacion.Finalizado Then
                fila("ColorFila") = Drawing.Color.LightGreen.ToArgb
            Else 'pendiente
                ' Any state other than the three checked above lands here, not only pending.
                fila("ColorFila") = Drawing.Color.LightCoral.ToArgb

            End If

        Next


        Return TablaPreparacionesArticulosCompuestos
    End Function
End Class
