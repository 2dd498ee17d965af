' The production classes are named here as Comunes.<class>; they live in the root namespace.
Imports Comunes = GestionComercial
Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

#Region "Variables iniciar proceso"

#End Region

#Region "Control de botones"

    ''' <summary>
    ''' Adds a raw material to the current order line through dlgAñadirMPConsumo. Nothing is written
    ''' unless the dialog sets Ok. If the same material and color are already recorded for NOrden
    ''' and IDLinea, a message is shown and nothing changes. Otherwise the material is inserted. For
    ''' manual consumption a consumption record is also created at a stock location, and the
    ''' consumption grid is then reloaded.
    ''' </summary>
    Private Sub btnAñadirMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirMP.Click
        Dim f As New dlgAñadirMPConsumo
        Dim index As Integer
        Dim dtMateriasPrimas As DataTable
        Dim NAlmacen As String
        Dim Hilera, NPasillo, Altura As Integer

        ' Owner is set before the modal ShowDialog so the dialog opens over this form. Its
        ' properties are read only after it closes.
        f.Owner = Me
        f.ShowDialog()

        If f.Ok Then

            Dim existe As Boolean
            ' The duplicate check uses order, line, material and color, so the same material in
            ' another color counts as a new entry.
            existe = Comunes.clsOrdenProduccion.ComprobarExistenciaMP(NOrden, IDLinea, f.NMateriaPrima, f.Color)

            If existe Then
                Dim str As String = "Atención: Ya se ha introducido esta materia prima"
                MsgBox(str, MsgBoxStyle.Information)
            Else
                ' The insert stores the automatic-consumption flag. When that flag is set, no
                ' further records are written here; only manual consumption gets the explicit
                ' consumption record below.
                Comunes.clsOrdenProduccion.InsertarMP(NOrden, IDLinea, f.NMateriaPrima, f.Color, f.ConsumoAutomatico, f.Cantidad)

                If Not f.ConsumoAutomatico Then

                    dtMateriasPrimas = New DataTable

                    ' The consumption index for this order line comes from AsignarIndiceConsumoMP.
                    ' The same value is passed to InsertarNuevoConsumoMateriaPrima, so the new
                    ' record takes that index.
                    index = Comunes.clsOrdenProduccion.AsignarIndiceConsumoMP(NOrden, IDLinea, Nothing)
                    ' Available stock locations for the material and color are requested in
                    ' CantidadDescendente order. Row 0 is therefore the first location in that
                    ' ordering, and it is the only one used.
                    dtMateriasPrimas = Comunes.clsMateriasPrimas.CargarUbicacionesStockDisponible(f.NMateriaPrima, "", f.Color, "", "", Comunes.clsMateriasPrimas.TiposOrdenUbicaciones.CantidadDescendente, False, Nothing, True)

                    If dtMateriasPrimas.Rows.Count > 0 Then
                        ' The four fields of row 0 together name the warehouse slot (warehouse,
                        ' aisle, row, height) that the consumption is booked against.
                        NAlmacen = dtMateriasPrimas.Rows(0)("NAlmacen")
                        NPasillo = dtMateriasPrimas.Rows(0)("NPasillo")
                        Hilera = dtMateriasPrimas.Rows(0)("Hilera")
                        Altura = dtMateriasPrimas.Rows(0)("Altura")
                    Else
                        ' When no stock location is returned, the consumption is still recorded
                        ' against fixed defaults: warehouse "01", aisle 1, row 1, height 1.
                        NAlmacen = "01"
                        NPasillo = 1
                        Hilera = 1
                        Altura = 1
                    End If

                    ' Records the manual consumption with the lot and quantity typed in the
                    ' dialog, the operator NOperario and the location chosen above.
                    Comunes.clsOrdenProduccion.InsertarNuevoConsumoMateriaPrima(NOrden, IDLinea, index, f.NMateriaPrima, f.Color, f.NLote, f.Cantidad, NOperario, NAlmacen, NPasillo, Hilera, Altura, Nothing)

                    ' The order and line for ActualizarNLote are read from the dialog's NOrden and
                    ' IDLinea properties, not from the form's own fields.
                    Comunes.clsOrdenProduccion.ActualizarNLote(f.NOrden, f.IDLinea)

                End If
                ' The reload runs for both automatic and manual additions, but not when the
                ' duplicate message was shown.
                CargarConsumosMP()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the packaging detail for a row of the packaging summary grid. It reacts only to clicks
    ''' in the cDetalleEnvase column.
    ''' </summary>
    Private Sub dgResumenEnvases_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgResumenEnvases.CellClick

        ' Clicks on the header row or header column report an index of -1, so they fail this test
        ' and do nothing.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then


            If dgResumenEnvases.Columns(e.ColumnIndex).Name = cDetalleEnvase.Name Then
                ' Timers are switched off while the modal dialog is open and switched back on
                ' after it closes. This keeps periodic work from running underneath the dialog.
                ActivarTimers(False)
                Dim f As New dlgDetalleEnvase
                f.Owner = Me
                f.NOrden = NOrden
                f.IDLinea = IDLinea
                ' TipoEnvasado acts as a level count: every packaging level up to its value is
                ' enabled. For example, TipoEnvasado = 2 enables Envasado1 and Envasado2 and
                ' disables Envasado3, and 0 disables all three.
                f.Envasado1 = IIf(TipoEnvasado >= 1, True, False)
                f.Envasado2 = IIf(TipoEnvasado >= 2, True, False)
                f.Envasado3 = IIf(TipoEnvasado >= 3, True, False)
                f.NombreEnvase1 = NombreEnvase1
                f.NombreEnvase2 = NombreEnvase2
                f.NombreEnvase3 = NombreEnvase3
                ' The three packaging values sent to the dialog come from the clicked row's
                ' summary columns, not from form fields.
                f.Envase1 = dgResumenEnvases(cResumenEnvase1.Name, e.RowIndex).Value
                f.Envase2 = dgResumenEnvases(cResumenEnvase2.Name, e.RowIndex).Value
                f.Envase3 = dgResumenEnvases(cResumenEnvase3.Name, e.RowIndex).Value
                f.OcultarNivelesSaldo = OcultarNivelesSaldo
                f.ShowDialog()
                ActivarTimers(True)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies a unit review for the process. dlgRevisionUnidades returns two tables: source
    ''' locations to take stock from, and reviewed units to book. On confirmation this method
    ''' subtracts the source stock and adds unit stock, writes validation records and may print
    ''' labels. It then recalculates the produced quantity and reloads the process.
    ''' </summary>
    Private Sub btnRevisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevisar.Click
        Dim f As dlgRevisionUnidades
        Dim drNew As DataRow

        ' Timers stay off for the whole review, including all stock writes, and are switched back
        ' on only at the end of the method.
        ActivarTimers(False)

        f = New dlgRevisionUnidades
        f.NOrden = NOrden
        f.IDLinea = IDLinea
        ' The article number comes from the Tag of lbArticulo, while color and size come from the
        ' visible label texts.
        f.NArticulo = lbArticulo.Tag
        f.Color = lbColor.Text
        f.Talla = lbTalla.Text
        f.EspecificarMotivoSaldo = EspecificarMotivoSaldo
        f.Owner = Me
        f.ShowDialog()

        If f.ok Then

            ' First pass: for each source row with a positive quantity, that quantity is
            ' subtracted from the row's location. The article, size and color are the ones held by
            ' the dialog, and each movement is dated with the server time and booked as a
            ' production-order document for NOrden and IDLinea.
            For Each drNew In f.dtUbiacionesOrigen.Rows
                If ModuloComun.TextoNumerico(ModuloComun.ExtraeCampo(drNew("Cantidad"), 0, "dd/MM/yy"), "0", -1, False) > 0 Then
                    Comunes.clsDatosArticulo.OperacionStock(f.NArticulo, f.Talla, f.Color, drNew("NAlmacen"), drNew("NPasillo"), drNew("Hilera"), drNew("Altura"), ModuloComun.ExtraeCampo(drNew("Cantidad"), 0, "dd/MM/yy"), clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, IDLinea, ObtenerFechaServidor(Nothing), NOperario, True, Nothing, "")
                End If
            Next

            ' Second pass: each reviewed unit row with a positive quantity is handled. Stock is
            ' added using that row's own article, size, color and location.
            For Each drNew In f.dtUnidades.Rows
                If ModuloComun.TextoNumerico(ModuloComun.ExtraeCampo(drNew("Cantidad"), 0, "dd/MM/yy"), "0", -1, False) > 0 Then
                    ' A row with level 0 adds no stock, but it still gets a validation record. For
                    ' example, NNivel 0 with Cantidad 3 creates only the record, while NNivel 2
                    ' with Cantidad 3 also adds 3 units to its location.
                    If ModuloComun.ExtraeCampo(drNew("NNivel"), 0, "dd/MM/yy") <> 0 Then
                        Comunes.clsDatosArticulo.OperacionStock(drNew("NArticulo"), drNew("Talla"), drNew("Color"), drNew("NAlmacen"), drNew("NPasillo"), drNew("Hilera"), drNew("Altura"), ModuloComun.ExtraeCampo(drNew("Cantidad"), 0, "dd/MM/yy"), clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.OrdenesProduccion, NOrden, IDLinea, ObtenerFechaServidor(Nothing), NOperario, True, Nothing, "")
                    End If
                    ' The validation record stores the process NProceso, the level, the quantity,
                    ' the operator and the row's NMotivoSaldo. Both quantity and NMotivoSaldo are
                    ' passed through ExtraeCampo.
                    clsOrdenProduccion.CrearRegistroValidacionUnidades(NOrden, IDLinea, NProceso, drNew("NNivel"), ModuloComun.ExtraeCampo(drNew("Cantidad"), 0, "dd/MM/yy"), NOperario, ModuloComun.ExtraeCampo(drNew("NMotivoSaldo"), 0, "dd/MM/yy"))
                    ' When EtiquetadoUnidad is set, the operator is asked once for every
                    ' qualifying row. A review with several rows therefore raises several prompts,
                    ' each printing only that row's quantity.
                    If EtiquetadoUnidad Then
                        If MsgBox("¿Desea imprimir las etiquetas de unidades?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drNew("NNivel"), ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)
                        End If
                    End If
                End If
            Next

            ' The produced quantity is recalculated only after every stock movement and validation
            ' record of the review has been written.
            clsOrdenProduccion.ActualizarCantidadProducida(NOrden, IDLinea, Nothing)

            ' CargaProceso reloads the process view so the screen shows the state just written.
            CargaProceso()

        End If

        ActivarTimers(True)

    End Sub

    ''' <summary>
    ''' Printing comes first, and only then are the lock counters reset through
    ''' ResetearContadoresBloqueo.
    ''' </summary>
    Private Sub btnImprimirUnidadesRevision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirUnidadesRevision.Click

        ImprimirUnidades()

        ResetearContadoresBloqueo()

    End Sub

    ''' <summary>
    ''' Changes the state of process units through dlgCambioEstadoUnidades, opened with Finalizacion
    ''' set. After confirmation, every source row with a positive quantity is removed from the
    ''' process validation and, when the form's Finalizacion is set, moved in stock. If the dialog
    ''' reports CambioEstado, the destination rows are then created as new units and each one gets a
    ''' label.
    ''' </summary>
    Private Sub btnCancelarRevision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarRevision.Click

        Dim f As dlgCambioEstadoUnidades
        Dim dlgAviso As dlgAvisoProduccion
        Dim drNew As DataRow
        Dim IDEtiquetadora As Integer
        Dim IDDetalleValidacion As Integer
        Dim dtMaquinas As DataTable
        Dim nNivelAux As Object
        Dim Hilera, NPasillo, Altura As Integer
        Dim NAlmacen As String
        Dim Envase1, Envase2, Envase3 As String

        ActivarTimers(False)

        f = New dlgCambioEstadoUnidades
        f.Owner = Me
        f.NOrden = NOrden
        f.IDLinea = IDLinea
        f.NProceso = NProceso
        f.OcultarNivelesSaldo = OcultarNivelesSaldo
        f.Finalizacion = True
        f.ShowDialog()

        If f.ok Then

            ' The notice is shown non-modally, and DoEvents lets it paint before the loops below
            ' hold the UI thread. It is closed only after both loops finish.
            dlgAviso = New dlgAvisoProduccion
            dlgAviso.Owner = Me
            dlgAviso.Mensaje = "CAMBIANDO ESTADO UNIDADES..."
            dlgAviso.Show()
            dlgAviso.BringToFront()
            Application.DoEvents()

            For Each drNew In f.dtUnidadesOrigen.Rows
                If Comunes.ModuloComun.TextoNumerico(Comunes.ModuloComun.ExtraeCampo(drNew("Cantidad"), "", "dd/MM/yy"), 0, -1, False) > 0 Then

                    ' These location variables keep the values of the last source row processed.
                    ' The destination loop below uses them as the location for every unit it
                    ' creates.
                    NAlmacen = Comunes.ModuloComun.ExtraeCampo(drNew("NAlmacen"), "", "dd/MM/yy")
                    NPasillo = Comunes.ModuloComun.ExtraeCampo(drNew("NPasillo"), 0, "dd/MM/yy")
                    Hilera = Comunes.ModuloComun.ExtraeCampo(drNew("Hilera"), 0, "dd/MM/yy")
                    Altura = Comunes.ModuloComun.ExtraeCampo(drNew("Altura"), 0, "dd/MM/yy")

                    ' NNivel chooses the case. -1 is a unit not assigned to a level, 0 is a
                    ' balanced (saldado) level, and any other value is a valid level. The same
                    ' three cases are used for destination rows.
                    nNivelAux = drNew("NNivel")

                    ' si es una unidad sin asignar a nivel
                    If nNivelAux = -1 Then

                        ' se elimina la unidad del contador de la validación del proceso
                        Comunes.clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, IDLinea, NProceso, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), False, -1, 0, 0)

                        ' si es una orden de finalización hay que descontarla del almacén
                        If Finalizacion Then
                            ' Differs from the other two movement calls in the flag after Altura:
                            ' it passes False here and True in the 0 and valid-level branches.
                            Comunes.clsOrdenProduccion.MovimientoStock(NOrden, IDLinea, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), False, NAlmacen, NPasillo, Hilera, Altura, False, NOperario, 0, Nothing)
                        End If

                        ' si es un nivel saldado
                    ElseIf nNivelAux = 0 Then

                        ' se elimina la unidad saldada de la validación de unidades
                        Comunes.clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, IDLinea, NProceso, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), True, 0, 0, 0)

                        ' si es una orden de finalización, se le da entrada otra vez en el almacén
                        If Finalizacion Then
                            ' Like the unassigned case, this passes 0 as the level argument of
                            ' MovimientoStock.
                            Comunes.clsOrdenProduccion.MovimientoStock(NOrden, IDLinea, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), False, NAlmacen, NPasillo, Hilera, Altura, True, NOperario, 0, Nothing)
                        End If

                        ' si es un nivel válido
                    Else

                        ' se elimina el nivel del contador de la validación del proceso
                        Comunes.clsOrdenProduccion.EliminarValidacionUnidadesProduccion(NOrden, IDLinea, NProceso, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), True, Comunes.ModuloComun.TextoNumerico(drNew("NNivel"), "0", -1, False), 0, 0)

                        ' si es una orden de finalización, hay que descontarla del almacén
                        If Finalizacion Then
                            ' Only this branch passes the row's own level to MovimientoStock; the
                            ' other two pass 0.
                            Comunes.clsOrdenProduccion.MovimientoStock(NOrden, IDLinea, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), False, NAlmacen, NPasillo, Hilera, Altura, True, NOperario, Comunes.ModuloComun.TextoNumerico(drNew("NNivel"), "0", -1, False), Nothing)
                        End If

                    End If

                End If

            Next

            ' Antes de crear las unidades de saldo, se comprueba si hay maquinas asignadas al proceso

            If f.CambioEstado Then
                ' The Codigo of the first assigned machine becomes IDEtiquetadora for every unit
                ' created below. With no machines assigned, the variable keeps its initial value
                ' of 0.
                dtMaquinas = New DataTable
                dtMaquinas = Comunes.clsOrdenProduccion.ObtenerMaquinasAsignadasProceso(NOrden, IDLinea, NProceso)

                If dtMaquinas.Rows.Count > 0 Then
                    IDEtiquetadora = Comunes.ModuloComun.ExtraeCampo(dtMaquinas.Rows(0)("Codigo"), "", "dd/MM/yy")
                End If

                ' The machine query result is replaced by an empty table. That one table is passed
                ' to ObtenerUnidadesPendientesValidar and CrearDetalleUnidades in every
                ' non-Creacion branch and is not recreated per row.
                dtMaquinas = New DataTable


                ' se crean las unidades de saldo
                For Each drNew In f.dtUnidadesDestino.Rows
                    ' Only destination rows with a positive quantity create units.
                    If ModuloComun.TextoNumerico(Comunes.ModuloComun.ExtraeCampo(drNew("Cantidad"), "", "dd/MM/yy"), 0, -1, False) > 0 Then

                        If f.CambioEstado Then

                            nNivelAux = drNew("NNivel")

                            If nNivelAux = -1 Then ' Si es un nivel pendiente de revisar

                                ' In each of the three level cases, Creacion decides how a unit is
                                ' created. With Creacion set, a new code comes from
                                ' ObtenerCodigoUnidadProduccion and is passed with no machine
                                ' table. Otherwise pending units are requested first, and the unit
                                ' is created with code 0 and the shared dtMaquinas.
                                If Creacion Then ' Además es un levantamiento de carga

                                    ' Se obtiene el ID de la unidad (porque son unidades validadas)
                                    IDDetalleValidacion = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea, Nothing)

                                    ' se crea la unidad de saldo
                                    Comunes.clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, True, False, drNew("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, Envase1, Envase2, Envase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, NAlmacen, NPasillo, Hilera, Altura, Nothing, IDDetalleValidacion, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), IDEtiquetadora, Nothing, 0)

                                Else 'Si es una unidad prevalidada por nivel, en creación no prevalidamos por nivel, siempre creamos unidades pendientes de revisar
                                    ' se obtienen las unidades pendientes de validar para añadirlas a la creación de unidades
                                    Comunes.clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, False, drNew("NNivel"), 0, 0, 0, dtMaquinas, Nothing)

                                    ' se crea la unidad de saldo
                                    Comunes.clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, False, drNew("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, Envase1, Envase2, Envase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, NAlmacen, NPasillo, Hilera, Altura, dtMaquinas, 0, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), IDEtiquetadora, Nothing, 0)

                                End If

                                ' se imprime la etiqueta de la unidad
                                Comunes.clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drNew("NNivel"), Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)

                            ElseIf nNivelAux = 0 Then 'se saldan las unidades
                                ' Same structure as the -1 case, except that True is passed as the
                                ' fifth argument of CrearDetalleUnidades, where the -1 case passes
                                ' False.
                                If Creacion Then 'Es un levantamiento de orden y se obtiene el ID de la unidad (porque están validadas)
                                    IDDetalleValidacion = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea, Nothing)

                                    ' se crea la unidad de saldo
                                    Comunes.clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, True, True, drNew("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, Envase1, Envase2, Envase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, NAlmacen, NPasillo, Hilera, Altura, Nothing, IDDetalleValidacion, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), IDEtiquetadora, Nothing, 0)
                                Else 'Si es una unidad prevalidada por nivel, en creación no prevalidamos por nivel, siempre creamos unidades pendientes de revisar

                                    ' se obtienen las unidades pendientes de validar para añadirlas a la creación de unidades
                                    Comunes.clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, False, drNew("NNivel"), 0, 0, 0, dtMaquinas, Nothing)

                                    ' se crea la unidad de saldo
                                    Comunes.clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, True, drNew("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, Envase1, Envase2, Envase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, NAlmacen, NPasillo, Hilera, Altura, dtMaquinas, 0, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), IDEtiquetadora, Nothing, 0)
                                End If

                                ' se imprime la etiqueta de la unidad
                                Comunes.clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drNew("NNivel"), Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)

                            Else ' se crean unidades saldadas en un nivel
                                ' Matches the level-0 case argument for argument; only the row's
                                ' NNivel value differs. In all three cases a label is printed on
                                ' EtiquetadoraUnidades after the unit is created, whatever
                                ' Creacion holds.
                                If Creacion Then ' Si es un levantamiento de carga, se crea una unidad de saldo saldada que se añade a la validación del proceso
                                    ' Se obtiene el ID de la unidad (porque son unidades validadas)
                                    IDDetalleValidacion = clsOrdenProduccion.ObtenerCodigoUnidadProduccion(NOrden, IDLinea, Nothing)

                                    ' se crea la unidad de saldo
                                    Comunes.clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, True, True, drNew("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, Envase1, Envase2, Envase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, NAlmacen, NPasillo, Hilera, Altura, Nothing, IDDetalleValidacion, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), IDEtiquetadora, Nothing, 0)
                                Else 'Si es una unidad 

                                    ' se obtienen las unidades pendientes de validar para añadirlas a la creación de unidades
                                    Comunes.clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, False, drNew("NNivel"), 0, 0, 0, dtMaquinas, Nothing)

                                    ' se crea la unidad de saldo
                                    Comunes.clsOrdenProduccion.CrearDetalleUnidades(NOrden, IDLinea, NProceso, Creacion, True, drNew("NNivel"), TerminalProduccion.NTerminal, Envasado1, Envasado2, Envasado3, Envase1, Envase2, Envase3, EnvasadoAutomatico1, EnvasadoAutomatico2, EnvasadoAutomatico3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, Finalizacion, TerminalProduccion.EtiquetadoraEnvasado1, TerminalProduccion.EtiquetadoraEnvasado2, TerminalProduccion.EtiquetadoraEnvasado3, NOperario, NAlmacen, NPasillo, Hilera, Altura, dtMaquinas, 0, Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), IDEtiquetadora, Nothing, 0)
                                End If

                                ' se imprime la etiqueta de la unidad
                                Comunes.clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, drNew("NNivel"), Comunes.ModuloComun.TextoNumerico(drNew("Cantidad"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)

                            End If

                        End If
                    End If
                Next

            End If

            ' The notice closes once all source and destination rows have been processed, and then
            ' the process is reloaded.
            dlgAviso.Close()

            CargaProceso()

        End If

        ' Timers are restored whether or not the dialog was confirmed.
        ActivarTimers(True)

    End Sub

    ''' <summary>
    ''' The return button reuses NuevoConsumo, passing False.
    ''' </summary>
    Private Sub btnNuevaDevolucionMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevaDevolucionMP.Click

        NuevoConsumo(False)

    End Sub

#End Region

End Class
