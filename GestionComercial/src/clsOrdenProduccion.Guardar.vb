Imports System.Data.SqlClient
Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' Resets every field to describe a new, unsaved order. It reads the first row of the series
    ''' table, so at least one series must exist or Rows(0) throws. The order number is then
    ''' generated from that series and the current time.
    ''' </summary>
    Private Sub InicializarVariables()
        Dim dtSeries As DataTable = CargarTablaSeries()
        Me.SerieOrden = ExtraeCampo(dtSeries.Rows(0)("Serie"), "A", "dd/MM/yy")
        Me.NOrden = AsignarCodigo(Me.SerieOrden, Now)
        ' An empty NOrdenModificando marks the order as never saved. Guardar uses it to decide
        ' whether the number needs a collision check and which stored rows to delete.
        Me.NOrdenModificando = ""
        Me.FechaOrden = Now
        Me.FechaFinalizacion = Now
        Me.Descripcion = ""
        Me.NOperario = NOperarioActual
        Me.NombreOperario = OperarioActual
        Me.Estado = EstadosOrden.PENDIENTE
        Me.NCliente = ""
        Me.Cliente = ""
        Me.ConsumoMateriaPrima = ConsumosMateriaPrima.Agrupado
        ' Each detail collection gets a new empty typed table, so no lines from a previous order
        ' survive a reset.
        Me.dtDetalleArticulos = New dsAplicacion.DetalleArticulosOrdenDataTable
        Me.dtDetalleParametrosArticulo = New dsAplicacion.DetalleParametrosArticuloOrdenDataTable
        Me.dtDetalleMaquinasArticulo = New dsAplicacion.DetalleMaquinasArticuloOrdenDataTable
        Me.dtDetalleMPArticulo = New dsAplicacion.DetalleMPArticuloOrdenDataTable
        Me.dtDetalleDocumentacion = New dsAplicacion.DetalleDocumentacionOrdenDataTable
        Me.dtDetalleProcesos = New dsAplicacion.DetalleProcesosOrdenDataTable
        Me.dtDetalleNivelesSaldo = New dsAplicacion.DetalleNivelesSaldoOrdenDataTable
        Me.dtDetalleEtiquetadoOrden = New dsAplicacion.DetalleEtiquetadoOrdenDataTable
    End Sub

    ''' <summary>
    ''' Saves the order by replacing it. Inside one transaction it deletes every row stored under
    ''' NOrdenModificando, then inserts the header and all detail tables under NOrden. It returns
    ''' False with MensajeError set when the operator is invalid or any SQL statement reports an
    ''' error. Exceptions are not caught here; they propagate after the connection has been closed.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        'creo la orden si es nueva, actualizo si existe
        Dim existeOrden As New DataTable
        Dim i As Integer
        ' The level list is read before the connection is opened. The level-name lookup inside the
        ' transaction then needs no further query.
        Dim dta As DataTable = ObtenerNivelesSaldo()

        ' True for a new order, because NOrdenModificando is empty, or after the number was
        ' changed. If the number already exists in Ordenes, a fresh code is generated from the
        ' series and the order date. The new code itself is not checked again.
        If NOrdenModificando <> NOrden Then
            existeOrden = New DataTable
            ' Apostrophes are doubled so a quote in the number cannot end the SQL string literal.
            ConsultaSQL("SELECT * FROM Ordenes WHERE NOrden='" & Replace(NOrden, "'", "''") & "'", existeOrden, -1)
            If existeOrden.Rows.Count > 0 Then
                NOrden = AsignarCodigo(SerieOrden, FechaOrden)
            End If
        End If
        existeOrden = New DataTable
        ' The operator check runs before the connection is opened, so a failure here returns
        ' without touching the database.
        ConsultaSQLPrincipal("Select * from Operarios where NOperario='" & Replace(NOperarioActual, "'", "''") & "'", existeOrden)
        If existeOrden.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If

        ' Conexion is shared by EjecutaSQLTransaccion and the document command below. The Finally
        ' block closes it on every exit path.
        Conexion.Open()
        Dim transaccion As SqlTransaction
        Dim errores As String = ""

        Try
        IniciaTransaccion(Conexion, transaccion)

        'borro las ordenes porque podria haberse modificado
        errores = EjecutaSQLTransaccion("DELETE FROM Ordenes WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)
        ' Each step runs only while errores is still empty. The first failing statement therefore
        ' skips all later ones, including the commit at the end.
        If errores = "" Then errores = EjecutaSQLTransaccion("DELETE FROM DetalleArticulosOrden WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)
        If errores = "" Then errores = EjecutaSQLTransaccion("DELETE FROM DetalleParametrosArticulosOrden WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)
        If errores = "" Then errores = EjecutaSQLTransaccion("DELETE FROM DetalleMaquinasArticulosOrden WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)
        If errores = "" Then errores = EjecutaSQLTransaccion("DELETE FROM DetalleMateriasPrimasArticulosOrden WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)
        If errores = "" Then errores = EjecutaSQLTransaccion("DELETE FROM DetalleNivelesSaldoOrden WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)
        If errores = "" Then errores = EjecutaSQLTransaccion("DELETE from DetalleDocumentacionOrden WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)
        If errores = "" Then errores = EjecutaSQLTransaccion("DELETE from DetalleProcesosOrden WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)
        If errores = "" Then errores = EjecutaSQLTransaccion("DELETE from DetalleEtiquetadoOrden WHERE NOrden='" & Replace(NOrdenModificando, "'", "''") & "'", transaccion)

        If errores = "" Then
            ' The header is inserted first, so the detail rows inserted afterwards refer to an
            ' existing order number.
            errores = EjecutaSQLTransaccion("INSERT INTO Ordenes(NOrden,NOperario,Fecha,FechaFinalizacion,NCliente,Estado,Descripcion,Observaciones,Archivado,ConsumoMateriaPrima) VALUES ('" & SqlStr(NOrden) & "','" & Replace(NOperario, "'", "''") & "','" & SqlFecha(FechaOrden, False) & "','" & SqlFecha(FechaFinalizacion, False) & "','" & Replace(NCliente, "'", "''") & "','" & SqlNumero(Estado) & "','" & SqlStr(Descripcion) & "','" & SqlStr(Observaciones) & "','" & SqlBooleano(Archivado) & "','" & ConsumoMateriaPrima & "')", transaccion)
        End If

        For Each detalleArticulo As dsAplicacion.DetalleArticulosOrdenRow In dtDetalleArticulos
            If errores = "" Then
                ' An empty colour or size and a zero quantity are stored as NULL. Str always
                ' writes a period as the decimal separator and adds a leading space to positive
                ' values, so 2.5 becomes " 2.5". The line's IDLinea is stored as Indice, which the
                ' other detail tables reference through IDLineaArticulo.
                errores = EjecutaSQLTransaccion("INSERT INTO DetalleArticulosOrden (NOrden,Indice,Referencia,NArticulo,Articulo,Color,Talla,Cantidad,NMedida,CantidadMedida,NPlantilla,CantidadProducir,ControlLotes,NLote) VALUES ('" & SqlStr(NOrden) & "','" & detalleArticulo.IDLinea & "','" & Replace(detalleArticulo.Referencia, "'", "''") & "','" & Replace(detalleArticulo.NArticulo, "'", "''") & "','" & Replace(detalleArticulo.Articulo, "'", "''") & "'," & IIf(detalleArticulo.Color = "", "null", "'" & Replace(detalleArticulo.Color, "'", "''") & "'") & "," & IIf(detalleArticulo.Talla = "", "null", "'" & Replace(detalleArticulo.Talla, "'", "''") & "'") & "," & IIf(detalleArticulo.Cantidad = 0, "null", "'" & Str(detalleArticulo.Cantidad) & "'") & ",'" & Replace(detalleArticulo.NMedida, "'", "''") & "','" & Str(detalleArticulo.CantidadMedida) & "','" & Replace(detalleArticulo.NPlantilla, "'", "''") & "','" & detalleArticulo.CantidadProducir & "','" & detalleArticulo.ControlLotes & "','" & Replace(detalleArticulo.NLote, "'", "''") & "')", transaccion)
            Else
                Exit For
            End If
        Next

        ' Indice is renumbered from 1 across non-deleted rows only. For example, rows A, deleted B
        ' and C are stored as 1 and 2. The RowState check must come first, because reading a
        ' column of a deleted row throws.
        i = 1
        For Each detallepa As dsAplicacion.DetalleParametrosArticuloOrdenRow In dtDetalleParametrosArticulo
            If errores = "" Then
                If Not detallepa.RowState = DataRowState.Deleted Then
                    errores = EjecutaSQLTransaccion("INSERT INTO DetalleParametrosArticulosOrden (NOrden,IDLineaArticulo,Indice,NProceso,NParametro,Valor) VALUES ('" & SqlStr(NOrden) & "','" & detallepa.IDLineaArticulo & "','" & i & "','" & detallepa.NProceso & "','" & detallepa.NParametro & "','" & Replace(detallepa.Valor, "'", "''") & "')", transaccion)
                    i += 1
                End If
            Else
                Exit For
            End If
        Next

        i = 1
        ' OrdenProceso records each process's position among the non-deleted rows, so the table's
        ' current order becomes the stored sequence.
        For Each detalleProceso As dsAplicacion.DetalleProcesosOrdenRow In dtDetalleProcesos
            If Not detalleProceso.RowState = DataRowState.Deleted Then
                If errores = "" Then
                    errores = EjecutaSQLTransaccion("INSERT INTO DetalleProcesosOrden (NOrden,IDLineaArticulo,NProceso,Estado,Creacion,Validacion,Envase1,Envase2,Envase3,Finalizacion,NomEnvase1,NomEnvase2,NomEnvase3,CreacionAutomaticaEnvase1,CreacionAutomaticaEnvase2,CreacionAutomaticaEnvase3,CantidadAutomaticaEnvase1,CantidadAutomaticaEnvase2,CantidadAutomaticaEnvase3,NProveedor,ObservacionesProveedor,ConexionMaquinas,EspecificarUnidadesMolde,OcultarNivelesSaldo,EspecificarMotivoSaldo,OrdenProceso) VALUES ('" & SqlStr(NOrden) & "','" & detalleProceso.IDLineaArticulo & "','" & detalleProceso.NProceso & "','" & detalleProceso.Estado & "','" & detalleProceso.Creacion & "','" & detalleProceso.Validacion & "','" & detalleProceso.Envase1 & "','" & detalleProceso.Envase2 & "','" & detalleProceso.Envase3 & "','" & detalleProceso.Finalizacion & "','" & Replace(detalleProceso.NomEnvase1, "'", "''") & "','" & Replace(detalleProceso.NomEnvase2, "'", "''") & "','" & Replace(detalleProceso.NomEnvase3, "'", "''") & "','" & detalleProceso.CreacionAutomaticaEnvase1 & "','" & detalleProceso.CreacionAutomaticaEnvase2 & "','" & detalleProceso.CreacionAutomaticaEnvase3 & "','" & detalleProceso.CantidadAutomaticaEnvase1 & "','" & detalleProceso.CantidadAutomaticaEnvase2 & "','" & detalleProceso.CantidadAutomaticaEnvase3 & "','" & Replace(detalleProceso.NProveedor, "'", "''") & "','" & Replace(detalleProceso.ObservacionesProveedor, "'", "''") & "','" & detalleProceso.ConexionMaquinas & "','" & detalleProceso.EspecificarUnidadesMolde & "','" & detalleProceso.OcultarNivelesSaldo & "','" & detalleProceso.EspecificarMotivoSaldo & "','" & i & "')", transaccion)
                    i += 1
                Else
                    Exit For
                End If
            End If
        Next

        i = 1
        ' Material indices are renumbered the same way, counting only rows that are not deleted.
        For Each detalleMP As dsAplicacion.DetalleMPArticuloOrdenRow In dtDetalleMPArticulo
            If Not detalleMP.RowState = DataRowState.Deleted Then
                If errores = "" Then
                    errores = EjecutaSQLTransaccion("INSERT INTO DetalleMateriasPrimasArticulosOrden (NOrden,IDLineaArticulo,Indice,NMateriaPrima,Color,Cantidad,ConsumoAutomaticoMP,ControlLotes) VALUES ('" & SqlStr(NOrden) & "','" & detalleMP.IDLineaArticulo & "','" & i & "','" & Replace(detalleMP.NMateriaPrima, "'", "''") & "','" & Replace(detalleMP.Color, "'", "''") & "','" & Str(detalleMP.Cantidad) & "','" & detalleMP.ConsumoAutomaticoMP & "','" & detalleMP.ControlLotes & "')", transaccion)
                    i += 1
                Else
                    Exit For
                End If
            End If
        Next

        i = 1
        For Each detalleDoc As dsAplicacion.DetalleDocumentacionOrdenRow In dtDetalleDocumentacion
            If errores = "" Then
                ' Documents use a parameterised command because the file contents are a byte
                ' array, which cannot be concatenated into the SQL text.
                Dim ins As String = "INSERT INTO DetalleDocumentacionOrden (NOrden,NDocumento,NombreDocumento,Descripcion,Documento,Extension) VALUES (@NOrden,@NDocumento,@NombreDocumento,@Descripcion,@Documento,@Extension)"
                Dim ParamNOrden As SqlParameter = New SqlParameter("@NOrden", SqlDbType.Char)
                Dim ParamNDocumento As SqlParameter = New SqlParameter("@NDocumento", SqlDbType.Int)
                Dim ParamNombreDocumento As SqlParameter = New SqlParameter("@NombreDocumento", SqlDbType.NVarChar)
                Dim ParamDescripcion As SqlParameter = New SqlParameter("@Descripcion", SqlDbType.NVarChar)
                Dim ParamDocumento As SqlParameter = New SqlParameter("@Documento", SqlDbType.Image)
                Dim ParamExtension As SqlParameter = New SqlParameter("@Extension", SqlDbType.NVarChar)

                ParamNOrden.Value = NOrden
                ParamNDocumento.Value = detalleDoc("NDocumento")
                ParamExtension.Value = detalleDoc("Extension")
                ParamNombreDocumento.Value = detalleDoc("NombreDocumento")
                ParamDescripcion.Value = detalleDoc("Descripcion")
                Dim doc() As Byte = detalleDoc("Documento")
                Dim bytesDoc As Integer = doc.Length
                ParamDocumento.Value = doc

                ' The command must be given transaccion, because the connection already has an
                ' open transaction.
                Dim comando As New SqlClient.SqlCommand(ins, Conexion, transaccion)
                comando.Parameters.Add(ParamNOrden)
                comando.Parameters.Add(ParamNDocumento)
                comando.Parameters.Add(ParamNombreDocumento)
                comando.Parameters.Add(ParamDescripcion)
                comando.Parameters.Add(ParamDocumento)
                comando.Parameters.Add(ParamExtension)

                ' A failure here is caught locally, stored in errores and followed by a rollback.
                ' The loop then exits on the next row, and no commit happens.
                Try
                    comando.ExecuteNonQuery()
                Catch ex As Exception
                    errores = ex.Message
                    Try
                        'deshacemos los cambios echos en la base de datos
                        transaccion.Rollback("Transaccion")
                    Catch ex1 As Exception
                        errores = ex1.Message
                    End Try
                End Try
                i += 1
            Else
                Exit For
            End If
        Next

        For Each Nivel As dsAplicacion.DetalleNivelesSaldoOrdenRow In dtDetalleNivelesSaldo
            If errores = "" Then
                If Not Nivel.RowState = DataRowState.Deleted Then
                    Dim MiCodigo As Integer
                    ' The level name "OK" is stored as code -1. Any other name is looked up by
                    ' Nombre in the list loaded before the transaction.
                    If Nivel.NivelSaldo = "OK" Then
                        MiCodigo = -1
                    Else
                        Dim view As DataView
                        ' The filter doubles apostrophes so that a level name containing a quote
                        ' still matches. A name missing from the list leaves the view empty, and
                        ' Rows(0) then throws, which leaves the method with nothing committed.
                        view = New DataView(dta, "Nombre='" & Replace(Nivel.NivelSaldo, "'", "''") & "'", "", DataViewRowState.CurrentRows)
                        MiCodigo = view.ToTable.Rows(0)("Codigo")
                    End If

                    errores = EjecutaSQLTransaccion("INSERT INTO DetalleNivelesSaldoOrden (NOrden,IDLineaArticulo,NNivel,NArticulo,Talla,Color) VALUES ('" & SqlStr(NOrden) & "','" & Nivel.IDLineaArticulo & "','" & MiCodigo & "','" & Replace(Nivel.NArticulo, "'", "''") & "','" & Replace(Nivel.Talla, "'", "''") & "','" & Replace(Nivel.Color, "'", "''") & "')", transaccion)
                End If
            Else
                Exit For
            End If
        Next
        i = 1
        ' Label rows get their own Indice sequence starting at 1, skipping deleted rows.
        For Each detalleEtiqueta As dsAplicacion.DetalleEtiquetadoOrdenRow In dtDetalleEtiquetadoOrden
            If errores = "" Then
                If Not detalleEtiqueta.RowState = DataRowState.Deleted Then

                    errores = EjecutaSQLTransaccion("INSERT INTO DetalleEtiquetadoOrden (NOrden,IDLineaArticulo,NProceso,NNivel,TipoEtiqueta,Indice,IDEtiqueta,NDiseñoEtiqueta,NCopias) VALUES ('" & SqlStr(NOrden) & "','" & detalleEtiqueta.IDLineaArticulo & "','" & detalleEtiqueta.NProceso & "','" & detalleEtiqueta.NNivelSaldo & "','" & detalleEtiqueta.TipoEtiqueta & "','" & i & "','" & detalleEtiqueta.IDEtiqueta & "','" & detalleEtiqueta.NDiseñoEtiqueta & "','" & detalleEtiqueta.NCopias & "')", transaccion)
                    i += 1
                End If
            Else
                Exit For
            End If
        Next

        ' Machine rows carry no index. They are identified by order line, process and machine.
        For Each detalleMaquinaArticulo As dsAplicacion.DetalleMaquinasArticuloOrdenRow In dtDetalleMaquinasArticulo
            If errores = "" Then
                If Not detalleMaquinaArticulo.RowState = DataRowState.Deleted Then
                    errores = EjecutaSQLTransaccion("INSERT INTO DetalleMaquinasArticulosOrden (NOrden,IDLineaArticulo,NProceso,NMaquina,PiezasMolde) VALUES ('" & SqlStr(NOrden) & "','" & detalleMaquinaArticulo.IDLineaArticulo & "','" & detalleMaquinaArticulo.NProceso & "','" & detalleMaquinaArticulo.NMaquina & "','" & detalleMaquinaArticulo.PiezasMolde & "')", transaccion)
                End If
            Else
                Exit For
            End If
        Next

        ' The commit happens only when every statement succeeded. Otherwise the transaction stays
        ' uncommitted, and the message tells the user nothing was changed.
        If errores = "" Then
            transaccion.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            MensajeError = "Error creando la orden. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & errores
            Return False
        End If
        Finally
            ' Finally runs on the normal path, on the Return inside the Try and on any exception,
            ' so the connection is closed before the method is left.
            Conexion.Close()
        End Try

        ' This is reached only after a successful commit, because the error path has already
        ' returned. ActualizarCantidadProducida is called once per article line with the saved
        ' order number.
        For Each detalleArticulo As dsAplicacion.DetalleArticulosOrdenRow In dtDetalleArticulos
            Call ActualizarCantidadProducida(NOrden, detalleArticulo.IDLinea, Nothing)
        Next

        If errores = "" Then
            ' Storing the saved number makes the next Guardar delete this order's rows before
            ' reinserting them. It also makes that call skip the number collision check.
            NOrdenModificando = NOrden
            Return True
        Else
            Return False
        End If
    End Function
End Class
