' Holds the preparation-state enums, refreshes the stock locations of a composite-article
' preparation, and prints a preparation as a report. The two Actualizar methods walk the
' finished-article and base-article detail rows. For each line that still has pending locations
' but none prepared, they ask ComprobarUbicacionesFilaDetallePreparacion for new locations and
' swap them in for the pending rows. NumeroEstado, NombreEstado and CargarTablaEstadosPreparacion
' convert between EstadosPreparacion and its uppercase display names. Imprimir builds the
' preparation from its number, packs its header, detail and location tables into one DataSet, and
' previews it, prints it to a chosen printer or prints it to the default printer.
Partial Public Class clsPreparacionArticulosCompuestos

#Region "Declaraciones"

#End Region

#Region "Enumeraciones"
	Public Enum EstadosPreparacion
		Pendiente = 0
		EnCurso = 1
		Preparado = 2
		Finalizado = 3
		''' <summary>
		''' Finalizada has the same value, 3, as Finalizado, so every Select Case branch on
		''' Finalizado also matches it.
		''' </summary>
		Finalizada = Finalizado
	End Enum

	Public Enum ClasesVencimientos
		Talon = 0
		Pagare = 1
		Remesa = 2
		Contado = 3
		Transferencia = 4
	End Enum

	Public Enum OrigenesImpresion
		Oficina = 0
		Almacen = 1
	End Enum

	Public Enum TiposAlbaranado
		Pedido = 0
		Cliente = 1
	End Enum

	Public Enum TiposImpresion
		CantidadPrepararPorUbicacionesAgrupadaPorPedido = 0
		CantidadPrepararPorUbicaciones = 1
		CantidadPrepararyPreparadaPedidos = 2
	End Enum

	''' <summary>
	''' The Actualizar methods pass only Preparar to ComprobarUbicacionesFilaDetallePreparacion.
	''' </summary>
	Public Enum TiposCantidad
		Preparar = 0
		Preparada = 1
	End Enum

	Public Enum TiposFormasPago
		Contado = 0
		FormaPago = 1
	End Enum

#End Region

#Region "Procedimientos públicos"


	''' <summary>
	''' Refreshes the pending locations of finished-article lines only. A line that already has any
	''' prepared location is skipped, so locations already picked are never recalculated.
	''' </summary>
	Public Sub ActualizarUbicacionesPrepararPendientes()

		Dim vueltas As Integer

		' Both views are reused for every detail line. Resetting RowFilter narrows Count to the
		' current line's rows.
		Dim vistaDetalleUbicacionesPrepararPendientes As New DataView(Me.dtDetalleUbicacionesPreparar)
		Dim vistaDetalleUbicacionesPreparadas As New DataView(Me.dtDetalleUbicacionesPreparado)

		For Each dcr As dsAplicacion.DetallePreparacionArticulosCompuestosRow In Me.dtDetallePreparacion.Rows

			vistaDetalleUbicacionesPrepararPendientes.RowFilter = "NConcepto='" & dcr.NConcepto.ToString & "'"
			vistaDetalleUbicacionesPreparadas.RowFilter = "NConcepto='" & dcr.NConcepto.ToString & "'"
			Dim datosUbic() As clsAlbaranSalida.strUbicacionStock

			' Solo comprobar esta fila si a esta fila le queda alguna cantidad por preparar
			If vistaDetalleUbicacionesPrepararPendientes.Count > 0 And vistaDetalleUbicacionesPreparadas.Count <= 0 Then

				' If datosUbic comes back as Nothing, the line's existing pending rows are kept
				' unchanged.
				Call Me.ComprobarUbicacionesFilaDetallePreparacion(dcr, datosUbic, TiposCantidad.Preparar)

				If Not datosUbic Is Nothing Then
					'borramos la nueva fila
					Do While vistaDetalleUbicacionesPrepararPendientes.Count > 0
						' Each Delete removes the first row from the filtered view and shrinks
						' Count, so the loop ends once the line has no pending rows left.
						vistaDetalleUbicacionesPrepararPendientes.Delete(0)
					Loop
					' Commits the deletions, so the old rows leave the table before the
					' replacement rows are added with indexes 0, 1, 2...
					Me.dtDetalleUbicacionesPreparar.AcceptChanges()

					'recorremos las asignaciones y las metemos en el dt de ubicaciones
					For vueltas = 0 To datosUbic.GetLength(0) - 1
						'Añadimos a la tabla las ubicaciones de donde va a ser servido el producto
						Me.dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(dcr.NConcepto, vueltas, datosUbic(vueltas).NAlmacen, datosUbic(vueltas).NomAlmacen, datosUbic(vueltas).Pasillo, datosUbic(vueltas).Hilera, datosUbic(vueltas).Altura, datosUbic(vueltas).Cantidad, datosUbic(vueltas).Bloqueo)
					Next

				End If 'Not datosUbic Is Nothing Then

			End If ' Hay cantidades por preparar pendientes

		Next

	End Sub

	''' <summary>
	''' Works the same way as ActualizarUbicacionesPrepararPendientes, but on the base-article
	''' detail and location tables. A change to either body usually belongs in both.
	''' </summary>
	Public Sub ActualizarUbicacionesPrepararPendientesArticulosBase()

		Dim vueltas As Integer

		Dim vistaDetalleUbicacionesPrepararPendientes As New DataView(Me.dtDetalleUbicacionesArticulosBasePreparar)
		Dim vistaDetalleUbicacionesPreparadas As New DataView(Me.dtDetalleUbicacionesArticulosBasePreparado)

		For Each dcr As dsAplicacion.DetallePreparacionArticulosCompuestosRow In Me.dtDetallePreparacionArticulosBase.Rows

			vistaDetalleUbicacionesPrepararPendientes.RowFilter = "NConcepto='" & dcr.NConcepto.ToString & "'"
			vistaDetalleUbicacionesPreparadas.RowFilter = "NConcepto='" & dcr.NConcepto.ToString & "'"
			Dim datosUbic() As clsAlbaranSalida.strUbicacionStock

			' Solo comprobar esta fila si a esta fila le queda alguna cantidad por preparar
			If vistaDetalleUbicacionesPrepararPendientes.Count > 0 And vistaDetalleUbicacionesPreparadas.Count <= 0 Then

				' Base-article rows are the same row type, so the same location check serves both
				' tables.
				Call Me.ComprobarUbicacionesFilaDetallePreparacion(dcr, datosUbic, TiposCantidad.Preparar)

				If Not datosUbic Is Nothing Then
					'borramos la nueva fila
					Do While vistaDetalleUbicacionesPrepararPendientes.Count > 0
						vistaDetalleUbicacionesPrepararPendientes.Delete(0)
					Loop
					Me.dtDetalleUbicacionesArticulosBasePreparar.AcceptChanges()

					'recorremos las asignaciones y las metemos en el dt de ubicaciones
					For vueltas = 0 To datosUbic.GetLength(0) - 1
						'Añadimos a la tabla las ubicaciones de donde va a ser servido el producto
						Me.dtDetalleUbicacionesArticulosBasePreparar.AddDetalleUbicacionesRow(dcr.NConcepto, vueltas, datosUbic(vueltas).NAlmacen, datosUbic(vueltas).NomAlmacen, datosUbic(vueltas).Pasillo, datosUbic(vueltas).Hilera, datosUbic(vueltas).Altura, datosUbic(vueltas).Cantidad, datosUbic(vueltas).Bloqueo)
					Next

				End If 'Not datosUbic Is Nothing Then

			End If ' Hay cantidades por preparar pendientes

		Next

	End Sub

	''' <summary>
	''' The match ignores case, so "en curso" gives EnCurso. Any unrecognised text, "PENDIENTE" or
	''' an empty string gives Pendiente. A Nothing argument throws at ToUpper.
	''' </summary>
	Public Shared Function NumeroEstado(ByVal NombreEstado As String) As EstadosPreparacion

		Select Case NombreEstado.ToUpper()
			Case "EN CURSO"
				Return EstadosPreparacion.EnCurso
			Case "PREPARADO"
				Return EstadosPreparacion.Preparado
			Case "FINALIZADO"
				Return EstadosPreparacion.Finalizado
			Case Else
				Return EstadosPreparacion.Pendiente
		End Select

	End Function

	''' <summary>
	''' Inverse of NumeroEstado. Pendiente and any number outside the enum give "PENDIENTE", so
	''' every defined state converts to a name and back to the same value.
	''' </summary>
	Public Shared Function NombreEstado(ByVal NumeroEstado As EstadosPreparacion) As String

		Select Case NumeroEstado
			Case EstadosPreparacion.EnCurso
				Return "EN CURSO"
			Case EstadosPreparacion.Preparado
				Return "PREPARADO"
			Case EstadosPreparacion.Finalizado
				Return "FINALIZADO"
			Case Else
				Return "PENDIENTE"
		End Select

	End Function

	''' <summary>
	''' Builds a one-column table of display names, in the order returned by Enum.GetValues, for use
	''' as a list of states.
	''' </summary>
	Public Shared Function CargarTablaEstadosPreparacion() As DataTable

		Dim dtEstados As New DataTable
		dtEstados.Columns.Add("Estado", "".GetType)

		Dim vueltas As Integer
		Dim estado As EstadosPreparacion

		' estado is used only for its type; its value plays no part.
		Dim valores As Array = System.Enum.GetValues(estado.GetType)
		For vueltas = 0 To valores.GetLength(0) - 1
			Select Case valores(vueltas)
				Case EstadosPreparacion.EnCurso
					dtEstados.Rows.Add(New Object() {"EN CURSO"})
				Case EstadosPreparacion.Preparado
					dtEstados.Rows.Add(New Object() {"PREPARADO"})
				Case EstadosPreparacion.Finalizado
					dtEstados.Rows.Add(New Object() {"FINALIZADO"})
				Case Else
					dtEstados.Rows.Add(New Object() {"PENDIENTE"})
			End Select
		Next

		Return dtEstados

	End Function

	''' <summary>
	''' Prints one preparation. Previsualizar takes priority over SolicitarImpresora.
	''' </summary>
	Public Shared Sub Imprimir(ByVal NPreparacionImprimir As String, ByVal OrigenImpresion As OrigenesImpresion, ByVal TipoImpresion As TiposImpresion, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False)

		Dim Preparacion As clsPreparacionArticulosCompuestos = New clsPreparacionArticulosCompuestos(NPreparacionImprimir)
		' reporte is late-bound, so SetDataSource, PrintOptions and PrintToPrinter are resolved at
		' run time.
		Dim reporte
		Dim dsInforme As New DataSet
		Dim dtPreparaciones As New dsAplicacion.PreparacionArticulosCompuestosDataTable

		' The second column holds the number wrapped in asterisks, so preparation 123 is stored as
		' *123*.
		dtPreparaciones.AddPreparacionArticulosCompuestosRow(Preparacion.NPreparacion, "*" & Preparacion.NPreparacion & "*", Preparacion.Fecha, Preparacion.Descripcion, NombreEstado(Preparacion.Estado), Preparacion.Observaciones)

		dsInforme.Tables.Add(dtPreparaciones)

		' Detalle
		dsInforme.Tables.Add(Preparacion.dtDetallePreparacion)

		' Vista Detalle
		dsInforme.Tables.Add(Preparacion.dtVistaDetallePreparacionUbicaciones)

		' Vista Detalle Articulo Base
		Dim vistaArticulosBaseUbic As New DataTable
		' A copy lets the table get the name VistaDetallePreparacionArticulosBaseUbic without
		' renaming the preparation's own table.
		vistaArticulosBaseUbic = Preparacion.dtVistaDetallePreparacionUbicacionesArticulosBase.Copy
		vistaArticulosBaseUbic.TableName = "VistaDetallePreparacionArticulosBaseUbic"
		dsInforme.Tables.Add(vistaArticulosBaseUbic)

		' There is no Case Else. TipoImpresion must be one of the three values here, or reporte
		' stays Nothing when SetDataSource is called.
		Select Case TipoImpresion

			' Composite preparations have one layout, by location, for every print type.
			Case TiposImpresion.CantidadPrepararPorUbicaciones, TiposImpresion.CantidadPrepararPorUbicacionesAgrupadaPorPedido, TiposImpresion.CantidadPrepararyPreparadaPedidos

				' The global flag moduloSinTallaColor chooses which of the two report classes is
				' used.
				If moduloSinTallaColor = True Then
					reporte = New rptPreparacionArticulosCompuestosUbicacionesSinTallaColor
				Else
					reporte = New rptPreparacionArticulosCompuestosUbicaciones
				End If


		End Select

		reporte.SetDataSource(dsInforme)

		If Previsualizar Then

			Dim d As New dlgImprimir
			d.Impresora.ReportSource = reporte
			d.Impresora.Refresh()
			d.ShowDialog()
			d.Dispose()

		Else

			If SolicitarImpresora Then

				Dim pd As New System.Windows.Forms.PrintDialog
				pd.PrinterSettings = New System.Drawing.Printing.PrinterSettings

				If pd.ShowDialog() = Windows.Forms.DialogResult.OK Then

					reporte.PrintOptions.PrinterName = pd.PrinterSettings.PrinterName
					' Passes the user's choice of copies, collation and page range straight to the
					' report.
					reporte.PrintToPrinter(pd.PrinterSettings.Copies, pd.PrinterSettings.Collate, pd.PrinterSettings.FromPage, pd.PrinterSettings.ToPage)

				End If
				' If the dialog is cancelled nothing is printed, but the dialog is still disposed.
				pd.Dispose()

			Else

				' Prints one uncollated copy on the default printer, with page range 0 to 0, which
				' the report engine treats as every page.
				reporte.PrintToPrinter(1, False, 0, 0)

			End If

		End If
		' The report is closed and disposed after every output path, including a cancelled print
		' dialog.
		reporte.Close()
		reporte.Dispose()

	End Sub

	''' <summary>
	''' Returns each distinct NDiseño of the customers whose delivery notes belong to the
	''' preparation. Because of the left join, a note with no matching customer adds a NULL row.
	''' Quotes in the number are doubled before they go into the SQL text.
	''' </summary>
	Public Shared Function ObtenerDiseñosAlbaranesPreparacion(ByVal NPreparacion As String) As DataTable

		Dim dtResultado As New DataTable

		ConsultaSQL("SELECT DISTINCT Clientes.NDiseño FROM Albaranes LEFT OUTER JOIN Clientes ON Albaranes.NCliente=Clientes.NCliente WHERE Albaranes.NPreparacion='" & Replace(NPreparacion, "'", "''") & "'", dtResultado, -1)

		Return dtResultado

	End Function

	''' <summary>
	''' Gives the next concept number as the highest stored NConcepto plus one, so details up to
	''' concept 7 give 8.
	''' </summary>
	Private Function ObtenerMaximoConceptoPreparacion(ByVal NPreparacion As String) As Integer

		Dim dtMaximo As New DataTable
		Dim Resultado As Integer

		ConsultaSQL("SELECT MAX(NConcepto) as max FROM DetallePreparacionArticulosCompuestos WHERE NPreparacion='" & Replace(NPreparacion, "'", "''") & "'", dtMaximo, -1)

		If dtMaximo.Rows.Count > 0 Then

			' MAX with no GROUP BY returns one row even when the preparation has no details. In
			' that case the value passed to ExtraeCampo is NULL.
			Resultado = ExtraeCampo(dtMaximo.Rows(0).Item("max"), 0, "dd/MM/yy") + 1

		Else

		End If

		Return Resultado


	End Function


#End Region

End Class
