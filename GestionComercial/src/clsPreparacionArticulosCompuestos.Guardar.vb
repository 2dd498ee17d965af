' Saves and numbers preparations of composed articles. Guardar saves by deleting and rewriting: it
' confirms NPreparacion is free, checks the current operator and opens a transaction. It then
' calls the stock-return helpers for the previously stored number and deletes that number's rows
' from seven tables. Finally it inserts the header, the composed and base detail lines and their
' location rows, and adjusts stock for prepared locations. NPreparacionModificando holds the
' number the record is stored under and is empty after InicializarVariables, which also sets the
' SeriePreparacion that Guardar passes to AsignarCodigo. The shared helpers build numbers from a
' series, the year and a counter, list the usable series, change a stored state and test whether a
' number exists.
Partial Public Class clsPreparacionArticulosCompuestos

    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean

        Dim Sql As String

        Dim Dt As New DataTable

        ' The two numbers differ for a record not yet saved, where NPreparacionModificando is
        ' empty, or when the number was edited. If another preparation already uses NPreparacion,
        ' a new number is drawn from the current series and Fecha, so the inserts below do not
        ' write under a number that is taken.
        If NPreparacionModificando <> NPreparacion Then
            Dt = New DataTable
            ConsultaSQL("SELECT * FROM PreparacionesArticulosCompuestos WHERE NPreparacion='" & SqlStr(NPreparacion) & "'", Dt, -1)
            If Dt.Rows.Count > 0 Then
                NPreparacion = AsignarCodigo(SeriePreparacion, Fecha)
            End If
        End If

        Dt = New DataTable
        ' The operator saved is always NOperarioActual, replacing any loaded NOperario, and only
        ' if it exists in Operarios. Otherwise the method returns False before any connection or
        ' transaction is opened.
        ConsultaSQLPrincipal("Select * from Operarios where NOperario='" & SqlStr(NOperarioActual) & "'", Dt)
        If Dt.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If

        Dim Cmd As New SqlClient.SqlCommand
        Dim Cnn As New SqlClient.SqlConnection(CadenaConex)
        Dim Tr As SqlClient.SqlTransaction

        Dim MensajeErrorInterno As String = ""

        Try
        Cnn.Open()
        Cmd.Connection = Cnn

        IniciaTransaccion(Cnn, Tr)

        Cmd.Transaction = Tr

        ' These calls come before the deletes below, while the rows under the previous number are
        ' still stored. They receive the old number, not NPreparacion, because the record may be
        ' saved under a new one.
        DevolverStockArticulosCompuestos(NPreparacionModificando)
        DevolverStockArticulosCompuestosBase(NPreparacionModificando)

        ' From here on, saving means removing everything filed under the previous number in the
        ' header, both detail tables and their four location tables. It is then rewritten under
        ' NPreparacion, so an edit never merges with old lines.
        Sql = "DELETE FROM PreparacionesArticulosCompuestos WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'"
        Cmd.CommandText = Sql
        Cmd.ExecuteNonQuery()

        Sql = "DELETE FROM DetallePreparacionArticulosCompuestos WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'"
        Cmd.CommandText = Sql
        Cmd.ExecuteNonQuery()

        Sql = "DELETE FROM DetallePreparacionArticulosCompuestosUbicacionesPreparar WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'"
        Cmd.CommandText = Sql
        Cmd.ExecuteNonQuery()

        Sql = "DELETE FROM DetallePreparacionArticulosCompuestosUbicacionesPreparado WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'"
        Cmd.CommandText = Sql
        Cmd.ExecuteNonQuery()

        Sql = "DELETE FROM DetallePreparacionArticulosCompuestosBase WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'"
        Cmd.CommandText = Sql
        Cmd.ExecuteNonQuery()

        Sql = "DELETE FROM DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'"
        Cmd.CommandText = Sql
        Cmd.ExecuteNonQuery()

        Sql = "DELETE FROM DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'"
        Cmd.CommandText = Sql
        Cmd.ExecuteNonQuery()

        '' Cabecera
        If MensajeErrorInterno = "" Then
            ' Estado is an enumeration joined into the text, so its numeric value is what is
            ' stored.
            Sql = "INSERT INTO PreparacionesArticulosCompuestos(NPreparacion,Descripcion,Estado,NOperario,Fecha,Observaciones  ) " &
            "VALUES ('" & SqlStr(NPreparacion) & "','" & SqlStr(Descripcion) & "','" & Estado & "','" & SqlStr(NOperario) & "','" &
            SqlFecha(Fecha, False) & "','" & SqlStr(Observaciones) & "')"
            Cmd.CommandText = Sql
            Cmd.ExecuteNonQuery()
        End If

        ''Detalle
        If MensajeErrorInterno = "" Then
            For Each FilaDetalle As dsAplicacion.DetallePreparacionArticulosCompuestosRow In dtDetallePreparacion.Rows
                ' The test is strictly greater than zero, so negative quantities are skipped as
                ' well.
                If FilaDetalle.CantidadPreparar > 0 Then 'si esta a cero no se preparara nada
                    ' Str always writes numbers with a period as the decimal separator, whatever
                    ' the current culture. Each numeric value is placed inside quotes in the
                    ' statement.
                    Sql = "INSERT INTO DetallePreparacionArticulosCompuestos (NPreparacion,NConcepto,Referencia,CodBarras,CodBarras2, " &
             " ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,CantidadPreparar,CantidadPreparada, " &
             " NMedida,CantidadMedida,Precio,Dto,Dto2,TipoIva,Importe,PorcComision,ValorComision) " &
             "VALUES ('" & SqlStr(NPreparacion) & "','" & SqlStr(FilaDetalle.NConcepto) & "','" & SqlStr(FilaDetalle.Referencia) & "','" & SqlStr(FilaDetalle.CodBarras) &
             "','" & SqlStr(FilaDetalle.CodBarras2) & "','" & SqlStr(FilaDetalle.ReferenciaCliente) & "','" & SqlStr(FilaDetalle.CodBarrasCliente) &
             "','" & SqlStr(FilaDetalle.ReferenciaProveedor) & "','" & SqlStr(FilaDetalle.CodBarrasProveedor) & "','" & SqlStr(FilaDetalle.NArticulo) &
             "','" & SqlStr(FilaDetalle.Concepto) & "','" & SqlStr(FilaDetalle.Color) & "','" & SqlStr(FilaDetalle.Talla) & "','" & Str(FilaDetalle.CantidadPreparar) &
             "','" & Str(FilaDetalle.CantidadPreparada) & "','" & SqlStr(FilaDetalle.NMedida) & "','" & Str(FilaDetalle.CantidadMedida) & "','" & Str(FilaDetalle.Precio) &
             "','" & Str(FilaDetalle.Dto) & "','" & Str(FilaDetalle.Dto2) & "','" & SqlStr(FilaDetalle.NTipoIva) & "','" & Str(FilaDetalle.Importe) &
             "','" & Str(FilaDetalle.PorcentajeComision) & "','" & Str(FilaDetalle.ValorComision) & "')"
                    Cmd.CommandText = Sql
                    Cmd.ExecuteNonQuery()
                End If
                If MensajeErrorInterno <> "" Then
                    Exit For
                End If
            Next
        End If

        ''Detalle Articulos base
        If MensajeErrorInterno = "" Then
            For Each FilaDetalle As dsAplicacion.DetallePreparacionArticulosCompuestosRow In dtDetallePreparacionArticulosBase.Rows
                If FilaDetalle.CantidadPreparar > 0 Then 'si esta a cero no se preparara nada
                    Sql = "INSERT INTO DetallePreparacionArticulosCompuestosBase (NPreparacion,NConcepto,Referencia,CodBarras,CodBarras2, " &
             " ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,CantidadPreparar,CantidadPreparada, " &
             " NMedida,CantidadMedida,Precio,Dto,Dto2,TipoIva,Importe,PorcComision,ValorComision) " &
             "VALUES ('" & SqlStr(NPreparacion) & "','" & SqlStr(FilaDetalle.NConcepto) & "','" & SqlStr(FilaDetalle.Referencia) & "','" & SqlStr(FilaDetalle.CodBarras) &
             "','" & SqlStr(FilaDetalle.CodBarras2) & "','" & SqlStr(FilaDetalle.ReferenciaCliente) & "','" & SqlStr(FilaDetalle.CodBarrasCliente) &
             "','" & SqlStr(FilaDetalle.ReferenciaProveedor) & "','" & SqlStr(FilaDetalle.CodBarrasProveedor) & "','" & SqlStr(FilaDetalle.NArticulo) &
             "','" & SqlStr(FilaDetalle.Concepto) & "','" & SqlStr(FilaDetalle.Color) & "','" & SqlStr(FilaDetalle.Talla) & "','" & Str(FilaDetalle.CantidadPreparar) &
             "','" & Str(FilaDetalle.CantidadPreparada) & "','" & SqlStr(FilaDetalle.NMedida) & "','" & Str(FilaDetalle.CantidadMedida) & "','" & Str(FilaDetalle.Precio) &
             "','" & Str(FilaDetalle.Dto) & "','" & Str(FilaDetalle.Dto2) & "','" & SqlStr(FilaDetalle.NTipoIva) & "','" & Str(FilaDetalle.Importe) &
             "','" & Str(FilaDetalle.PorcentajeComision) & "','" & Str(FilaDetalle.ValorComision) & "')"
                    Cmd.CommandText = Sql
                    Cmd.ExecuteNonQuery()
                End If
                If MensajeErrorInterno <> "" Then
                    Exit For
                End If
            Next
        End If


        '' Detalle Ubicaciones a preparar
        If MensajeErrorInterno = "" Then
            ' Location rows are linked to detail lines only by NConcepto. A location whose concept
            ' has no line in dtDetallePreparacion is skipped, and the filter is reset for each
            ' location row.
            Dim Dv As New DataView(dtDetallePreparacion)
            For Each FilaDetalle As dsAplicacion.DetalleUbicacionesRow In dtDetalleUbicacionesPreparar.Rows
                If FilaDetalle.Cantidad > 0 Then 'si esta a cero no se preparara nada
                    Dv.RowFilter = "NConcepto='" & FilaDetalle.NConcepto & "'"
                    If Dv.Count > 0 Then
                        Sql = "INSERT INTO DetallePreparacionArticulosCompuestosUbicacionesPreparar" &
                        "(NPreparacion,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) " &
                        "VALUES('" & SqlStr(NPreparacion) & "','" & SqlStr(FilaDetalle.NConcepto) & "','" & SqlStr(FilaDetalle.Indice) & "','" & SqlStr(FilaDetalle.NAlmacen) &
                        "','" & SqlStr(FilaDetalle.NPasillo) & "','" & SqlStr(FilaDetalle.Hilera) & "','" & SqlStr(FilaDetalle.Altura) & "','" & Str(FilaDetalle.Cantidad) & "')"
                        Cmd.CommandText = Sql
                        Cmd.ExecuteNonQuery()
                    End If
                End If
                If MensajeErrorInterno <> "" Then
                    Exit For
                End If
            Next
        End If

        ''Ubicaciones Preparadas
        If MensajeErrorInterno = "" Then

            Dim Dv As New DataView(dtDetallePreparacion)
            For Each FilaDetalle As dsAplicacion.DetalleUbicacionesRow In dtDetalleUbicacionesPreparado.Rows
                If FilaDetalle.Cantidad > 0 Then 'si esta a cero no se preparará nada
                    Dv.RowFilter = "NConcepto='" & FilaDetalle.NConcepto & "'"
                    If Dv.Count > 0 Then
                        ' Only the first matching detail line supplies the article, size and
                        ' colour. The stock moved is the location quantity times that line's
                        ' CantidadMedida: for example, 3 at a location with CantidadMedida 12 adds
                        ' 36. The movement is filed as a composition document under NPreparacion
                        ' and the concept.
                        clsDatosArticulo.OperacionStock(Dv(0).Item("NArticulo"), Dv(0).Item("Talla"), Dv(0).Item("Color"), FilaDetalle.NAlmacen, FilaDetalle.NPasillo, FilaDetalle.Hilera, FilaDetalle.Altura, FilaDetalle.Cantidad * Dv(0).Item("CantidadMedida"),
                            clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.ComposicionArticulos, NPreparacion, FilaDetalle.NConcepto, Fecha, NOperarioActual, True, Nothing, "")

                        Sql = "INSERT INTO DetallePreparacionArticulosCompuestosUbicacionesPreparado" &
                        "(NPreparacion,NConcepto,Indice,NAlmacen, " &
                        " NPasillo,Hilera,Altura,Cantidad) " &
                        "VALUES('" & SqlStr(NPreparacion) & "','" & SqlStr(FilaDetalle.NConcepto) & "','" & SqlStr(FilaDetalle.Indice) & "','" & SqlStr(FilaDetalle.NAlmacen) &
                        "','" & SqlStr(FilaDetalle.NPasillo) & "','" & SqlStr(FilaDetalle.Hilera) & "','" & SqlStr(FilaDetalle.Altura) & "','" & Str(FilaDetalle.Cantidad) & "')"
                        Cmd.CommandText = Sql
                        Cmd.ExecuteNonQuery()
                    End If
                End If
                If MensajeErrorInterno <> "" Then
                    Exit For
                End If
            Next

        End If


        '' Detalle Base Ubicaciones a preparar
        If MensajeErrorInterno = "" Then
            ' Same pattern as the composed-article locations, but matched against the base-article
            ' detail table.
            Dim Dv As New DataView(dtDetallePreparacionArticulosBase)
            For Each FilaDetalle As dsAplicacion.DetalleUbicacionesRow In dtDetalleUbicacionesArticulosBasePreparar.Rows
                If FilaDetalle.Cantidad > 0 Then 'si esta a cero no se preparar nada
                    Dv.RowFilter = "NConcepto='" & FilaDetalle.NConcepto & "'"
                    If Dv.Count > 0 Then
                        Sql = "INSERT INTO DetallePreparacionArticulosCompuestosBaseUbicacionesPreparar" &
                        "(NPreparacion,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) " &
                        "VALUES('" & SqlStr(NPreparacion) & "','" & SqlStr(FilaDetalle.NConcepto) & "','" & SqlStr(FilaDetalle.Indice) & "','" & SqlStr(FilaDetalle.NAlmacen) &
                        "','" & SqlStr(FilaDetalle.NPasillo) & "','" & SqlStr(FilaDetalle.Hilera) & "','" & SqlStr(FilaDetalle.Altura) & "','" & Str(FilaDetalle.Cantidad) & "')"
                        Cmd.CommandText = Sql
                        Cmd.ExecuteNonQuery()
                    End If
                End If
                If MensajeErrorInterno <> "" Then
                    Exit For
                End If
            Next
        End If

        ''Base Ubicaciones Preparadas
        If MensajeErrorInterno = "" Then
            Dim Dv As New DataView(dtDetallePreparacionArticulosBase)
            For Each FilaDetalle As dsAplicacion.DetalleUbicacionesRow In dtDetalleUbicacionesArticulosBasePreparado.Rows
                If FilaDetalle.Cantidad > 0 Then 'si esta a cero no se preparará nada
                    Dv.RowFilter = "NConcepto='" & FilaDetalle.NConcepto & "'"
                    If Dv.Count > 0 Then
                        ' For base articles the same Cantidad × CantidadMedida product is
                        ' subtracted, not added, and is filed under the base composition document
                        ' type. Preparing thus raises composed-article stock and lowers the stock
                        ' of the articles consumed.
                        clsDatosArticulo.OperacionStock(Dv(0).Item("NArticulo"), Dv(0).Item("Talla"), Dv(0).Item("Color"), FilaDetalle.NAlmacen, FilaDetalle.NPasillo, FilaDetalle.Hilera, FilaDetalle.Altura, FilaDetalle.Cantidad * Dv(0).Item("CantidadMedida"),
                            clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.ComposicionArticulosBase, NPreparacion, FilaDetalle.NConcepto, Fecha, NOperarioActual, True, Nothing, "")

                        Sql = "INSERT INTO DetallePreparacionArticulosCompuestosBaseUbicacionesPreparado" &
                        "(NPreparacion,NConcepto,Indice,NAlmacen, " &
                        " NPasillo,Hilera,Altura,Cantidad) " &
                        "VALUES('" & SqlStr(NPreparacion) & "','" & SqlStr(FilaDetalle.NConcepto) & "','" & SqlStr(FilaDetalle.Indice) & "','" & SqlStr(FilaDetalle.NAlmacen) &
                        "','" & SqlStr(FilaDetalle.NPasillo) & "','" & SqlStr(FilaDetalle.Hilera) & "','" & SqlStr(FilaDetalle.Altura) & "','" & Str(FilaDetalle.Cantidad) & "')"
                        Cmd.CommandText = Sql
                        Cmd.ExecuteNonQuery()
                    End If
                End If
                If MensajeErrorInterno <> "" Then
                    Exit For
                End If
            Next

        End If

        If MensajeErrorInterno = "" Then
            ' Commit happens only when every block ran with MensajeErrorInterno empty. Otherwise
            ' the transaction is left uncommitted and the message says nothing was changed.
            Tr.Commit()
            Cnn.Close()
        Else
            Cnn.Close()
            ' The returned message wraps the internal detail after a fixed explanatory sentence on
            ' a new line.
            MensajeError = "Error creando la preparación de articulos compuestos. No se ha realizado ningún cambio en la base de datos" & vbCrLf &
                        "Detalle del error: " & MensajeErrorInterno
            Return False
        End If
        Finally
            ' Closing the connection also rolls back a transaction that was not committed.
            Cnn.Close()
        End Try
        ' After a successful commit the new number becomes the stored number. A second Guardar on
        ' the same object then deletes and rewrites this record instead of adding another.
        If MensajeErrorInterno = "" Then
            NPreparacionModificando = NPreparacion
            Return True
        End If
    End Function

    ''' <summary>
    ''' Changes only the header's state, identified by number, without touching detail lines or
    ''' stock. As in Guardar, the enumeration is written as its numeric value.
    ''' </summary>
    Public Shared Sub CambiarEstadoPreparacion(ByVal NPreparacion As String, ByVal Estado As EstadosPreparacion)
        EjecutaSQL("UPDATE PreparacionesArticulosCompuestos SET Estado='" & Estado & "' WHERE NPreparacion='" & SqlStr(NPreparacion) & "'", True, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Resets the object to a new, unsaved preparation. The number is proposed from the first
    ''' series returned, which always has at least one row, and today's date. An empty
    ''' NPreparacionModificando marks that nothing is stored yet.
    ''' </summary>
    Private Sub InicializarVariables()
        Dim DtSerie As DataTable = CargarTablaSeries()
        SeriePreparacion = ExtraeCampo(DtSerie.Rows(0).Item("Serie"), "A", "dd/MM/yy")
        NPreparacion = AsignarCodigo(SeriePreparacion, Now)
        NPreparacionModificando = ""
        Fecha = Now
        TipoAlbaranado = Aplicacion.TipoAlbaranadoPreparacionesPedidos
        Descripcion = ""
        Estado = EstadosPreparacion.Pendiente
        Observaciones = ""
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        Archivado = False

        ' Fresh typed tables for the six detail and location collections Guardar reads, plus the
        ' location view table.
        dtDetallePreparacion = New dsAplicacion.DetallePreparacionArticulosCompuestosDataTable
        dtDetalleUbicacionesPreparar = New dsAplicacion.DetalleUbicacionesDataTable
        dtDetalleUbicacionesPreparado = New dsAplicacion.DetalleUbicacionesDataTable
        dtDetallePreparacionArticulosBase = New dsAplicacion.DetallePreparacionArticulosCompuestosDataTable
        dtDetalleUbicacionesArticulosBasePreparar = New dsAplicacion.DetalleUbicacionesDataTable
        dtDetalleUbicacionesArticulosBasePreparado = New dsAplicacion.DetalleUbicacionesDataTable
        dtVistaDetallePreparacionUbicaciones = New dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable
    End Sub


    ''' <summary>
    ''' Numbers are the series, the two-digit year of Fecha and a five-digit zero-padded counter.
    ''' The highest number with that prefix is found with MAX; fixed-width padding keeps text order
    ''' equal to numeric order. With no match the counter starts at 00001.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim Dt As New DataTable
        ConsultaSQL("SELECT MAX(NPreparacion) as Maximo FROM PreparacionesArticulosCompuestos WHERE NPreparacion LIKE '" & SqlStr(Serie) & Fecha.ToString("yy") & "%'", Dt, -1)
        If ExtraeCampo(Dt.Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            ' The counter is read from character 4 for 5 characters, which matches a one-character
            ' series plus two year digits. For example, series A with highest A2500041 gives
            ' "00041", 41 + 1 = 42, so the result is A2500042.
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(Dt.Rows(0).Item(0), "", "dd/MM/yy"), 4, 5)) + 1, "00000")
        End If
    End Function

    Public Shared Function CargarTablaSeries() As DataTable
        Dim Sql As String
        Dim Dt As New DataTable
        Dim Dr As DataRow

        ' When hidden series may be shown, Sql stays Nothing, which joins into the query as an
        ' empty string, so every series is listed.
        If Not Aplicacion.MostrarSeriesOcultas Then
            Sql = " AND isnull(SeriesPreparacionesPedidos.OcultarSerie,0)=0"
        End If

        ConsultaSQL("SELECT Serie FROM SeriesPreparacionesPedidos WHERE 1=1 " & Sql & " ORDER BY Serie", Dt, -1)
        ' With no series configured a single series "A" is supplied, so callers such as
        ' InicializarVariables can always read Rows(0).
        If Dt.Rows.Count <= 0 Then
            Dr = Dt.NewRow
            Dr.Item("Serie") = "A"
            Dt.Rows.Add(Dr)
        End If
        Return Dt
    End Function

    ''' <summary>
    ''' Matches the number exactly and only tests for a header row, not for detail lines.
    ''' </summary>
    Public Shared Function ExistePreparacion(ByVal NPreparacion As String) As Boolean
        Dim Dt As New DataTable
        ConsultaSQL("SELECT NPreparacion FROM PreparacionesArticulosCompuestos WHERE NPreparacion='" & SqlStr(NPreparacion) & "'", Dt, -1)
        If Dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
