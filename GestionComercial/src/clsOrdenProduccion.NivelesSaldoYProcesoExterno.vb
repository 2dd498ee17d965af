' Reads a production order's balance levels and container steps, and records raw materials and
' units sent to and received back from external processes. Every method is Shared: it builds one
' SQL string, passes each text value through TextoSQL, and hands it to ConsultaSQL for reads or
' EjecutaSQL for writes. Container lookups first find the current step's OrdenProceso in
' DetalleProcesosOrden, then read the steps before or after it. In ControlProcesosExternosMP,
' deliveries are rows with Operacion 0 and receipts are rows with Operacion 1; the resumen query
' combines the two. Unit receipts update the rows that unit deliveries inserted, so a delivery
' must come before its receipt.
Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient
Imports GestionComercial.ModuloGlobal
Imports GestionComercial.ModuloCrystal

Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' Builds the level list for one order line: a fixed 'OK' row with NNivel -1, an optional
    ''' 'DESECHAR' row with NNivel 0, then each level configured in DetalleNivelesSaldoOrden, named
    ''' from NivelesSaldo. Cantidad is always an empty text column. UNION drops duplicate rows, so a
    ''' level stored twice for the line appears once.
    ''' </summary>
    Public Shared Function ObtenerTodosNivelesSaldoLineaArticulo(ByVal NOrden As String, ByVal IDLinea As Integer, Optional ByVal IncluirDesechar As Boolean = True) As DataTable
        Dim dtNiveles As New DataTable
        NOrden = TextoSQL(NOrden)

        ' The two branches differ only in the DESECHAR row; ORDER BY sorts the whole union by
        ' NNivel.
        If IncluirDesechar Then
            ConsultaSQL("SELECT 'OK' AS Nivel, '-1' AS NNivel, '' AS Cantidad UNION SELECT 'DESECHAR' AS Nivel, '0' AS NNivel, '' AS Cantidad UNION SELECT NivelesSaldo.Nombre AS Nivel, DetalleNivelesSaldoOrden.NNivel, '' AS Cantidad FROM DetalleNivelesSaldoOrden INNER JOIN NivelesSaldo ON DetalleNivelesSaldoOrden.NNivel = NivelesSaldo.Codigo WHERE NOrden='" & NOrden & _
                "' AND IDLineaArticulo='" & IDLinea & _
                "' ORDER BY NNivel", dtNiveles)
        Else
            ConsultaSQL("SELECT 'OK' AS Nivel, '-1' AS NNivel, '' AS Cantidad UNION SELECT NivelesSaldo.Nombre AS Nivel, DetalleNivelesSaldoOrden.NNivel, '' AS Cantidad FROM DetalleNivelesSaldoOrden INNER JOIN NivelesSaldo ON DetalleNivelesSaldoOrden.NNivel = NivelesSaldo.Codigo WHERE NOrden='" & NOrden & _
                "' AND IDLineaArticulo='" & IDLinea & _
                "' ORDER BY NNivel", dtNiveles)
        End If

        Return dtNiveles
    End Function

    ''' <summary>
    ''' Same list, but the line is found by article, size and colour through DetalleArticulosOrden,
    ''' whose Indice matches IDLineaArticulo. If several lines of the order share the article, size
    ''' and colour, the levels of all of them are merged, and UNION removes repeats.
    ''' </summary>
    Public Shared Function ObtenerTodosNivelesSaldoLineaArticulo(ByVal NOrden As String, ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, Optional ByVal IncluirDesechar As Boolean = True) As DataTable
        Dim dtNiveles As New DataTable
        NOrden = TextoSQL(NOrden)
        Talla = TextoSQL(Talla)
        Color = TextoSQL(Color)

        If IncluirDesechar Then
            ConsultaSQL("SELECT 'OK' AS Nivel, '-1' AS NNivel, '' AS Cantidad UNION SELECT 'DESECHAR' AS Nivel, '0' AS NNivel, '' AS Cantidad UNION SELECT NivelesSaldo.Nombre AS Nivel, DetalleNivelesSaldoOrden.NNivel, '' AS Cantidad  FROM DetalleNivelesSaldoOrden INNER JOIN DetalleArticulosOrden ON DetalleNivelesSaldoOrden.NOrden = DetalleArticulosOrden.NOrden AND  DetalleNivelesSaldoOrden.IDLineaArticulo = DetalleArticulosOrden.Indice" & _
                " INNER JOIN NivelesSaldo ON DetalleNivelesSaldoOrden.NNivel = NivelesSaldo.Codigo WHERE DetalleArticulosOrden.NOrden='" & NOrden & _
                "' AND DetalleArticulosOrden.NArticulo='" & NArticulo & _
                "' AND DetalleArticulosOrden.Talla='" & Talla & _
                "' AND DetalleArticulosOrden.Color='" & Color & _
                "' ORDER BY NNivel", dtNiveles)
        Else
            ConsultaSQL("SELECT 'OK' AS Nivel, '-1' AS NNivel, '' AS Cantidad UNION SELECT NivelesSaldo.Nombre AS Nivel, DetalleNivelesSaldoOrden.NNivel, '' AS Cantidad  FROM DetalleNivelesSaldoOrden INNER JOIN DetalleArticulosOrden ON DetalleNivelesSaldoOrden.NOrden = DetalleArticulosOrden.NOrden AND  DetalleNivelesSaldoOrden.IDLineaArticulo = DetalleArticulosOrden.Indice" & _
                " INNER JOIN NivelesSaldo ON DetalleNivelesSaldoOrden.NNivel = NivelesSaldo.Codigo WHERE DetalleArticulosOrden.NOrden='" & NOrden & _
                "' AND DetalleArticulosOrden.NArticulo='" & NArticulo & _
                "' AND DetalleArticulosOrden.Talla='" & Talla & _
                "' AND DetalleArticulosOrden.Color='" & Color & _
                "' ORDER BY NNivel", dtNiveles)
        End If

        Return dtNiveles
    End Function

    ''' <summary>
    ''' Only the configured levels of the line, with no OK or DESECHAR rows; a line with no levels
    ''' gives an empty table.
    ''' </summary>
    Public Shared Function ObtenerNivelesSaldoLineaArticulo(ByVal NOrden As String, ByVal IDLinea As Integer) As DataTable
        Dim dtNiveles As New DataTable
        NOrden = TextoSQL(NOrden)
        ConsultaSQL("SELECT NivelesSaldo.Nombre AS Nivel, DetalleNivelesSaldoOrden.NNivel, '' AS Cantidad FROM DetalleNivelesSaldoOrden INNER JOIN NivelesSaldo ON DetalleNivelesSaldoOrden.NNivel = NivelesSaldo.Codigo WHERE NOrden='" & NOrden & _
            "' AND IDLineaArticulo='" & IDLinea & _
            "' ORDER BY DetalleNivelesSaldoOrden.NNivel", dtNiveles)
        Return dtNiveles
    End Function

    'Sirve para validar la recepción de los envases
    Public Shared Function ObtenerEnvasadoProcesoAnterior(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As Integer
        ' Returns the container type (3, 2 or 1) of the nearest earlier step of the line that uses
        ' one, or 0 if none does. Example: steps at OrdenProceso 1 with Envase1, 2 with no flag,
        ' and 3 being NProceso; step 2 is skipped and the result is 1.
        Dim dtProcesos As New DataTable
        NOrden = TextoSQL(NOrden)
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & _
                    "' AND IDLineaArticulo='" & IDLinea & _
                    "' AND NProceso='" & NProceso & "'", dtProcesos)
        Dim OrdenProceso As Integer

        ' If the process is not on the line, OrdenProceso stays 0, the next query looks below 0, and the
        ' function returns 0.
        If dtProcesos.Rows.Count > 0 Then OrdenProceso = ExtraeCampo(dtProcesos.Rows(0).Item("OrdenProceso"), "")

        'Recupera el primer proceso anterior a este para ver que envase se utilizó
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & _
                     "' AND IDLineaArticulo='" & IDLinea & _
                     "' AND OrdenProceso<'" & OrdenProceso & "' ORDER BY OrdenProceso DESC", dtProcesos)

        ' Stays 0 when no earlier row has a container flag set.
        Dim Envase As Integer
        For Each drProceso As DataRow In dtProcesos.Rows
            ' Within one row, Envase3 is checked before Envase2 and Envase1, so a row with both
            ' Envase2 and Envase3 counts as 3.
            If ExtraeCampo(drProceso.Item("Envase3"), False) Then
                Envase = 3
                Exit For
            ElseIf ExtraeCampo(drProceso.Item("Envase2"), False) Then
                Envase = 2
                Exit For
            ElseIf ExtraeCampo(drProceso.Item("Envase1"), False) Then
                Envase = 1
                Exit For
            End If
        Next

        Return Envase
    End Function

    ''' <summary>
    ''' Returns the level record of the line for one level code, with article reference and name.
    ''' The inner join on Articulos drops records whose article is missing. The left join on
    ''' NivelesSaldo keeps records whose code has no level, with null NNivel and NivelSaldo columns.
    ''' </summary>
    Public Shared Function ObtenerDatosNivelSaldoLineaArticulo(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NivelSaldo As Integer) As DataTable
        Dim dtNiveles As New DataTable
        NOrden = TextoSQL(NOrden)
        ConsultaSQL("SELECT DetalleNivelesSaldoOrden.IDLineaArticulo, NivelesSaldo.Codigo AS NNivel, NivelesSaldo.Nombre AS NivelSaldo, DetalleNivelesSaldoOrden.NArticulo, Articulos.Referencia, Articulos.Nombre AS Articulo, DetalleNivelesSaldoOrden.Talla, DetalleNivelesSaldoOrden.Color FROM DetalleNivelesSaldoOrden INNER JOIN Articulos ON DetalleNivelesSaldoOrden.NArticulo = Articulos.NArticulo LEFT OUTER JOIN NivelesSaldo ON DetalleNivelesSaldoOrden.NNivel = NivelesSaldo.Codigo WHERE NOrden='" & NOrden & _
            "' AND IDLineaArticulo='" & IDLinea & _
            "' AND NNivel='" & NivelSaldo & "'", dtNiveles)
        Return dtNiveles
    End Function

    Public Shared Function ObtenerProcesosValidacionPosteriorEnvasado(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal TipoEnvase As Integer, ByVal NEnvase As Integer) As DataTable
        ' Only dtEnvasado is returned; it holds the first query's rows and is then reused for the
        ' list of later steps.
        Dim dtEnvasado, dtProcesos, dtOrden As New DataTable
        Dim OrdenProceso As Integer
        NOrden = TextoSQL(NOrden)

        dtOrden.Columns.Add("NProceso")
        dtOrden.Columns.Add("Proceso")

        ' TipoEnvase becomes part of the column name, e.g. 2 selects steps with Envase2='1'.
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & _
            "' AND IDLineaArticulo='" & IDLinea & _
            "' AND Envase" & TipoEnvase & "='1'", dtEnvasado)

        ' The query has no ORDER BY, so Rows(0) is whichever flagged step the server returns
        ' first. When no step uses that container type, OrdenProceso stays 0 and every step with
        ' OrdenProceso above 0 is returned.
        If dtEnvasado.Rows.Count > 0 Then
            'Obtiene el último proceso de este envase o del proceso superior el cual no puede ejecutar aún
            OrdenProceso = ExtraeCampo(dtEnvasado.Rows(0).Item("OrdenProceso"), "")
            Dim NProceso As Integer = ExtraeCampo(dtEnvasado.Rows(0).Item("NProceso"), "")
        End If

        'Recupera los procesos posteriores a este envasado
        ConsultaSQL("SELECT DetalleProcesosOrden.NProceso, ProcesosProduccion.Nombre as Proceso FROM DetalleProcesosOrden INNER JOIN ProcesosProduccion ON DetalleProcesosOrden.NProceso = ProcesosProduccion.Codigo " & _
             " WHERE NOrden='" & NOrden & _
            "' AND IDLineaArticulo='" & IDLinea & _
            "' AND OrdenProceso>'" & OrdenProceso & "' ORDER BY OrdenProceso", dtEnvasado)

        ' Each returned row holds NProceso and the ProcesosProduccion name, ordered by
        ' OrdenProceso; steps whose process code is not in ProcesosProduccion are left out by the
        ' inner join.
        Return dtEnvasado
    End Function

    'Sirve para saber si el proceso ya utilizó envases anteriormente
    Public Shared Function ObtenerUltimoTipoEnvasadoProcesosAnteriores(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As Integer
        ' Gives the same result as ObtenerEnvasadoProcesoAnterior, but returns from inside the
        ' loop. Example: earlier steps at OrdenProceso 4 with no flag and 2 with Envase2 give 2.
        Dim dtProcesos As New DataTable
        NOrden = TextoSQL(NOrden)

        'Obtiene el Orden del proceso actual
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & _
                    "' AND IDLineaArticulo='" & IDLinea & _
                     "' AND NProceso='" & NProceso & "'", dtProcesos)
        Dim OrdenProceso As Integer
        ' If the process is not on the line, OrdenProceso stays 0 and the result is 0.
        If dtProcesos.Rows.Count > 0 Then OrdenProceso = ExtraeCampo(dtProcesos.Rows(0).Item("OrdenProceso"), "")

        'Obtiene un listado de los procesos que se han ejecutado para la linea hasta eseproceso de forma descendente para obtener el último envase utilizado
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & _
         "' AND IDLineaArticulo='" & IDLinea & _
         "' AND OrdenProceso<'" & OrdenProceso & "' ORDER BY OrdenProceso DESC", dtProcesos)

        ' Rows come newest first, so the first row with any flag decides the result. Rows with no
        ' flag are passed over.
        For Each drProceso As DataRow In dtProcesos.Rows
            If ExtraeCampo(drProceso.Item("Envase3"), False) Then
                Return 3
            ElseIf ExtraeCampo(drProceso.Item("Envase2"), False) Then
                Return 2
            ElseIf ExtraeCampo(drProceso.Item("Envase1"), False) Then
                Return 1
            End If
        Next

        ' Reached when no earlier step, or no step at all, has a container flag.
        Return 0
    End Function

    ''' <summary>
    ''' Looks up a level code by exact name after quote escaping; if several levels share the name,
    ''' the first returned row wins. Returns 0 when no level has that name, the same value the
    ''' DESECHAR row uses as NNivel. CInt raises an error if the matched Codigo is null.
    ''' </summary>
    Public Shared Function ObtenerCodigoNivelSaldo(ByVal Nombre As String) As Integer
        Dim dtNiveles As New DataTable
        ConsultaSQL("SELECT * FROM NivelesSaldo WHERE Nombre='" & TextoSQL(Nombre) & "'", dtNiveles)
        If dtNiveles.Rows.Count > 0 Then
            Return CInt(dtNiveles.Rows(0).Item("Codigo"))
        Else
            Return 0
        End If
    End Function


    ''' <summary>
    ''' Totals, per raw material and colour, what was sent (Operacion 0) and received back
    ''' (Operacion 1) for one step of the line. Example: deliveries of 10 and 5 and one receipt of
    ''' 12 give one row with Enviada 15 and Recibida 12. UNION ALL keeps two identical deliveries of
    ''' 5 as 10 instead of merging them into one.
    ''' </summary>
    Public Shared Function ObtenerResumenMateriasPrimasProcesoExterno(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As DataTable
        Dim dtMateriasPrimasIntroducidas As New DataTable
        ' Materials missing from MateriasPrimas are dropped by the inner joins and so never appear
        ' in the totals.
        NOrden = TextoSQL(NOrden)
        'Tabla para obtener un resumen de las unidades enviadas y recibidas de cada materia prima en el proceso externo
        ConsultaSQL("SELECT NMateriaPrima, MateriaPrima, Medida, Referencia, Color, SUM(Enviada) AS Enviada, SUM(Recibida) AS Recibida FROM " & _
                    "(SELECT ControlProcesosExternosMP.NMateriaPrima, MateriasPrimas.Nombre AS MateriaPrima, MateriasPrimas.Medida, MateriasPrimas.Referencia, ControlProcesosExternosMP.Color, ControlProcesosExternosMP.Cantidad AS Enviada, 0 AS Recibida FROM ControlProcesosExternosMP INNER JOIN MateriasPrimas ON ControlProcesosExternosMP.NMateriaPrima = MateriasPrimas.NMateriaPrima WHERE NOrden='" & NOrden & _
                    "' AND IDLineaArticulo='" & IDLinea & _
                    "' AND NProceso='" & NProceso & _
                    "' AND Operacion = 0 UNION ALL SELECT ControlProcesosExternosMP.NMateriaPrima, MateriasPrimas.Nombre AS MateriaPrima, MateriasPrimas.Medida, MateriasPrimas.Referencia, ControlProcesosExternosMP.Color, 0 AS Enviada, ControlProcesosExternosMP.Cantidad AS Recibida FROM ControlProcesosExternosMP INNER JOIN MateriasPrimas ON ControlProcesosExternosMP.NMateriaPrima = MateriasPrimas.NMateriaPrima WHERE NOrden='" & NOrden & _
                    "' AND IDLineaArticulo='" & IDLinea & _
                    "' AND NProceso='" & NProceso & _
                    "' AND Operacion = 1) AS T1 GROUP BY NMateriaPrima,MateriaPrima, Medida, Referencia, Color", dtMateriasPrimasIntroducidas)
        Return dtMateriasPrimasIntroducidas
    End Function

    'Trae los procesos de la linea anteriores al proceso actual
    Public Shared Function ObtenerResumenArticulosProcesoExterno(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer) As DataTable
        ' The same table first holds the current step's OrdenProceso and Creacion, then the
        ' earlier steps that are returned.
        Dim dtArticulosIntroducidos As New DataTable
        NOrden = TextoSQL(NOrden)
        'Obtiene el proceso actual para recuperar únicamente los articulos hasta llegar a este proceso
        ConsultaSQL("SELECT DetalleProcesosOrden.OrdenProceso, DetalleProcesosOrden.Creacion FROM DetalleProcesosOrden INNER JOIN ProcesosProduccion ON DetalleProcesosOrden.NProceso = ProcesosProduccion.Codigo WHERE NOrden='" & NOrden & _
                    "' AND IDLineaArticulo='" & IDLinea & _
                    "' AND NProceso='" & NProceso & _
                    "'", dtArticulosIntroducidos)
        ' Creacion and NProcesoAux are computed but not part of the returned table.
        Dim Creacion As Boolean
        Dim OrdenProceso As Integer
        ' The first query joins ProcesosProduccion, so a step whose process code is not there is
        ' treated as not found.
        If dtArticulosIntroducidos.Rows.Count > 0 Then
            ' If the process is not found, OrdenProceso stays 0. If OrdenProceso is empty, it defaults to
            ' 1, which leaves only processes below 1.
            OrdenProceso = ExtraeCampo(dtArticulosIntroducidos.Rows(0).Item("OrdenProceso"), 1)
            Creacion = ExtraeCampo(dtArticulosIntroducidos.Rows(0).Item("Creacion"), False)
        End If

        'Obtiene los procesos anteriores al actual, del más reciente al más antiguo
        ConsultaSQL("SELECT * FROM DetalleProcesosOrden WHERE NOrden='" & NOrden & _
                    "' AND IDLineaArticulo='" & IDLinea & _
                    "' AND OrdenProceso<'" & OrdenProceso & "' ORDER BY OrdenProceso DESC", dtArticulosIntroducidos)
        Dim NProcesoAux As Integer
        ' NProcesoAux becomes the most recent earlier step, or NProceso itself when there is no
        ' earlier step.
        If dtArticulosIntroducidos.Rows.Count > 0 Then NProcesoAux = ExtraeCampo(dtArticulosIntroducidos.Rows(0).Item("NProceso"), "") Else NProcesoAux = NProceso

        ' Returns every column of the earlier steps, newest first; it is empty when the step is
        ' first or not found.
        Return dtArticulosIntroducidos
    End Function


    ''' <summary>
    ''' Records a raw material delivery (Operacion 0, delivery note in NAlbaranEntrega) and then
    ''' subtracts the same quantity from stock at the given location, both with one server date.
    ''' </summary>
    Public Shared Sub InsertarNuevaEntregaMateriaPrima(ByVal NAlbaran As String, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal NProveedor As String, ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal Cantidad As Double, ByVal NOperario As Integer, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer)
        Dim Fecha As Date = ObtenerFechaServidor()
        ' Str always uses a period as the decimal separator and adds a leading space to positive
        ' numbers, e.g. 2.5 becomes " 2.5". Fecha is turned into text by the default
        ' Date-to-String conversion.
        EjecutaSQL("INSERT INTO ControlProcesosExternosMP(NAlbaranEntrega,NOrden,IDLineaArticulo,NProceso,NProveedor,NMateriaPrima,Color,Cantidad,Operacion,Fecha,NOperario,NAlmacen,NPasillo,Hilera,Altura) VALUES ('" & TextoSQL(NAlbaran) & _
                   "','" & TextoSQL(NOrden) & _
                   "','" & IDLinea & _
                   "','" & NProceso & _
                   "','" & TextoSQL(NProveedor) & _
                   "','" & NMateriaPrima & _
                   "','" & TextoSQL(Color) & _
                   "','" & Str(Cantidad) & _
                   "','0" & _
                   "','" & Fecha & _
                   "','" & NOperario & _
                   "','" & TextoSQL(NAlmacen) & _
                   "','" & NPasillo & _
                   "','" & Hilera & _
                   "','" & Altura & _
                   "')")
        ' OperacionStock gets Color and NAlmacen as passed in, not quote-escaped, and the location
        ' numbers as text.
        clsMateriasPrimas.OperacionStock(CStr(NMateriaPrima), Color, NAlmacen, CStr(NPasillo), CStr(Hilera), CStr(Altura), Cantidad, clsMateriasPrimas.OperacionesStock.Restar, clsMateriasPrimas.TiposDocumentos.AlbaranExterno, NAlbaran, 0, Fecha, NOperario)
    End Sub

    ''' <summary>
    ''' Mirror of the delivery: writes an Operacion 1 row with the note in NAlbaranRecepcion, then
    ''' adds Cantidad back to stock at the given location.
    ''' </summary>
    Public Shared Sub InsertarNuevaRecepcionMateriaPrima(ByVal NAlbaran As String, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal NProveedor As String, ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal Cantidad As Double, ByVal NOperario As Integer, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer)
        Dim Fecha As Date = ObtenerFechaServidor()
        EjecutaSQL("INSERT INTO ControlProcesosExternosMP(NAlbaranRecepcion,NOrden,IDLineaArticulo,NProceso,NProveedor,NMateriaPrima,Color,Cantidad,Operacion,Fecha,NOperario,NAlmacen,NPasillo,Hilera,Altura) VALUES ('" & TextoSQL(NAlbaran) & _
                   "','" & TextoSQL(NOrden) & _
                   "','" & IDLinea & _
                   "','" & NProceso & _
                   "','" & TextoSQL(NProveedor) & _
                   "','" & NMateriaPrima & _
                   "','" & TextoSQL(Color) & _
                   "','" & Str(Cantidad) & _
                   "','1" & _
                   "','" & Fecha & _
                   "','" & NOperario & _
                   "','" & TextoSQL(NAlmacen) & _
                   "','" & NPasillo & _
                   "','" & Hilera & _
                   "','" & Altura & _
                   "')")
        ' Sumar here and Restar in the delivery use the same document type, AlbaranExterno.
        clsMateriasPrimas.OperacionStock(CStr(NMateriaPrima), Color, NAlmacen, CStr(NPasillo), CStr(Hilera), CStr(Altura), Cantidad, clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.AlbaranExterno, NAlbaran, 0, Fecha, NOperario)
    End Sub

    ''' <summary>
    ''' Inserts one delivery row per unit of dtUnidades, taking its ID column, all with the same
    ''' note, supplier and level. It stops after Unidades rows, e.g. 10 rows and Unidades 4 insert
    ''' the first 4.
    ''' </summary>
    Public Shared Sub InsertarNuevaEntregaUnidades(ByVal NAlbaran As String, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal NProveedor As String, ByVal dtUnidades As DataTable, ByVal Unidades As Integer, ByVal NivelSaldo As Integer, ByVal NOperario As Integer)
        Dim Contador As Integer
        NAlbaran = TextoSQL(NAlbaran)
        NOrden = TextoSQL(NOrden)
        NProveedor = TextoSQL(NProveedor)
        ' ObtenerFechaServidor is called for each row, so rows of one delivery can carry different
        ' times.
        For Each dRow As DataRow In dtUnidades.Rows
            EjecutaSQL("INSERT INTO ControlProcesosExternosArticulos(NAlbaranEntrega,NOrden,IDLineaArticulo,NProceso,NProveedor,IDUnidad,NivelSaldoEntrega,FechaEntrega,NOperarioEntrega) VALUES ('" & NAlbaran & _
                   "','" & NOrden & _
                    "','" & IDLinea & _
                    "','" & NProceso & _
                    "','" & NProveedor & _
                    "','" & dRow.Item("ID") & _
                    "','" & NivelSaldo & _
                    "','" & ObtenerFechaServidor() & _
                    "','" & NOperario & _
                   "')")
            Contador += 1
            ' Contador is already 1 after the first row, so Unidades of 0 or less never matches
            ' and every row is inserted; the same happens when Unidades exceeds the row count.
            If Contador = Unidades Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Marks units as received back: stores the receipt level, note, date and operator on the rows
    ''' the delivery inserted. Units are processed in table order up to Unidades, with the same
    ''' counting as the delivery.
    ''' </summary>
    Public Shared Sub InsertarNuevaRecepcionUnidades(ByVal NAlbaran As String, ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal dtUnidades As DataTable, ByVal Unidades As Integer, ByVal NivelSaldo As Integer, ByVal NOperario As Integer)
        Dim Contador As Integer
        NAlbaran = TextoSQL(NAlbaran)
        NOrden = TextoSQL(NOrden)
        For Each dRow As DataRow In dtUnidades.Rows
            ' Rows are matched by order, line, process and unit, not by delivery note. A unit with
            ' no delivery row for this process updates nothing and raises no error.
            EjecutaSQL("UPDATE ControlProcesosExternosArticulos SET NivelSaldoRecepcion='" & NivelSaldo & _
                    "', NAlbaranRecepcion='" & NAlbaran & _
                    "', FechaRecepcion='" & ObtenerFechaServidor() & _
                    "', NOperarioRecepcion='" & NOperario & _
                    "' WHERE NOrden='" & NOrden & _
                    "' AND IDLineaArticulo='" & IDLinea & _
                    "' AND NProceso='" & NProceso & _
                    "' AND IDUnidad='" & dRow.Item("ID") & "'")
            Contador += 1
            ' As in the delivery, Unidades of 0 or less lets every row of dtUnidades be updated.
            If Contador = Unidades Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value fits inside a quoted SQL literal, e.g. it's becomes
    ''' it''s; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function TextoSQL(ByVal Valor As String) As String
        If Valor Is Nothing Then Return ""
        Return Valor.Replace("'", "''")
    End Function


End Class
