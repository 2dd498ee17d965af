' Rebuilds the per-line detail tables of a production order from database definitions: template
' processes with their labels, raw materials from the article's composition, and balance levels.
' Each Añadir method first deletes the current rows of its class-level table for the given
' IDLinea, then queries with ConsultaSQL and appends fresh rows, so calling it again for the same
' line replaces that line's rows rather than duplicating them. AñadirProcesosArticulo snapshots
' the old process rows before deleting them so their Estado can be carried over.
' ComprobacionGuardado then checks the process rows of every article line, and a shared helper
' reports whether an order already has production units.
Option Explicit On

Imports System.Data.SqlClient
Imports TextBoxConFormatoVB.TextBoxConFormatoVB.ClsFechaConFormato
Imports GestionComercial.dsAplicacion

Partial Public Class clsOrdenProduccion


#Region "AÑADIR ELEMENTOS"
    ''' <summary>
    ''' Añade los procesos predeterminados de la LineaOrden al conjunto de procesos del Artículo
    ''' </summary>
    ''' <param name="IDLinea">Identificador único de la linea de la plantilla de máquinas</param>
    ''' <param name="NPlantilla">Plantilla a añadir</param>
    Public Sub AñadirProcesosArticulo(ByVal IDLinea As Integer, ByVal NPlantilla As Integer, ByVal NCliente As String, ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String)

        ' dtEtiquetasArticulos receives the article's labels of every type, while
        ' dtEtiquetasNivelesSaldoArticulos receives only unit labels reached through the article's
        ' balance levels for the given size and colour.
        Dim dtEtiquetasArticulos As New DataTable, dtEtiquetasNivelesSaldoArticulos As New DataTable
        Dim dtDetalleProcesosTemporal As New DetalleProcesosOrdenDataTable
        Dim dtEtiquetasArticulosTemporal As New DataTable
        Dim dtProcesosAnteriores As DataTable
        Dim dvSelectProcesos As DataView, dvProcesos As DataView, dvEtiquetas As DataView
        Dim Proceso As Integer, EstadoProceso As Integer, Where As String

        ' Builds the customer filter used for unit labels. Customer-specific rows are used only
        ' when at least one unit label row exists for NCliente; otherwise, and when NCliente is
        ' empty, only rows with a null or empty customer match. This existence check is not
        ' restricted to NArticulo. Example: NCliente "C1" with no unit label rows yields the
        ' generic filter.
        If NCliente <> "" Then
            ConsultaSQL("SELECT * FROM DetalleEtiquetadoArticulo WHERE TipoEtiqueta=" & clsDefinicionOrden.TipoEtiqueta.Unidad & " AND NCliente='" & Replace(NCliente, "'", "''") & "'", dtEtiquetasArticulosTemporal, -1)
            If dtEtiquetasArticulosTemporal.Rows.Count > 0 Then
                Where = " AND (NCliente='" & Replace(NCliente, "'", "''") & "')"
            Else
                Where = " AND isnull(NCliente,'')=''"
            End If

        Else
            Where = " AND isnull(NCliente,'')=''"

        End If

        ' Copies the non-deleted process rows before the line's rows are deleted, so their Estado
        ' values stay readable afterwards. Deleted rows are skipped because their ItemArray cannot
        ' be read.
        dtProcesosAnteriores = dtDetalleProcesos.Clone()
        For Each drProceso As DataRow In dtDetalleProcesos.Rows
            If drProceso.RowState <> DataRowState.Deleted Then dtProcesosAnteriores.Rows.Add(drProceso.ItemArray)
        Next

        ' Old processes of this line, in snapshot order; they are read by position in the template
        ' loop to carry Estado over.
        dvSelectProcesos = New DataView(dtProcesosAnteriores, "IDLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        ' Deletes from the last index. With CurrentRows a deleted row leaves the view, so Count
        ' shrinks on every pass until the line has no processes left.
        dvProcesos = New DataView(dtDetalleProcesos, "IDLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        While dvProcesos.Count > 0
            dvProcesos.Delete(dvProcesos.Count - 1)
        End While

        ' Clears this line's labels the same way, so only labels for the new template's processes
        ' remain.
        dvEtiquetas = New DataView(dtDetalleEtiquetadoOrden, "IDLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        While dvEtiquetas.Count > 0
            dvEtiquetas.Delete(dvEtiquetas.Count - 1)
        End While

        ' The first half of the UNION takes unit labels filtered by customer. The second half
        ' takes every other label type for the article, whatever the customer. The LEFT join keeps
        ' labels whose design is missing, leaving Nombre null. UNION also drops duplicate rows.
        ConsultaSQL("SELECT DetalleEtiquetadoArticulo.Indice, DetalleEtiquetadoArticulo.IDEtiqueta, DetalleEtiquetadoArticulo.NCopias, DetalleEtiquetadoArticulo.TipoEtiqueta, DetalleDiseñoEtiquetas.Nombre, DetalleEtiquetadoArticulo.NDiseñoEtiqueta FROM DetalleEtiquetadoArticulo LEFT OUTER JOIN DetalleDiseñoEtiquetas ON DetalleEtiquetadoArticulo.IDEtiqueta = DetalleDiseñoEtiquetas.Indice AND " & _
                " DetalleEtiquetadoArticulo.NDiseñoEtiqueta = DetalleDiseñoEtiquetas.NDiseño " & _
                " WHERE TipoEtiqueta=" & clsDefinicionOrden.TipoEtiqueta.Unidad & " AND NArticulo='" & NArticulo & "'" & Where & " UNION " & _
                " SELECT DetalleEtiquetadoArticulo.Indice, DetalleEtiquetadoArticulo.IDEtiqueta, DetalleEtiquetadoArticulo.NCopias, DetalleEtiquetadoArticulo.TipoEtiqueta, DetalleDiseñoEtiquetas.Nombre, DetalleEtiquetadoArticulo.NDiseñoEtiqueta FROM DetalleEtiquetadoArticulo LEFT OUTER JOIN DetalleDiseñoEtiquetas ON DetalleEtiquetadoArticulo.IDEtiqueta = DetalleDiseñoEtiquetas.Indice AND " & _
                " DetalleEtiquetadoArticulo.NDiseñoEtiqueta = DetalleDiseñoEtiquetas.NDiseño " & _
                " WHERE TipoEtiqueta<>" & clsDefinicionOrden.TipoEtiqueta.Unidad & " AND NArticulo='" & NArticulo & "'" & " ORDER BY DetalleEtiquetadoArticulo.Indice", dtEtiquetasArticulos, -1)

        ' Unit labels belonging to the balance-level articles linked to this article, size and
        ' colour. The inner join with NivelesSaldo drops levels without a matching code. The same
        ' customer filter is applied.
        ConsultaSQL("SELECT DetalleEtiquetadoArticulo.IDEtiqueta, DetalleEtiquetadoArticulo.NCopias, DetalleEtiquetadoArticulo.TipoEtiqueta, DetalleDiseñoEtiquetas.Nombre, DetalleEtiquetadoArticulo.NDiseñoEtiqueta, DetalleNivelesSaldoArticulo.NNivelSaldo, NivelesSaldo.Nombre AS NivelSaldo FROM DetalleEtiquetadoArticulo INNER JOIN DetalleNivelesSaldoArticulo ON DetalleEtiquetadoArticulo.NArticulo = DetalleNivelesSaldoArticulo.NArticuloNivelSaldo" & _
                " INNER JOIN NivelesSaldo ON DetalleNivelesSaldoArticulo.NNivelSaldo = NivelesSaldo.Codigo LEFT OUTER JOIN DetalleDiseñoEtiquetas ON DetalleEtiquetadoArticulo.IDEtiqueta = DetalleDiseñoEtiquetas.Indice AND DetalleEtiquetadoArticulo.NDiseñoEtiqueta = DetalleDiseñoEtiquetas.NDiseño " & _
                " WHERE TipoEtiqueta=" & clsDefinicionOrden.TipoEtiqueta.Unidad & " AND DetalleNivelesSaldoArticulo.NArticulo='" & NArticulo & "' AND DetalleNivelesSaldoArticulo.Talla='" & Replace(Talla, "'", "''") & "' AND DetalleNivelesSaldoArticulo.Color='" & Replace(Color, "'", "''") & "' " & Where & " ORDER BY DetalleEtiquetadoArticulo.Indice", dtEtiquetasNivelesSaldoArticulos, -1)

        ' Template steps ordered by their Indice, which is also returned as OrdenProceso. Nullable
        ' flags are defaulted to 0 so the typed row properties can be read without null errors.
        ConsultaSQL("SELECT ProcesosProduccion.Nombre AS Proceso,isnull(ProcesosProduccion.TipoProceso,0) AS TipoProceso,isnull(ProduccionProcesosGrupos.ConexionMaquinas,0) AS ConexionMaquinas,isnull(ProduccionProcesosGrupos.EspecificarUnidadesMolde,0) AS EspecificarUnidadesMolde,isnull(ProduccionProcesosGrupos.OcultarNivelesSaldo,0) AS OcultarNivelesSaldo,isnull(ProduccionProcesosGrupos.EspecificarMotivoSaldo,0) AS EspecificarMotivoSaldo, ProduccionProcesosGrupos.Indice AS OrdenProceso, ProduccionProcesosGrupos.*  FROM ProduccionProcesosGrupos INNER JOIN ProcesosProduccion ON ProduccionProcesosGrupos.NProceso = ProcesosProduccion.Codigo " & _
                " WHERE ProduccionProcesosGrupos.NGrupo = '" & NPlantilla & "' ORDER BY ProduccionProcesosGrupos.Indice", dtDetalleProcesosTemporal, -1)

        'Recorremos los procesos de la plantilla y los anotamos
        For Each drSelect As DetalleProcesosOrdenRow In dtDetalleProcesosTemporal.Rows
            ' Estado is matched by position, not by process number: the Proceso-th old process of
            ' this line gives the Estado of the Proceso-th template step. If there are fewer old
            ' rows, or the read fails, it becomes 0. Example: the line had 2 processes and the
            ' template has 3, so the third step gets 0.
            Try : EstadoProceso = ExtraeCampo(dvSelectProcesos.ToTable.Rows(Proceso).Item("Estado"), "", "dd/MM/yy") : Catch : EstadoProceso = 0 : End Try
            ' The three empty strings are fixed values for those columns of every new process row.
            dtDetalleProcesos.AddDetalleProcesosOrdenRow(IDLinea, drSelect.NProceso, drSelect.Proceso, drSelect.Creacion, drSelect.Validacion, drSelect.Envase1, drSelect.Envase2, drSelect.Envase3, drSelect.Finalizacion, drSelect.NomEnvase1, drSelect.NomEnvase2, drSelect.NomEnvase3, drSelect.CreacionAutomaticaEnvase1, drSelect.CreacionAutomaticaEnvase2, drSelect.CreacionAutomaticaEnvase3, drSelect.CantidadAutomaticaEnvase1, drSelect.CantidadAutomaticaEnvase2, drSelect.CantidadAutomaticaEnvase3, drSelect.OrdenProceso, drSelect.TipoProceso, drSelect.EtiquetadoUnidad, drSelect.EtiquetadoEnvase1, drSelect.EtiquetadoEnvase2, drSelect.EtiquetadoEnvase3, "", "", "", drSelect.ConexionMaquinas, drSelect.EspecificarUnidadesMolde, EstadoProceso, drSelect.OcultarNivelesSaldo, drSelect.EspecificarMotivoSaldo)

            ' A unit-labelled step receives the article's general unit labels (SinNivel, name
            ' "OK") followed by one row per balance-level label, carrying that level's number and
            ' name.
            If drSelect.EtiquetadoUnidad = True Then
                dvEtiquetas = New DataView(dtEtiquetasArticulos, "TipoEtiqueta=" & clsDefinicionOrden.TipoEtiqueta.Unidad, "", DataViewRowState.CurrentRows)
                For Each drEtiqueta As DataRow In dvEtiquetas.ToTable.Rows
                    dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(IDLinea, drSelect.NProceso, clsDefinicionOrden.TipoNivelSaldo.SinNivel, drEtiqueta("IDEtiqueta"), drEtiqueta("NCopias"), "OK", drEtiqueta("Nombre"), clsDefinicionOrden.TipoEtiqueta.Unidad, drEtiqueta("NDiseñoEtiqueta"))

                Next

                For Each drEtiqueta As DataRow In dtEtiquetasNivelesSaldoArticulos.Rows
                    dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(IDLinea, drSelect.NProceso, drEtiqueta("NNivelSaldo"), drEtiqueta("IDEtiqueta"), drEtiqueta("NCopias"), drEtiqueta("NivelSaldo"), drEtiqueta("Nombre"), clsDefinicionOrden.TipoEtiqueta.Unidad, drEtiqueta("NDiseñoEtiqueta"))
                Next

            End If

            ' Each Envase flag adds that package type's labels from dtEtiquetasArticulos, with
            ' level 0 and an empty level name.
            If drSelect.EtiquetadoEnvase1 = True Then
                dvEtiquetas = New DataView(dtEtiquetasArticulos, "TipoEtiqueta=" & clsDefinicionOrden.TipoEtiqueta.Envase1, "", DataViewRowState.CurrentRows)
                For Each drEtiqueta As DataRow In dvEtiquetas.ToTable.Rows
                    dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(IDLinea, drSelect.NProceso, 0, drEtiqueta("IDEtiqueta"), drEtiqueta("NCopias"), "", drEtiqueta("Nombre"), clsDefinicionOrden.TipoEtiqueta.Envase1, drEtiqueta("NDiseñoEtiqueta"))
                Next
            End If

            If drSelect.EtiquetadoEnvase2 = True Then
                dvEtiquetas = New DataView(dtEtiquetasArticulos, "TipoEtiqueta=" & clsDefinicionOrden.TipoEtiqueta.Envase2, "", DataViewRowState.CurrentRows)
                For Each drEtiqueta As DataRow In dvEtiquetas.ToTable.Rows
                    dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(IDLinea, drSelect("NProceso"), 0, drEtiqueta("IDEtiqueta"), drEtiqueta("NCopias"), "", drEtiqueta("Nombre"), clsDefinicionOrden.TipoEtiqueta.Envase2, drEtiqueta("NDiseñoEtiqueta"))
                Next
            End If
            If drSelect.EtiquetadoEnvase3 = True Then
                dvEtiquetas = New DataView(dtEtiquetasArticulos, "TipoEtiqueta=" & clsDefinicionOrden.TipoEtiqueta.Envase3, "", DataViewRowState.CurrentRows)
                For Each drEtiqueta As DataRow In dvEtiquetas.ToTable.Rows
                    dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(IDLinea, drSelect("NProceso"), 0, drEtiqueta("IDEtiqueta"), drEtiqueta("NCopias"), "", drEtiqueta("Nombre"), clsDefinicionOrden.TipoEtiqueta.Envase3, drEtiqueta("NDiseñoEtiqueta"))
                Next
            End If

            ' Advances in step with the template rows, keeping the position used for Estado
            ' aligned with the template order.
            Proceso += 1
        Next

    End Sub

    ''' <summary>
    ''' Carga las materias primas que se añaden automaticamente por la receta indicada en la ficha del artículo
    ''' </summary>
    ''' <remarks></remarks>
    Public Function AñadirMateriasPrimasArticulo(ByVal IDLinea As Integer, ByVal NPlantilla As Integer, ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, ByVal Cantidad As Double)

        Dim drMP As DetalleMPArticuloOrdenRow
        Dim dtMPArticulos As New DetalleMPArticuloOrdenDataTable
        Dim ConsumoAutomaticoMP As Boolean
        Dim dtGruposProduccion As New Data.DataTable

        ' Removes this line's current raw materials before the composition is loaded again.
        Dim dvMateriasPrimas As New Data.DataView(dtDetalleMPArticulo, "IDLineaArticulo=" & IDLinea, "", Data.DataViewRowState.CurrentRows)
        While dvMateriasPrimas.Count > 0
            dvMateriasPrimas.Delete(dvMateriasPrimas.Count - 1)
        End While


        ' ConsumoAutomaticoMP stays False when the template group is not found; otherwise it is
        ' read with ExtraeCampo, with False passed as the default argument.
        ConsultaSQL("SELECT * FROM GruposProduccion WHERE Codigo='" & NPlantilla & "'", dtGruposProduccion, -1)
        If dtGruposProduccion.Rows.Count > 0 Then ConsumoAutomaticoMP = ExtraeCampo(dtGruposProduccion.Rows(0).Item("ConsumoAutomaticoMP"), False, "dd/MM/yy")
        ' Each composition quantity is multiplied in SQL by Cantidad. Str always writes a period
        ' as the decimal separator, and SQL Server converts the quoted text to a number. Example:
        ' a composition of 0.5 with Cantidad 10 gives 5. IDLinea is returned as a column so every
        ' row carries the line.
        ConsultaSQL("Select isnull(MateriasPrimas.ControlLotes,0) AS ControlLotes, ComposicionArticulos.NMateriaPrima, isnull(MateriasPrimas.Referencia,'') AS Referencia, isnull(MateriasPrimas.Nombre,'') as MateriaPrima, isnull(MateriasPrimas.Medida,'') as Medida," & _
                    "ComposicionArticulos.Cantidad * '" & Str(Cantidad) & "' AS Cantidad,ComposicionArticulos.ColorMP as Color, '" & IDLinea & "' AS IDLineaArticulo FROM ComposicionArticulos LEFT OUTER JOIN MateriasPrimas ON MateriasPrimas.NMateriaPrima=ComposicionArticulos.NMateriaPrima " & _
                    " WHERE ComposicionArticulos.NArticulo='" & Replace(NArticulo, "'", "''") & "' AND Talla='" & Replace(Talla, "'", "''") & "' AND Color='" & Replace(Color, "'", "''") & " '", dtMPArticulos, -1)

        ' Every composition row is appended to the line with 0 in the eighth position, the group's
        ' ConsumoAutomaticoMP flag, and the raw material's ControlLotes value.
        For Each drMP In dtMPArticulos.Rows
            dtDetalleMPArticulo.AddDetalleMPArticuloOrdenRow(drMP.NMateriaPrima, drMP.Referencia, drMP.MateriaPrima, drMP.Medida, drMP.Cantidad, drMP.Color, drMP.IDLineaArticulo, 0, ConsumoAutomaticoMP, drMP.ControlLotes)

        Next

    End Function

    ''' <summary>
    ''' Carga los niveles de saldo que se añaden automaticamente por la definición configurada en la plantilla
    ''' </summary>
    ''' <remarks></remarks>
    Public Function AñadirNivelSaldoArticulo(ByVal IDLinea As Integer, ByVal NPlantilla As Integer, ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String)

        Dim dtArticulos As New DetalleNivelesSaldoOrdenDataTable

        ' Clears this line's balance-level rows first, so repeated calls do not accumulate them.
        Dim dvNivelesSaldo As New Data.DataView(dtDetalleNivelesSaldo, "IDLineaArticulo=" & IDLinea, "", Data.DataViewRowState.CurrentRows)
        While dvNivelesSaldo.Count > 0
            dvNivelesSaldo.Delete(dvNivelesSaldo.Count - 1)
        End While

        'Creamos las filas para control de saldos
        ConsultaSQL("SELECT Articulos.Referencia, Articulos.Nombre AS Articulo FROM Articulos WHERE NArticulo='" & Replace(NArticulo, "'", "''") & "'", dtArticulos, -1)
        ' The article itself becomes the base row, with "OK" and SinNivel. It is added only when
        ' the article exists in Articulos.
        If dtArticulos.Rows.Count > 0 Then dtDetalleNivelesSaldo.AddDetalleNivelesSaldoOrdenRow(IDLinea, "OK", NArticulo, dtArticulos.Rows(0).Item("Referencia"), dtArticulos.Rows(0).Item("Articulo"), Talla, Color, clsDefinicionOrden.TipoNivelSaldo.SinNivel)

        ' Adds the balance levels that are both configured for the template group and defined for
        ' this article, size and colour. Levels whose level article is not found are excluded by
        ' the IS NOT NULL condition. The same dtArticulos table is reused as the query target.
        ConsultaSQL("SELECT NivelesSaldo.Nombre AS NivelSaldo, ProduccionNivelesSaldo.NNivel, Articulos.NArticulo, Articulos.Referencia, Articulos.Nombre AS Articulo, DetalleNivelesSaldoArticulo.TallaNivelSaldo as Talla, DetalleNivelesSaldoArticulo.ColorNivelSaldo AS Color FROM DetalleNivelesSaldoArticulo INNER JOIN ProduccionNivelesSaldo ON DetalleNivelesSaldoArticulo.NNivelSaldo = ProduccionNivelesSaldo.NNivel LEFT OUTER JOIN Articulos ON DetalleNivelesSaldoArticulo.NArticuloNivelSaldo  = Articulos.NArticulo LEFT OUTER JOIN NivelesSaldo ON DetalleNivelesSaldoArticulo.NNivelSaldo = NivelesSaldo.Codigo " & _
                     "WHERE Articulos.NArticulo IS NOT NULL AND ProduccionNivelesSaldo.NGrupo='" & NPlantilla & "' AND DetalleNivelesSaldoArticulo.NArticulo='" & Replace(NArticulo, "'", "''") & "' AND DetalleNivelesSaldoArticulo.Talla='" & Replace(Talla, "'", "''") & "' AND DetalleNivelesSaldoArticulo.Color='" & Replace(Color, "'", "''") & "'", dtArticulos, -1)

        For Each drFila As DetalleNivelesSaldoOrdenRow In dtArticulos.Rows
            dtDetalleNivelesSaldo.AddDetalleNivelesSaldoOrdenRow(IDLinea, drFila.NivelSaldo, drFila.NArticulo, drFila.Referencia, drFila.Articulo, drFila.Talla, drFila.Color, drFila.NNivel)
        Next

    End Function

#End Region

    ''' <summary>
    ''' For every article line, exactly one process must be flagged as creation and exactly one as
    ''' finalization. The first message that applies is returned. When every line passes, the
    ''' function ends without Return and gives Nothing. A line with no processes fails the last
    ''' check.
    ''' </summary>
    Public Function ComprobacionGuardado() As String

        Dim dvProcesos As DataView, dtProcesos As DataTable
        Dim creacion As Boolean, finalizacion As Boolean

        For Each drArticulos As DetalleArticulosOrdenRow In dtDetalleArticulos.Rows
            dvProcesos = New DataView(dtDetalleProcesos, "IDLineaArticulo=" & drArticulos.IDLinea, "", DataViewRowState.CurrentRows)

            creacion = False
            finalizacion = False

            ' The view is copied to a table so the loop reads a stable set of this line's current
            ' process rows.
            dtProcesos = dvProcesos.ToTable()

            For Each drProceso As DataRow In dtProcesos.Rows
                'Comprobamos la creacion
                If ExtraeCampo(drProceso("Creacion"), False, "dd/MM/yy") = True Then
                    If creacion = True Then
                        Return "La creacion solo se puede indicar en una fase"

                    Else
                        creacion = True

                    End If

                End If

                'Comprobamos la finalizacion
                If ExtraeCampo(drProceso("Finalizacion"), False, "dd/MM/yy") = True Then
                    If finalizacion = True Then
                        Return "La finalizacion solo se puede indicar en una fase"

                    Else
                        finalizacion = True

                    End If

                End If

            Next

            ' Or evaluates both sides, which is harmless here because both sides are plain Boolean
            ' variables.
            If finalizacion = False Or creacion = False Then
                Return "Debe definir obligatoriamente una fase de creacion y otra de finalizacion"

            End If

        Next

    End Function

    ''' <summary>
    ''' Devuelve los niveles de saldo guardados en la BBDD
    ''' </summary>
    ''' <returns>Datatable con niveles de saldo</returns>
    ''' <remarks></remarks>
    Private Function ObtenerNivelesSaldo() As DataTable

        ' Returns every row of NivelesSaldo with all columns, read fresh on each call.
        Dim dtNivelesSaldo As New DataTable

        ConsultaSQL("SELECT * FROM NivelesSaldo", dtNivelesSaldo, -1)
        Return dtNivelesSaldo

    End Function

    ''' <summary>
    ''' Shared, so it needs no order instance. It returns True when at least one UnidadesProduccion
    ''' row exists for NOrden; the quotes in NOrden are doubled before it is placed in the query.
    ''' </summary>
    Public Shared Function ComprobarValidacionUnidades(ByVal NOrden As String) As Boolean

        Dim dtUnidadesProduccion As New DataTable

        ConsultaSQL("SELECT * FROM UnidadesProduccion WHERE NOrden='" & Replace(NOrden, "'", "''") & "'", dtUnidadesProduccion, -1)
        If dtUnidadesProduccion.Rows.Count > 0 Then
            Return True

        Else
            Return False

        End If

    End Function

End Class
