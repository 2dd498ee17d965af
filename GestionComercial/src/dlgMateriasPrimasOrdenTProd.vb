''' <summary>
''' Shows and records raw-material consumption for a production order, either for one article line
''' or for the whole order. The caller fills the public fields before showing the dialog. Load uses
''' them to decide whether an operator must log in and whether the action buttons and article panel
''' appear, then fills the summary grid. Consumptions and returns go through
''' dlgEntregaRecepcionConsumoMP and extra materials through dlgAñadirMPConsumo. Both write rows
''' through clsOrdenProduccion using the logged operator number and the shared IDLineaArticulo,
''' where -1 means the whole order. A timer and each action reload the summary, and a confirmed
''' button copies the consumed materials onto the order's articles.
''' </summary>
Public Class dlgMateriasPrimasOrdenTProd

    ''' <summary>
    ''' Only ConsumoMateriaPrima is read from this object; it selects per-article or grouped
    ''' consumption.
    ''' </summary>
    Public Orden As New clsOrdenProduccion
    Public desOrden As String
    Public NOrden As String
    Public fechaOrden As String
    ''' <summary>
    ''' Line index of the article within the order; Load overwrites it with -1 when no article is
    ''' given or consumption is grouped.
    ''' </summary>
    Public IDLineaArticulo As Integer
    Public Articulo, Talla, Color As String

    ''' <summary>
    ''' Set only by a successful login in Load; without a login it keeps its default of zero, and
    ''' the buttons that use it stay hidden.
    ''' </summary>
    Private NOperario As Integer

    Private Sub dlgMateriasPrimasOrdenTProd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ConfiguracionVersionModulos()

        ' Each grid column's Tag holds a field name; the lot column uses NLote rather than its own
        ' name.
        cNMateriaPrima.Tag = "NMateriaPrima"
        cReferencia.Tag = "Referencia"
        cMateriaPrima.Tag = "MateriaPrima"
        cColor.Tag = "Color"
        cNLoteMP.Tag = "NLote"
        cMedida.Tag = "Medida"
        cCantidadNecesaria.Tag = "CantidadNecesaria"
        cCantidadConsumida.Tag = "CantidadConsumida"

        lbOrden.Text = NOrden & " - " & desOrden & " - " & fechaOrden

        ' An operator is needed only when movements can be recorded here: for a specific article,
        ' or for any order with grouped consumption.
        If Articulo <> "" Or Orden.ConsumoMateriaPrima = clsOrdenProduccion.ConsumosMateriaPrima.Agrupado Then
            Dim frmLogin As New frmLogin
            frmLogin.Owner = Me
            frmLogin.ShowDialog()

            If frmLogin.Ok Then
                NOperario = frmLogin.NOperario
            Else
                ' Cancelling the login closes the dialog, so no movement is recorded without an
                ' operator.
                Me.Close()
            End If

            btnNuevoConsumoMP.Visible = True
            btnNuevaDevolucionMP.Visible = True
            btnAñadirMP.Visible = True
            btnActualizarArticulos.Visible = True

        Else
            btnNuevoConsumoMP.Visible = False
            btnNuevaDevolucionMP.Visible = False
            btnAñadirMP.Visible = False
            btnActualizarArticulos.Visible = False
        End If

        ' Grouped consumption always works at order level, so an article passed by the caller is
        ' ignored and -1 is used instead.
        If Articulo = "" Or Orden.ConsumoMateriaPrima = clsOrdenProduccion.ConsumosMateriaPrima.Agrupado Then
            IDLineaArticulo = -1
            gbArticulo.Visible = False
        Else
            lbArticulo.Text = Articulo & " - " & Talla & " - " & Color
            gbArticulo.Visible = True
        End If


        ActualizarDatos()

    End Sub
    Private Sub ConfiguracionVersionModulos()

        ' The lot column appears only when the lot-control module is enabled.
        If ModuloComun.ModuloControlLotes Then
            cNLoteMP.Visible = True
        Else
            cNLoteMP.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Without an article the summary covers the whole order (-1); otherwise it covers only the
    ''' chosen line.
    ''' </summary>
    Private Sub ActualizarDatos()
        If Articulo <> "" Then
            Call ActualizarDatosTabla(clsOrdenProduccion.ObtenerResumenConsumoMateriaPrima(NOrden, IDLineaArticulo), dgResumenMP, "", 0, False, Nothing)
        Else
            Call ActualizarDatosTabla(clsOrdenProduccion.ObtenerResumenConsumoMateriaPrima(NOrden, -1), dgResumenMP, "", 0, False, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Only the cancel button stops the refresh timer before closing.
    ''' </summary>
    Private Sub PararTimers()
        tmrActualizacion.Enabled = False
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call PararTimers()

        Close()
    End Sub

#Region "Consumos, Devoluciones, Añadir MP's sin stock"

    Private Sub btnNuevoConsumoMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoConsumoMP.Click
        Call InsertarConsumoDevolucion(True)
    End Sub
    ''' <summary>
    ''' Consumo True records a consumption with positive quantities, False records a return with the
    ''' quantities negated.
    ''' </summary>
    Private Sub InsertarConsumoDevolucion(ByVal Consumo As Boolean)

        Dim Linea As Integer

        Dim frmEntregaRecepcionConsumoMP As New dlgEntregaRecepcionConsumoMP
        frmEntregaRecepcionConsumoMP.Owner = Me
        frmEntregaRecepcionConsumoMP.Accion = CInt(IIf(Consumo, clsMovimientos.TiposMovimiento.ConsumoMateriasPrimas, clsMovimientos.TiposMovimiento.DevoluciónMateriasPrimas))
        frmEntregaRecepcionConsumoMP.NOrden = NOrden
        frmEntregaRecepcionConsumoMP.IDLinea = IDLineaArticulo
        frmEntregaRecepcionConsumoMP.ConsumoMateriaPrima = Orden.ConsumoMateriaPrima
        frmEntregaRecepcionConsumoMP.ShowDialog()

        If frmEntregaRecepcionConsumoMP.Ok Then
            ' The first free consumption index is taken once, then increased locally for each
            ' inserted row.
            Linea = clsOrdenProduccion.AsignarIndiceConsumoMP(NOrden, IDLineaArticulo, Nothing)

            For Each fila As DataRow In frmEntregaRecepcionConsumoMP.dtMateriasPrimas.Rows

                ' Rows with zero or non-positive quantity are skipped and use up no index.
                ' Example: starting index 7 and quantities 5, 0, 2 give rows 7 and 8, stored as -5
                ' and -2 for a return.
                If CDec(TextoNumerico(ExtraeCampo(fila("Cantidad"), 0, "dd/MM/yy"), "0", -1, False)) > 0 Then

                    Call clsOrdenProduccion.InsertarNuevoConsumoMateriaPrima(NOrden, IDLineaArticulo, Linea, ExtraeCampo(fila("NMateriaPrima"), "", "dd/MM/yy"), _
                                                          ExtraeCampo(fila("Color"), "", "dd/MM/yy"), ExtraeCampo(fila("NLote"), "", "dd/MM/yy"), _
                                                          IIf(Consumo, 1, -1) * ExtraeCampo(fila("Cantidad"), 0, "dd/MM/yy"), _
                                                          NOperario, _
                                                          ExtraeCampo(fila("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(fila("NPasillo"), "", "dd/MM/yy"), ExtraeCampo(fila("Hilera"), "", "dd/MM/yy"), ExtraeCampo(fila("Altura"), "", "dd/MM/yy"), _
                                                          Nothing)
                    Linea = Linea + 1
                End If

            Next


            ' Reloads with IDLineaArticulo directly, which Load has already set to -1 when there
            ' is no article.
            Call ActualizarDatosTabla(clsOrdenProduccion.ObtenerResumenConsumoMateriaPrima(NOrden, IDLineaArticulo), dgResumenMP, "", 0, False, Nothing)

        End If
    End Sub

    ''' <summary>
    ''' Periodically reloads the summary so that movements recorded elsewhere show up.
    ''' </summary>
    Private Sub tmrActualizacion_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrActualizacion.Tick
        Call ActualizarDatos()
    End Sub




    Private Sub btnAñadirMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirMP.Click

        Dim frmAñadirmpconsumo As New dlgAñadirMPConsumo
        frmAñadirmpconsumo.NOrden = NOrden
        frmAñadirmpconsumo.IDLinea = IDLineaArticulo
        frmAñadirmpconsumo.Owner = Me
        frmAñadirmpconsumo.ShowDialog()
        If frmAñadirmpconsumo.Ok Then
            ' A material is a duplicate when the same material and colour already exist on this
            ' order line.
            If CBool(clsOrdenProduccion.ComprobarExistenciaMP(NOrden, IDLineaArticulo, frmAñadirmpconsumo.NMateriaPrima, frmAñadirmpconsumo.Color)) Then
                MsgBox("Atención: Ya se ha introducido esta materia prima", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Añadir la materia prima a la lista de materias primas de los pedidos de las hormas
            ' de aquella orden
            clsOrdenProduccion.InsertarMP(NOrden, IDLineaArticulo, frmAñadirmpconsumo.NMateriaPrima, frmAñadirmpconsumo.Color, frmAñadirmpconsumo.ConsumoAutomatico, frmAñadirmpconsumo.Cantidad)


            ' Si es consumo manual, entonces introducimos el consumo de la materia prima añadida
            If CBool(Not frmAñadirmpconsumo.ConsumoAutomatico) And Not frmAñadirmpconsumo.Cantidad = 0 Then
                Dim dtUbicaciones As New DataTable
                Dim Linea As Integer = clsOrdenProduccion.AsignarIndiceConsumoMP(NOrden, IDLineaArticulo, Nothing)

                Dim Almacen As String
                Dim Pasillo, Hilera, Altura As Integer

                ' Obtener una ubicación
                dtUbicaciones = clsMateriasPrimas.CargarUbicacionesStockDisponible(CStr(frmAñadirmpconsumo.NMateriaPrima), "", frmAñadirmpconsumo.Color, "", "", clsMateriasPrimas.TiposOrdenUbicaciones.CantidadDescendente, False, Nothing, True)

                ' The count is converted to Boolean, so any non-zero number of locations counts as
                ' found.
                If CBool(dtUbicaciones.Rows.Count) Then
                    ' Almacenar la ubicación
                    Almacen = dtUbicaciones.Rows(0).Item("NAlmacen")
                    Pasillo = dtUbicaciones.Rows(0).Item("NPasillo")
                    Hilera = dtUbicaciones.Rows(0).Item("Hilera")
                    Altura = dtUbicaciones.Rows(0).Item("Altura")
                Else
                    ' Si no hay ubicaciones con stock suficiente, entonces
                    ' introducimos el consumo de la materia prima añadida
                    ' en la ubicación 1.01.1.1.
                    Almacen = "01"
                    Pasillo = 1
                    Hilera = 1
                    Altura = 1
                End If

                ' The quantity is stored unsigned because this path always records a consumption,
                ' never a return.
                Call clsOrdenProduccion.InsertarNuevoConsumoMateriaPrima(NOrden, IDLineaArticulo, Linea, frmAñadirmpconsumo.NMateriaPrima, frmAñadirmpconsumo.Color, frmAñadirmpconsumo.NLote, _
                                                                         frmAñadirmpconsumo.Cantidad, NOperario, Almacen, Pasillo, Hilera, Altura, Nothing)
            End If

            ' Actualizar datos de entrada en la ventana
            Call ActualizarDatos()
        End If

    End Sub

    Private Sub btnNuevaDevolucionMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaDevolucionMP.Click
        Call InsertarConsumoDevolucion(False)
    End Sub

#End Region


    ''' <summary>
    ''' Within this handler the local Articulo, Talla and Color hide the form's fields of the same
    ''' names.
    ''' </summary>
    Private Sub btnActualizarArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizarArticulos.Click

        If MsgBox("¿Está seguro de actualizar las materias primas del artículo/s con las materias primas consumidas en esta orden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim dtArticulosOrden As DataTable
            Dim FiltroTablaArticulos As String

            ' A negative line index loads every article of the order; otherwise the filter keeps
            ' only that article's index.
            If IDLineaArticulo < 0 Then
                FiltroTablaArticulos = ""
            Else
                FiltroTablaArticulos = " AND DetalleArticulosOrden.Indice='" & IDLineaArticulo & "'"
            End If

            ' Cargamos artículos introducidos en la orden
            dtArticulosOrden = clsOrdenProduccion.CargarTablaArticulosOrden(NOrden, FiltroTablaArticulos)


            ' With no articles in the order nothing is updated.
            If CBool(dtArticulosOrden.Rows.Count) Then
                ' The sum of CantidadProducida over all loaded rows is passed unchanged for every
                ' article. Example: articles producing 10 and 30 pairs each receive 40.
                Dim CantidadConsumidaEnOrden As Decimal
                Dim Talla, Color As String
                Dim Articulo As Integer
                Dim dtConsumos As DataTable

                ' Obtener cantidad total de artículos fabricados en la orden
                CantidadConsumidaEnOrden = ExtraeCampo(dtArticulosOrden.Compute("SUM(CantidadProducida)", ""), 0, "dd/MM/yy")

                For Each fila As DataRow In dtArticulosOrden.Rows

                    ' Datos del artículo para actualizarlo
                    Articulo = ExtraeCampo(fila.Item("NArticulo"), 0, "dd/MM/yy")
                    Talla = ExtraeCampo(fila.Item("Talla"), "", "dd/MM/yy")
                    Color = ExtraeCampo(fila.Item("Color"), "", "dd/MM/yy")

                    ' The same order and line are requested on every pass, so each article
                    ' receives the same consumption summary.
                    dtConsumos = clsOrdenProduccion.ObtenerResumenConsumoMateriaPrima(NOrden, IDLineaArticulo)

                    ' Actualizar las materias primas del artículo con las de la orden
                    clsDatosArticulo.InsertarMateriasPrimasArticuloDesdeOrden(Articulo, Talla, Color, _
                                                                                dtConsumos, CantidadConsumidaEnOrden)
                Next

            End If
        End If

    End Sub


End Class
