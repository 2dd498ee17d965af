' Shared helpers over the production-unit tables of one order line. They count units by OK flag,
' build a per-packaging summary of how far units have got through the current process and the one
' before it, and undo or reset unit records for a process. Each method first doubles single quotes
' in NOrden so it can sit inside a quoted SQL literal. It then builds SQL text and runs it through
' ConsultaSQL, which fills a DataTable, or EjecutaSQL, which runs the DELETE and UPDATE
' statements. The three process-aware methods start by reading the order's DetalleProcesosOrden
' row for NProceso and use its OrdenProceso to tell earlier steps from later ones.
Imports GestionComercial.ModuloComun
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports System.Drawing.Color

Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' Counts the units of the order line whose OK flag is 1 in UnidadesProduccion.
    ''' </summary>
    Public Shared Function ObtenerUnidadesOK(ByVal NOrden As String, ByVal IDLinea As Integer) As Integer

        NOrden = Replace(NOrden, "'", "''")
        Dim TablaAux As New DataTable, Unidades As Integer
        ' A count without GROUP BY returns one row even when nothing matches, so an order line
        ' with no units yields 0. Unidades also keeps its Integer default of 0 if no row comes
        ' back.
        ConsultaSQL("SELECT count(*) AS Cantidad FROM UnidadesProduccion WHERE OK=1 AND NOrden = '" & NOrden & "' AND IDLineaArticulo = '" & IDLinea & "'", TablaAux, -1)
        If TablaAux.Rows.Count > 0 Then
            Unidades = ExtraeCampo(TablaAux.Rows.Item(0)("Cantidad"), 0, "dd/MM/yy")
        Else

        End If
        ObtenerUnidadesOK = Unidades

    End Function

    ''' <summary>
    ''' Counts the same units as ObtenerUnidadesOK but with OK=0. Units whose OK holds any other
    ''' value, including NULL, appear in neither count.
    ''' </summary>
    Public Shared Function ObtenerUnidadesNoOK(ByVal NOrden As String, ByVal IDLinea As Integer) As Integer

        NOrden = Replace(NOrden, "'", "''")
        Dim TablaAux As New DataTable, Unidades As Integer
        ConsultaSQL("SELECT count(*) AS Cantidad FROM UnidadesProduccion WHERE OK=0 AND NOrden = '" & NOrden & "' AND IDLineaArticulo = '" & IDLinea & "'", TablaAux, -1)
        If TablaAux.Rows.Count > 0 Then
            Unidades = ExtraeCampo(TablaAux.Rows.Item(0)("Cantidad"), 0, "dd/MM/yy")
        Else

        End If
        ObtenerUnidadesNoOK = Unidades

    End Function


    ''' <summary>
    ''' Returns one row per packaging combination (Envase1, Envase2, Envase3) with total units,
    ''' units pending in this process, units validated in it, and a row colour for display.
    ''' </summary>
    Public Shared Function ObtenerResumenEnvases(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As DataTable

        'Obtenemos el Id Final y el booleano para saber si es final, proceso o Almacen o de Validación desde el proceso de creación

        NOrden = Replace(NOrden, "'", "''")
        Dim Tabla As New DataTable
        ' The row for the requested process supplies its position in the order's process sequence.
        ' Creacion is read here but not used further in this method.
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", Tabla, -1)
        Dim Creacion As Boolean
        Dim nProcesoCreador As Integer
        If Tabla.Rows.Count > 0 Then
            Creacion = ExtraeCampo(Tabla.Rows(0).Item("Creacion"), False, "dd/MM/yy")
            nProcesoCreador = ExtraeCampo(Tabla.Rows(0).Item("OrdenProceso"), 1, "dd/MM/yy")
        End If

        ' Lists the steps before this one, nearest first, so row 0 is the immediately preceding
        ' process. For example, with OrdenProceso 3 this returns steps 2 and then 1, and the
        ' validator becomes step 2's NProceso.
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND OrdenProceso<'" & nProcesoCreador & "' ORDER BY OrdenProceso DESC", Tabla, -1)
        Dim nProcesoValidador As Integer
        If Tabla.Rows.Count > 0 Then
            nProcesoValidador = ExtraeCampo(Tabla.Rows(0).Item("NProceso"), "", "dd/MM/yy")

        Else
            ' With no earlier step, as for the first process, the process is compared against its
            ' own records below.
            nProcesoValidador = NProceso
        End If

        ' UNION matches columns by position, so the names come from the first SELECT. The second
        ' SELECT's count therefore lands in Pendientes despite its alias. The first two branches
        ' keep only units recorded in the validator process. t1 joins each unit to its record in
        ' the current process, so "t1.OK IS NOT NULL" counts it as validated and "t1.OK IS NULL"
        ' as pending. The third branch counts every unit. The outer query sums the branches per
        ' combination and drops groups whose three Envase columns are all NULL. For example, 10
        ' units of which 6 reached the previous step and 4 of those this one give Unidades 10,
        ' Pendientes 2 and Validadas 4.
        ConsultaSQL("SELECT SUM(Unidades) AS Unidades, SUM(Pendientes) AS Pendientes, SUM(Validadas) AS Validadas, Envase1 AS Env1, Envase2 AS Env2, Envase3 AS Env3, 0 AS ColorFila " & _
                    " FROM (SELECT 0 AS Unidades, 0 AS Pendientes, count(*) AS Validadas, UnidadesProduccion.Envase1, UnidadesProduccion.Envase2, " & _
                            "UnidadesProduccion.Envase3 FROM DetalleUnidadesProduccion RIGHT OUTER JOIN UnidadesProduccion LEFT OUTER JOIN " & _
                            " (SELECT NOrden, IDLineaArticulo, ID, NProceso, OK, Fecha " & _
                            " FROM DetalleUnidadesProduccion AS DetalleUnidadesProduccion_1 " & _
                            " WHERE (ISNULL(NOrden, '" & NOrden & "') = '" & NOrden & "') AND (ISNULL(IDLineaArticulo, '" & IDLinea & "') = '" & IDLinea & "') AND (ISNULL(NProceso, '" & NProceso & "') = '" & NProceso & "')) AS t1 ON " & _
                            " UnidadesProduccion.ID = t1.ID AND UnidadesProduccion.NOrden = t1.NOrden AND UnidadesProduccion.IDLineaArticulo = t1.IDLineaArticulo ON " & _
                            " DetalleUnidadesProduccion.ID = UnidadesProduccion.ID AND DetalleUnidadesProduccion.NOrden = UnidadesProduccion.NOrden AND DetalleUnidadesProduccion.IDLineaArticulo = UnidadesProduccion.IDLineaArticulo" & _
                            " WHERE UnidadesProduccion.NOrden = '" & NOrden & "' AND UnidadesProduccion.IDLineaArticulo = '" & IDLinea & _
                            "' AND DetalleUnidadesProduccion.NProceso ='" & nProcesoValidador & "' AND t1.OK IS NOT NULL" & _
                            " GROUP BY UnidadesProduccion.Envase1,UnidadesProduccion.Envase2,UnidadesProduccion.Envase3 " & _
                            " UNION " & _
                            " SELECT 0 AS Unidades, count(*) AS Validadas, 0 AS Pendientes, UnidadesProduccion.Envase1, UnidadesProduccion.Envase2, " & _
                            "UnidadesProduccion.Envase3 FROM DetalleUnidadesProduccion RIGHT OUTER JOIN UnidadesProduccion LEFT OUTER JOIN " & _
                            " (SELECT NOrden, IDLineaArticulo, ID, NProceso, OK, Fecha " & _
                            " FROM DetalleUnidadesProduccion AS DetalleUnidadesProduccion_1 " & _
                            " WHERE (ISNULL(NOrden, '" & NOrden & "') = '" & NOrden & "') AND (ISNULL(IDLineaArticulo, '" & IDLinea & "') = '" & IDLinea & "') AND (ISNULL(NProceso, '" & NProceso & "') = '" & NProceso & "')) AS t1 ON " & _
                            " UnidadesProduccion.ID = t1.ID AND UnidadesProduccion.NOrden = t1.NOrden AND UnidadesProduccion.IDLineaArticulo = t1.IDLineaArticulo ON " & _
                            " DetalleUnidadesProduccion.ID = UnidadesProduccion.ID AND DetalleUnidadesProduccion.NOrden = UnidadesProduccion.NOrden AND DetalleUnidadesProduccion.IDLineaArticulo = UnidadesProduccion.IDLineaArticulo" & _
                            " WHERE UnidadesProduccion.NOrden = '" & NOrden & "' AND UnidadesProduccion.IDLineaArticulo = '" & IDLinea & _
                            "' AND DetalleUnidadesProduccion.NProceso ='" & nProcesoValidador & "' AND t1.OK IS NULL" & _
                            " GROUP BY UnidadesProduccion.Envase1,UnidadesProduccion.Envase2,UnidadesProduccion.Envase3" & _
                            " UNION" & _
                            " SELECT count(*) AS Unidades, 0 AS Validadas, 0 AS Pendientes , UnidadesProduccion.Envase1, UnidadesProduccion.Envase2, UnidadesProduccion.Envase3" & _
                            " FROM UnidadesProduccion" & _
                            " WHERE NOrden = '" & NOrden & "' AND IDLineaArticulo = '" & IDLinea & "' " & _
                            " GROUP BY UnidadesProduccion.Envase1,UnidadesProduccion.Envase2,UnidadesProduccion.Envase3) T1" & _
                            " WHERE Envase1 IS NOT NULL OR Envase2 IS NOT NULL OR Envase3 IS NOT NULL" & _
                            " GROUP BY Envase1,Envase2,Envase3", Tabla, -1)
        ' Colour rule: nothing pending with something validated gives LightGreen, nothing
        ' validated gives Salmon, and a mix gives LightYellow. With Pendientes 2 and Validadas 4
        ' the row is LightYellow. ToArgb packs the colour into the integer that replaces the 0
        ' placeholder in ColorFila.
        For Each Envases As DataRow In Tabla.Rows
            If ExtraeCampo(Envases("Pendientes"), "", "dd/MM/yy") = 0 And ExtraeCampo(Envases("Validadas"), "", "dd/MM/yy") > 0 Then
                Envases("ColorFila") = LightGreen.ToArgb
            ElseIf ExtraeCampo(Envases("Validadas"), "", "dd/MM/yy") = 0 Then
                Envases("ColorFila") = Salmon.ToArgb
            Else
                Envases("ColorFila") = LightYellow.ToArgb
            End If
        Next

        ' Callers receive the summary rows with ColorFila already filled for every row.
        ObtenerResumenEnvases = Tabla

    End Function

    ''' <summary>
    ''' Removes the records of up to Unidades units for one process, with all-or-nothing behaviour.
    ''' It only acts when that many units can be found that no later process has touched.
    ''' </summary>
    Public Shared Sub EliminarValidacionUnidadesProduccion(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal Unidades As Integer, ByVal Saldo As Boolean, Optional ByVal NivelSaldo As Integer = -1, Optional ByVal TipoEnvase As Integer = 0, Optional ByVal NEnvase As Integer = 0)

        NOrden = Replace(NOrden, "'", "''")
        Dim Tabla As New DataTable
        Dim Creacion As Boolean, Finalizacion As Boolean, Validacion As Boolean
        Dim Envase1 As Integer, Envase2 As Integer, Envase3 As Integer
        Dim ProcesoUsuario As Integer
        Dim filtroSQL As String
        'Comprobamos el Nivel del Proceso
        If TipoEnvase > 0 And NEnvase > 0 Then
            ' Narrows the selection to one container. For example, TipoEnvase 2 with NEnvase 5
            ' adds " AND det.Envase2='5'". Otherwise filtroSQL stays Nothing, which VB
            ' concatenates as an empty string.
            filtroSQL = " AND det.Envase" & TipoEnvase & "='" & NEnvase & "'"
        End If
        ' ProcesoUsuario, the process's position in the sequence, drives the later-process
        ' exclusion, and Creacion decides whether units are deleted outright. The other flags and
        ' Envase values read here are not used further in this method.
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            ProcesoUsuario = ExtraeCampo(Tabla.Rows(0).Item("OrdenProceso"), 1, "dd/MM/yy")
            Creacion = ExtraeCampo(Tabla.Rows(0).Item("Creacion"), False, "dd/MM/yy")
            Finalizacion = ExtraeCampo(Tabla.Rows(0).Item("Finalizacion"), False, "dd/MM/yy")
            Validacion = ExtraeCampo(Tabla.Rows(0).Item("Validacion"), False, "dd/MM/yy")
            Envase1 = ExtraeCampo(Tabla.Rows(0).Item("Envase1"), False, "dd/MM/yy")
            Envase2 = ExtraeCampo(Tabla.Rows(0).Item("Envase2"), False, "dd/MM/yy")
            Envase3 = ExtraeCampo(Tabla.Rows(0).Item("Envase3"), False, "dd/MM/yy")
        End If

        'La cantidad de unidades que se pueden eliminar: Quitamos las que esten validadas en procesos posteriores
        ConsultaSQL("SELECT TOP(" & Unidades & ") UnidadesProduccion.ID,UnidadesProduccion.NAlmacen,UnidadesProduccion.NPasillo,UnidadesProduccion.Hilera,UnidadesProduccion.Altura " & _
                    " FROM DetalleUnidadesProduccion AS det" & _
                    " INNER JOIN UnidadesProduccion ON det.NOrden = UnidadesProduccion.NOrden AND det.IDLineaArticulo = UnidadesProduccion.IDLineaArticulo AND det.ID = UnidadesProduccion.ID" & _
                    " WHERE NOT EXISTS (SELECT * FROM DetalleUnidadesProduccion" & _
                    " INNER JOIN DetalleProcesosOrden ON DetalleUnidadesProduccion.NOrden = DetalleProcesosOrden.NOrden AND " & _
                    " DetalleUnidadesProduccion.IDLineaArticulo = DetalleProcesosOrden.IDLineaArticulo AND DetalleUnidadesProduccion.NProceso = DetalleProcesosOrden.NProceso " & _
                    " WHERE det.NOrden=DetalleUnidadesProduccion.NOrden AND det.IDLineaArticulo=DetalleUnidadesProduccion.IDLineaArticulo AND det.ID=DetalleUnidadesProduccion.ID AND OrdenProceso>'" & ProcesoUsuario & "') " & _
                    " AND det.NOrden='" & NOrden & "' AND det.IDLineaArticulo='" & IDLinea & "' AND det.NProceso='" & NProceso & "'" & _
                    " AND det.OK='" & IIf(Saldo, 0, 1) & "' AND ISNULL(det.NivelSaldo,0)='" & NivelSaldo & "'" & filtroSQL & _
                    " ORDER BY ID DESC", Tabla, -1)
        ' The query above picks at most Unidades units of this process, highest ID first. It skips
        ' any unit that has a detail row in a process whose OrdenProceso is greater than
        ' ProcesoUsuario. It matches det.OK to 0 when Saldo is set and 1 otherwise. NivelSaldo
        ' must match exactly, with NULL treated as 0, so the default -1 only finds rows stored as
        ' -1. If the query returns fewer rows than requested, for instance 2 of 3, nothing is
        ' changed and the user is told why.
        If Tabla.Rows.Count < Unidades Then
            MsgBox("Atención: No se pueden eliminar la unidades pedidas porque han sido validadas en otro proceso posterior", MsgBoxStyle.Information)
        Else
            For Each fila As DataRow In Tabla.Rows
                ' In the process that creates units, undoing the process means the unit itself no
                ' longer exists.
                If Creacion Then
                    EjecutaSQL("DELETE UnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND ID='" & fila("ID") & "'", True, Nothing, Nothing)
                End If
                ' The unit's record for this process is removed, so it no longer counts as
                ' validated or pending here.
                EjecutaSQL("DELETE DetalleUnidadesProduccion WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND ID='" & fila("ID") & "'", True, Nothing, Nothing)
                ' Resets the unit to OK, NivelSaldo -1, with no finalization date and no storage
                ' location. When the unit was deleted just above, this update matches no row.
                EjecutaSQL("UPDATE UnidadesProduccion SET OK='1', NivelSaldo='-1', FechaFinalizacion=NULL, NAlmacen=NULL, NPasillo=NULL, Hilera=NULL, Altura=NULL WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND ID='" & fila("ID") & "'", True, Nothing, Nothing)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Uses the same selection and all-or-nothing check as EliminarValidacionUnidadesProduccion,
    ''' but it deletes nothing.
    ''' </summary>
    Public Shared Sub CambioEstadoUnidadesProduccion(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal Unidades As Integer, ByVal Saldo As Boolean, Optional ByVal NivelSaldo As Integer = -1, Optional ByVal TipoEnvase As Integer = 0, Optional ByVal NEnvase As Integer = 0)

        NOrden = Replace(NOrden, "'", "''")
        Dim Tabla As New DataTable
        Dim Creacion As Boolean, Finalizacion As Boolean, Validacion As Boolean
        Dim Envase1 As Integer, Envase2 As Integer, Envase3 As Integer
        Dim ProcesoUsuario As Integer
        Dim filtroSQL As String

        'Comprobamos el Nivel del Proceso
        If TipoEnvase > 0 And NEnvase > 0 Then
            ' Builds the same single-container filter as in EliminarValidacionUnidadesProduccion.
            filtroSQL = " AND det.Envase" & TipoEnvase & "='" & NEnvase & "'"
        End If
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then
            ProcesoUsuario = ExtraeCampo(Tabla.Rows(0).Item("OrdenProceso"), 1, "dd/MM/yy")
            Creacion = ExtraeCampo(Tabla.Rows(0).Item("Creacion"), False, "dd/MM/yy")
            Finalizacion = ExtraeCampo(Tabla.Rows(0).Item("Finalizacion"), False, "dd/MM/yy")
            Validacion = ExtraeCampo(Tabla.Rows(0).Item("Validacion"), False, "dd/MM/yy")
            Envase1 = ExtraeCampo(Tabla.Rows(0).Item("Envase1"), False, "dd/MM/yy")
            Envase2 = ExtraeCampo(Tabla.Rows(0).Item("Envase2"), False, "dd/MM/yy")
            Envase3 = ExtraeCampo(Tabla.Rows(0).Item("Envase3"), False, "dd/MM/yy")
        End If
        'La cantidad de unidades que se pueden cambiar de estado: Quitamos las que esten validadas en procesos posteriores
        ConsultaSQL("SELECT TOP(" & Unidades & ") UnidadesProduccion.ID,UnidadesProduccion.NAlmacen,UnidadesProduccion.NPasillo,UnidadesProduccion.Hilera,UnidadesProduccion.Altura " & _
                    " FROM DetalleUnidadesProduccion AS det" & _
                    " INNER JOIN UnidadesProduccion ON det.NOrden = UnidadesProduccion.NOrden AND det.IDLineaArticulo = UnidadesProduccion.IDLineaArticulo AND det.ID = UnidadesProduccion.ID" & _
                    " WHERE NOT EXISTS (SELECT * FROM DetalleUnidadesProduccion" & _
                    " INNER JOIN DetalleProcesosOrden ON DetalleUnidadesProduccion.NOrden = DetalleProcesosOrden.NOrden AND " & _
                    " DetalleUnidadesProduccion.IDLineaArticulo = DetalleProcesosOrden.IDLineaArticulo AND DetalleUnidadesProduccion.NProceso = DetalleProcesosOrden.NProceso " & _
                    " WHERE det.NOrden=DetalleUnidadesProduccion.NOrden AND det.IDLineaArticulo=DetalleUnidadesProduccion.IDLineaArticulo AND det.ID=DetalleUnidadesProduccion.ID AND OrdenProceso>'" & ProcesoUsuario & "') " & _
                    " AND det.NOrden='" & NOrden & "' AND det.IDLineaArticulo='" & IDLinea & "' AND det.NProceso='" & NProceso & "'" & _
                    " AND det.OK='" & IIf(Saldo, 0, 1) & "' AND ISNULL(det.NivelSaldo,0)='" & NivelSaldo & "'" & filtroSQL & _
                    " ORDER BY ID DESC", Tabla, -1)
        ' Fewer rows than Unidades means some requested units were already used by a later
        ' process, so none are changed.
        If Tabla.Rows.Count < Unidades Then
            MsgBox("Atención: No se pueden cambiar de estado la unidades pedidas porque han sido validadas en otro proceso posterior", MsgBoxStyle.Information)
        Else
            For Each fila As DataRow In Tabla.Rows
                ' Only the unit row is reset. Its DetalleUnidadesProduccion record for this
                ' process keeps its own OK and NivelSaldo, so the summary and selections that read
                ' det still see the old state.
                EjecutaSQL("UPDATE UnidadesProduccion SET OK='1', NivelSaldo='-1', FechaFinalizacion=NULL, NAlmacen=NULL, NPasillo=NULL, Hilera=NULL, Altura=NULL WHERE NOrden='" & NOrden & "' AND IDLineaArticulo='" & IDLinea & "' AND ID='" & fila("ID") & "'", True, Nothing, Nothing)
            Next
        End If

    End Sub

End Class
