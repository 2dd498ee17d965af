' Loads and displays one process of one production order line: header data, process state,
' parameters, raw material consumption, operators and, depending on TipoProceso, a unit and
' container summary, an external process summary or a revision summary. All of it is keyed by the
' shared fields NOrden, IDLinea and NProceso. Load runs the steps in a fixed order: module
' options, column tags, header labels, unlocking, phases, CargaProceso, and then the barcode
' reader, tab pruning, machines and any pending validation. Ocultar disables the timers before
' closing.
Imports AdamLibreriaC.AdamCSharp
Imports System.Threading
Imports System.IO.Ports
Imports System.Drawing

Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Routed through Ocultar so the timers are disabled before the form closes.
    ''' </summary>
    Private Sub btnOcultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultar.Click
        Ocultar()
    End Sub

    ''' <summary>
    ''' Load may enable tmrLectorCodigosBarras and tmrMaquinas, so the timers are turned off first
    ''' and the form is closed afterwards.
    ''' </summary>
    Private Sub Ocultar()
        ActivarTimers(False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The common panels are always reloaded first. Then only one branch runs: 0 loads units and
    ''' containers, 1 the external process, and 2 the revision. Any other TipoProceso loads the
    ''' common panels only.
    ''' </summary>
    Private Sub CargaProceso()
        Dim Orden As New clsOrdenProduccion(NOrden)
        CargarEstadoProceso(Orden)
        CargarTablaParametros(Orden)
        CargarConsumosMP()
        CargarTablaOperarios()
        If TipoProceso = 0 Then
            ActualizarUnidades()
            CargarEnvases()
        ElseIf TipoProceso = 1 Then
            ActualizarProcesoExterno()
        ElseIf TipoProceso = 2 Then
            ActualizarProcesoRevision()
        End If

    End Sub

    ''' <summary>
    ''' Parameters belong to the article on this line for this process, so a different NProceso
    ''' gives a different set.
    ''' </summary>
    Private Sub CargarTablaParametros(ByVal Orden As clsOrdenProduccion)
        Dim tbParametros As DataTable

        tbParametros = Orden.ObtenerParametrosArticuloProceso(IDLinea, NProceso)
        ActualizarDatosTabla(tbParametros, dgParametros)
    End Sub

    Private Sub CargarConsumosMP()
        Dim tbConsumos As DataTable

        tbConsumos = clsOrdenProduccion.ObtenerResumenConsumoMateriaPrima(NOrden, IDLinea)
        ActualizarDatosTabla(tbConsumos, dgResumenMP)
    End Sub

    ''' <summary>
    ''' Only ABIERTO, PENDIENTE and FINALIZADO set a color. For any other state the label keeps its
    ''' previous back color, because nothing resets it.
    ''' </summary>
    Private Sub CargarEstadoProceso(ByVal Orden As clsOrdenProduccion)
        Dim EstadoProceso As clsOrdenProduccion.EstadosProceso = Orden.ObtenerEstadoProceso(IDLinea, NProceso)

        lbEstado.Text = EstadoProceso.ToString

        If EstadoProceso = clsOrdenProduccion.EstadosProceso.ABIERTO Then
            lbEstado.BackColor = Color.LightYellow
        ElseIf EstadoProceso = clsOrdenProduccion.EstadosProceso.PENDIENTE Then
            lbEstado.BackColor = Color.Salmon
        ElseIf EstadoProceso = clsOrdenProduccion.EstadosProceso.FINALIZADO Then
            lbEstado.BackColor = Color.LightGreen
        End If

    End Sub

    ''' <summary>
    ''' If the process has no operator rows, the form is locked. This can undo the Bloquear(False)
    ''' that Load runs earlier when Desbloquear is set.
    ''' </summary>
    Private Sub CargarTablaOperarios()

        ActualizarDatosTabla(clsOrdenProduccion.ObtenerOperariosProceso(NOrden, IDLinea, NProceso), dgOperarios)
        If dgOperarios.Rows.Count = 0 Then Bloquear(True)
    End Sub

    ''' <summary>
    ''' When TipoEnvasado is 0 or less, the container grid is not reloaded and keeps whatever rows
    ''' it already had.
    ''' </summary>
    Private Sub ActualizarUnidades()

        CargarResumen()

        If TipoEnvasado > 0 Then
            ActualizarDatosTabla(clsOrdenProduccion.ObtenerResumenEnvases(NOrden, IDLinea, NProceso), dgResumenEnvases, "ColorFila")
        End If

        dgResumenEnvases.ClearSelection()
    End Sub

    ''' <summary>
    ''' OcultarNivelesSaldo limits the rows to the OK and discard levels. Otherwise every saldo
    ''' level of the line is listed. Either way the fixed coloring below requires at least two rows.
    ''' </summary>
    Private Sub CargarResumen()
        Dim dRow As DataGridViewRow
        Dim Datos As DataTable

        If OcultarNivelesSaldo Then
            Datos = clsOrdenProduccion.ObtenerNivelOKDesechar(True)
            ActualizarDatosTabla(Datos, dgUnidades)
        Else
            Datos = clsOrdenProduccion.ObtenerTodosNivelesSaldoLineaArticulo(NOrden, IDLinea, True)
            ActualizarDatosTabla(Datos, dgUnidades)
        End If
        'Colores para distinguir en qué nivel se encuentran
        dgUnidades.Item(cNivel.Name, 0).Style.BackColor = Color.LightGreen
        dgUnidades.Item(cNivel.Name, 1).Style.BackColor = Color.Salmon
        dgUnidades.Item(cCantidad.Name, 0).Style.BackColor = Color.LightGreen
        dgUnidades.Item(cCantidad.Name, 1).Style.BackColor = Color.Salmon

        For Each dRow In dgUnidades.Rows
            ' NNivel picks the count filter. -1 is the OK row (OK=1). 0 is the base saldo row
            ' (OK=0, NivelSaldo '0'). Any other value counts OK=0 with that level: a row with
            ' NNivel 3 builds " AND t1.OK IS NOT NULL AND t1.OK=0 AND t1.NivelSaldo='3'".
            Select Case dRow.Cells(cNNivel.Index).Value
                Case -1 'La primera fila será ok;
                    dRow.Cells(cCantidad.Index).Value = clsOrdenProduccion.ObtenerResumenUnidades(NOrden, IDLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=1")

                    ' Pending-validation counts are fetched only while that column is visible. A
                    ' count above 0 turns the cell yellow; zero turns it green.
                    If cUdsPtesValidar.Visible Then
                        dRow.Cells(cUdsPtesValidar.Index).Value = clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, False, -1)

                        If dRow.Cells(cUdsPtesValidar.Index).Value > 0 Then
                            dRow.Cells(cUdsPtesValidar.Index).Style.BackColor = Color.LightYellow

                        Else
                            dRow.Cells(cUdsPtesValidar.Index).Style.BackColor = Color.LightGreen
                        End If
                    End If
                Case 0 'FilaSaldo;
                    dRow.Cells(cCantidad.Index).Value = clsOrdenProduccion.ObtenerResumenUnidades(NOrden, IDLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=0 AND t1.NivelSaldo='0'")
                    dRow.Cells(cNivel.Index).Style.BackColor = Color.Salmon
                    dRow.Cells(cCantidad.Index).Style.BackColor = Color.Salmon
                    ' The base saldo row gets no pending count, and its cell is only grayed.
                    If cUdsPtesValidar.Visible Then
                        dRow.Cells(cUdsPtesValidar.Index).Style.BackColor = Color.LightGray
                    End If
                Case Else 'Los demás niveles de Saldo, muestro solo la cantidad, cantidad pdte de validar y tratamiento
                    dRow.Cells(cCantidad.Index).Value = clsOrdenProduccion.ObtenerResumenUnidades(NOrden, IDLinea, NProceso, " AND t1.OK IS NOT NULL AND t1.OK=0 AND t1.NivelSaldo='" & dRow.Cells(cNNivel.Index).Value & "'")
                    dRow.Cells(cNivel.Index).Style.BackColor = Color.Orange
                    dRow.Cells(cCantidad.Index).Style.BackColor = Color.Orange
                    If cUdsPtesValidar.Visible Then
                        ' Saldo levels pass True together with their level number, while the OK
                        ' row passes False and -1.
                        dRow.Cells(cUdsPtesValidar.Index).Value = clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, True, dRow.Cells(cNNivel.Index).Value)

                        If dRow.Cells(cUdsPtesValidar.Index).Value > 0 Then
                            dRow.Cells(cUdsPtesValidar.Index).Style.BackColor = Color.LightYellow

                        Else
                            dRow.Cells(cUdsPtesValidar.Index).Style.BackColor = Color.LightGreen
                        End If
                    End If


            End Select
        Next

        dgUnidades.ClearSelection()
    End Sub

    ''' <summary>
    ''' An external process shows two grids: the raw materials and the articles for this order, line
    ''' and process.
    ''' </summary>
    Private Sub ActualizarProcesoExterno()

        ActualizarDatosTabla(clsOrdenProduccion.ObtenerResumenMateriasPrimasProcesoExterno(NOrden, IDLinea, NProceso), dgMateriasPrimas)
        ActualizarDatosTabla(clsOrdenProduccion.ObtenerResumenArticulosProcesoExterno(NOrden, IDLinea, NProceso), dgUnidadesProcesoExterno)

    End Sub

    Private Sub ActualizarProcesoRevision()
        ' The revision summary is queried with -2 as its last argument. Rows are colored from the
        ' "ColorFila" column, and the selection is cleared so no row appears highlighted.
        ActualizarDatosTabla(clsOrdenProduccion.ObtenerResumenUnidadesRevisadas(NOrden, IDLinea, NProceso, -2), dgUnidadesRevisadas, "ColorFila")
        dgUnidadesRevisadas.ClearSelection()
    End Sub

    ''' <summary>
    ''' Each enabled packing slot (1 to 3) shows its current container, and a result of 0 is shown
    ''' as 1. For example, 0 gives "1" and 4 gives "4". That label text is then passed to
    ''' SeleccionarEnvase.
    ''' </summary>
    Private Sub CargarEnvases()

        If Envasado1 Then
            lbEnvaseActual1.Text = IIf(clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1) = 0, 1, clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 1))
            SeleccionarEnvase(lbEnvaseActual1.Text)
        End If

        If Envasado2 Then
            lbEnvaseActual2.Text = IIf(clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2) = 0, 1, clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2))
            SeleccionarEnvase(lbEnvaseActual2.Text)
        End If

        If Envasado3 Then
            lbEnvaseActual3.Text = IIf(clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3) = 0, 1, clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3))
            SeleccionarEnvase(lbEnvaseActual3.Text)
        End If
    End Sub

    ''' <summary>
    ''' The lot column of the raw material grid is shown only when lot control is enabled.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If moduloSinTallaColor Then
        End If

        If ModuloControlLotes Then
            cNLoteMP.Visible = True
        Else
            cNLoteMP.Visible = False
        End If
    End Sub

    Private Sub frmDetalleProcesoOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()

        ' The date label uses the server's time rather than the local clock.
        lbFecha.Text = Format(ObtenerFechaServidor, "dd/MM/yyyy HH:mm")

        AsociarDatasetTabla()

        Dim Orden As New clsOrdenProduccion(NOrden)
        Dim tbLinea As New DataTable

        lbOrden.Text = NOrden

        ' The header reads only the first row of the line data, so at least one row must exist.
        tbLinea = Orden.ObtenerDatosLineaArticulo(IDLinea)

        lbCliente.Text = Orden.Cliente
        lbReferencia.Text = tbLinea.Rows(0).Item("Referencia")
        lbArticulo.Tag = tbLinea.Rows(0).Item("NArticulo")
        lbArticulo.Text = tbLinea.Rows(0).Item("Articulo")
        lbTalla.Text = tbLinea.Rows(0).Item("Talla")
        lbColor.Text = tbLinea.Rows(0).Item("Color")
        lbCantidad.Text = tbLinea.Rows(0).Item("Cantidad")
        ' The quantity to manufacture is Cantidad times CantidadMedida. For example, 10 units at
        ' 2.5 per unit gives 25 in NMedida.
        lbCantidadFabricar.Text = tbLinea.Rows(0).Item("Cantidad") * tbLinea.Rows(0).Item("CantidadMedida")
        lbUnidadMedida.Text = tbLinea.Rows(0).Item("NMedida")

        ' tbLinea is reused to hold the process row. The process name is shown only if a row is
        ' found.
        ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Codigo='" & NProceso & "'", tbLinea)
        If tbLinea.Rows.Count > 0 Then
            lbProceso.Text = ExtraeCampo(tbLinea.Rows(0).Item("Nombre"))
        End If

        ' Unlocking happens before CargaProceso, which locks again when no operators are assigned.
        If Desbloquear Then Bloquear(False)

        CargarFasesProceso()
        CargaProceso()

        'Activar el lector si está configurado así
        If TerminalProduccion.ActivarLector Then
            ' Reader data buffered earlier is cleared before the timer starts, so old reads are
            ' not processed by this form.
            LectorPuertoSerie.DatosLeidos = ""
            tmrLectorCodigosBarras.Enabled = True
        End If

        ' The consumption tab is meaningful only when raw material is consumed per line, so it is
        ' removed otherwise.
        If Orden.ConsumoMateriaPrima <> clsOrdenProduccion.ConsumosMateriaPrima.PorLinea Then
            TabControl1.TabPages.Remove(tpConsumoMateriasPrimas)
        End If

        If Not IsNothing(TerminalProduccion.VisualizacionMaquinas) Then
            ' CargarMaquinas walks indices 1 to UBound, so Length must exceed 1 for at least one
            ' machine to be listed. Otherwise the tab is removed and the timer stays off.
            If ConexionMaquinas And TerminalProduccion.VisualizacionMaquinas.Length > 1 Then
                CargarMaquinas()
                tmrMaquinas.Enabled = True
            Else
                TabControl1.TabPages.Remove(tpMaquinas)
            End If
        Else
            TabControl1.TabPages.Remove(tpMaquinas)
        End If

        ' When the form opens with a container validation pending, it is unlocked, the operator is
        ' registered and the form is repainted before Validar runs.
        If ValidacionTipoEnvase Then
            Bloquear(False)
            AccionOperario(NOperario)
            Me.Refresh()
            Validar(ValidacionTipoEnvase, ValidacionNEnvase)
        End If

    End Sub

    ''' <summary>
    ''' The grid is rebuilt from scratch. Each configured machine from index 1 gets a row only if
    ''' its NMaquina matches a Codigo in the assigned list. That list is queried again for every
    ''' machine.
    ''' </summary>
    Private Sub CargarMaquinas()
        Dim IndiceMaquina As Integer
        Dim MaquinaAsignada As Boolean

        dgMaquinas.Rows.Clear()
        For IndiceMaquina = 1 To UBound(TerminalProduccion.VisualizacionMaquinas)
            MaquinaAsignada = False
            For Each dRowMaq As DataRow In clsOrdenProduccion.ObtenerMaquinasAsignadasProceso(NOrden, IDLinea, NProceso).Rows
                If TerminalProduccion.VisualizacionMaquinas(IndiceMaquina).NMaquina = dRowMaq.Item("Codigo") Then
                    MaquinaAsignada = True
                    Exit For
                End If

            Next

            If MaquinaAsignada Then
                Dim Maq As New clsMaquina(TerminalProduccion.VisualizacionMaquinas(IndiceMaquina).NMaquina)
                dgMaquinas.Rows.Add()

                dgMaquinas.Item(cNMaquina.Index, dgMaquinas.Rows.Count - 1).Value = Maq.Codigo
                dgMaquinas.Item(cMaquina.Index, dgMaquinas.Rows.Count - 1).Value = Maq.Nombre
                dgMaquinas.Item(cControlarParos.Index, dgMaquinas.Rows.Count - 1).Value = Maq.ControlarParos
                dgMaquinas.Item(cMinutosParo.Index, dgMaquinas.Rows.Count - 1).Value = Maq.MinutosParo

                ' For machines that do not control stops, the pending-stops cell is blank and
                ' grayed, and the button cell shows a space instead of a caption.
                If Not Maq.ControlarParos Then
                    dgMaquinas.Item(cParosPendientes.Index, dgMaquinas.Rows.Count - 1).Style.BackColor = Color.LightGray
                    dgMaquinas.Item(cParosPendientes.Index, dgMaquinas.Rows.Count - 1).Value = ""
                    dgMaquinas.Item(cEstablecerParosPendientes.Index, dgMaquinas.Rows.Count - 1).Style.NullValue = " "
                End If

            End If
        Next

        dgMaquinas.ClearSelection()

    End Sub

    ''' <summary>
    ''' Tags each grid column with a field name. This runs in Load before CargaProceso fills any
    ''' grid. cFechaValidacion is tagged "FechaEntrada", and several grids reuse names such as
    ''' "Referencia" and "Pendientes".
    ''' </summary>
    Private Sub AsociarDatasetTabla()
        cParametro.Tag = "Parametro"
        cValor.Tag = "Valor"
        cValorMinimo.Tag = "ValorMinimo"
        cValorMaximo.Tag = "ValorMaximo"
        cNOperario.Tag = "NOperario"
        cOperario.Tag = "Operario"
        cFechaValidacion.Tag = "FechaEntrada"
        cNivel.Tag = "Nivel"

        cNNivel.Tag = "NNivel"
        cResumenEnvase1.Tag = "Env1"
        cResumenEnvase2.Tag = "Env2"
        cResumenEnvase3.Tag = "Env3"
        cUnidadesEnvase.Tag = "Unidades"
        cUnidadesValdadas.Tag = "Validadas"
        cUnidadesPedientesEnvase.Tag = "Pendientes"
        cNombreMP.Tag = "MateriaPrima"
        cReferenciaMP.Tag = "Referencia"
        cColorMP.Tag = "Color"
        cMedidaMP.Tag = "Medida"
        cCantidadEnviadaMP.Tag = "Enviada"
        cCantRecibidaMP.Tag = "Recibida"
        cEstado.Tag = "EstadoNivelSaldo"
        cPtesEntregar.Tag = "Pendientes"
        cEntegadas.Tag = "Entregadas"
        cRecibidas.Tag = "Recibidas"
        cEstadoRevisadas.Tag = "Estado"
        cCantidadRevisadas.Tag = "Cantidad"
        cNMateriaPrima.Tag = "NMateriaPrima"
        cReferenciaMateriaPrima.Tag = "Referencia"
        cMateriaPrima.Tag = "MateriaPrima"
        cColorMateriaPrima.Tag = "Color"
        cNLoteMP.Tag = "NLote"
        cUdMateriaPrima.Tag = "Medida"
        cCantidadNecesaria.Tag = "CantidadNecesaria"
        cCantidadConsumida.Tag = "CantidadConsumida"
    End Sub

    ''' <summary>
    ''' After manual units are created, the lock counters are reset.
    ''' </summary>
    Private Sub btnAñadirUnidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirUnidad.Click
        CrearUnidadesManuales()
        ResetearContadoresBloqueo()
    End Sub
End Class
