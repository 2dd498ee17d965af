' Saves a picking preparation (header, lines, locations to pick, picked locations split by lot,
' and packages) in one SQL transaction, and offers shared helpers built on it. Guardar first
' settles the code, the operator and a change of TipoAlbaranado. It then deletes every row stored
' under NPreparacionModificando and inserts the in-memory tables under NPreparacion. It commits
' only if every statement succeeds, then refreshes the order quantities.
' GenerarPreparacionCantidadesPendientes reloads a preparation, keeps only its unfinished lines
' and saves them through Guardar as a new preparation.
Imports System.Data.SqlClient

Partial Public Class clsPreparacionPedidos

    ''' <summary>
    ''' Builds a new preparation holding what is still left to pick in NPreparacion, and leaves the
    ''' original's stored rows in place.
    ''' </summary>
    Public Shared Sub GenerarPreparacionCantidadesPendientes(NPreparacion As String)
        Dim Preparacion As New clsPreparacionPedidos(NPreparacion)
        ' With a blank NPreparacionModificando, Guardar sees a code different from the one it
        ' saves. It finds NPreparacion already stored, so it assigns a fresh code, and its deletes
        ' target the blank code instead of the original preparation.
        Preparacion.NPreparacionModificando = ""
        Preparacion.Estado = EstadosPreparacion.EnCurso

        Dim dtNuevoDetalle As New dsAplicacion.DetallePreparacionPedidosDataTable

        For Each FDetalle As dsAplicacion.DetallePreparacionPedidosRow In Preparacion.dtDetallePreparacion
            'Añadimos la línea si le quedan cantidades por preparar
            With FDetalle
                ' Pending quantity is CantidadPreparar minus CantidadPreparada. For example, 10 to
                ' prepare with 7 prepared becomes a new line to prepare 3 with 0 prepared. Fully
                ' or over-prepared lines are dropped.
                If .CantidadPreparar - .CantidadPreparada > 0 Then
                    dtNuevoDetalle.AddDetallePreparacionPedidosRow(.NConcepto, .NArticulo, .Referencia, .Concepto,
                                                                   .Talla, .Color, .CantidadPreparar - .CantidadPreparada,
                                                                   0, .Precio, .Importe, .ImporteConDto1, .Dto, .Dto2, .NTipoIva, .NombreTipoIva, .CodBarras, .CodBarras2, .ReferenciaCliente, .CodBarrasCliente, .ReferenciaProveedor,
                                                                   .CodBarrasProveedor, .NMedida, .CantidadMedida, .PorcentajeComision, .ValorComision, .NPedido, .NCliente, .NombreCliente,
                                                                   .FechaPedido, .FechaEntregaPedido, .ObservacionesPedido, .NMotivoDevolucion, .ReferenciaMotivoDevolucion,
                                                                   .NombreMotivoDevolucion, .Coste, .PrecioTarifa, .PrecioOfertaTarifa, .OfertaActivaTarifa, .NPedidoCliente)
                End If
            End With
        Next

        ' Locations to pick are kept. Guardar only writes those whose NConcepto is still in this
        ' new detail table.
        Preparacion.dtDetallePreparacion = dtNuevoDetalle


        'Borramos los datos de ubicaciones preparado, bultos y lotes
        Preparacion.dtDetalleUbicacionesPreparado.Clear()
        ' Nothing has been picked yet in the new preparation, so picked locations, packages and
        ' lots start empty.
        Preparacion.dtDetalleBultos.Clear()
        Preparacion.dtDetalleLotes.Clear()

        'Guardamos
        Preparacion.Guardar()
    End Sub
    ''' <summary>
    ''' Returns True on success. On failure it returns False and sets MensajeError, except when the
    ''' user cancels at the TipoAlbaranado prompt, where MensajeError is left unchanged. Stored rows
    ''' are found by NPreparacionModificando and rewritten under NPreparacion, so a renamed
    ''' preparation replaces its old rows.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim Tabla As New DataTable

        'Asignamos el código de la preparacion en caso de que se guarde la primera vez o la guarde con otro código
        If NPreparacionModificando <> NPreparacion Then
            Tabla = New DataTable
            ConsultaSQL("SELECT * FROM PreparacionesPedidos WHERE NPreparacion='" & SqlStr(NPreparacion) & "'", Tabla)
            If Tabla.Rows.Count > 0 Then
                NPreparacion = AsignarCodigo(SeriePreparacion, Fecha)
            End If
        End If

        'Comprobamos que el Operario Sea adecuado
        Tabla = New DataTable
        ' The current operator must exist in Operarios of the main database, and the preparation
        ' is stamped with them on every save. A failure here returns before the connection is
        ' opened.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & SqlStr(NOperarioActual) & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If


        If NPreparacionModificando <> "" Then
            Dim PrepAnterior As New clsPreparacionPedidos(NPreparacionModificando)
            ' Compares against the stored copy of the preparation, and only matters when packages
            ' were already generated.
            If PrepAnterior.TipoAlbaranado <> TipoAlbaranado And dtDetalleBultos.Rows.Count > 0 Then
                If MsgBox("Se ha modificado el tipo de albaranado y ya se habian generado los bultos a albaranar." & vbCrLf &
                          "Si guarda la preparación se eliminarán los bultos creados." & vbCrLf &
                          "¿Está seguro de continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    ' Cancelling returns before anything is written.
                    Return False
                Else
                    ' Clearing the in-memory packages means the package insert loop below writes
                    ' none.
                    dtDetalleBultos.Rows.Clear()
                End If
            End If
        End If

        ' The connection is opened here and closed on both the commit and the error branch.
        Conexion.Open()
        Dim Sql As String = ""
        Dim ContadorIndices As Integer = 0

        Dim Transaccion As SqlTransaction
        IniciaTransaccion(Conexion, Transaccion)

        ' EjecutaSQLTransaccion returns an empty string on success, so Sql carries the first error
        ' text. Each later step runs only while Sql is still empty.
        Sql = EjecutaSQLTransaccion("DELETE FROM PreparacionesPedidos WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'", Transaccion)
        If Sql = "" Then
            Sql = EjecutaSQLTransaccion("DELETE FROM DetallePreparacionPedidos WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'", Transaccion)
        End If

        If Sql = "" Then
            Sql = EjecutaSQLTransaccion("DELETE FROM DetallePreparacionPedidosUbicacionesPreparar WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'", Transaccion)
        End If

        If Sql = "" Then
            Sql = EjecutaSQLTransaccion("DELETE FROM DetallePreparacionPedidosUbicacionesPreparado WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'", Transaccion)
        End If

        If Sql = "" Then
            Sql = EjecutaSQLTransaccion("DELETE FROM DetallePreparacionPedidosBultos WHERE NPreparacion='" & SqlStr(NPreparacionModificando) & "'", Transaccion)
        End If

        If Sql = "" Then
            ' Archivado is always written as False on save, and Devolucion as 1 or 0.
            Sql = EjecutaSQLTransaccion("INSERT INTO PreparacionesPedidos(NPreparacion,Descripcion,Estado,NOperario,Fecha,Observaciones,Archivado,Devolucion, " &
                                        " NMotivoDevolucionDefecto,TipoAlbaranado) VALUES ('" & SqlStr(NPreparacion) & "','" & SqlStr(Descripcion) & "','" &
                                        Estado & "','" & SqlStr(NOperario) & "','" & SqlFecha(Fecha) & "','" & SqlStr(Observaciones) & "','" & "False'," &
                                        "'" & IIf(Devolucion, "1", "0") & "','" & NMotivoDevolucionDefecto & "','" & TipoAlbaranado & "')",
                                        Transaccion)
        End If

        If Sql = "" Then
            ' Str writes numbers with a period as decimal separator whatever the culture. The loop
            ' stops at the first failed insert.
            For Each DRVDetalle As dsAplicacion.DetallePreparacionPedidosRow In dtDetallePreparacion.Rows
                With DRVDetalle
                    Sql = EjecutaSQLTransaccion("INSERT INTO DetallePreparacionPedidos " &
                                                "(NPreparacion,NConcepto,NPedido,Referencia,CodBarras,CodBarras2," &
                                                "  ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor," &
                                                "NArticulo,Concepto,Color,Talla,CantidadPreparar,CantidadPreparada," &
                                                "  NMedida,CantidadMedida,Precio,Dto,Dto2,TipoIva,Importe,ImporteConDto1," &
                                                "PorcComision,ValorComision,NMotivoDevolucion,Coste,PrecioTarifa,PrecioOfertaTarifa,OfertaActivaTarifa) " &
                                                "VALUES ('" & SqlStr(NPreparacion) & "','" & .NConcepto & "','" & SqlStr(.NPedido) & "','" & SqlStr(.Referencia) & "','" & SqlStr(.CodBarras) & "','" & SqlStr(.CodBarras2) & "'," &
                                                "'" & SqlStr(.ReferenciaCliente) & "','" & SqlStr(.CodBarrasCliente) & "','" & SqlStr(.ReferenciaProveedor) & "','" & SqlStr(.CodBarrasProveedor) & "'," &
                                                "'" & .NArticulo & "','" & SqlStr(.Concepto) & "','" & SqlStr(.Color) & "','" & SqlStr(.Talla) & "','" & Str(.CantidadPreparar) & "','" & Str(.CantidadPreparada) & "'," &
                                                "'" & SqlStr(.NMedida) & "','" & Str(.CantidadMedida) & "','" & Str(.Precio) & "','" & Str(.Dto) & "','" & Str(.Dto2) & "','" & SqlStr(.NTipoIva) & "'," &
                                                "'" & Str(.Importe) & "','" & Str(.ImporteConDto1) & "','" & Str(.PorcentajeComision) & "','" & Str(.ValorComision) & "'," &
                                                "'" & .NMotivoDevolucion & "','" & Str(.Coste) & "'," & Str(.PrecioTarifa) & "," & Str(.PrecioOfertaTarifa) & "," & SqlBooleano(.OfertaActivaTarifa) & ")", Transaccion)

                End With
                If Sql <> "" Then
                    Exit For
                End If
            Next
        End If

        If Sql = "" Then
            'Ubicaciones a preparar
            Dim DvDetallePrep As New DataView(dtDetallePreparacion)
            For Each DRVUbicaciones As dsAplicacion.DetalleUbicacionesRow In dtDetalleUbicacionesPreparar.Rows
                ' A location whose concept has no line in the detail table is skipped.
                DvDetallePrep.RowFilter = "NConcepto='" & DRVUbicaciones.NConcepto & "'"
                If DvDetallePrep.Count > 0 Then
                    Dim RowView As DataRowView = DvDetallePrep(0)
                    ' The Indice kept on the in-memory location row is stored as is.
                    Sql = EjecutaSQLTransaccion("INSERT INTO DetallePreparacionPedidosUbicacionesPreparar(NPreparacion,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & SqlStr(NPreparacion) & "','" &
                                                DRVUbicaciones.NConcepto & "','" & DRVUbicaciones.Indice & "','" & SqlStr(DRVUbicaciones.NAlmacen) & "','" & DRVUbicaciones.NPasillo & "','" & DRVUbicaciones.Hilera & "','" & DRVUbicaciones.Altura & "','" & Str(DRVUbicaciones.Cantidad) & "')", Transaccion)
                    If Sql <> "" Then
                        Exit For
                    End If
                End If
            Next
        End If

        If Sql = "" Then
            'Ubicaciones preparado
            Dim DvDetallePrep As New DataView(dtDetallePreparacion)
            ' A copy, so what each location takes of a lot is not taken from the class's lots.
            Dim DvDetalleLotes As New DataView(dtDetalleLotes.Copy)

            For Each DRVUbicaciones As dsAplicacion.DetalleUbicacionesPreparadoRow In dtDetalleUbicacionesPreparado.Rows
                DvDetallePrep.RowFilter = "NConcepto='" & DRVUbicaciones.NConcepto & "'"
                ' A location that names a lot only draws from that lot. One with a blank NLote
                ' draws from every lot of its concept.
                DvDetalleLotes.RowFilter = "NConcepto='" & DRVUbicaciones.NConcepto & "'" & IIf(DRVUbicaciones.NLote <> "", " AND NLote='" & SqlStr(DRVUbicaciones.NLote) & "'", "")

                If DvDetallePrep.Count > 0 Then
                    Dim RowView As DataRowView = DvDetallePrep(0)
                    ' Without lots, one row is written per location, with the location quantity
                    ' and the running index. With lots, the location takes, in order, what is left
                    ' of its concept's lots (only its own lot when the row names one) up to its
                    ' picked quantity, one row per lot with the location's own Indice. So a concept
                    ' picked as 6 of L1 at one location and 4 of L2 at another writes each lot once.
                    If DvDetalleLotes.ToTable.Rows.Count = 0 Then
                        Sql = EjecutaSQLTransaccion("INSERT INTO DetallePreparacionPedidosUbicacionesPreparado(NPreparacion,NConcepto,Indice,NAlmacen," &
                                                    "  NPasillo,Hilera,Altura,Cantidad) VALUES('" & SqlStr(NPreparacion) & "','" &
                                                    DRVUbicaciones.NConcepto & "','" & ContadorIndices & "','" & SqlStr(DRVUbicaciones.NAlmacen) & "','" & DRVUbicaciones.NPasillo & "','" & DRVUbicaciones.Hilera & "','" & DRVUbicaciones.Altura & "','" & Str(DRVUbicaciones.Cantidad) & "')", Transaccion)
                        ContadorIndices += 1
                    Else
                        Dim CantidadUbicacion As Decimal = DRVUbicaciones.Cantidad
                        For Each DRLote As DataRowView In DvDetalleLotes
                            Dim CantidadLote As Decimal = DRLote("CantidadPreparada")
                            ' Math.Abs lets negative quantities, such as returns, be split the
                            ' same way. Example: location 10 with lots of 6 and 8 takes 6, then 4,
                            ' leaving 4 in the second lot.
                            If Math.Abs(CantidadLote) > Math.Abs(CantidadUbicacion) Then CantidadLote = CantidadUbicacion
                            ' Reducing the copied lot row leaves only the remainder for later
                            ' locations of the same concept.
                            DRLote.Row("CantidadPreparada") -= CantidadLote
                            CantidadUbicacion -= CantidadLote
                            ' Exhausted lots and locations already fully covered write no row. Any
                            ' part of a location not covered by lots writes nothing.
                            If CantidadLote = 0 Then Continue For
                            Sql = EjecutaSQLTransaccion("INSERT INTO DetallePreparacionPedidosUbicacionesPreparado(NPreparacion,NConcepto,Indice,NAlmacen," &
                                                    "  NPasillo,Hilera,Altura,Cantidad,NLote) VALUES('" & SqlStr(NPreparacion) & "'," &
                                                    "'" & DRVUbicaciones.NConcepto & "'," &
                                                    "'" & DRVUbicaciones.Indice & "'," &
                                                    "'" & SqlStr(DRVUbicaciones.NAlmacen) & "','" & DRVUbicaciones.NPasillo & "','" & DRVUbicaciones.Hilera & "','" & DRVUbicaciones.Altura & "','" & Str(CantidadLote) & "','" & SqlStr(DRLote("NLote").ToString) & "')", Transaccion)
                            ContadorIndices += 1
                            If Sql <> "" Then
                                Exit For
                            End If
                        Next
                    End If

                    If Sql <> "" Then
                        Exit For
                    End If
                End If

            Next


        End If
        If Sql = "" Then
            For Each DrvBultos As dsAplicacion.DetalleBultosPreparacionRow In dtDetalleBultos

                Sql = EjecutaSQLTransaccion("INSERT INTO DetallePreparacionPedidosBultos " &
                                            "(NPreparacion,NCliente,NPedido,NBulto,NArticulo,Color,Talla, " &
                                            " Cantidad,NMedida,CantidadMedida,NTipoBulto) " &
                                            "VALUES ('" & SqlStr(NPreparacion) & "','" & SqlStr(DrvBultos.NCliente) & "','" & SqlStr(DrvBultos.NPedido) &
                                            "','" & DrvBultos.NBulto & "','" & DrvBultos.NArticulo &
                                            "','" & SqlStr(DrvBultos.Color) & "','" & SqlStr(DrvBultos.Talla) &
                                            "','" & Str(DrvBultos.Cantidad) & "','" & SqlStr(DrvBultos.NMedida) & "','" & Str(DrvBultos.CantidadMedida) & "','" & DrvBultos.NTipoBulto & "')", Transaccion)
                If Sql <> "" Then
                    Exit For
                End If
            Next

        End If

        ' The commit happens only if every delete and insert returned an empty string.
        If Sql = "" Then
            Transaccion.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            MensajeError = "Error creando la preparación de pedidos. No se ha realizado ningún cambio en la base de datos" & vbCrLf &
                 "Detalle del error: " & Sql
            Return False
        End If

        If Sql = "" Then
            ' The refresh runs after the commit, so it reads the rows just stored.
            ActualizarCantidadesPreparacionPedidos(NPreparacion)
            ' Later saves of this object now replace the rows just written.
            NPreparacionModificando = NPreparacion


            Return True
        Else

        End If
    End Function

    ''' <summary>
    ''' A preparation is complete when no line has less prepared than ordered. Over-prepared lines
    ''' count as done, and a preparation with no lines returns True.
    ''' </summary>
    Public Shared Function ComprobarPreparacionCompleta(NPreparacion As String) As Boolean
        Dim Preparacion As New clsPreparacionPedidos(NPreparacion)
        For Each DRVDetalle As dsAplicacion.DetallePreparacionPedidosRow In Preparacion.dtDetallePreparacion.Rows
            If DRVDetalle.CantidadPreparar > DRVDetalle.CantidadPreparada Then
                Return False
            End If
        Next

        Return True
    End Function
    Public Shared Function ObtenerPedidosPreparacion(NPreparacion As String) As DataTable
        Dim Tabla As New DataTable

        ' Returns one row per distinct order in the preparation, or an empty table if it has no
        ' lines.
        ConsultaSQL("SELECT DISTINCT NPedido FROM DetallePreparacionPedidos WHERE NPreparacion='" & SqlStr(NPreparacion) & "'", Tabla)

        Return Tabla
    End Function
    ''' <summary>
    ''' Collects the distinct orders in the preparation and passes them to the overload that takes a
    ''' DataTable.
    ''' </summary>
    Public Shared Sub ActualizarCantidadesPreparacionPedidos(NPreparacion As String)
        Dim dtPedidos As New DataTable
        ConsultaSQL("SELECT DISTINCT NPedido FROM DetallePreparacionPedidos WHERE NPreparacion='" & SqlStr(NPreparacion) & "'", dtPedidos)

        ActualizarCantidadesPreparacionPedidos(dtPedidos)
    End Sub
End Class
