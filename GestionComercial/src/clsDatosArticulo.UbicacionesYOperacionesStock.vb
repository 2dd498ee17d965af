' Reads and changes article stock held per warehouse location (warehouse, aisle, row, height) in
' StockUbicacion, and logs changes in MovimientosArticulos. The query functions build SQL text by
' appending a condition only for filters that carry a value, then fill a DataTable through
' ConsultaSQL. OperacionStock is the central writer: it updates the matching location row, inserts
' one when the update reports no rows, and then logs a signed movement.
' EliminarArticuloUbicacionStock and AjusteStockArticulo read the current stock through
' StockArticulo and route their changes through OperacionStock.
' AjusteStockDesactivacionControlLotes chains those two to merge per-lot stock.
Option Strict Off
Imports System.Data.SqlClient

Partial Public Class clsDatosArticulo
#Region "Declaraciones"
#End Region

#Region "Funciones Ubicaciones"

    ''' <summary>
    ''' Returns the location rows of one article, with the entry and exit lock flags from Alturas,
    ''' and only for active heights (a null Activo counts as active). The lot condition is added
    ''' only when ModuloControlLotes is on and FiltrarLote is True. A Nothing NLote becomes an empty
    ''' string through NLote &amp; "". TipoOrdenUbicaciones picks both an extra warehouse-lock
    ''' filter and the ORDER BY clause.
    ''' </summary>
    Public Shared Function CargarUbicacionesStockDisponible(ByVal NArticulo As String, Optional ByVal Talla As String = "", Optional ByVal Color As String = "", _
                                                            Optional ByVal NLote As String = Nothing, _
                                                        Optional ByVal NAlmacen As String = "", _
                                            Optional ByVal TipoOrdenUbicaciones As TiposOrdenUbicaciones = TiposOrdenUbicaciones.CantidadDescendente, _
                                            Optional ByVal MostrarAlmacenesBloqueadosConfigEntradaSalida As Boolean = False, _
                                            Optional ByVal Conex As SqlConnection = Nothing, _
                                            Optional ByVal FiltrarLote As Boolean = True) As DataTable
        Dim Tbl As New DataTable, Sql As String, SqlOrder As String
        ' Callers that pass no connection share the module-wide Conexion.
        If IsNothing(Conex) Then Conex = Conexion
        ' The trailing space lets the lock filters and the ORDER BY text below be appended
        ' directly.
        Sql = "SELECT StockUbicacion.NAlmacen,Almacenes.Nombre as NomAlmacen,StockUbicacion.NPasillo,StockUbicacion.Hilera," & _
            "StockUbicacion.Altura,StockUbicacion.NLote,StockUbicacion.Cantidad," & _
            "Alturas.BloqueoEntradas,Alturas.BloqueoSalidas " & _
            "FROM StockUbicacion INNER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacion.NAlmacen " & _
            "INNER JOIN Alturas ON StockUbicacion.NAlmacen=Alturas.NAlmacen AND StockUbicacion.NPasillo=Alturas.NPasillo " & _
            "AND StockUbicacion.Hilera=Alturas.Hilera AND StockUbicacion.Altura=Alturas.Altura " & _
            "WHERE StockUbicacion.NArticulo='" & TextoNumerico(NArticulo, "0") & "' AND ISNULL(Alturas.Activo,'1')='1'" & _
            IIf(Talla = "", "", " AND StockUbicacion.Talla='" & SqlStr(Talla) & "'") & IIf(Color = "", "", " AND StockUbicacion.Color='" & SqlStr(Color) & "'") & _
            IIf(ModuloControlLotes = False Or FiltrarLote = False, "", " AND StockUbicacion.NLote='" & SqlStr(NLote & "") & "'") & _
            IIf(NAlmacen = "", "", " and StockUbicacion.NAlmacen='" & SqlStr(NAlmacen) & "'") & _
            " "

        ' Every branch assigns SqlOrder, so the final concatenation always ends with an ORDER BY.
        ' Unless MostrarAlmacenesBloqueadosConfigEntradaSalida is set, each branch also drops
        ' warehouses locked for that direction, with a null lock treated as '0'.
        Select Case TipoOrdenUbicaciones
            Case clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen
                If Not MostrarAlmacenesBloqueadosConfigEntradaSalida Then Sql += " AND ISNULL(Almacenes.BloqueoEntradas,'0')='0' "
                Select Case Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraEntrada
                    Case clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion
                        ' Location priority sorts by the warehouse entry priority, falling back to
                        ' the warehouse number. Heights with no entry lock (null counts as '0')
                        ' come next, then the height priority, falling back to Altura. Quantity is
                        ' descending only when the second priority is MayorCantidad. Aisle, row
                        ' and height break the remaining ties.
                        SqlOrder = "ORDER BY ISNULL(Almacenes.PrioridadEntradas,StockUbicacion.NAlmacen), ISNULL(Alturas.BloqueoEntradas,'0'), ISNULL(Alturas.PrioridadEntradas,StockUbicacion.Altura), StockUbicacion.Cantidad " & _
                                IIf(Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & "," & _
                                "StockUbicacion.NPasillo,StockUbicacion.Hilera,StockUbicacion.Altura"
                    Case Else
                        ' Without location priority, entry ordering ignores warehouse priority and
                        ' starts with the height lock.
                        SqlOrder = "ORDER BY ISNULL(Alturas.BloqueoEntradas,'0'), StockUbicacion.Cantidad " & _
                            IIf(Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & "," & _
                            "StockUbicacion.NPasillo,StockUbicacion.Hilera,StockUbicacion.Altura"
                End Select
            Case clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen
                If Not MostrarAlmacenesBloqueadosConfigEntradaSalida Then Sql += " AND ISNULL(Almacenes.BloqueoSalidas,'0')='0' "
                Select Case Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraSalida
                    Case clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion
                        ' Unlike the entry branch, quantity here is descending for every
                        ' second-priority value except MenorCantidad.
                        SqlOrder = "ORDER BY ISNULL(Almacenes.PrioridadSalidas,StockUbicacion.NAlmacen), ISNULL(Alturas.BloqueoSalidas,'0'), ISNULL(Alturas.PrioridadSalidas,StockUbicacion.Altura), StockUbicacion.Cantidad " & _
                                IIf(Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MenorCantidad, "", "DESC") & "," & _
                                "StockUbicacion.NPasillo,StockUbicacion.Hilera,StockUbicacion.Altura"
                    Case Else
                        ' Here quantity is descending only for MayorCantidad, so an unset second
                        ' priority sorts ascending in this branch but descending in the one above.
                        SqlOrder = "ORDER BY ISNULL(Alturas.BloqueoSalidas,'0'), StockUbicacion.Cantidad " & _
                            IIf(Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & "," & _
                            "StockUbicacion.NPasillo,StockUbicacion.Hilera,StockUbicacion.Altura"
                End Select
            ' Every other ordering type applies the exit lock filter and sorts by warehouse, then
            ' quantity. The sort is ascending only for CantidadAscendente, so the default
            ' CantidadDescendente gives, for example, 50, 20, 5 within each warehouse.
            Case Else
                If Not MostrarAlmacenesBloqueadosConfigEntradaSalida Then Sql += " AND ISNULL(Almacenes.BloqueoSalidas,'0')='0' "
                SqlOrder = "ORDER BY StockUbicacion.NAlmacen,StockUbicacion.Cantidad " & IIf(TipoOrdenUbicaciones = clsDatosArticulo.TiposOrdenUbicaciones.CantidadAscendente, "", "DESC") & "," & _
                            "StockUbicacion.NPasillo,StockUbicacion.Hilera,StockUbicacion.Altura"
        End Select

        ConsultaSQL(Sql & SqlOrder, Tbl, Conex)
        Return Tbl
    End Function

    ''' <summary>
    ''' Lists location stock for any mix of filters. Article, aisle, row and height filter only when
    ''' IsNumeric accepts them, so empty or non-numeric text means no filter. Size, colour and
    ''' warehouse filter when non-empty. WHERE 1=1 lets each filter start with AND. The LEFT OUTER
    ''' JOIN keeps rows whose warehouse has no Almacenes record, leaving NomAlmacen null. It runs on
    ''' the default connection only.
    ''' </summary>
    Public Shared Function CargarTablaArticulosUbicacionesStock(Optional ByVal NArticulo As String = "", Optional ByVal Talla As String = "", Optional ByVal Color As String = "", _
    Optional ByVal NAlmacen As String = "", Optional ByVal Pasillo As String = "", Optional ByVal Hilera As String = "", Optional ByVal Altura As String = "", Optional ByVal Ordenar As OrdenConsulta = OrdenConsulta.Descendente) As DataTable
        Dim Tbl As New DataTable

        ConsultaSQL("SELECT StockUbicacion.NArticulo,StockUbicacion.Talla,StockUbicacion.Color,StockUbicacion.NAlmacen,Almacenes.Nombre as " & _
                    "NomAlmacen,StockUbicacion.NPasillo,StockUbicacion.Hilera,StockUbicacion.Altura,StockUbicacion.Cantidad FROM " & _
        "StockUbicacion LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacion.NAlmacen WHERE 1=1" & _
        IIf(Not IsNumeric(NArticulo), "", " and StockUbicacion.NArticulo='" & SqlStr(NArticulo) & "'") & _
        IIf(Talla = "", "", " AND StockUbicacion.Talla='" & SqlStr(Talla) & "'") & IIf(Color = "", "", " AND StockUbicacion.Color='" & SqlStr(Color) & "'") & _
            IIf(NAlmacen = "", "", " and StockUbicacion.NAlmacen='" & SqlStr(NAlmacen) & "'") & _
            IIf(Not IsNumeric(Pasillo), "", " and StockUbicacion.NPasillo='" & SqlStr(Pasillo) & "'") & _
            IIf(Not IsNumeric(Hilera), "", " and StockUbicacion.Hilera='" & SqlStr(Hilera) & "'") & _
            IIf(Not IsNumeric(Altura), "", " and StockUbicacion.Altura='" & SqlStr(Altura) & "'") & _
            " ORDER BY StockUbicacion.NAlmacen,StockUbicacion.Cantidad " & IIf(Ordenar = OrdenConsulta.Ascendente, "", "DESC") & _
            "," & _
            "StockUbicacion.NPasillo,StockUbicacion.Hilera,StockUbicacion.Altura", Tbl)
        Return Tbl
    End Function

    ''' <summary>
    ''' Returns the raw-material composition of one article for a given size and colour. ISNULL
    ''' makes a null Talla or Color in ComposicionArticulos match an empty argument. The Costemedio
    ''' column is the composition quantity times the material's average cost, for example 2.5 × 4 =
    ''' 10. The left join keeps materials without a colour, giving a null Color.
    ''' </summary>
    Public Shared Function CargarTablaMateriasPrimas(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String) As DataTable
        Dim Tbl As New DataTable
        ConsultaSQL("Select ColoresMP.Nombre as Color,MateriasPrimas.medida,MateriasPrimas.Referencia,MateriasPrimas.NMateriaPrima,MateriasPrimas.Medida,MateriasPrimas.Nombre as Materia,(ComposicionArticulos.Cantidad*MateriasPrimas.CosteMedio) as Costemedio," & _
                    " " & _
                    " ComposicionArticulos.* from ComposicionArticulos" & _
        " INNER JOIN MateriasPrimas" & _
        " ON " & _
                    " MateriasPrimas.NMateriaPrima=ComposicionArticulos.NMateriaPrima" & _
                    " left outer join ColoresMP on ColoresMP.NColorMP=MateriasPrimas.NColorMP" & _
        " " & _
                    "Where" & _
        " " & _
                    " ComposicionArticulos.NArticulo='" & SqlStr(NArticulo) & "' " & _
                    " and isnull(ComposicionArticulos.Color,'')='" & SqlStr(Color) & "' " & _
                    " and ISNULL(ComposicionArticulos.Talla,'')='" & SqlStr(Talla) & "'", Tbl)
        Return Tbl

    End Function
#End Region

#Region "Operaciones de Stock de Articulo"

    ''' <summary>
    ''' Removes every logged movement of one document, whatever its articles or locations.
    ''' StockUbicacion is not touched, so the stock quantities stay as they are. The enum is
    ''' concatenated as its numeric value.
    ''' </summary>
    Public Shared Sub EliminarMovimientosDocumento(ByVal NDocumento As String, ByVal TipoDocumento As TiposDocumentos)
        EjecutaSQL("Delete from MovimientosArticulos where NDocumento='" & SqlStr(NDocumento) & "' and TipoDocumento='" & TipoDocumento & "'")
    End Sub

    ''' <summary>
    ''' Narrows the deletion to the movements of one article, size, colour, lot and exact location
    ''' within the document. Like the other overload, it leaves StockUbicacion unchanged.
    ''' </summary>
    Public Shared Sub EliminarMovimientosDocumento(ByVal NDocumento As String, ByVal TipoDocumento As TiposDocumentos, _
                                                   ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, _
                                                   ByVal NLote As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, _
                                                   ByVal Hilera As Integer, ByVal Altura As Integer)
        EjecutaSQL("Delete from MovimientosArticulos where NDocumento='" & SqlStr(NDocumento) & "' and TipoDocumento='" & TipoDocumento & "'" & _
                   " AND NArticulo='" & NArticulo & "' AND Talla='" & SqlStr(Talla) & "' AND Color='" & SqlStr(Color) & "' AND NLote='" & SqlStr(NLote) & "' AND NAlmacen='" & _
                   SqlStr(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "'")
    End Sub


    ''' <summary>
    ''' Applies a quantity to one location and lot, creating the location row when needed, then
    ''' optionally logs the movement. Cantidad is a positive amount, and Operacion decides the sign.
    ''' The movement's Fecha column gets the server time, while FechaDocumento gets the Fecha
    ''' argument.
    ''' </summary>
    Public Shared Sub OperacionStock(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, ByVal NAlmacen As String, _
                                     ByVal Pasillo As String, ByVal Hilera As String, ByVal Altura As String, ByVal Cantidad As Decimal, _
                                     ByVal Operacion As OperacionesStock, ByVal TipoDocumento As TiposDocumentos, ByVal NDocumento As String, _
                                     ByVal NLinea As Integer, ByVal Fecha As Date, ByVal NOperario As Integer, _
                                     Optional ByVal RegistrarMovimientos As Boolean = True, Optional ByVal Conex As SqlConnection = Nothing, _
                                     Optional ByVal NLote As String = "")
        If IsNothing(Conex) Then Conex = Conexion
        ' Zero quantities do nothing, except for stock adjustments, which still update or insert
        ' and still log a movement.
        If Cantidad <> 0 Or TipoDocumento = TiposDocumentos.AjusteStock Then
            ' The decimal separator is forced to a dot, so 12,5 under a comma culture is written
            ' as '12.5'. An empty colour or size is compared as NINGUNO or NINGUNA. The insert
            ' below runs only when this update's result is zero or less.
            If EjecutaSQL("Update StockUbicacion set Cantidad=isnull(Cantidad,0) " & IIf(Operacion = OperacionesStock.Sumar, "+", "-") & " '" & _
                      Replace(Cantidad, ",", ".") & "' where NArticulo='" & SqlStr(NArticulo) & "' and ISNULL(Color,'')='" & IIf(Color = "", "NINGUNO", SqlStr(Color)) & "' and ISNULL(Talla,'')='" & IIf(Talla = "", "NINGUNA", SqlStr(Talla)) & "' and NAlmacen='" & SqlStr(NAlmacen) & "' and nPasillo='" & _
                      SqlStr(Pasillo) & "' and hilera='" & SqlStr(Hilera) & "' and altura='" & SqlStr(Altura) & "'" & " AND NLote='" & SqlStr(NLote) & "'", True, Nothing, Conex) <= 0 Then

                ' The new row stores the signed amount: subtracting 3 from a location that has no
                ' row creates it with -3. It uses the same NINGUNA and NINGUNO placeholders.
                EjecutaSQL("Insert into StockUbicacion (Narticulo,Talla,Color,Nalmacen,NPasillo,Hilera,altura,nlote,cantidad) values ('" & _
                           SqlStr(NArticulo) & "'," & IIf(Talla = "", "'NINGUNA'", "'" & SqlStr(Talla) & "'") & "," & _
                           IIf(Color = "", "'NINGUNO'", "'" & SqlStr(Color) & "'") & ",'" & SqlStr(NAlmacen) & "','" & SqlStr(Pasillo) & "','" & SqlStr(Hilera) & "','" & _
                           SqlStr(Altura) & "','" & SqlStr(NLote) & "','" & Replace(IIf(Operacion = OperacionesStock.Sumar, 1, -1) * Cantidad, ",", ".") & "')", Conex)
            End If

            ' The sign is applied only after the stock writes, which use the positive amount with
            ' an explicit operator. The movement log therefore records Restar 3 as -3.
            If Operacion = OperacionesStock.Restar Then Cantidad *= -1
            If RegistrarMovimientos Then _
            EjecutaSQL("Insert into MovimientosArticulos ([TipoDocumento],[NDocumento],[NLinea],[Fecha],[NOperario]," & _
                        "[NArticulo],[Talla],[Color],[Cantidad],[NAlmacen],[NPasillo],[Hilera],[Altura],[Operacion],[FechaDocumento],[NLote]) values ('" & _
                        TipoDocumento & "','" & SqlStr(NDocumento) & "','" & NLinea.ToString & "','" & SqlFecha(ObtenerFechaServidor(Conex), True) & "','" & NOperario.ToString & "','" & _
                        SqlStr(NArticulo.ToString) & "','" & SqlStr(Talla.ToString) & "','" & SqlStr(Color.ToString) & "','" & Str(Cantidad) & "','" & SqlStr(NAlmacen.ToString) & "','" & _
                        SqlStr(Pasillo.ToString) & "','" & SqlStr(Hilera.ToString) & "','" & _
                        SqlStr(Altura.ToString) & "','" & Operacion & "','" & SqlFecha(Fecha, False) & "','" & SqlStr(NLote) & "')", Conex)
        End If
    End Sub


    Public Shared Sub EliminarArticuloUbicacionStock(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, _
                                                     ByVal Hilera As Integer, ByVal Altura As Integer, ByVal NLote As String)

        Dim Stock As Decimal

        Stock = StockArticulo(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura)

        If Stock <> 0 Then
            OperacionStock(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, _
                          Stock, OperacionesStock.Restar, TiposDocumentos.AjusteStock, "", 0, Now, NOperarioActual, True, , NLote)
        End If

        ' The row is deleted even when the stock was already zero and no movement was logged.
        EjecutaSQL("DELETE StockUbicacion WHERE NArticulo='" & NArticulo & "' AND Color='" & SqlStr(Color) & "' AND Talla='" & SqlStr(Talla) & "' AND NAlmacen='" & _
                   SqlStr(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "' AND NLote='" & SqlStr(NLote) & "'")

    End Sub

    ''' <summary>
    ''' Sets a location's stock to Cantidad by adding the difference from the current stock: current
    ''' 10 and target 6 gives -4, which is summed to leave 6. Because the type is AjusteStock, a
    ''' zero difference still writes a movement. No lot is passed, so the write goes to the row with
    ''' an empty lot.
    ''' </summary>
    Public Shared Sub AjusteStockArticulo(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NAlmacen As String, ByVal NPasillo As Integer, _
                                               ByVal Hilera As Integer, ByVal Altura As Integer, ByVal Cantidad As Decimal)

        Dim StockActual As Decimal, NuevoAjuste As Decimal

        StockActual = StockArticulo(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura)
        NuevoAjuste = Cantidad - StockActual
        OperacionStock(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, NuevoAjuste, OperacionesStock.Sumar, TiposDocumentos.AjusteStock, "", _
                       0, Now, NOperarioActual)

    End Sub

    ''' <summary>
    ''' When an article no longer has lot control (a null ControlLotes counts as off) but rows still
    ''' carry lot numbers, its stock is merged into lot-less rows per location. Nothing happens if
    ''' there are no such rows.
    ''' </summary>
    Public Shared Sub AjusteStockDesactivacionControlLotes(ByVal NArticulo As Integer)
        Dim Tbl As New DataTable, TblTotales As DataTable
        Dim Dr As DataRow, DrT As DataRow

        ConsultaSQL("SELECT StockUbicacion.* FROM StockUbicacion INNER JOIN Articulos ON StockUbicacion.NArticulo=Articulos.NArticulo WHERE isnull(ControlLotes,0)=0" & _
                    " AND Articulos.NArticulo='" & NArticulo & "' AND isnull(NLote,'')<>''", Tbl)

        If Tbl.Rows.Count > 0 Then
            TblTotales = New DataTable
            ' The totals are read before any deletion and group every lot, empty ones included.
            ' The deletions below would otherwise make them zero. If lots A=3 and B=5 are the only
            ' rows at a location, the total is 8.
            ConsultaSQL("SELECT SUM(Cantidad) AS Total,Talla,Color,NAlmacen,NPasillo,Hilera,Altura FROM StockUbicacion WHERE" & _
                        " NArticulo='" & NArticulo & "' GROUP BY Talla,Color,NAlmacen,NPasillo,Hilera,Altura", TblTotales)
            ' Each lot row is emptied through a logged adjustment and then deleted.
            For Each Dr In Tbl.Rows
                clsDatosArticulo.EliminarArticuloUbicacionStock(NArticulo, Dr!Talla, Dr!Color, Dr!NAlmacen, Dr!NPasillo, Dr!Hilera, Dr!Altura, Dr!NLote)
            Next
            ' Each location total is then written back as lot-less stock through
            ' AjusteStockArticulo, so the example location ends with 8 and no lot.
            For Each DrT In TblTotales.Rows
                clsDatosArticulo.AjusteStockArticulo(NArticulo, DrT!Talla, DrT!Color, DrT!NAlmacen, DrT!NPasillo, DrT!Hilera, DrT!Altura, DrT!Total)
            Next

        End If
    End Sub

#End Region

End Class
