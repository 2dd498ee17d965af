Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient
Imports Advantech.Adam


Partial Public Class clsOrdenProduccion

	''' <summary>
	''' Imprime las etiquetas de unidad de produccion configuradas en el diseño pasado para
	''' el artículo pasado.
	''' </summary>
	''' <param name="NOrden">Numero de la orden.</param>
	''' <param name="IDLinea">ID de la linea de la orden.</param>
	''' <param name="NProceso">Numero del proceso de creacion del articulo.</param>
	''' <param name="NNivel">Numero del nivel de saldo de las unidades.</param>
	''' <param name="Unidades">Cantidad de unidades de artículo a imprimir.</param>
	''' <param name="Etiquetadora">La etiquetadora por donde imprimir.</param>
	Public Shared Sub ImprimirEtiquetaUnidad(ByVal NOrden As String, _
											 ByVal IDLinea As Integer, _
											 ByVal NProceso As Integer, _
											 ByVal NNivel As Integer, _
											 ByVal Unidades As Integer, _
											 ByVal Etiquetadora As String, _
											 Optional ByVal IDUnidadInicio As Integer = 0, Optional ByVal dtUnidades As DataTable = Nothing)


		' Loads the whole order from NOrden, so the labelling design and the line data below both
		' come from that one object.
		Dim Orden As New clsOrdenProduccion(NOrden)

		Dim dsDiseño As dsAplicacion.DetalleEtiquetadoOrdenDataTable = Orden.dtDetalleEtiquetadoOrden

		' TipoEtiqueta 0 selects unit labels, while ImprimirEtiquetaEnvase filters on the
		' container type instead. NNivelSaldo narrows the designs to those set up for the given
		' balance level.
		Dim dv As New DataView(dsDiseño, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='0' AND NNivelSaldo='" & NNivel & "'", _
							   "", DataViewRowState.CurrentRows)

		' Only the first row of this table is read inside the loop, so the line must exist
		' whenever the view has designs to print.
		Dim dtLineas As DataTable = Orden.ObtenerDatosLineaArticulo(IDLinea)

		' Holds the line's CantidadMedida, read with 1 as the second argument to ExtraeCampo. The
		' label count is Unidades / NDatos * NCopias, worked left to right: 24 units, 6 per
		' measure and 2 copies give 24 / 6 * 2 = 8 labels.
		Dim NDatos As Integer

		'Para cada una de las etiquetas configuradas del articulo, imprimimos las que sean de unidad
		For Each fRow As DataRow In dv.ToTable.Rows

			'Obtenemos las unidades por caja
			NDatos = ExtraeCampo(dtLineas.Rows(0)("CantidadMedida"), 1)
			'Añadimos el articulo al buffer
			clsDiseñosEtiquetas.AñadirArticuloAlBufer(dtLineas.Rows(0)("NArticulo"), _
			dtLineas.Rows(0)("Talla"), _
			dtLineas.Rows(0)("Color"), _
			Unidades / NDatos * ExtraeCampo(fRow!NCopias, 0), _
			  Orden.NCliente, _
									 -1, _
									 dtLineas.Rows(0)("NLote"), 1)

			'Imprimimos todas las etiquetas del articulo para ese proceso
			clsDiseñosEtiquetas.ImprimirArticuloEtiquetadora(fRow("Nombre"), Aplicacion.ColaImpresionEtiquetasArticulos, _
											  Aplicacion.ImagenesImpresionEtiquetasArticulos, _
											  Aplicacion.FichaTecnicaImpresionEtiquetasArticulos, _
									  Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo, _
										  Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas, _
										  Etiquetadora)


		Next

	End Sub


	''' <summary>
	''' Imprime las etiquetas de envase en caliente configuradas en el diseño pasado para
	''' el articulo pasado.
	''' </summary>
	''' <param name="NOrden">Numero de la orden.</param>
	''' <param name="IDLinea">ID de la linea de articulo.</param>
	''' <param name="NProceso">Numero del proceso de creacion del articulo.</param>
	''' <param name="TipoEnvase">El tipo de envase a imprimir 1, 2 o 3</param>
	''' <param name="NEnvase">El numero de envases del tipo introducido que se han creado y se van a imprimir</param>
	''' <param name="Etiquetadora">La etiquetadora por donde imprimir.</param>
	Public Shared Sub ImprimirEtiquetaEnvase(ByVal NOrden As String, _
											  ByVal IDLinea As Integer, _
											  ByVal NProceso As Integer, _
											  ByVal TipoEnvase As Integer, _
											  ByVal NEnvase As Integer, _
											  ByVal Etiquetadora As String)


		' Same flow as ImprimirEtiquetaUnidad, but no line data is read: the buffer entry is built
		' from the order, line, container type and count alone.
		Dim Orden As New clsOrdenProduccion(NOrden)

		Dim dsDiseño As dsAplicacion.DetalleEtiquetadoOrdenDataTable = Orden.dtDetalleEtiquetadoOrden

		' TipoEtiqueta is compared with TipoEnvase, so only designs for that container type print.
		' Balance level plays no part here.
		Dim dv As New DataView(dsDiseño, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='" & TipoEnvase & "'", _
							   "", DataViewRowState.CurrentRows)

		'Para cada una de las etiquetas configuradas del articulo, imprimimos las del tipo de envase pasado
		For Each fRow As DataRow In dv.ToTable.Rows

			' Each design row queues its own buffer entry with its own NCopias before that design
			' is printed through ImprimirEnvaseProduccionEtiquetadora.
			clsDiseñosEtiquetas.AñadirEnvaseProduccionAlBuffer(NOrden, IDLinea, TipoEnvase, NEnvase, fRow!NCopias)

			'Imprimimos todas las etiquetas del articulo para ese proceso
			clsDiseñosEtiquetas.ImprimirEnvaseProduccionEtiquetadora(ExtraeCampo(fRow("Nombre"), ""), Aplicacion.ColaImpresionEnvasesProduccion, Etiquetadora)

		Next

	End Sub

	''' <summary>
	''' Reads the order line, converts Unidades into the line's measure, and then adds or removes
	''' stock. With Saldo False it moves the item being produced. With Saldo True and NNivelSaldo
	''' above 0 it moves the item tied to that balance level. With Saldo True and NNivelSaldo 0 it
	''' changes no stock.
	''' </summary>
	Public Shared Sub MovimientoStock(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal Unidades As Integer, ByVal Incrementar As Boolean, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, ByVal Saldo As Boolean, ByVal NOperario As Integer, Optional ByVal NNivelSaldo As Integer = 0, Optional ByVal Conex As SqlClient.SqlConnection = Nothing)

		Dim dtDatosOrden As New DataTable
		Dim dtDatosSaldo As New DataTable
		Dim dtStock As New DataTable
		Dim NArticulo As Integer
		Dim NArticuloSaldo As Integer
		Dim Cantidad As Decimal
		Dim Color As String
		Dim Lote As String

		Dim Talla, TallaSaldo As String

		Dim ColorSaldo As String

		' From here on, every query and stock operation uses this one connection. That is the
		' caller's connection when one is passed, otherwise the shared Conexion.
		If IsNothing(Conex) Then Conex = Conexion

		' The line is matched on the Indice column, which holds the IDLinea value. An order line
		' that is not found leaves the method without moving any stock.
		ConsultaSQL("SELECT * FROM DetalleArticulosOrden WHERE NOrden='" & EscaparTextoSQL(NOrden) & "' AND Indice='" & IDLinea & "'", dtDatosOrden, Conex)

		If dtDatosOrden.Rows.Count > 0 Then
			'Obtenemos los datos del articulo que se esta produciendo
			'pero solo si queremos descontar o 
			'añadir unidades del producto inicial
			NArticulo = ExtraeCampo(dtDatosOrden.Rows(0)("NArticulo"))
			Talla = ExtraeCampo(dtDatosOrden.Rows(0)("Talla"))
			Color = ExtraeCampo(dtDatosOrden.Rows(0)("Color"))
			' Unidades is counted in units and stock is kept per measure. For example, 24 units
			' with a CantidadMedida of 12 give 2, and 10 units with 4 give 2.5, because "/" is not
			' integer division.
			Cantidad = Unidades / ExtraeCampo(dtDatosOrden.Rows(0)("CantidadMedida"))
			' Lote comes from the order line and is reused for the balance item too, so both
			' movements carry the order line's lot.
			Lote = ExtraeCampo(dtDatosOrden.Rows(0)("NLote"))

			' A location is looked up only when NAlmacen is Nothing. The first row of the
			' available-stock list, sorted by descending quantity, wins. When that list is empty,
			' the defaults 01 / 1 / 1 / 1 are used.
			If IsNothing(NAlmacen) Then
				dtStock = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, False, Conex, True)
				If dtStock.Rows.Count > 0 Then
					NAlmacen = dtStock.Rows(0)("NAlmacen")
					NPasillo = dtStock.Rows(0)("NPasillo")
					Hilera = dtStock.Rows(0)("Hilera")
					Altura = dtStock.Rows(0)("Altura")
				Else
					NAlmacen = "01"
					NPasillo = 1
					Hilera = 1
					Altura = 1
				End If
			End If


			' Incrementar chooses Sumar or Restar. The movement is recorded as a production-order
			' document with NOrden and IDLinea as its reference, dated with the server date read
			' on the same connection.
			If Saldo = False Then
				'Incrementamos las unidades del prod inicial en stock para la linea
				clsDatosArticulo.OperacionStock(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, _
 Cantidad, IIf(Incrementar, clsDatosArticulo.OperacionesStock.Sumar, _
 clsDatosArticulo.OperacionesStock.Restar), clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, _
								IDLinea, ObtenerFechaServidor(Conex), NOperario, True, Conex, Lote)
			Else

				' The balance item comes from the level's own data, but it is moved with the same
				' Cantidad, lot and location as the order line.
				If NNivelSaldo > 0 Then
                    dtDatosSaldo = clsOrdenProduccion.ObtenerDatosNivelSaldoLineaArticulo(NOrden, IDLinea, NNivelSaldo)

					' If the line has no data for this level, no stock moves.
					If dtDatosSaldo.Rows.Count > 0 Then
						NArticuloSaldo = ExtraeCampo(dtDatosSaldo.Rows(0)("NArticulo"))
						TallaSaldo = ExtraeCampo(dtDatosSaldo.Rows(0)("Talla"))
						ColorSaldo = ExtraeCampo(dtDatosSaldo.Rows(0)("Color"))

						'Obtenemos la ubicacion de la materia
						If IsNothing(NAlmacen) Then
							dtStock = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticuloSaldo, TallaSaldo, ColorSaldo, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, False, Conex, True)
							If dtStock.Rows.Count > 0 Then
								NAlmacen = dtStock.Rows(0)("NAlmacen")
								NPasillo = dtStock.Rows(0)("NPasillo")
								Hilera = dtStock.Rows(0)("Hilera")
								Altura = dtStock.Rows(0)("Altura")
							Else
								NAlmacen = "01"
								NPasillo = 1
								Hilera = 1
								Altura = 1
							End If
						End If

						'Movemos las unidades del articulo de saldo en stock para la linea
						clsDatosArticulo.OperacionStock(NArticuloSaldo, TallaSaldo, ColorSaldo, NAlmacen, NPasillo, Hilera, Altura, _
						 Cantidad, IIf(Incrementar, clsDatosArticulo.OperacionesStock.Sumar, _
						 clsDatosArticulo.OperacionesStock.Restar), clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, _
										IDLinea, ObtenerFechaServidor(Conex), NOperario, True, Conex, Lote)

					End If
				End If

			End If
		End If


	End Sub

	''' <summary>
	''' Parameters are untyped, and both go through EscaparTextoSQL before being quoted. Returns the
	''' process marked Creacion=1 for the line, taking the first one found, or 0 when the line has
	''' none.
	''' </summary>
	Public Shared Function ObtenerNProcesoCreacion(ByVal Norden, ByVal idLinea) As Integer
		Dim dtProc As New DataTable

		ConsultaSQL("Select NProceso from DetalleProcesosOrden where Norden='" & EscaparTextoSQL(Norden) & "' and IDLineaArticulo='" & EscaparTextoSQL(idLinea) & "' and Creacion=1", dtProc)

		If dtProc.Rows.Count > 0 Then
			Return dtProc.Rows(0)("NProceso")
		Else
			Return 0
		End If

	End Function


	'Dada una orden de produccion y una linea, obtiene el listado de sus unidades de produccion
	Public Shared Function ObtenerListadoUnidades(ByVal NOrden As String, ByVal IDLinea As Integer) As DataTable
		Dim DT As New DataTable

		' Ubicacion joins the four location parts with dashes, for example 01-3-2-1. Est shows the
		' balance level name when the unit has one, and otherwise OK or DESECHAR from the ok flag.
		' FechaV and Operario are empty columns, so the column names match those ObtenerUnidades
		' returns.
		ConsultaSQL("SELECT ID,FechaInicio,FechaFinalizacion,Envase1 AS Env1,Envase2 AS Env2,Envase3 AS Env3," & _
					"NAlmacen + '-' + cast(NPasillo as varchar) + '-' + cast(Hilera as varchar) + '-' + cast(Altura as varchar) AS Ubicacion, " & _
 " CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN 'OK' ELSE 'DESECHAR' END ELSE NivelesSaldo.Nombre END AS Est," & _
 " '' AS FechaV, '' AS Operario " & _
 " FROM UnidadesProduccion LEFT OUTER JOIN NivelesSaldo ON UnidadesProduccion.NivelSaldo = NivelesSaldo.Codigo " & _
 " WHERE NOrden='" & EscaparTextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "' ORDER BY ID", DT)
		Return DT
	End Function

	Public Shared Function ObtenerListadoResumenUnidades(ByVal NOrden As String, ByVal IDLinea As Integer) As DataTable
		Dim DT As New DataTable

		' The inner UNION counts unfinished units (FechaFinalizacion NULL) as Pendientes and
		' finished ones as Finalizadas, each grouped by state. The outer query merges both halves
		' per Estado and NNivel. NNivel is -1 for OK, 0 for DESECHAR, or the level code otherwise.
		' For example, 3 unfinished and 5 finished OK units give one row: OK, -1, 3, 5, 8.
		ConsultaSQL("SELECT Estado,NNivel, SUM(Pendientes) AS Pendientes, SUM(Finalizadas) AS Finalizadas, SUM(Pendientes+Finalizadas) AS Total" &
					" FROM " & _
					" (SELECT CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN 'OK' ELSE 'DESECHAR' END ELSE NivelesSaldo.Nombre END AS Estado, COUNT(UnidadesProduccion.ID) AS Pendientes, 0 AS Finalizadas," & _
 " CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN '-1' ELSE '0' END ELSE NivelesSaldo.codigo END AS NNivel" & _
 " FROM UnidadesProduccion LEFT OUTER JOIN NivelesSaldo ON UnidadesProduccion.NivelSaldo = NivelesSaldo.Codigo" & _
 " WHERE UnidadesProduccion.FechaFinalizacion Is NULL AND NOrden='" & EscaparTextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "'" & _
 " GROUP BY CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN 'OK' ELSE 'DESECHAR' END ELSE NivelesSaldo.Nombre END," & _
 " CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN '-1' ELSE '0' END ELSE NivelesSaldo.codigo END" & _
 " UNION" & _
 " SELECT CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN 'OK' ELSE 'DESECHAR' END ELSE NivelesSaldo.Nombre END AS Estado, 0 AS Pendientes, COUNT(UnidadesProduccion.ID) AS Finalizadas," & _
 " CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN '-1' ELSE '0' END ELSE NivelesSaldo.codigo END AS NNivel" & _
 " FROM UnidadesProduccion LEFT OUTER JOIN NivelesSaldo ON UnidadesProduccion.NivelSaldo = NivelesSaldo.Codigo" & _
 " WHERE UnidadesProduccion.FechaFinalizacion IS NOT NULL AND NOrden='" & EscaparTextoSQL(NOrden) & "' AND IDLineaArticulo='" & IDLinea & "'" & _
 " GROUP BY CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN 'OK' ELSE 'DESECHAR' END ELSE NivelesSaldo.Nombre END," & _
 " CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE ok WHEN 1 THEN '-1' ELSE '0' END ELSE NivelesSaldo.codigo END) AS T1 GROUP BY Estado,NNivel " & _
 " ORDER BY NNivel", DT)

		Return DT
	End Function


	''' <summary>
	''' Obtiene el estado de las unidades de producion pasadas de las ordenes pasadas
	''' </summary>
	Public Shared Function ObtenerUnidades(ByVal NOrden As String, ByVal IDLinea As Integer, NProceso As Integer) As DataTable
		' Finds the process that comes just before NProceso in the line's sequence. It then lists
		' the units that reached that earlier process, with their state for NProceso itself.
		Dim DT As New DataTable

		Dim Creacion As Boolean
		Dim OrdenProceso As Integer


		' Reads the position of NProceso in the sequence. If the process is not found for the
		' line, OrdenProceso keeps 0.
		ConsultaSQL("SELECT * FROM DetalleProcesosOrden" & _
					" WHERE NOrden='" & EscaparTextoSQL(NOrden) & "'" & _
					" AND IDLineaArticulo='" & IDLinea & "'" & _
					" AND NProceso='" & NProceso & "'", DT)

		If DT.Rows.Count > 0 Then
			Creacion = ExtraeCampo(DT.Rows(0)("Creacion"), False)
			OrdenProceso = ExtraeCampo(DT.Rows(0)("OrdenProceso"), 1)
		End If


		' With OrdenProceso values 1, 2 and 3, asking for the process at 3 picks the one at 2, the
		' highest position below it. For the first process nothing lies below, so NProcAux falls
		' back to NProceso itself.
		Dim NProcAux As Integer

		'Obtenemos el proceso desde el que se ha creado el proceso pasado
		ConsultaSQL("SELECT * FROM DetalleProcesosOrden" & _
					" WHERE NOrden='" & EscaparTextoSQL(NOrden) & "'" & _
					" AND IDLineaArticulo='" & IDLinea & "'" & _
					" AND OrdenProceso<'" & OrdenProceso & "'" & _
					" ORDER BY OrdenProceso DESC", DT)

		If DT.Rows.Count > 0 Then
			NProcAux = ExtraeCampo(DT.Rows(0)("NProceso"))
		Else
			NProcAux = NProceso
		End If


		' t1 holds each unit's detail for NProceso, and a unit with none reads as PENDIENTE. A
		' unit is kept in any of three cases. It already has a state for NProceso. It is pending
		' and passed the earlier process with Ok=1. It is pending, failed there with Ok=0, and has
		' a NivelSaldo above 0. Inside t1, ISNULL(column, value) = value accepts rows where the
		' column equals the value or is NULL.
		ConsultaSQL("SELECT DISTINCT UnidadesProduccion.ID, ISNULL(t1.Estado, 'PENDIENTE') AS Est, " & _
"UnidadesProduccion.FechaInicio, UnidadesProduccion.FechaFinalizacion, t1.Fecha  as FechaV, " & _
 "UnidadesProduccion.Envase1 AS Env1, UnidadesProduccion.Envase2 AS Env2,UnidadesProduccion.Envase3 AS Env3 , " & _
 " UnidadesProduccion.NAlmacen + '-' + cast(UnidadesProduccion.NPasillo as varchar) + '-' + cast(UnidadesProduccion.Hilera as varchar) + '-' + cast(UnidadesProduccion.Altura as varchar) AS Ubicacion, " & _
 "T1.Operario " & _
 " FROM UnidadesProduccion LEFT OUTER JOIN DetalleUnidadesProduccion ON UnidadesProduccion.ID = DetalleUnidadesProduccion.ID AND UnidadesProduccion.NOrden = DetalleUnidadesProduccion.NOrden AND UnidadesProduccion.IDLineaArticulo = DetalleUnidadesProduccion.IDLineaArticulo LEFT OUTER JOIN " & _
"(SELECT DetalleUnidadesProduccion_1.NOrden, DetalleUnidadesProduccion_1.IDLineaArticulo, DetalleUnidadesProduccion_1.ID, " & _
"DetalleUnidadesProduccion_1.NProceso, DetalleUnidadesProduccion_1.Fecha, " & _
"CASE isnull(NivelesSaldo.Nombre, '') WHEN '' THEN CASE OK WHEN 1 THEN 'OK' ELSE 'DESECHAR' END ELSE NivelesSaldo.Nombre END AS Estado" & _
", Operarios.Nombre AS Operario " & _
" FROM DetalleUnidadesProduccion AS DetalleUnidadesProduccion_1 " & _
" LEFT OUTER JOIN NivelesSaldo ON DetalleUnidadesProduccion_1.NivelSaldo = NivelesSaldo.Codigo LEFT OUTER JOIN Operarios ON DetalleUnidadesProduccion_1.NOperario = Operarios.NOperario" & _
 " WHERE (ISNULL(NOrden, '" & EscaparTextoSQL(NOrden) & "') = '" & EscaparTextoSQL(NOrden) & "') AND (ISNULL(IDLineaArticulo, '" & IDLinea & "') = '" & IDLinea & "') AND " & _
 "(ISNULL(NProceso, '" & NProceso & "') = '" & NProceso & "')) AS t1 ON UnidadesProduccion.ID = t1.ID AND  UnidadesProduccion.NOrden = t1.NOrden And " & _
 "UnidadesProduccion.IDLineaArticulo = t1.IDLineaArticulo" & _
" WHERE UnidadesProduccion.NOrden = '" & EscaparTextoSQL(NOrden) & "' AND UnidadesProduccion.IDLineaArticulo = '" & IDLinea & "' " & _
 "AND DetalleUnidadesProduccion.NProceso ='" & NProcAux & "'" & _
 " AND (ISNULL(t1.Estado, 'PENDIENTE') <> 'PENDIENTE' OR" & _
 " (ISNULL(t1.Estado, 'PENDIENTE') = 'PENDIENTE' AND DetalleUnidadesProduccion.Ok = 1)" & _
 " OR (ISNULL(t1.Estado, 'PENDIENTE') = 'PENDIENTE' AND DetalleUnidadesProduccion.Ok = 0 AND UnidadesProduccion.NivelSaldo>0)) ", DT)

		Return DT
	End Function

	''' <summary>
	''' Counts only finished units, those with FechaFinalizacion set, at the given balance level.
	''' NNivel is compared with NivelSaldo as text.
	''' </summary>
	Public Shared Function ObtenerCantidadProducida(ByVal NOrden As String, ByVal IDLinea As Integer, ByVal NNivel As Integer) As Integer
		Dim DT As New DataTable

		ConsultaSQL("SELECT COUNT(*) AS Cant FROM UnidadesProduccion WHERE NOrden = '" & EscaparTextoSQL(NOrden) & "' AND IDLineaArticulo = '" & IDLinea & "' AND NivelSaldo='" & NNivel & "' AND FechaFinalizacion IS NOT NULL", DT)

		' COUNT(*) always returns one row, so Rows(0) exists even when no unit matches, and the
		' result is then 0.
		Return ExtraeCampo(DT.Rows(0)("Cant"), 0)

	End Function

	''' <summary>
	''' Uses the same earlier-process lookup as ObtenerUnidades, and then counts units with a detail
	''' row for that earlier process. t1 adds each unit's OK, Fecha and NivelSaldo for NProceso
	''' itself, for Filtro to test.
	''' </summary>
	Public Shared Function ObtenerResumenUnidades(ByVal NOrden As String, ByVal IDLinea As Integer, NProceso As Integer, Filtro As String) As Integer
		Dim DT As New DataTable

		Dim OrdenProceso As Integer


		ConsultaSQL("SELECT * FROM DetalleProcesosOrden" & _
					" WHERE NOrden='" & EscaparTextoSQL(NOrden) & "'" & _
					" AND IDLineaArticulo='" & IDLinea & "'" & _
					" AND NProceso='" & NProceso & "'", DT)

		If DT.Rows.Count > 0 Then
			OrdenProceso = ExtraeCampo(DT.Rows(0)("OrdenProceso"), 1)
		End If


		Dim NProcAux As Integer

		'Obtenemos el proceso desde el que se ha creado el proceso pasado
		ConsultaSQL("SELECT * FROM DetalleProcesosOrden" & _
					" WHERE NOrden='" & EscaparTextoSQL(NOrden) & "'" & _
					" AND IDLineaArticulo='" & IDLinea & "'" & _
					" AND OrdenProceso<'" & OrdenProceso & "'" & _
					" ORDER BY OrdenProceso DESC", DT)

		If DT.Rows.Count > 0 Then
			NProcAux = ExtraeCampo(DT.Rows(0)("NProceso"))
		Else
			NProcAux = NProceso
		End If


		' Filtro is appended as raw SQL after AND 1=1. An empty Filtro counts every matching unit,
		' and a non-empty one must start with AND, for example " AND t1.OK=1".
		ConsultaSQL("SELECT count(*) AS Cantidad FROM DetalleUnidadesProduccion RIGHT OUTER JOIN " & _
 "UnidadesProduccion LEFT OUTER JOIN " & _
 " (SELECT NOrden, IDLineaArticulo, ID, NProceso, OK, Fecha,NivelSaldo " & _
 " FROM DetalleUnidadesProduccion AS DetalleUnidadesProduccion_1 " & _
 " WHERE (ISNULL(NOrden, '" & EscaparTextoSQL(NOrden) & "') = '" & EscaparTextoSQL(NOrden) & "') AND (ISNULL(IDLineaArticulo, '" & IDLinea & "') = '" & IDLinea & "') AND " & _
 "(ISNULL(NProceso, '" & NProceso & "') = '" & NProceso & "')) AS t1 ON " & _
 " UnidadesProduccion.ID = t1.ID AND" & _
 " UnidadesProduccion.NOrden = t1.NOrden AND" & _
 " UnidadesProduccion.IDLineaArticulo = t1.IDLineaArticulo ON " & _
 " DetalleUnidadesProduccion.ID = UnidadesProduccion.ID AND" & _
 " DetalleUnidadesProduccion.NOrden = UnidadesProduccion.NOrden AND" & _
 " DetalleUnidadesProduccion.IDLineaArticulo = UnidadesProduccion.IDLineaArticulo" &
" WHERE UnidadesProduccion.NOrden = '" & EscaparTextoSQL(NOrden) & "' AND" &
" UnidadesProduccion.IDLineaArticulo = '" & IDLinea & "' AND DetalleUnidadesProduccion.NProceso ='" & NProcAux & "' AND 1=1 " & Filtro, DT)


		Return ExtraeCampo(DT.Rows(0)("Cantidad"), 0)
	End Function

	''' <summary>
	''' Counts every unit of the line, whatever its state or finish date. Cantidad stays 0 when the
	''' query returns no row.
	''' </summary>
	Public Shared Function ObtenerTotalUnidades(ByVal NOrden As String, ByVal IDLinea As Integer) As Integer
		Dim DT As New DataTable

		Dim Cantidad As Integer


		ConsultaSQL("SELECT count(*) AS Cantidad FROM UnidadesProduccion WHERE NOrden = '" & EscaparTextoSQL(NOrden) & "' AND IDLineaArticulo = '" & IDLinea & "'", DT)

		If DT.Rows.Count > 0 Then
			Cantidad = ExtraeCampo(DT.Rows(0)("Cantidad"), 0)
		End If

		Return Cantidad

	End Function

	'Duplica las comillas simples de un valor para insertarlo en un literal SQL
	Private Shared Function EscaparTextoSQL(ByVal Valor As Object) As String
		' Nothing and DBNull both become an empty string, so the quoted literal becomes ''. Other
		' values pass through CStr, which lets numeric IDs be passed in too.
		If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
		' Doubling each apostrophe keeps the value inside one SQL literal, for example a'b becomes
		' a''b.
		Return Replace(CStr(Valor), "'", "''")
	End Function


End Class
