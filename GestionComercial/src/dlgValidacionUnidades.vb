' A modal dialog that records, per quality level, how many units of one production-order line and
' process are being validated, discarded or moved to a balance level, and turns those entries into
' two output tables. Load binds the levels from clsOrdenProduccion to the grid. Where exactly one
' stock location exists, it preassigns it. On finalization of a composite article, it prepares
' base-article location tables in cell Tags. The keypad, direct editing and the selection dialogs
' change quantities and reset or rescale those Tags. Aceptar checks everything against the pending
' count and the mode flags, then writes dtUnidades, dtUbicacionesArticulosBase, CerrarEnvase and
' ok for the caller, which sets the public inputs before showing the form.
Option Explicit On
''' <summary>
''' The grid holds the pass level in row 0, the discard level in row 1 and balance levels from row 2
''' on. Load, CellClick and ObtenerCantidadSaldo address rows 0 and 1 by index, so the bound level
''' source must return at least two rows.
''' </summary>
Public Class dlgValidacionUnidades
    ' Parámetros de la entrada del formulario
    Public TipoEnvasado As Integer
    ''' <summary>
    ''' Label texts for the container combo. Only the one matching TipoEnvasado (1, 2 or 3) is
    ''' shown, followed by a colon. TipoEnvasado 0 keeps the container group hidden and sends zeros
    ''' as container numbers.
    ''' </summary>
    Public NombreEnvase1 As String
    Public NombreEnvase2 As String
    Public NombreEnvase3 As String
    ''' <summary>
    ''' Overwritten with the combo's selected value in Aceptar when TipoEnvasado is above zero.
    ''' Otherwise it keeps whatever the caller set.
    ''' </summary>
    Public NEnvase As Integer
    ''' <summary>
    ''' NOrden, IDLinea and NProceso identify the order line and process in every clsOrdenProduccion
    ''' query the form makes.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer
    ''' <summary>
    ''' When above zero, Load preselects this value in the container combo after the list is bound.
    ''' </summary>
    Public ValidacionNEnvase As Integer
    ''' <summary>
    ''' Only makes btnAceptarEnvase visible. That button accepts with CerrarEnvase set to True.
    ''' </summary>
    Public EnvasadoManual As Boolean
    ''' <summary>
    ''' Hides the container and units groups, skips the pending-units check in Aceptar, and lets the
    ''' keypad write any quantity without the row-0 cap.
    ''' </summary>
    Public Creacion As Boolean
    ''' <summary>
    ''' Shows the location columns and builds base-article tables for composite articles in Load. It
    ''' also makes Aceptar demand locations and split location text into warehouse coordinates.
    ''' </summary>
    Public Finalizacion As Boolean
    ''' <summary>
    ''' Skips the pending-units check in Aceptar and instead caps each level's quantity with
    ''' ComprobarEliminacionUnidades.
    ''' </summary>
    Public Eliminacion As Boolean
    ''' <summary>
    ''' Switches to smaller fonts, shows the article data group, makes the quantity column directly
    ''' editable and stops the keypad from opening. It is also passed on to the selection dialogs.
    ''' </summary>
    Public ValidacionOficina As Boolean
    ''' <summary>
    ''' When True, the grid shows only the levels from ObtenerNivelOKDesechar instead of every
    ''' balance level of the line.
    ''' </summary>
    Public OcultarNivelesSaldo As Boolean
    ''' <summary>
    ''' Shows the reason column and makes Aceptar refuse rows that have a quantity but still read
    ''' "Pte. Especificar".
    ''' </summary>
    Public EspecificarMotivoSaldo As Boolean
    ' Parámetros de la salida del formulario
    Public ok As Boolean
    ''' <summary>
    ''' Set only by a successful Aceptar. It holds one row per level, or one per chosen location,
    ''' with level number, quantity, warehouse coordinates and reason key.
    ''' </summary>
    Public dtUnidades As DataTable
    ''' <summary>
    ''' Set only by a successful Aceptar, from rows whose base-location Tag holds a table and whose
    ''' quantity is entered.
    ''' </summary>
    Public dtUbicacionesArticulosBase As DataTable
    ''' <summary>
    ''' True only when the dialog was accepted through btnAceptarEnvase.
    ''' </summary>
    Public CerrarEnvase As Boolean
    ''' <summary>
    ''' True when the line's article has a non-empty NLote. It is passed to both location dialogs.
    ''' </summary>
    Private ControlarLotes As Boolean
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Normal acceptance leaves CerrarEnvase False.
        Aceptar(False)
    End Sub
    ''' <summary>
    ''' Runs the checks in this order: some quantity entered, pending cap, container chosen,
    ''' reasons, locations, deletion caps. The first failure shows a message and returns, leaving
    ''' the form open and every output untouched. Only after all checks pass are the tables built
    ''' and the form closed.
    ''' </summary>
    Private Sub Aceptar(ByVal CerrarEnv As Boolean)
        ' Commits a quantity still being typed, so the loops below see it and CellEndEdit has
        ' already rescaled that row's Tags.
        dgUnidades.EndEdit()
        Dim hayUnidades As Boolean
        Dim sumaUnidades As Integer
        Dim dr As DataGridViewRow
        For Each dr In dgUnidades.Rows
            ' A row counts as entered when ExtraeCampo gives non-empty text for its quantity, and
            ' every later check reuses that test. Example: quantities 5, 2 and blank give
            ' hayUnidades True and sumaUnidades 7.
            If ExtraeCampo(dr.Cells(cCantidad.Name).Value, "", "dd/MM/yy") <> "" Then
                hayUnidades = True
                sumaUnidades = sumaUnidades + TextoNumerico(dr.Cells(cCantidad.Name).Value, "0", -1, False)
            End If
        Next
        If hayUnidades = False Then
            MsgBox("Atención: Debe especificar las unidades a validar", MsgBoxStyle.Information)
            Exit Sub
        Else
            ' Creation and deletion are not limited by the pending count. In any other mode the
            ' sum is compared with a fresh query using the combo's current container: 7 entered
            ' against 6 pending is refused.
            If Creacion = False And Eliminacion = False Then
                ' Si no es creación se comprueban las unidades máximas posibles
                If sumaUnidades > CargarUnidadesPendientes() Then
                    MsgBox("Atención: No se pueden validar más unidades de las disponibles", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
            ' With a container type, a container must be chosen before NEnvase can be taken from
            ' the combo.
            If TipoEnvasado > 0 Then
                ' Seleccionar el nº de envase
                If cbEnvase.Text = "" Then
                    MsgBox("Atención: Debe elegir un envase", MsgBoxStyle.Information)
                    cbEnvase.Focus()
                    Exit Sub
                End If
                NEnvase = cbEnvase.SelectedValue
            End If
            ' Load writes "Pte. Especificar" only into balance rows (index 2 and up), so only
            ' those rows can fail here. A reason picked through CellClick replaces that text.
            If EspecificarMotivoSaldo Then
                For Each dr In dgUnidades.Rows
                    If dr.Cells(cMotivoSaldo.Name).Value = "Pte. Especificar" And ExtraeCampo(dr.Cells(cCantidad.Name).Value, "", "dd/MM/yy") <> "" Then
                        MsgBox("Atención: Debe especificar el motivo de saldo para el estado " & dr.Cells(cNivel.Name).Value, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
            End If
            ' Load never writes "Pte. Especificar" into row 1's location, so discarded units do
            ' not block acceptance here.
            If Finalizacion Then
                For Each dr In dgUnidades.Rows
                    If dr.Cells(cUbicacion.Name).Value = "Pte. Especificar" And ExtraeCampo(dr.Cells(cCantidad.Name).Value, "", "dd/MM/yy") <> "" Then
                        MsgBox("Atención: Debe especificar la ubicación para el estado " & dr.Cells(cNivel.Name).Value, MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
                ' The base-location column is visible only when Load found at least one composite
                ' article under Finalizacion.
                If cUbicacionArticulosBase.Visible = True Then
                    For Each dr In dgUnidades.Rows
                        If dr.Cells(cUbicacionArticulosBase.Name).Value = "Pte. Especificar" And ExtraeCampo(dr.Cells(cCantidad.Name).Value, "", "dd/MM/yy") <> "" Then
                            MsgBox("Atención: Debe especificar la ubicación de los artículos base para el estado " & dr.Cells(cNivel.Name).Value, MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    Next
                End If
            End If
            If Eliminacion Then
                For Each dr In dgUnidades.Rows
                    If ExtraeCampo(dr.Cells(cCantidad.Name).Value, "", "dd/MM/yy") <> "" Then
                        ' The level number chooses the arguments. Level -1 is checked with the
                        ' container type and the selected container, while level 0 and other
                        ' levels pass their own number with zero containers. Any row above its
                        ' limit stops acceptance.
                        Select Case dr.Cells(cNNivel.Name).Value
                            Case -1
                                If dr.Cells(cCantidad.Name).Value > clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, False, -1, TipoEnvasado, cbEnvase.SelectedValue) Then
                                    MsgBox("Atención: No puede eliminar esta cantidad de unidades del nivel " & dr.Cells(cNivel.Name).Value, MsgBoxStyle.Information)
                                    Exit Sub
                                End If
                            Case 0
                                If dr.Cells(cCantidad.Name).Value > clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, True, 0, 0, 0) Then
                                    MsgBox("Atención: No puede eliminar esta cantidad de unidades del nivel " & dr.Cells(cNivel.Name).Value, MsgBoxStyle.Information)
                                    Exit Sub
                                End If
                            Case Else
                                If dr.Cells(cCantidad.Name).Value > clsOrdenProduccion.ComprobarEliminacionUnidades(NOrden, IDLinea, NProceso, True, dr.Cells(cNNivel.Name).Value, 0, 0) Then
                                    MsgBox("Atención: No puede eliminar esta cantidad de unidades del nivel " & dr.Cells(cNivel.Name).Value, MsgBoxStyle.Information)
                                    Exit Sub
                                End If
                        End Select
                    End If
                Next
            End If
        End If
        ' El tag con la ubicación de destino es un dataset con los datos anteriores
        Dim dt As DataTable
        ' Columns added by name alone are String columns, so every value below is stored as text.
        dt = New DataTable
        With dt.Columns
            .Add("NNivel")
            .Add("Cantidad")
            .Add("NAlmacen")
            .Add("NPasillo")
            .Add("Hilera")
            .Add("Altura")
            .Add("NMotivoSaldo")
        End With
        ' A row without a location Tag produces one output row, even when its quantity is empty, and so
        ' does a row whose quantity was emptied after its locations were chosen. A row with a Tag and a
        ' quantity produces one output row per chosen location, each carrying its own Cant.
        For Each dr In dgUnidades.Rows
            If IsNothing(dr.Cells(cUbicacion.Name).Tag) Or ExtraeCampo(dr.Cells(cCantidad.Name).Value, "", "dd/MM/yy") = "" Then
                Dim drNew As DataRow
                drNew = dt.NewRow
                drNew("NNivel") = dr.Cells(cNNivel.Name).Value
                drNew("Cantidad") = dr.Cells(cCantidad.Name).Value
                If Finalizacion Then
                    ' Location text is split on "-" into four parts, the same shape Load builds:
                    ' "2-5-1-3" gives NAlmacen 2, NPasillo 5, Hilera 1 and Altura 3. The quantity
                    ' test keeps rows without a quantity out of the split.
                    If ExtraeCampo(drNew("Cantidad"), "", "dd/MM/yy") <> "" And dr.Cells(cUbicacion.Name).Value <> "" Then
                        Dim UnidadesDestino() As String
                        UnidadesDestino = dr.Cells(cUbicacion.Name).Value.ToString.Split("-")
                        drNew("NAlmacen") = UnidadesDestino(0)
                        drNew("NPasillo") = UnidadesDestino(1)
                        drNew("Hilera") = UnidadesDestino(2)
                        drNew("Altura") = UnidadesDestino(3)
                    End If
                End If
                ' The reason key comes from the cell Tag, which only the reason dialog sets.
                drNew("NMotivoSaldo") = dr.Cells(cMotivoSaldo.Name).Tag
                dt.Rows.Add(drNew)
            Else
                Dim dtX As DataTable
                ' Quantities here come from the location table's Cant column, not the grid cell.
                ' Example: quantity 5 spread as Cant 3 and 2 gives two output rows of 3 and 2 at
                ' their own coordinates.
                dtX = dr.Cells(cUbicacion.Name).Tag
                For Each drX As DataRow In dtX.Rows
                    Dim drNew As DataRow
                    drNew = dt.NewRow
                    drNew("NNivel") = dr.Cells(cNNivel.Name).Value
                    drNew("Cantidad") = drX("Cant")
                    drNew("NAlmacen") = drX("NAlmacen")
                    drNew("NPasillo") = drX("NPasillo")
                    drNew("Hilera") = drX("Hilera")
                    drNew("Altura") = drX("Altura")
                    drNew("NMotivoSaldo") = dr.Cells(cMotivoSaldo.Name).Tag
                    dt.Rows.Add(drNew)
                Next
            End If
        Next
        ' dtUnidades keeps this table, and dt is then pointed at a fresh one for the base
        ' articles.
        dtUnidades = dt
        dt = New DataTable
        With dt.Columns
            .Add("NArticulo")
            .Add("Talla")
            .Add("Color")
            .Add("Cantidad")
            .Add("NAlmacen")
            .Add("NPasillo")
            .Add("Hilera")
            .Add("Altura")
        End With
        For Each dr In dgUnidades.Rows
            ' Every selected row's base table is flattened into one list, dropping CantidadBase. A
            ' row whose quantity is empty contributes nothing, even when Load prepared a table for
            ' it.
            If IsNothing(dr.Cells(cUbicacionArticulosBase.Name).Tag) = False And ExtraeCampo(dr.Cells(cCantidad.Name).Value, "", "dd/MM/yy") <> "" Then
                Dim dtX As DataTable
                dtX = dr.Cells(cUbicacionArticulosBase.Name).Tag
                For Each drX As DataRow In dtX.Rows
                    Dim drNew As DataRow
                    drNew = dt.NewRow
                    drNew("NArticulo") = drX("NArticulo")
                    drNew("Talla") = drX("Talla")
                    drNew("Color") = drX("Color")
                    drNew("Cantidad") = drX("Cantidad")
                    drNew("NAlmacen") = drX("NAlmacen")
                    drNew("NPasillo") = drX("NPasillo")
                    drNew("Hilera") = drX("Hilera")
                    drNew("Altura") = drX("Altura")
                    dt.Rows.Add(drNew)
                Next
            End If
        Next
        dtUbicacionesArticulosBase = dt
        ' All outputs are written together at the end, so the caller sees them only when ok is
        ' True.
        CerrarEnvase = CerrarEnv
        ok = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel leaves ok False and does not replace dtUnidades or dtUbicacionesArticulosBase.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' The selected container number is placed in the argument position that matches TipoEnvasado,
    ''' and the other two positions get zero. Example: TipoEnvasado 2 with container 14 sends 0, 14,
    ''' 0. IIf evaluates all its arguments, so TextoNumerico runs for all three positions whatever
    ''' the type.
    ''' </summary>
    Private Function CargarUnidadesPendientes() As Integer
        ' Las unidades pendientes se obtienen de la etiqueta
        If TipoEnvasado = 0 Then
            Return clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, -1, 0, 0, 0, Nothing, Nothing)
        Else
            Return clsOrdenProduccion.ObtenerUnidadesPendientesValidar(NOrden, IDLinea, NProceso, Nothing, -1, IIf(TipoEnvasado = 1, TextoNumerico(cbEnvase.SelectedValue, "0", -1, False), 0),
                                                                                                    IIf(TipoEnvasado = 2, TextoNumerico(cbEnvase.SelectedValue, "0", -1, False), 0),
                                                                                                    IIf(TipoEnvasado = 3, TextoNumerico(cbEnvase.SelectedValue, "0", -1, False), 0), Nothing, Nothing)
        End If
    End Function

    Private Sub cbEnvase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEnvase.SelectedIndexChanged
        ' Every container change refreshes the label. CellClick and btnValidarTodo read their cap
        ' from this label rather than querying again.
        lbPendientesValidar.Text = CargarUnidadesPendientes()
    End Sub
    ''' <summary>
    ''' Returns the Nombre of the first matching process row. With no rows the String result keeps
    ''' its default, Nothing.
    ''' </summary>
    Private Function ObtenerNombreProceso(ByVal NProceso As Integer) As String
        Dim dt As DataTable = New DataTable
        ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Codigo='" & NProceso & "'", dt, -1)
        If dt.Rows.Count > 0 Then
            ObtenerNombreProceso = ExtraeCampo(dt.Rows(0)("Nombre"), "", "dd/MM/yy")
        Else
        End If
    End Function
    ''' <summary>
    ''' The order matters. The grid is bound before rows are styled and filled, the container combo
    ''' is bound after the grid, and the pending label is loaded last so it uses the preselected
    ''' container.
    ''' </summary>
    Private Sub dlgValidacionUnidades_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oProd As New clsOrdenProduccion(NOrden)
        Dim dt, dtUbicaciones As DataTable
        Dim ArticuloCompuesto As Boolean
        dt = New DataTable
        dtUbicaciones = New DataTable
        ' Puesta en marcha del formulario
        If ValidacionOficina Then
            ' Configuramos el formulario para la validación de unidades en oficina, centrado en las ubicaciones de cada artículo
            Me.Font = New Font("Verdana", 8)
            dgUnidades.Font = New Font("Verdana", 8)
            dgUnidades.RowTemplate.DefaultCellStyle.Font = New Font("Verdana", 8)
            dgUnidades.RowTemplate.Height = 30
            cbEnvase.Font = New Font("Verdana", 8)
            cCantidad.ReadOnly = False
            Me.BackColor = SystemColors.Control
            ' Mostramos los datos del artículo
            gbDatosArticulo.Visible = True
            Dim dtDatos As DataTable = oProd.ObtenerDatosLineaArticulo(IDLinea)
            lbReferencia.Text = dtDatos.Rows(0)("Referencia")
            lbArticulo.Text = dtDatos.Rows(0)("Articulo")
            lbTalla.Text = dtDatos.Rows(0)("Talla")
            lbColor.Text = dtDatos.Rows(0)("Color")
            lbProceso.Text = ObtenerNombreProceso(NProceso)
        End If
        If OcultarNivelesSaldo Then
            ' This choice decides which levels, and so how many balance rows, the grid shows.
            dgUnidades.DataSource = clsOrdenProduccion.ObtenerNivelOKDesechar(True)
        Else
            dgUnidades.DataSource = clsOrdenProduccion.ObtenerTodosNivelesSaldoLineaArticulo(NOrden, IDLinea, True)
        End If
        ' Green marks the pass level and salmon the discard level. Gray reason cells on rows 0 and
        ' 1 mean no reason is asked for them.
        dgUnidades.Item(cNivel.Name, 0).Style.BackColor = Color.LightGreen
        dgUnidades.Item(cNivel.Name, 1).Style.BackColor = Color.Salmon
        dgUnidades.Item(cMotivoSaldo.Name, 0).Style.BackColor = Color.Gray
        dgUnidades.Item(cMotivoSaldo.Name, 1).Style.BackColor = Color.Gray
        ' Balance rows start with reason "Pte. Especificar", which Aceptar enforces only when
        ' EspecificarMotivoSaldo is set.
        For i = 2 To dgUnidades.Rows.Count - 1
            dgUnidades.Item(cNivel.Name, i).Style.BackColor = Color.Orange
            dgUnidades.Item(cMotivoSaldo.Name, i).Style.BackColor = Color.Salmon
            dgUnidades.Item(cMotivoSaldo.Name, i).Value = "Pte. Especificar"
        Next
        ' Recuperamos los datos del artículo de la línea de la orden
        dt = oProd.ObtenerDatosLineaArticulo(IDLinea)
        If dt.Rows.Count > 0 Then
            ' ControlarLotes is set here, before any location dialog can be opened.
            ControlarLotes = IIf(dt.Rows(0)("NLote") <> "", True, False)
            dgUnidades.Item(cNArticulo.Name, 0).Value = ExtraeCampo(dt.Rows(0)("NArticulo"), "", "dd/MM/yy")
            dgUnidades.Item(cTalla.Name, 0).Value = ExtraeCampo(dt.Rows(0)("Talla"), "", "dd/MM/yy")
            dgUnidades.Item(cColor.Name, 0).Value = ExtraeCampo(dt.Rows(0)("Color"), "", "dd/MM/yy")
            ' Se carga el stock disponible del artículo-talla-color
            Dim dtUbicaciones2 As DataTable
            dtUbicaciones2 = clsDatosArticulo.CargarUbicacionesStockDisponible(ExtraeCampo(dt.Rows(0)("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(dt.Rows(0)("Talla"), "", "dd/MM/yy"), ExtraeCampo(dt.Rows(0)("Color"), "", "dd/MM/yy"),
                                                                               Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, True)
            ' Exactly one stock location is assigned directly as "almacen-pasillo-hilera-altura",
            ' the text Aceptar later splits. Zero or several locations leave the row pending.
            If dtUbicaciones2.Rows.Count = 1 Then
                dgUnidades.Item(cUbicacion.Name, 0).Value = dtUbicaciones2.Rows(0)("NAlmacen") & "-" & dtUbicaciones2.Rows(0)("NPasillo") & "-" & dtUbicaciones2.Rows(0)("Hilera") & "-" & dtUbicaciones2.Rows(0)("Altura")
                dgUnidades.Item(cUbicacion.Name, 0).Style.BackColor = Color.LightGreen
            Else
                dgUnidades.Item(cUbicacion.Name, 0).Value = "Pte. Especificar"
                dgUnidades.Item(cUbicacion.Name, 0).Style.BackColor = Color.Salmon
            End If
            If Finalizacion Then
                Dim dtUbicacionesD As DataTable
                Dim oDatos As New clsDatosArticulo
                oDatos.CargarDatosDesdeColumna(ExtraeCampo(dt.Rows(0)("NArticulo"), "", "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica,
                                               ExtraeCampo(dt.Rows(0)("Talla"), "", "dd/MM/yy"), ExtraeCampo(dt.Rows(0)("Color"), "", "dd/MM/yy"), "", "", "", "", "", False, "", "")
                ' Only composite articles need base-article locations.
                If oDatos.Compuesto Then
                    ' Buscar posible ubicación de los artículos base
                    Dim dtBase As DataTable
                    Dim PteEspecificar As Boolean
                    dtBase = oDatos.CargarTablaArticulosBaseCompuesto()
                    ' A base article with exactly one location is added with both Cantidad and
                    ' CantidadBase set to its quantity from the base table. Any base article
                    ' without exactly one location marks the whole row pending, even though the
                    ' matched ones were still added.
                    For Each dr As DataRow In dtBase.Rows
                        dtUbicaciones2 = clsDatosArticulo.CargarUbicacionesStockDisponible(dr("NArticuloC"), dr("Talla"), dr("Color"), Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, True)
                        If dtUbicaciones2.Rows.Count <> 1 Then
                            PteEspecificar = True
                        Else
                            AsociarDataset(dtUbicacionesD, dr("NArticuloC"), dr("Talla"), dr("Color"), dr("Cantidad"), dtUbicaciones2.Rows(0)("NAlmacen"), dtUbicaciones2.Rows(0)("NPasillo"), dtUbicaciones2.Rows(0)("Hilera"), dtUbicaciones2.Rows(0)("Altura"), dr("Cantidad"))
                        End If
                    Next
                    ' ArticuloCompuesto later makes the base-location column visible.
                    ArticuloCompuesto = True
                    ' Rows 0 and 1 share the same base articles, so both are marked pending
                    ' together.
                    If PteEspecificar = True Then
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 0).Value = "Pte. Especificar"
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 0).Style.BackColor = Color.Salmon
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 1).Value = "Pte. Especificar"
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 1).Style.BackColor = Color.Salmon
                    Else
                        ' Row 1 gets its own copy of the table, so rescaling one row's quantities
                        ' leaves the base quantities the other row outputs.
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 0).Tag = dtUbicacionesD
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 0).Value = "Varias"
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 0).Style.BackColor = Color.LightGreen
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 1).Tag = dtUbicacionesD.Copy
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 1).Value = "Varias"
                        dgUnidades.Item(cUbicacionArticulosBase.Name, 1).Style.BackColor = Color.LightGreen
                    End If
                Else
                    ' A non-composite article leaves the base-location cells empty and gray on
                    ' both rows.
                    dgUnidades.Item(cUbicacionArticulosBase.Name, 0).Value = ""
                    dgUnidades.Item(cUbicacionArticulosBase.Name, 0).Style.BackColor = Color.Gray
                    dgUnidades.Item(cUbicacionArticulosBase.Name, 1).Value = ""
                    dgUnidades.Item(cUbicacionArticulosBase.Name, 1).Style.BackColor = Color.Gray
                End If
            End If
            ' The discard row refers to the same article as the pass row.
            dgUnidades.Item(cNArticulo.Name, 1).Value = ExtraeCampo(dt.Rows(0)("NArticulo"), "", "dd/MM/yy")
            dgUnidades.Item(cTalla.Name, 1).Value = ExtraeCampo(dt.Rows(0)("Talla"), "", "dd/MM/yy")
            dgUnidades.Item(cColor.Name, 1).Value = ExtraeCampo(dt.Rows(0)("Color"), "", "dd/MM/yy")
        End If
        ' Discards take no location, and CellClick refuses to open the location dialog for row 1.
        dgUnidades.Item(cUbicacion.Name, 1).Style.BackColor = Color.Gray
        ' These are reset for each composite balance row, so a table or pending flag from one row
        ' never carries into the next.
        Dim PteEspecificarArticulosBase As Boolean = False
        Dim dtArticulosBase As DataTable = Nothing
        For i = 2 To dgUnidades.Rows.Count - 1
            dgUnidades.Item(cNivel.Name, i).Style.BackColor = Color.Orange
            ' Each balance level can refer to its own article. A level with no data keeps blank
            ' article fields and gets no location.
            dt = clsOrdenProduccion.ObtenerDatosNivelSaldoLineaArticulo(NOrden, IDLinea, Me.dgUnidades.Item(cNNivel.Name, i).Value)
            If dt.Rows.Count > 0 Then
                dgUnidades.Item(cNArticulo.Name, i).Value = ExtraeCampo(dt.Rows(0)("NArticulo"), "", "dd/MM/yy")
                dgUnidades.Item(cTalla.Name, i).Value = ExtraeCampo(dt.Rows(0)("Talla"), "", "dd/MM/yy")
                dgUnidades.Item(cColor.Name, i).Value = ExtraeCampo(dt.Rows(0)("Color"), "", "dd/MM/yy")
                ' Se carga el stock disponible del artículo-talla-color
                Dim dtUbicaciones2 As DataTable
                dtUbicaciones2 = clsDatosArticulo.CargarUbicacionesStockDisponible(ExtraeCampo(dt.Rows(0)("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(dt.Rows(0)("Talla"), "", "dd/MM/yy"), ExtraeCampo(dt.Rows(0)("Color"), "", "dd/MM/yy"),
                                                                                   Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, True)
                '   - Si sólo hay una posibilidad se asigna directamente
                If dtUbicaciones2.Rows.Count = 1 Then
                    dgUnidades.Item(cUbicacion.Name, i).Value = dtUbicaciones2.Rows(0)("NAlmacen") & "-" & dtUbicaciones2.Rows(0)("NPasillo") & "-" & dtUbicaciones2.Rows(0)("Hilera") & "-" & dtUbicaciones2.Rows(0)("Altura")
                    dgUnidades.Item(cUbicacion.Name, i).Style.BackColor = Color.LightGreen
                Else
                    '   - Si hay más de una posibilidad se deja en pdte. especificar
                    dgUnidades.Item(cUbicacion.Name, i).Value = "Pte. Especificar"
                    dgUnidades.Item(cUbicacion.Name, i).Style.BackColor = Color.Salmon
                End If
                If Finalizacion Then
                    ' Si es un artículo compuesto hay que especificar la ubicación de los artículos base 
                    Dim oDatos As New clsDatosArticulo
                    oDatos.CargarDatosDesdeColumna(ExtraeCampo(dt.Rows(0)("NArticulo"), "", "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica,
                                                   ExtraeCampo(dt.Rows(0)("Talla"), "", "dd/MM/yy"), ExtraeCampo(dt.Rows(0)("Color"), "", "dd/MM/yy"), "", "", "", "", "", False, "", "")
                    If oDatos.Compuesto Then
                        PteEspecificarArticulosBase = False
                        dtArticulosBase = Nothing
                        ' Buscar posible ubicación de los artículos base
                        Dim dtBase As DataTable
                        dtBase = oDatos.CargarTablaArticulosBaseCompuesto()
                        For Each dr As DataRow In dtBase.Rows
                            ' dt is reused for the base article's stock lookup. The level's
                            ' article data was already copied into the grid above.
                            dt = clsDatosArticulo.CargarUbicacionesStockDisponible(dr("NArticuloC"), dr("Talla"), dr("Color"), Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, True)
                            If dt.Rows.Count <> 1 Then
                                PteEspecificarArticulosBase = True
                            Else
                                AsociarDataset(dtArticulosBase, dr("NArticuloC"), dr("Talla"), dr("Color"), dr("Cantidad"), dt.Rows(0)("NAlmacen"), dt.Rows(0)("NPasillo"), dt.Rows(0)("Hilera"), dt.Rows(0)("Altura"), dr("Cantidad"))
                            End If
                        Next
                        ArticuloCompuesto = True
                        If PteEspecificarArticulosBase Then
                            dgUnidades.Item(cUbicacionArticulosBase.Name, i).Value = "Pte. Especificar"
                            dgUnidades.Item(cUbicacionArticulosBase.Name, i).Style.BackColor = Color.Salmon
                        Else
                            ' Each balance row gets its own table, because dtArticulosBase was set
                            ' back to Nothing before this row's base articles were added.
                            dgUnidades.Item(cUbicacionArticulosBase.Name, i).Tag = dtArticulosBase
                            dgUnidades.Item(cUbicacionArticulosBase.Name, i).Value = "Varias"
                            dgUnidades.Item(cUbicacionArticulosBase.Name, i).Style.BackColor = Color.LightGreen
                        End If
                    Else
                        dgUnidades.Item(cUbicacionArticulosBase.Name, i).Value = ""
                        dgUnidades.Item(cUbicacionArticulosBase.Name, i).Style.BackColor = Color.Gray
                    End If
                End If
            End If
        Next
        Me.Text = "Validación de Unidades"
        ' The container type picks the label, the list source and one column used for both display
        ' and value, so SelectedValue is the container number itself.
        If TipoEnvasado = 1 Then
            gbEnvase.Visible = True
            lbEnvase.Text = NombreEnvase1 & ":"
            cbEnvase.DisplayMember = "Envase1"
            cbEnvase.ValueMember = "Envase1"
            cbEnvase.DataSource = clsOrdenProduccion.ObtenerListadoEnvasesPtesValidar(NOrden, IDLinea, NProceso, 1)
        ElseIf TipoEnvasado = 2 Then
            gbEnvase.Visible = True
            lbEnvase.Text = NombreEnvase2 & ":"
            cbEnvase.DisplayMember = "Envase2"
            cbEnvase.ValueMember = "Envase2"
            cbEnvase.DataSource = clsOrdenProduccion.ObtenerListadoEnvasesPtesValidar(NOrden, IDLinea, NProceso, 2)
        ElseIf TipoEnvasado = 3 Then
            gbEnvase.Visible = True
            lbEnvase.Text = NombreEnvase3 & ":"
            cbEnvase.DisplayMember = "Envase3"
            cbEnvase.ValueMember = "Envase3"
            cbEnvase.DataSource = clsOrdenProduccion.ObtenerListadoEnvasesPtesValidar(NOrden, IDLinea, NProceso, 3)
        End If
        If ValidacionNEnvase > 0 Then
            ' Preselection happens after the combo is bound, so the value can match an item of the
            ' list.
            cbEnvase.SelectedValue = ValidacionNEnvase
        End If
        If EnvasadoManual Then
            ' Visible only on request. Its click accepts with CerrarEnvase True.
            btnAceptarEnvase.Visible = True
        End If
        If Creacion Then
            ' Creation mode hides the container and units groups whatever TipoEnvasado set above.
            gbEnvase.Visible = False
            gbUnidades.Visible = False
        End If
        If Finalizacion Then
            ' Location columns appear only when finalizing. The base-location column also needs a
            ' composite article found above.
            cUbicacion.Visible = True
            If ArticuloCompuesto = False Then
                cUbicacionArticulosBase.Visible = False
            Else
                cUbicacionArticulosBase.Visible = True
            End If
        Else
            cUbicacion.Visible = False
            cUbicacionArticulosBase.Visible = False
        End If
        If EspecificarMotivoSaldo Then
            ' Without this column the reason cells cannot be clicked, and Aceptar does not ask for
            ' them.
            cMotivoSaldo.Visible = True
        Else
            cMotivoSaldo.Visible = False
        End If
        ' With no selection, btnValidarTodo asks for a state until the user picks a cell.
        dgUnidades.ClearSelection()
        lbPendientesValidar.Text = CargarUnidadesPendientes()
    End Sub
    ''' <summary>
    ''' ByRef lets the first call create the table and hand it back, so callers start with Nothing
    ''' and reuse the result. Example: base quantity 2 is stored as Cantidad 2 and CantidadBase 2;
    ''' later rescaling for 5 units gives Cantidad 10.
    ''' </summary>
    Private Sub AsociarDataset(ByRef dt As DataTable, ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal Cantidad As Integer, ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, ByVal CantidadBase As Integer)
        If IsNothing(dt) Then
            dt = New DataTable
            dt.Columns.Add("NArticulo")
            dt.Columns.Add("Talla")
            dt.Columns.Add("Color")
            dt.Columns.Add("Cantidad")
            dt.Columns.Add("NAlmacen")
            dt.Columns.Add("NPasillo")
            dt.Columns.Add("Hilera")
            dt.Columns.Add("Altura")
            dt.Columns.Add("CantidadBase")
        End If
        Dim dr As DataRow
        dr = dt.NewRow
        dr("NArticulo") = NArticulo
        dr("Talla") = Talla
        dr("Color") = Color
        dr("Cantidad") = Cantidad
        dr("NAlmacen") = NAlmacen
        dr("NPasillo") = NPasillo
        dr("Hilera") = Hilera
        dr("Altura") = Altura
        dr("CantidadBase") = CantidadBase
        dt.Rows.Add(dr)
    End Sub
    ''' <summary>
    ''' Clicks are dispatched by column name. Header clicks (row index -1) are ignored.
    ''' </summary>
    Private Sub dgUnidades_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellClick
        If e.RowIndex >= 0 Then
            ' In office mode the quantity cell is edited directly, and CellEndEdit does the
            ' follow-up instead of this branch.
            If dgUnidades.Columns(e.ColumnIndex).Name = cCantidad.Name And ValidacionOficina = False Then
                ' Se establece la cantidad a validar o a desechar
                If TipoEnvasado > 0 Then
                    If cbEnvase.Text = "" Then
                        MsgBox("Atención: Debe elegir un envase", MsgBoxStyle.Information)
                        cbEnvase.Focus()
                        Exit Sub
                    End If
                End If
                ' The keypad is numeric with its decimal point hidden, so only whole unit counts
                ' are entered.
                Dim fr As New dlgTeclado
                fr.Owner = Me
                fr.numerico = True
                fr.btnPunto.Visible = False
                fr.ShowDialog()
                ' An empty keypad result leaves the cell and its Tags unchanged.
                If fr.Texto.Text <> "" Then
                    If Creacion = False Then
                        ' Se están validando unidades
                        ' Si el nivel es el primero es que son unidades válidas para la validación
                        If e.RowIndex = 0 And CInt(TextoNumerico(dgUnidades.Item(e.ColumnIndex, 0).Value, "0", -1, False)) > 0 Then
                            If ObtenerCantidadTotal(e.RowIndex) + CInt(TextoNumerico(fr.Texto.Text, "0", -1, False)) > CInt(TextoNumerico(lbPendientesValidar.Text, "0", -1, False)) Then
                                MsgBox("Atención: No puede validar más unidades de las disponibles", MsgBoxStyle.Information)
                                Exit Sub
                            End If
                        End If
                        If e.RowIndex > 0 Then
                            dgUnidades.Item(e.ColumnIndex, e.RowIndex).Value = fr.Texto.Text
                            If CInt(TextoNumerico(dgUnidades.Item(e.ColumnIndex, 0).Value, "0", -1, False)) > 0 Then
                                ' When the other rows plus this entry reach the pending total, row
                                ' 0 shrinks to what remains. Example: 10 pending, row 0 at 10,
                                ' typing 3 in row 1 gives 10 + 3 ≥ 10, so row 0 becomes 10 − 3 =
                                ' 7.
                                If ObtenerCantidadTotal(e.RowIndex) + CInt(TextoNumerico(fr.Texto.Text, "0", -1, False)) >= CInt(TextoNumerico(lbPendientesValidar.Text, "0", -1, False)) Then
                                    dgUnidades.Item(e.ColumnIndex, 0).Value = CInt(TextoNumerico(lbPendientesValidar.Text, "0", -1, False)) - ObtenerCantidadSaldo()
                                    ' Row 0's locations and base articles follow its new quantity, as
                                    ' the clicked row's do below.
                                    AjustarFilaASuCantidad(0)
                                End If
                            End If
                        Else
                            dgUnidades.Item(e.ColumnIndex, e.RowIndex).Value = fr.Texto.Text
                        End If
                    Else
                        ' Se están creando unidades
                        dgUnidades.Item(e.ColumnIndex, e.RowIndex).Value = fr.Texto.Text
                    End If
                    ' Se borra la ubicaciones anteriores
                    If IsNothing(dgUnidades.Item(cUbicacion.Index, e.RowIndex).Tag) = False Then
                        ' The location Tag is kept but marked pending, so a finalizing Aceptar
                        ' asks for locations again for the new quantity.
                        dgUnidades.Item(cUbicacion.Name, e.RowIndex).Value = "Pte. Especificar"
                        dgUnidades.Item(cUbicacion.Name, e.RowIndex).Style.BackColor = Color.Salmon
                    End If
                    If IsNothing(dgUnidades.Item(cUbicacionArticulosBase.Index, e.RowIndex).Tag) = False Then
                        Dim dt As DataTable
                        dt = dgUnidades.Item(cUbicacionArticulosBase.Index, e.RowIndex).Tag
                        For Each dr As DataRow In dt.Rows
                            ' The filter counts rows of the same article, size and color. More
                            ' than one means that base article is spread over several locations,
                            ' which cannot be rescaled from one CantidadBase, so the row is marked
                            ' pending.
                            Dim dv As New DataView(dt, "NArticulo='" & dr("NArticulo") & "' AND Talla ='" & dr("Talla") & "' AND Color ='" & dr("Color") & "'", "", DataViewRowState.CurrentRows)
                            If dv.ToTable.Rows.Count > 1 Then
                                dgUnidades.Item(cUbicacionArticulosBase.Name, e.RowIndex).Value = "Pte. Especificar"
                                dgUnidades.Item(cUbicacionArticulosBase.Name, e.RowIndex).Style.BackColor = Color.Salmon
                                Exit Sub
                            End If
                            ' Each base quantity is its per-unit amount times the typed count.
                            ' Example: CantidadBase 2 and 5 units give 10.
                            dr("Cantidad") = ExtraeCampo(dr("CantidadBase"), 0, "dd/MM/yy") * fr.Texto.Text
                        Next
                        ' después de modificar la cantidad en la tabla hay que volver a asociar el tag (porque no funciona la referencia del dataset, por eso había que decir en el código siguiente 'dt= ...')
                        dgUnidades.Item(cUbicacionArticulosBase.Index, e.RowIndex).Tag = dt
                    End If
                End If
                ' Frees the keypad form opened above.
                fr.Dispose()
            ElseIf dgUnidades.Columns(e.ColumnIndex).Name = cUbicacion.Name Then
                ' Row 1 is the discard level and never takes a destination location.
                If e.RowIndex = 1 Then
                    MsgBox("Atención: No se puede establecer ubicación de destino para las unidades a DESECHAR", MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' The location dialog receives the row's quantity, so a quantity must exist first.
                If dgUnidades.Item(cCantidad.Name, e.RowIndex).Value = "" Then
                    MsgBox("Atención: Debe especificar la cantidad de unidades", MsgBoxStyle.Information)
                    Exit Sub
                End If
                Dim dlg As New dlgSeleccionUbicacion
                ' The row's previous location table, Nothing on first use, is handed to the
                ' dialog.
                dlg.dtUbicaciones = dgUnidades.Item(cUbicacion.Name, e.RowIndex).Tag
                dlg.NProducto = dgUnidades.Item(cNArticulo.Name, e.RowIndex).Value
                dlg.Talla = dgUnidades.Item(cTalla.Name, e.RowIndex).Value
                dlg.Color = dgUnidades.Item(cColor.Name, e.RowIndex).Value
                dlg.Cantidad = dgUnidades.Item(cCantidad.Name, e.RowIndex).Value
                dlg.ValidacionOficina = ValidacionOficina
                dlg.ControlarLotes = ControlarLotes
                dlg.Owner = Me
                dlg.ShowDialog()
                ' On OK the dialog's table replaces the Tag, and Aceptar emits one output row per
                ' entry. The cell reads "Varias" only when that table has rows, but turns green
                ' either way.
                If dlg.OK Then
                    dgUnidades.Item(cUbicacion.Name, e.RowIndex).Tag = dlg.dtUbicaciones
                    If dlg.dtUbicaciones.Rows.Count >= 1 Then
                        dgUnidades.Item(cUbicacion.Name, e.RowIndex).Value = "Varias"
                    End If
                    dgUnidades.Item(cUbicacion.Name, e.RowIndex).Style.BackColor = Color.LightGreen
                End If
                dlg.Dispose()
            ElseIf dgUnidades.Columns(e.ColumnIndex).Name = cUbicacionArticulosBase.Name Then
                If dgUnidades.Item(cCantidad.Name, e.RowIndex).Value = "" Then
                    MsgBox("Atención: Debe especificar la cantidad de unidades", MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' Unlike the location dialog, this one receives no earlier table. Its result
                ' replaces the Tag entirely.
                Dim dlg As New dlgSeleccionUbicacionArticulosBase
                dlg.NArticulo = dgUnidades.Item(cNArticulo.Name, e.RowIndex).Value
                dlg.Talla = dgUnidades.Item(cTalla.Name, e.RowIndex).Value
                dlg.Color = dgUnidades.Item(cColor.Name, e.RowIndex).Value
                dlg.Cantidad = dgUnidades.Item(cCantidad.Name, e.RowIndex).Value
                dlg.Owner = Me
                dlg.ValidacionOficina = ValidacionOficina
                dlg.ControlarLotes = ControlarLotes
                dlg.ShowDialog()
                If dlg.OK Then
                    dgUnidades.Item(cUbicacionArticulosBase.Name, e.RowIndex).Tag = dlg.dtAsignacionUbicacionesArticulos
                    If dlg.dtAsignacionUbicacionesArticulos.Rows.Count >= 1 Then
                        dgUnidades.Item(cUbicacionArticulosBase.Name, e.RowIndex).Value = "Varias"
                    End If
                    dgUnidades.Item(cUbicacionArticulosBase.Name, e.RowIndex).Style.BackColor = Color.LightGreen
                End If
                dlg.Dispose()
            ElseIf dgUnidades.Columns(e.ColumnIndex).Name = cMotivoSaldo.Name Then
                Dim dlg As New dlgSeleccionMotivoSaldo
                dlg.Owner = Me
                dlg.ValidacionOficina = ValidacionOficina
                dlg.ShowDialog()
                ' The key kept in the Tag feeds NMotivoSaldo in dtUnidades. The text replaces
                ' "Pte. Especificar", so the reason check in Aceptar passes for this row.
                If dlg.ok Then
                    dgUnidades.Item(cMotivoSaldo.Name, e.RowIndex).Tag = dlg.NMotivoSaldo
                    dgUnidades.Item(cMotivoSaldo.Name, e.RowIndex).Value = dlg.MotivoSaldo
                    dgUnidades.Item(cMotivoSaldo.Name, e.RowIndex).Style.BackColor = Color.LightGreen
                End If
            End If
        End If
    End Sub

    Private Sub btnValidarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidarTodo.Click
        If dgUnidades.SelectedCells.Count > 0 Then
            ' The selected row takes whatever the other rows leave of the pending count. Example:
            ' 10 pending and 4 elsewhere set the row to 6.
            dgUnidades.Item(cCantidad.Name, dgUnidades.SelectedCells(0).RowIndex).Value = CDbl(lbPendientesValidar.Text) - ObtenerCantidadTotal(dgUnidades.SelectedCells(0).RowIndex)
            ' The row's locations and base articles follow its new quantity, as after the keypad.
            AjustarFilaASuCantidad(dgUnidades.SelectedCells(0).RowIndex)
        Else
            MsgBox("Atención: Debe seleccionar un estado", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' A row whose quantity was set for it (the pass row cut by a discard, or Validar todo): its chosen locations
    ''' are asked again and its base articles rescaled from CantidadBase, or asked again when one is spread over
    ''' several locations.
    ''' </summary>
    Private Sub AjustarFilaASuCantidad(ByVal Fila As Integer)
        ' The table is changed in place through the Tag reference. Exit For stops rescaling at the
        ' first base article spread over several locations. Example: CantidadBase 2 with the row
        ' now at 7 gives Cantidad 14.
        If IsNothing(dgUnidades.Item(cUbicacion.Index, Fila).Tag) = False Then
            dgUnidades.Item(cUbicacion.Name, Fila).Value = "Pte. Especificar"
            dgUnidades.Item(cUbicacion.Name, Fila).Style.BackColor = Color.Salmon
        End If
        If IsNothing(dgUnidades.Item(cUbicacionArticulosBase.Index, Fila).Tag) = False Then
            Dim dt As DataTable
            dt = dgUnidades.Item(cUbicacionArticulosBase.Index, Fila).Tag
            For Each dr As DataRow In dt.Rows
                Dim dv As New DataView(dt, "NArticulo='" & dr("NArticulo") & "' AND Talla ='" & dr("Talla") & "' AND Color ='" & dr("Color") & "'", "", DataViewRowState.CurrentRows)
                If dv.ToTable.Rows.Count > 1 Then
                    dgUnidades.Item(cUbicacionArticulosBase.Name, Fila).Value = "Pte. Especificar"
                    dgUnidades.Item(cUbicacionArticulosBase.Name, Fila).Style.BackColor = Color.Salmon
                    Exit For
                End If
                dr("Cantidad") = ExtraeCampo(dr("CantidadBase"), 0, "dd/MM/yy") * dgUnidades.Item(cCantidad.Name, Fila).Value
            Next
        End If
    End Sub
    ''' <summary>
    ''' Sums the discard and balance rows (index 1 and up). It returns 0 when they are all empty,
    ''' since the function's result starts at 0.
    ''' </summary>
    Private Function ObtenerCantidadSaldo() As Integer
        For Each dr As DataGridViewRow In dgUnidades.Rows
            If dr.Index > 0 Then
                ObtenerCantidadSaldo = ObtenerCantidadSaldo + CInt(TextoNumerico(dr.Cells(cCantidad.Name).Value, "0", -1, False))
            End If
        Next
    End Function
    ''' <summary>
    ''' Sums every row except FilaExcepcion. Example: rows 6, 3 and 1 with FilaExcepcion 0 give 4.
    ''' </summary>
    Private Function ObtenerCantidadTotal(ByVal FilaExcepcion As Integer) As Integer
        For Each dr As DataGridViewRow In dgUnidades.Rows
            If dr.Index <> FilaExcepcion Then
                ObtenerCantidadTotal = ObtenerCantidadTotal + CInt(TextoNumerico(dr.Cells(cCantidad.Name).Value, "0", -1, False))
            End If
        Next
    End Function

    Private Sub btnAceptarEnvase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptarEnvase.Click
        ' Acceptance that also reports the container as closed to the caller.
        Aceptar(True)
    End Sub
    ''' <summary>
    ''' The quantity cell's editing control, kept so CellEndEdit can detach the handler attached in
    ''' EditingControlShowing.
    ''' </summary>
    Private texto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' The event fires for each edit, and the handler is removed again in CellEndEdit, so a reused
    ''' editing control does not collect duplicate handlers.
    ''' </summary>
    Private Sub dgUnidades_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUnidades.EditingControlShowing
        If dgUnidades.SelectedCells.Count > 0 Then
            Dim NombreColumna As String
            NombreColumna = dgUnidades.Columns(dgUnidades.SelectedCells(0).ColumnIndex).Name
            Select Case NombreColumna
                Case cCantidad.Name
                    ' Control numérico
                    texto = CType(e.Control, DataGridViewTextBoxEditingControl)
                    texto.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If
    End Sub
    Public Sub editingControlNum_TextChanged(sender As Object, e As EventArgs)
        ' Each text change in a quantity cell is passed to FormatoTextBox with mode 1.
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub dgUnidades_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellEndEdit
        ' texto stays set after the first quantity edit, so RemoveHandler also runs for later
        ' edits; removing a handler that is not attached has no effect.
        If Not texto Is Nothing Then
            RemoveHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
            Dim NombreColumna As String
            NombreColumna = dgUnidades.Columns(dgUnidades.SelectedCells(0).ColumnIndex).Name
            If NombreColumna = cCantidad.Name Then
                If IsNothing(dgUnidades.Item(cUbicacion.Index, e.RowIndex).Tag) = False Then
                    dgUnidades.Item(cUbicacion.Name, e.RowIndex).Value = "Pte. Especificar"
                    dgUnidades.Item(cUbicacion.Name, e.RowIndex).Style.BackColor = Color.Salmon
                End If
                If IsNothing(dgUnidades.Item(cUbicacionArticulosBase.Index, dgUnidades.SelectedCells(0).RowIndex).Tag) = False Then
                    Dim dt As DataTable
                    dt = dgUnidades.Item(cUbicacionArticulosBase.Index, dgUnidades.SelectedCells(0).RowIndex).Tag
                    For Each dr As DataRow In dt.Rows
                        Dim dv As New DataView(dt, "NArticulo='" & dr("NArticulo") & "' AND Talla ='" & dr("Talla") & "' AND Color ='" & dr("Color") & "'", "", DataViewRowState.CurrentRows)
                        If dv.ToTable.Rows.Count > 1 Then
                            dgUnidades.Item(cUbicacionArticulosBase.Name, dgUnidades.SelectedCells(0).RowIndex).Value = "Pte. Especificar"
                            dgUnidades.Item(cUbicacionArticulosBase.Name, dgUnidades.SelectedCells(0).RowIndex).Style.BackColor = Color.Salmon
                            Exit Sub
                        End If
                        ' Same rescaling as the keypad path, but the typed value is read through
                        ' TextoNumerico. Example: CantidadBase 3 and 4 units give 12.
                        dr("Cantidad") = ExtraeCampo(dr("CantidadBase"), 0, "dd/MM/yy") * TextoNumerico(dgUnidades.Item(cCantidad.Name, dgUnidades.SelectedCells(0).RowIndex).Value, "0", -1, False)
                    Next
                    ' después de modificar la cantidad en la tabla hay que volver a asociar el tag (porque no funciona la referencia del dataset, por eso había que decir en el código siguiente 'dt= ...')
                    dgUnidades.Item(cUbicacionArticulosBase.Index, dgUnidades.SelectedCells(0).RowIndex).Tag = dt
                End If
            End If
        End If
    End Sub

    Private Sub dgUnidades_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellContentClick

    End Sub
End Class
