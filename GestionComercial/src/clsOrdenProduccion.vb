' Holds one production order in memory as header fields plus eight typed detail tables, all filled
' through ConsultaSQL. An order can be created empty, loaded from the database by order number, or
' built from a table of article needs. When built from needs, each article line gets a sequential
' IDLinea, and the template-driven methods copy that line's parameters, machines, processes, raw
' materials and balance levels into the detail tables. Detail rows refer back to their article
' line through IDLineaArticulo. The Añadir methods shown first delete the rows already held for a
' line, so calling them again for the same line replaces those rows instead of duplicating them.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports itextsharp.text
Imports itextsharp.text.pdf
Imports System.Data.SqlClient
Imports System.Data


Partial Public Class clsOrdenProduccion
    ''' <summary>
    ''' First character of the order number, taken when the order is loaded; for example, "B0001"
    ''' gives "B".
    ''' </summary>
    Public SerieOrden As String
    Public NOrden As String
    ''' <summary>
    ''' Set to the same value as NOrden when the order is loaded, so the number the order was read
    ''' under is still available if NOrden is edited afterwards.
    ''' </summary>
    Public NOrdenModificando As String
    Public Descripcion As String
    Public Observaciones As String
    Public NOperario As String
    Public NombreOperario As String
    Public FechaOrden As Date
    ''' <summary>
    ''' Kept as text while FechaOrden is a Date; the loader converts the value with CDate before
    ''' assigning it, so the field holds that date's string form.
    ''' </summary>
    Public FechaFinalizacion As String
    ''' <summary>
    ''' Becomes PENDIENTE both for new orders and for stored orders whose Estado column is null.
    ''' </summary>
    Public Estado As EstadosOrden
    Public Archivado As Boolean
    Public NCliente As String
    Public Cliente As String

    ''' <summary>
    ''' Falls back to Agrupado when the stored column is null.
    ''' </summary>
    Public ConsumoMateriaPrima As ConsumosMateriaPrima


    ''' <summary>
    ''' One row per article line, keyed by IDLinea; the other detail tables tie their rows to these
    ''' lines through IDLineaArticulo.
    ''' </summary>
    Public dtDetalleArticulos As dsAplicacion.DetalleArticulosOrdenDataTable
    Public dtDetalleParametrosArticulo As dsAplicacion.DetalleParametrosArticuloOrdenDataTable
    Public dtDetalleMaquinasArticulo As dsAplicacion.DetalleMaquinasArticuloOrdenDataTable
    Public dtDetalleMPArticulo As dsAplicacion.DetalleMPArticuloOrdenDataTable
    Public dtDetalleNivelesSaldo As dsAplicacion.DetalleNivelesSaldoOrdenDataTable
    Public dtDetalleDocumentacion As dsAplicacion.DetalleDocumentacionOrdenDataTable
    Public dtDetalleProcesos As dsAplicacion.DetalleProcesosOrdenDataTable
    Public dtDetalleEtiquetadoOrden As dsAplicacion.DetalleEtiquetadoOrdenDataTable


    ''' <summary>
    ''' Builds an order with only the initial values and no database access.
    ''' </summary>
    Public Sub New()

        InicializarVariables()

    End Sub


    ''' <summary>
    ''' Loads an order and all its detail tables by order number; if no order matches, the object
    ''' keeps its initial values and no detail query runs.
    ''' </summary>
    Public Sub New(ByVal CodigoOrden As String)
        InicializarVariables()
        Dim dtOrden As New DataTable
        ' Single quotes are doubled so the code can sit inside the SQL string literals; the same
        ' escaped value is reused by every query below.
        Dim CodigoSQL As String = Replace(CodigoOrden, "'", "''")
        ' The outer joins keep the order even when its operator or client no longer exists; the
        ' missing names then arrive as nulls and are handled by ExtraeCampo.
        ConsultaSQL("SELECT Operarios.Nombre As Operario,Clientes.Nombre AS Cliente, Ordenes.* FROM Ordenes " & _
                    " LEFT OUTER JOIN Operarios ON Ordenes.NOperario=Operarios.NOperario" & _
                    " LEFT OUTER JOIN Clientes ON Ordenes.NCliente=Clientes.NCliente WHERE Ordenes.NOrden='" & CodigoSQL & "'", dtOrden)
        If dtOrden.Rows.Count > 0 Then
            With dtOrden.Rows(0)
                SerieOrden = Mid(ExtraeCampo(.Item("NOrden")), 1, 1)
                NOrden = ExtraeCampo(.Item("NOrden"))
                NOrdenModificando = ExtraeCampo(.Item("NOrden"))
                Descripcion = ExtraeCampo(.Item("Descripcion"))
                Observaciones = ExtraeCampo(.Item("Observaciones"))
                NOperario = ExtraeCampo(.Item("NOperario"))
                NombreOperario = ExtraeCampo(.Item("Operario"))
                NCliente = ExtraeCampo(.Item("NCliente"))
                Cliente = ExtraeCampo(.Item("Cliente"))
                ' Null dates fall back to the server's current date, not the local clock.
                FechaOrden = ExtraeCampo(.Item("Fecha"), ObtenerFechaServidor().Date)
                FechaFinalizacion = CDate(ExtraeCampo(.Item("FechaFinalizacion"), ObtenerFechaServidor().Date))
                Estado = ExtraeCampo(.Item("Estado"), EstadosOrden.PENDIENTE)
                ' Collapses the stored value to a strict Boolean, so a null Archivado reads as
                ' False.
                Archivado = IIf(ExtraeCampo(.Item("Archivado"), False) = True, True, False)
                ConsumoMateriaPrima = ExtraeCampo(.Item("ConsumoMateriaPrima"), ConsumosMateriaPrima.Agrupado)

                ' Each null column gets a neutral default. A null CantidadProducir is recomputed
                ' as CantidadMedida*Cantidad, for example 3 units of measure holding 12 each gives
                ' 36. Ordering by Indice keeps the lines in their stored order.
                ConsultaSQL("SELECT ISNULL(DetalleArticulosOrden.Indice,0) as IDLinea,ISNULL(DetalleArticulosOrden.NArticulo,0) as NArticulo," & _
            " ISNULL(DetalleArticulosOrden.Articulo,'') as Articulo,ISNULL(DetalleArticulosOrden.Talla,'') as Talla,ISNULL(DetalleArticulosOrden.Color,'') as Color," & _
            " ISNULL(DetalleArticulosOrden.Cantidad,0) as Cantidad,ISNULL(DetalleArticulosOrden.NMedida,'') as NMedida," & _
            " ISNULL(DetalleArticulosOrden.CantidadMedida,1) as CantidadMedida,ISNULL(DetalleArticulosOrden.NPlantilla,0) as NPlantilla, " & _
            " ISNULL(DetalleArticulosOrden.Referencia,'') as Referencia," & _
            " ISNULL(DetalleArticulosOrden.CantidadProducir,DetalleArticulosOrden.CantidadMedida*DetalleArticulosOrden.Cantidad) as CantidadProducir, " & _
            " ISNULL(DetalleArticulosOrden.CantidadProducida,0) as CantidadProducida, ISNULL(DetalleArticulosOrden.ControlLotes,0) as ControlLotes, ISNULL(DetalleArticulosOrden.NLote,'') as NLote " & _
            " FROM DetalleArticulosOrden  WHERE NOrden='" & CodigoSQL & "' ORDER BY Indice", dtDetalleArticulos)


                ' A parameter whose process has no matching row is still loaded, labelled '<SIN
                ' DEFINIR>'.
                ConsultaSQL("SELECT DetalleParametrosArticulosOrden.NProceso, ISNULL(ProcesosProduccion.Nombre,'<SIN DEFINIR>') AS Proceso, DetalleParametrosArticulosOrden.NParametro, " & _
            " CaracteristicasEspecialesProduccion.Nombre AS Parametro, CaracteristicasEspecialesProduccion.TipoDato, DetalleParametrosArticulosOrden.Valor, " & _
            " CaracteristicasEspecialesProduccion.NUnidadMedida AS Unidad, CaracteristicasEspecialesProduccion.ValorMinimo, " & _
            " CaracteristicasEspecialesProduccion.ValorMaximo, CaracteristicasEspecialesProduccion.Requerido, DetalleParametrosArticulosOrden.IDLineaArticulo" & _
            " FROM DetalleParametrosArticulosOrden LEFT OUTER JOIN ProcesosProduccion ON DetalleParametrosArticulosOrden.NProceso = ProcesosProduccion.Codigo" & _
            " LEFT OUTER JOIN CaracteristicasEspecialesProduccion ON DetalleParametrosArticulosOrden.NParametro = CaracteristicasEspecialesProduccion.Codigo" & _
            " WHERE NOrden='" & CodigoSQL & "' ORDER BY DetalleParametrosArticulosOrden.Indice", dtDetalleParametrosArticulo)

                ConsultaSQL("SELECT DetalleMaquinasArticulosOrden.IDLineaArticulo, DetalleMaquinasArticulosOrden.NProceso, DetalleMaquinasArticulosOrden.NMaquina," & _
            " Maquinas.Nombre AS Maquina,DetalleMaquinasArticulosOrden.PiezasMolde " & _
            " FROM DetalleMaquinasArticulosOrden LEFT OUTER JOIN Maquinas ON DetalleMaquinasArticulosOrden.NMaquina=Maquinas.Codigo" & _
            " WHERE NOrden='" & CodigoSQL & "' ORDER BY DetalleMaquinasArticulosOrden.NMaquina", dtDetalleMaquinasArticulo)

                ' Because of the inner join, material rows with no matching MateriasPrimas record
                ' are not loaded.
                ConsultaSQL("SELECT DetalleMateriasPrimasArticulosOrden.NMateriaPrima, MateriasPrimas.Referencia, MateriasPrimas.Nombre AS MateriaPrima," & _
          " MateriasPrimas.Medida, DetalleMateriasPrimasArticulosOrden.Cantidad, DetalleMateriasPrimasArticulosOrden.Color, DetalleMateriasPrimasArticulosOrden.IDLineaArticulo, " & _
          " isnull(DetalleMateriasPrimasArticulosOrden.ConsumoAutomaticoMP,0) AS ConsumoAutomaticoMP, isnull(DetalleMateriasPrimasArticulosOrden.ControlLotes,0) AS ControlLotes" & _
          " FROM DetalleMateriasPrimasArticulosOrden INNER JOIN MateriasPrimas ON DetalleMateriasPrimasArticulosOrden.NMateriaPrima = MateriasPrimas.NMateriaPrima " & _
          " WHERE NOrden='" & CodigoSQL & "' ORDER BY Indice", dtDetalleMPArticulo)

                ' NNivel -1 is shown as 'OK' and any other value takes its level name. The inner
                ' join to Articulos drops rows whose article no longer exists.
                ConsultaSQL("SELECT DetalleNivelesSaldoOrden.IDLineaArticulo, DetalleNivelesSaldoOrden.NNivel, CASE DetalleNivelesSaldoOrden.NNivel WHEN -1 THEN 'OK' ELSE NivelesSaldo.Nombre END AS NivelSaldo," & _
        " DetalleNivelesSaldoOrden.NArticulo, Articulos.Referencia, Articulos.Nombre AS Articulo, DetalleNivelesSaldoOrden.Talla, DetalleNivelesSaldoOrden.Color" & _
        " FROM DetalleNivelesSaldoOrden INNER JOIN Articulos ON DetalleNivelesSaldoOrden.NArticulo = Articulos.NArticulo LEFT OUTER JOIN" & _
                    " NivelesSaldo ON DetalleNivelesSaldoOrden.NNivel = NivelesSaldo.Codigo WHERE NOrden='" & CodigoSQL & "'", dtDetalleNivelesSaldo)


                ' Brings back the stored document content and its extension together with the
                ' descriptive fields.
                ConsultaSQL("SELECT NDocumento,NombreDocumento,Descripcion,Documento,Extension FROM DetalleDocumentacionOrden " & _
                      " WHERE NOrden='" & CodigoSQL & "' ORDER BY NDocumento", dtDetalleDocumentacion)

                ' Processes are ordered by OrdenProceso, which sets the sequence the order's steps
                ' follow. Only processes that still exist in ProcesosProduccion are loaded; a
                ' missing supplier yields empty strings.
                ConsultaSQL("SELECT IDLineaArticulo, isnull(Estado,0) AS Estado, NProceso,isnull(Creacion,0) as Creacion,isnull(Validacion,0) as Validacion,isnull(Envase1,0) as Envase1,isnull(Envase2,0) as Envase2,isnull(Envase3,0) as Envase3,isnull(Finalizacion,0) as Finalizacion, ProcesosProduccion.Nombre as Proceso,Estado,NomEnvase1,NomEnvase2,NomEnvase3,CreacionAutomaticaEnvase1,CreacionAutomaticaEnvase2,CreacionAutomaticaEnvase3,CantidadAutomaticaEnvase1,CantidadAutomaticaEnvase2,CantidadAutomaticaEnvase3, OrdenProceso," & _
                    " isnull(ProcesosProduccion.TipoProceso,0) AS TipoProceso, isnull(DetalleProcesosOrden.NProveedor,'') AS NProveedor," & _
                    " isnull(Proveedores.Nombre,'') AS Proveedor, isnull(ObservacionesProveedor,'') AS ObservacionesProveedor, isnull(ConexionMaquinas,'') AS ConexionMaquinas," & _
                    " isnull(EspecificarUnidadesMolde,'') AS EspecificarUnidadesMolde, isnull(Estado,0) as Estado , isnull(OcultarNivelesSaldo,0) AS OcultarNivelesSaldo, isnull(EspecificarMotivoSaldo,0) AS EspecificarMotivoSaldo  " & _
                    " FROM DetalleProcesosOrden INNER JOIN ProcesosProduccion ON ProcesosProduccion.Codigo=DetalleProcesosOrden.NProceso LEFT OUTER JOIN Proveedores ON DetalleProcesosOrden.NProveedor = Proveedores.NProveedor WHERE NOrden='" & CodigoSQL & "' " & _
                    " ORDER BY DetalleProcesosOrden.OrdenProceso", dtDetalleProcesos)


                ' Level -1 is labelled 'OK', 0 'DESECHAR', and any other value takes its level
                ' name. The label design is matched on both the label index and the design number.
                ConsultaSQL("SELECT DetalleEtiquetadoOrden.IDLineaArticulo, DetalleEtiquetadoOrden.NProceso, DetalleEtiquetadoOrden.NNivel AS NNivelSaldo, DetalleEtiquetadoOrden.IDEtiqueta, DetalleEtiquetadoOrden.NCopias, " & _
                            " CASE NNivel WHEN '-1' THEN 'OK' WHEN 0 THEN 'DESECHAR' ELSE NivelesSaldo.Nombre END AS NivelSaldo, DetalleEtiquetadoOrden.TipoEtiqueta, DetalleDiseñoEtiquetas.Nombre, DetalleEtiquetadoOrden.NDiseñoEtiqueta" & _
                            " FROM DetalleEtiquetadoOrden LEFT OUTER JOIN DetalleDiseñoEtiquetas ON DetalleEtiquetadoOrden.IDEtiqueta = DetalleDiseñoEtiquetas.Indice AND " & _
                            " DetalleEtiquetadoOrden.NDiseñoEtiqueta = DetalleDiseñoEtiquetas.NDiseño LEFT OUTER JOIN NivelesSaldo ON DetalleEtiquetadoOrden.NNivel = NivelesSaldo.Codigo" & _
                            " WHERE NOrden='" & CodigoSQL & "' ORDER BY NProceso,NNivel,TipoEtiqueta,DetalleEtiquetadoOrden.Indice", dtDetalleEtiquetadoOrden)

            End With
        End If

    End Sub

    ''' <summary>
    ''' Creates a new order from a needs table, giving it a fresh code for the chosen series and
    ''' stamping the current operator and the server date.
    ''' </summary>
    Public Sub New(ByVal dtArticulosNecesidades As dsAplicacion.ArticulosNecesidadesDataTable, Optional ByVal Serie As String = "A", Optional ByVal NCliente As String = "")
        InicializarVariables()

        ' The generated code depends on the series and on the server date.
        NOrden = AsignarCodigo(Serie, ObtenerFechaServidor())
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        FechaOrden = ObtenerFechaServidor().Date
        FechaFinalizacion = ObtenerFechaServidor.Date
        Estado = EstadosOrden.PENDIENTE
        Archivado = False
        ' The client name is looked up only when a client code is given; if the code is not found,
        ' Cliente keeps its initial value.
        If NCliente <> "" Then
            Dim dtCliente As New DataTable
            ConsultaSQL("SELECT Nombre FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", dtCliente)
            If dtCliente.Rows.Count > 0 Then
                Cliente = ExtraeCampo(dtCliente.Rows(0).Item("Nombre"))
            End If
        End If
        Dim IDLinea As Integer


        For Each rowArticuloNecesidad As dsAplicacion.ArticulosNecesidadesRow In dtArticulosNecesidades.Rows

            ' Quantity to produce is Cantidad*CantidadMedida, quantity produced starts at 0 and
            ' the batch is empty. IDLinea and the template number are narrowed to Short, so values
            ' above 32767 raise an overflow.
            dtDetalleArticulos.AddDetalleArticulosOrdenRow(CShort(IDLinea), CLng(rowArticuloNecesidad.NArticulo), rowArticuloNecesidad.NombreArticulo, _
                                                           rowArticuloNecesidad.Talla, rowArticuloNecesidad.Color, rowArticuloNecesidad.Cantidad, _
                                                           rowArticuloNecesidad.NMedida, rowArticuloNecesidad.CantidadMedida, _
                                                           CShort(rowArticuloNecesidad.NPlantillaProduccion), rowArticuloNecesidad.Referencia, _
                                                           (rowArticuloNecesidad.Cantidad * rowArticuloNecesidad.CantidadMedida), 0, "", rowArticuloNecesidad.ControlLotes)
            ' The article row must exist before these calls, and every call receives the same
            ' IDLinea so the rows they add link to this line.
            AñadirParametrosArticulo(IDLinea, rowArticuloNecesidad.NPlantillaProduccion)
            AñadirMaquinasArticulo(IDLinea, rowArticuloNecesidad.NPlantillaProduccion)
            AñadirProcesosArticulo(IDLinea, rowArticuloNecesidad.NPlantillaProduccion, NCliente, rowArticuloNecesidad.NArticulo, rowArticuloNecesidad.Talla, rowArticuloNecesidad.Color)

            'pasamos las MP automáticas a la orden    
            AñadirMateriasPrimasArticulo(IDLinea, rowArticuloNecesidad.NPlantillaProduccion, rowArticuloNecesidad.NArticulo, rowArticuloNecesidad.Talla, rowArticuloNecesidad.Color, rowArticuloNecesidad.Cantidad * rowArticuloNecesidad.CantidadMedida)
            ' Balance levels are copied from the same template, using the article, size and colour
            ' of this line.
            AñadirNivelSaldoArticulo(IDLinea, rowArticuloNecesidad.NPlantillaProduccion, rowArticuloNecesidad.NArticulo, rowArticuloNecesidad.Talla, rowArticuloNecesidad.Color)
            IDLinea += 1
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the parameter rows of one article line from the production template's processes and
    ''' their special characteristics.
    ''' </summary>
    Public Sub AñadirParametrosArticulo(ByVal IDLinea As Integer, ByVal NPlantilla As Integer)
        ' This local shares its name with the class's process table and hides it inside this
        ' method; here it only holds the query result for the parameters.
        Dim dtDetalleProcesos As New dsAplicacion.DetalleParametrosArticuloOrdenDataTable
        ' CurrentRows leaves out rows already marked deleted, so the loop below ends once this
        ' line has no remaining rows.
        Dim dvAEliminar As New DataView(dtDetalleParametrosArticulo, "IDLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        ' Deletes from the end because the view shrinks after each delete; rows added since the
        ' last AcceptChanges disappear, while loaded rows remain marked deleted.
        Do While dvAEliminar.Count > 0
            dvAEliminar.Delete(dvAEliminar.Count - 1)
        Loop
        ' IDLinea is written as a literal column so each returned row already carries its line.
        ' Valor starts empty. The right outer join keeps processes that have no characteristic,
        ' giving NParametro 0 and an empty name.
        ConsultaSQL("SELECT '" & IDLinea & "' AS IDLineaArticulo, ProduccionProcesosGrupos.NProceso,ProcesosProduccion.Nombre AS Proceso, isnull(CaracteristicasEspecialesProduccion.Codigo,0) AS NParametro," & _
                   " isnull(CaracteristicasEspecialesProduccion.Nombre,'') AS Parametro, isnull(CaracteristicasEspecialesProduccion.TipoDato,0) AS TipoDato, '' AS Valor, " & _
                   " CaracteristicasEspecialesProduccion.NUnidadMedida AS Unidad, isnull(CaracteristicasEspecialesProduccion.ValorMinimo,0) as ValorMinimo," & _
                   " isnull(CaracteristicasEspecialesProduccion.ValorMaximo,0) as ValorMaximo, isnull(CaracteristicasEspecialesProduccion.Requerido,0) as Requerido" & _
                   " FROM CaracteristicasEspecialesProduccion RIGHT OUTER JOIN ProduccionGrupos INNER JOIN ProduccionProcesosGrupos INNER JOIN ProcesosProduccion ON" & _
                   " ProduccionProcesosGrupos.NProceso = ProcesosProduccion.Codigo ON  ProduccionGrupos.NProceso = ProduccionProcesosGrupos.NProceso AND" & _
                   " ProduccionGrupos.NGrupo = ProduccionProcesosGrupos.NGrupo ON CaracteristicasEspecialesProduccion.Codigo = ProduccionGrupos.NCaracteristica WHERE ProduccionProcesosGrupos.NGrupo = '" & _
                   NPlantilla & "'" & _
                   " ORDER BY  ProduccionProcesosGrupos.Indice", dtDetalleProcesos)

        ' Copies each result row into the order table, so rows for other lines are untouched.
        For Each rowDetalleParamentroArticulo As dsAplicacion.DetalleParametrosArticuloOrdenRow In dtDetalleProcesos.Rows
            dtDetalleParametrosArticulo.AddDetalleParametrosArticuloOrdenRow(rowDetalleParamentroArticulo.NProceso, rowDetalleParamentroArticulo.Proceso, _
       rowDetalleParamentroArticulo.NParametro, rowDetalleParamentroArticulo.Parametro, rowDetalleParamentroArticulo.TipoDato, rowDetalleParamentroArticulo.Valor, _
       rowDetalleParamentroArticulo.Unidad, rowDetalleParamentroArticulo.ValorMinimo, rowDetalleParamentroArticulo.ValorMaximo, rowDetalleParamentroArticulo.Requerido, rowDetalleParamentroArticulo.IDLineaArticulo)

        Next

    End Sub
    ''' <summary>
    ''' Rebuilds the machine rows of one article line from the machines assigned to the production
    ''' template.
    ''' </summary>
    Public Sub AñadirMaquinasArticulo(ByVal IDLinea As Integer, ByVal NPlantilla As Integer)
        Dim dtDetalleMaquinas As New dsAplicacion.DetalleMaquinasArticuloOrdenDataTable
        Dim dvAEliminar As New DataView(dtDetalleMaquinasArticulo, "IDLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        Do While dvAEliminar.Count > 0
            dvAEliminar.Delete(dvAEliminar.Count - 1)
        Loop

        ' The filter on ProduccionMaquinas.ngrupo keeps only machines assigned to this template,
        ' sorted by machine code.
        ConsultaSQL("SELECT '" & IDLinea & "' AS IDLineaArticulo,ProduccionMaquinas.NProceso, ProduccionMaquinas.NMaquina, Maquinas.Nombre AS Maquina " & _
                 " FROM ProduccionMaquinas RIGHT OUTER JOIN Maquinas ON ProduccionMaquinas.NMaquina = Maquinas.Codigo " & _
                 " WHERE ProduccionMaquinas.ngrupo='" & NPlantilla & "' ORDER BY Maquinas.Codigo", dtDetalleMaquinas)

        For Each rowDetalleMaquinas As dsAplicacion.DetalleMaquinasArticuloOrdenRow In dtDetalleMaquinas.Rows
            ' Pieces per mould always start at 1 for copied machines; loaded orders take the
            ' stored PiezasMolde instead.
            dtDetalleMaquinasArticulo.AddDetalleMaquinasArticuloOrdenRow(rowDetalleMaquinas.IDLineaArticulo, _
           rowDetalleMaquinas.NProceso, rowDetalleMaquinas.NMaquina, rowDetalleMaquinas.Maquina, 1)
        Next

    End Sub

End Class
