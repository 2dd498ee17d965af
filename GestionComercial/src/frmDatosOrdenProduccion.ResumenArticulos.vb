' Handles the article summary grid of the production order form and the detail panel for the
' process picked in it. A double click on the quantity column opens a dialog, writes the new
' quantity and the converted production quantity to DetalleArticulosOrden, and updates the row. A
' double click on a process column validates or reviews that process. Moving the selection
' rebuilds the detail panel, the packaging panels and the tab pages from the form-level process
' state, then reloads the packaging summary and raw-material consumption. The packaging buttons
' change, close and relabel the current container for each of the three container types.
Imports System.Data.SqlClient
Imports GestionComercial.clsOrdenProduccion
Partial Public Class frmDatosOrdenProduccion
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ' Datos del proceso

#End Region

#Region "Resumen Articulos"

    ''' <summary>
    ''' Acción que sucede cuando se hace doble click en el grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dgResumen_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgResumen.CellDoubleClick
        ' Si se ha hecho click en una columna de unidades producidas
        If e.ColumnIndex = cCantidad.Index AndAlso e.RowIndex >= 0 Then

            ' Si el artículo no tiene referencia no hace nada
            If CStr(dgResumen.Rows(e.RowIndex).Cells(cReferencia.Name).Value) = "" Then Exit Sub

            ' Creamos el diálago y le asinamos como valor inicial las unidades
            Dim dlg As New dlgCambioCantidadProducir
            ' The dialog opens with the quantity already in the grid cell, so accepting it without
            ' edits writes back the same value.
            dlg.cantidad = dgResumen.Rows(e.RowIndex).Cells(cCantidad.Name).Value

            ' Mostramos el diálogo de cambio
            dlg.ShowDialog()

            ' Si se a sobreescrito el valor
            If dlg.ok Then

                ' Recuperamos el artículo de la línea seleccionada
                Dim datosart As New clsDatosArticulo()
                ' Loads the article by an exact match on its number, using the size and colour of
                ' the same grid row, so the production measure factor used below belongs to that
                ' exact variant.
                datosart.CargarDatosDesdeColumna(dgResumen.Rows(e.RowIndex).Cells(cNArticulo.Name).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
                                dgResumen.Rows(e.RowIndex).Cells(cTalla.Name).Value, dgResumen.Rows(e.RowIndex).Cells(cColor.Name).Value, "", "", "", "", "", False, "", "")

                ' Si el artículo tiene una medida de producción distinta a la unidad...
                Dim cant As Double = 0
                ' The quantity to produce is the entered units times the article's default
                ' production measure. For example, 10 units with a factor of 0.5 gives 5, and a
                ' factor of 1 leaves both values equal.
                cant = dlg.cantidad * datosart.CantidadMedidaProduccionDefecto


                ' Actualizamos la tabla DetalleArticulosOrden con la infromacion introducida
                Dim sSQL As String
                ' Both quantities are formatted through SqlNumero before they are embedded in the
                ' text. The row is chosen by line index, article, size and colour, so only the
                ' variant that was double-clicked is changed.
                sSQL = "Update DetalleArticulosOrden Set " & _
                    "CantidadProducir='" & SqlNumero(cant.ToString) & "', " & _
                    "Cantidad='" & SqlNumero(dlg.cantidad.ToString) & "' " & _
                    "Where Indice=@Indice" & _
                    " and NArticulo=@NArticulo" & _
                    " and Talla=@Talla" & _
                    " and Color=@Color"

                ' The filter values come from the row's hidden cells and are converted to strings.
                ' A Nothing cell becomes an empty string, so that row is matched against an empty
                ' value.
                Dim parametros() As SqlParameter = { _
                    New SqlParameter("@Indice", Convert.ToString(dgResumen.Rows(e.RowIndex).Cells(cIDLinea.Name).Value)), _
                    New SqlParameter("@NArticulo", Convert.ToString(dgResumen.Rows(e.RowIndex).Cells(cNArticulo.Name).Value)), _
                    New SqlParameter("@Talla", Convert.ToString(dgResumen.Rows(e.RowIndex).Cells(cTalla.Name).Value)), _
                    New SqlParameter("@Color", Convert.ToString(dgResumen.Rows(e.RowIndex).Cells(cColor.Name).Value))}

                ' The database is updated first. The grid cells below are only changed after this
                ' call returns.
                EjecutaSQL(sSQL, True, parametros, Nothing)

                ' Actualizamos la fila del grid
                dgResumen.Rows(e.RowIndex).Cells(cCantidad.Name).Value = dlg.cantidad
                ' Both grid cells take the same values that were just stored, so the row matches
                ' the table without a reload.
                dgResumen.Rows(e.RowIndex).Cells(cCantidadProducir.Name).Value = cant

                ' ActualizarUnidades runs only after both cells hold their new values.
                ActualizarUnidades()

            End If

        End If
    End Sub

    ''' <summary>
    ''' Acción que sucede cuando se hace doble click en el grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dgResumen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgResumen.DoubleClick


        ' Si hay alguna celda seleccionada
        If dgResumen.SelectedCells.Count > 0 Then

            ' Si no es una fila de cambio de linea
            If dgResumen.Item(dgResumen.SelectedCells(0).ColumnIndex, dgResumen.SelectedCells(0).RowIndex).Style.BackColor <> Color.LightGray Then

                ' Si el valor de la columna seleccionada no es nulo...
                If Not IsNothing(dgResumen.Columns(dgResumen.SelectedCells(0).ColumnIndex).Tag) Then

                    ' Y si es distinto de vacío...
                    If dgResumen.Columns(dgResumen.SelectedCells(0).ColumnIndex).Tag <> "" Then

                        ' Cargamos los datos de la línea seleccionada
                        Dim IDLinea As Integer = dgResumen.Item(cIDLinea.Index, dgResumen.SelectedCells(0).RowIndex).Value
                        ' The column Tag holds the process number before the first slash. For
                        ' example, a Tag of "7/2" gives process 7. Columns with a Nothing or empty
                        ' Tag are filtered out above, so only process columns get this far.
                        Dim NProceso As Integer = dgResumen.Columns(dgResumen.SelectedCells(0).ColumnIndex).Tag.ToString.Split("/")(0)
                        ' A state of 0 means pending, and a double click on it does nothing. For
                        ' production processes (type 0 or 1), a state of -1 calls Validar with
                        ' False and any other non-zero state calls it with True.
                        Dim Estado As Integer = dgResumen.Item(cNEstado.Index, dgResumen.SelectedCells(0).RowIndex).Value

                        ' Si el estado del proceso no está pendiente
                        If Estado <> 0 Then

                            ' Si el proceso es de producción
                            If TipoProceso = 0 Or TipoProceso = 1 Then

                                ' Validamos el proceso
                                Validar(IDLinea, NProceso, IIf(Estado = -1, False, True), 0)

                            ElseIf TipoProceso = 2 Then
                                ' Review processes (type 2) call Revisar with no line or process
                                ' arguments.
                                Revisar()
                            End If

                        End If
                    End If
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Muestra el estado del proceso seleccionado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargarEstadoProceso(ByVal IDLinea As Integer, ByVal NProceso As Integer)
        Dim orden As New clsOrdenProduccion(NOrden)
        ' Maps state 0 to PENDIENTE in salmon, 1 to ABIERTO in light yellow and 2 to FINALIZADO in
        ' light green. Any other value leaves the label's text and colour as they were.
        Select Case orden.ObtenerEstadoProceso(NLinea, IDProceso)
            Case 0
                lbEstadoProceso.Text = "PENDIENTE"
                lbEstadoProceso.BackColor = Color.Salmon
            Case 1
                lbEstadoProceso.Text = "ABIERTO"
                lbEstadoProceso.BackColor = Color.LightYellow
            Case 2
                lbEstadoProceso.Text = "FINALIZADO"
                lbEstadoProceso.BackColor = Color.LightGreen
        End Select
    End Sub

    ''' <summary>
    ''' Muestra el estado de la orden
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargarEstadoOrden()
        ' A new order object is built from NOrden on each call, so the label reflects whatever
        ' that constructor loads at that moment.
        Dim orden As New clsOrdenProduccion(NOrden)
        ' The archived check comes first, so an archived order shows ARCHIVADA whatever its
        ' Estado.
        If orden.Archivado Then
            lbEstado.Text = "ARCHIVADA"
            lbEstado.BackColor = Color.LightSteelBlue
        Else
            ' Only the three listed states change the label. Any other Estado keeps the previous
            ' text and colour.
            Select Case orden.Estado
                Case clsOrdenProduccion.EstadosOrden.Pendiente
                    lbEstado.Text = "PENDIENTE"
                    lbEstado.BackColor = Color.Salmon
                Case clsOrdenProduccion.EstadosOrden.Fabricando
                    lbEstado.Text = "FABRICANDO"
                    lbEstado.BackColor = Color.LightYellow
                Case clsOrdenProduccion.EstadosOrden.Finalizada
                    lbEstado.Text = "FINALIZADA"
                    lbEstado.BackColor = Color.LightGreen
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Acción que se desencadena cuando se selecciona una línea del resumen
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dgResumen_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgResumen.SelectionChanged

        ' Si hay alguna línea
        If dgResumen.SelectedCells.Count > 0 Then

            ' Si no es una fila de separación
            If dgResumen.Item(dgResumen.SelectedCells(0).ColumnIndex, dgResumen.SelectedCells(0).RowIndex).Style.BackColor = Color.LightGray Then

                ' Ocultamos el panel de detalle y salimos
                gbDetalleProceso.Visible = False
                ' Light gray cells mark separator rows. Selecting one hides the detail panel, and
                ' nothing else in this handler runs.
                Exit Sub

            Else

                ' Mostramos el panel de detalle
                gbDetalleProceso.Visible = True

                ' Si el valor de la columna seleccionada no es nulo...
                If Not IsNothing(dgResumen.Columns(dgResumen.SelectedCells(0).ColumnIndex).Tag) Then

                    ' Y si es distinto de vacío...
                    If dgResumen.Columns(dgResumen.SelectedCells(0).ColumnIndex).Tag <> "" Then

                        ' Cargamos los datos de la línea seleccionada
                        Dim IDLinea As Integer = dgResumen.Item(cIDLinea.Index, dgResumen.SelectedCells(0).RowIndex).Value
                        ' Same Tag rule as the double-click handler: the text before the first
                        ' slash is the process number.
                        Dim NProceso As Integer = dgResumen.Columns(dgResumen.SelectedCells(0).ColumnIndex).Tag.ToString.Split("/")(0)
                        ' ObtenerDatosProceso runs before the labels and panels below, which read
                        ' only form-level values such as Referencia, Envasado1 and TipoProceso.
                        ObtenerDatosProceso(IDLinea, NProceso)

                        ' Mostramos el estado del proceso
                        CargarEstadoProceso(IDLinea, NProceso)


                        ' Mostramos los datos de la línea 
                        lbReferencia.Text = Referencia
                        ' The labels show these form-level values as they stand after
                        ' ObtenerDatosProceso has run.
                        lbArticulo.Text = Articulo
                        lbTalla.Text = TallaArt
                        lbColor.Text = ColorArt
                        lbProceso.Text = Proceso

                        ' Mostramos u ocultamos los botones de imprimir unidades
                        If EtiquetadoUnidad Then
                            ' The unit label print button follows the EtiquetadoUnidad flag of the
                            ' selected process.
                            btnImprimirUnidades.Visible = True
                        Else
                            btnImprimirUnidades.Visible = False
                        End If

                        ' Si alguno de los proceso es de envasado...
                        If Envasado1 Or Envasado2 Or Envasado3 Then
                            ' If at least one of the three container types is packed, the summary
                            ' panel replaces the no-packaging panel. The blocks below then decide
                            ' which of the three container panels appear.
                            pResumenEnvasado.Visible = True
                            pSinEnvasado.Visible = False
                        Else
                            ' With no packaging in this process, all three container panels and
                            ' the summary are hidden, and only the no-packaging panel stays
                            ' visible.
                            pEnvasado1.Visible = False
                            pEnvasado2.Visible = False
                            pEnvasado3.Visible = False
                            pSinEnvasado.Visible = True
                            pResumenEnvasado.Visible = False
                        End If

                        ' Configuramos todo el panel de envases

                        ' Envase 1
                        If Envasado1 Then
                            ' Container 1 shows its name and MANUAL or AUTOMÁTICO. Automatic
                            ' packing also shows the "every N" labels with
                            ' CantidadAutomaticaEnvase1.
                            pEnvasado1.Visible = True
                            lbTipoEnvase1.Text = NombreEnvase1
                            If EnvasadoAutomatico1 Then
                                lbTipoEnvasado1.Text = "AUTOMÁTICO"
                                lbCada1.Visible = True
                                lbCantidadAutomaticaEnvase1.Visible = True
                                lbCantidadAutomaticaEnvase1.Text = CantidadAutomaticaEnvase1
                                lbTipoEnvaseAutomatico1.Visible = True
                            Else
                                lbTipoEnvasado1.Text = "MANUAL"
                            End If

                            ' The container 1 label print button follows EtiquetadoEnvase1.
                            If EtiquetadoEnvase1 Then
                                btnImprimirEnvase1.Visible = True
                            Else
                                btnImprimirEnvase1.Visible = False
                            End If
                        Else
                            pEnvasado1.Visible = False
                        End If

                        ' Envase 2
                        If Envasado2 Then
                            ' Container 2 follows the same rules as container 1, using its own
                            ' name, automatic quantity and labelling flag.
                            pEnvasado2.Visible = True
                            lbTipoEnvase2.Text = NombreEnvase2
                            If EnvasadoAutomatico2 Then
                                lbTipoEnvasado2.Text = "AUTOMÁTICO"
                                lbCada2.Visible = True
                                lbCantidadAutomaticaEnvase2.Visible = True
                                lbCantidadAutomaticaEnvase2.Text = CantidadAutomaticaEnvase2
                                lbTipoEnvaseAutomatico2.Visible = True
                            Else
                                lbTipoEnvasado2.Text = "MANUAL"
                            End If

                            If EtiquetadoEnvase2 Then
                                btnImprimirEnvase2.Visible = True
                            Else
                                btnImprimirEnvase2.Visible = False
                            End If
                        Else
                            pEnvasado2.Visible = False
                        End If

                        ' Envase 3
                        If Envasado3 Then
                            ' Container 3 follows the same rules, using its own name, automatic
                            ' quantity and labelling flag.
                            pEnvasado3.Visible = True
                            lbTipoEnvase3.Text = NombreEnvase3
                            If EnvasadoAutomatico3 Then
                                lbTipoEnvasado3.Text = "AUTOMÁTICO"
                                lbCada3.Visible = True
                                lbCantidadAutomaticaEnvase3.Visible = True
                                lbCantidadAutomaticaEnvase3.Text = CantidadAutomaticaEnvase3
                                lbTipoEnvaseAutomatico3.Visible = True
                            Else
                                lbTipoEnvasado3.Text = "MANUAL"
                            End If

                            If EtiquetadoEnvase3 Then
                                btnImprimirEnvase3.Visible = True
                            Else
                                btnImprimirEnvase3.Visible = False
                            End If
                        Else
                            pEnvasado3.Visible = False
                        End If


                        ' Mostramos unicamente las columnas con el envase seleccionado
                        If Envasado1 Or TipoEnvasadoProcesosAnteriores = 1 Then
                            ' A summary column is shown when this process packs that container
                            ' type, or when earlier processes packed with that type number. For
                            ' example, TipoEnvasadoProcesosAnteriores = 2 shows the container 2
                            ' column even if Envasado2 is False.
                            cResumenEnvase1.HeaderText = "Nº " & NombreEnvase1
                            cResumenEnvase1.Visible = True
                        End If

                        If Envasado2 Or TipoEnvasadoProcesosAnteriores = 2 Then
                            cResumenEnvase2.HeaderText = "Nº " & NombreEnvase2
                            cResumenEnvase2.Visible = True
                        End If

                        If Envasado3 Or TipoEnvasadoProcesosAnteriores = 3 Then
                            cResumenEnvase3.HeaderText = "Nº " & NombreEnvase3
                            cResumenEnvase3.Visible = True
                        End If

                        ' The change-container buttons are shown for each type that is not packed
                        ' automatically.
                        If Not EnvasadoAutomatico1 Then
                            btnCambiarEnvase1.Visible = True
                        End If
                        If Not EnvasadoAutomatico2 Then
                            btnCambiarEnvase2.Visible = True
                        End If
                        If Not EnvasadoAutomatico3 Then
                            btnCambiarEnvase3.Visible = True
                        End If

                        ' Internal processes remove both delivery-note tabs and show the
                        ' validation button.
                        If TipoProceso = 0 Then

                            ' Cargamos los controles de producción
                            lbTipoProceso.Text = "INTERNO"

                            If TabControl1.TabPages.Contains(tpAlbaranesSalida) Then
                                TabControl1.TabPages.Remove(tpAlbaranesSalida)
                            End If
                            If TabControl1.TabPages.Contains(tpAlbaranesEntrada) Then
                                TabControl1.TabPages.Remove(tpAlbaranesEntrada)
                            End If
                            btnValidacion.Visible = True

                        ElseIf TipoProceso = 1 Then

                            ' Cargamos los controles de sercio externo
                            lbTipoProceso.Text = "EXTERNO"

                            If Not TabControl1.TabPages.Contains(tpAlbaranesEntrada) Then
                                ' Both inserts use index 1. When both pages are missing, the
                                ' second insert pushes the first one right, so the order becomes
                                ' outgoing notes at 1 and incoming notes at 2.
                                TabControl1.TabPages.Insert(1, tpAlbaranesEntrada)
                            End If

                            If Not TabControl1.TabPages.Contains(tpAlbaranesSalida) Then
                                TabControl1.TabPages.Insert(1, tpAlbaranesSalida)
                            End If

                            ' For external processes, both delivery-note lists are reloaded each
                            ' time a process cell is selected.
                            CargarAlbaranesEntrada()
                            CargarAlbaranesSalida()

                        ElseIf TipoProceso = 2 Then

                            ' Cargamos los controles de revisión
                            lbTipoProceso.Text = "REVISIÓN"

                            If TabControl1.TabPages.Contains(tpAlbaranesSalida) Then
                                TabControl1.TabPages.Remove(tpAlbaranesSalida)
                            End If
                            If TabControl1.TabPages.Contains(tpAlbaranesEntrada) Then
                                TabControl1.TabPages.Remove(tpAlbaranesEntrada)
                            End If
                            If TabControl1.TabPages.Contains(tpUnidades) Then
                                TabControl1.TabPages.Remove(tpUnidades)
                            End If

                            If Not TabControl1.TabPages.Contains(tpRevision) Then
                                ' The review page is placed first, and the units, raw-material and
                                ' packaging pages are removed from the tab control.
                                TabControl1.TabPages.Insert(0, tpRevision)
                            End If

                            If TabControl1.TabPages.Contains(tpMateriasPrimas) Then
                                TabControl1.TabPages.Remove(tpMateriasPrimas)
                            End If
                            If TabControl1.TabPages.Contains(tpEnvasado) Then
                                TabControl1.TabPages.Remove(tpEnvasado)
                            End If


                        End If


                        ' The container labels and packaging summary are refreshed after the
                        ' panels are configured, so they use the visibility flags set above.
                        ActualizarEnvases()

                        ' Raw-material consumption is loaded on every selection of a process cell,
                        ' including review processes.
                        CargarConsumosMP()

                        ' Index 0 selects the first page left in the control, which is the review
                        ' page for type 2 processes.
                        TabControl1.SelectedIndex = 0

                        ' Re-shows the detail panel after the process-specific setup, for the case
                        ' where it was hidden earlier.
                        gbDetalleProceso.Visible = True

                    End If

                Else

                    ' Si la columna seleccionada no tiene proceso, ocultamos el panel de detalle
                    gbDetalleProceso.Visible = False

                End If

            End If
        Else

            ' Si no hay nobguna línea seleccionada,ocultamos el panel de detalle
            gbDetalleProceso.Visible = False

        End If


    End Sub

    ''' <summary>
    ''' Cambia el envase actual
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CambiarEnvase(ByVal IDLinea As Integer, ByVal TipoEnvase As Integer)
        ' CambiarEnvase opens the container selection dialog for the given order, line and
        ' container type, with office validation turned on.
        Dim dlgenvase As New dlgSeleccionEnvase
        dlgenvase.Owner = Me
        dlgenvase.NOrden = NOrden
        dlgenvase.IDLinea = IDLinea
        dlgenvase.TipoEnvase = TipoEnvase
        dlgenvase.ValidacionOficina = True
        dlgenvase.ShowDialog()

        ' Nothing is stored unless the dialog closes with ok.
        If dlgenvase.ok Then
            ' The chosen container is saved first. The label is then read back from storage
            ' instead of taking the dialog's value.
            CambiarEnvaseActual(NOrden, IDLinea, TipoEnvase, dlgenvase.NEnvase)
            Select Case TipoEnvase

                Case 1
                    lbEnvaseActual1.Text = ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)
                    ' If the current container is no longer the last one for that type, the change
                    ' button for that type is hidden. Text and number are compared through the
                    ' label's string.
                    If lbEnvaseActual1.Text <> ObtenerUltimoEnvase(NOrden, IDLinea, TipoEnvase, Nothing) Then
                        btnCambiarEnvase1.Visible = False
                    End If

                Case 2
                    lbEnvaseActual2.Text = ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)
                    If lbEnvaseActual2.Text <> ObtenerUltimoEnvase(NOrden, IDLinea, TipoEnvase, Nothing) Then
                        btnCambiarEnvase2.Visible = False
                    End If

                Case 3
                    lbEnvaseActual3.Text = ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)
                    If lbEnvaseActual3.Text <> ObtenerUltimoEnvase(NOrden, IDLinea, TipoEnvase, Nothing) Then
                        btnCambiarEnvase3.Visible = False
                    End If

            End Select

            ActualizarEnvases()

        End If

    End Sub

    ''' <summary>
    ''' Actualiza todos las partes de envase de la ventana
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ActualizarEnvases()
        ' Cargamos los los envases actuales
        If Envasado1 Then lbEnvaseActual1.Text = IIf(ObtenerEnvaseActual(NOrden, NLinea, 1, Nothing) = 0, 1, ObtenerEnvaseActual(NOrden, NLinea, 1, Nothing))
        ' In VB, IIf evaluates both branches, so ObtenerEnvaseActual is called twice for each
        ' packed type. A stored current container of 0 is shown as 1, and any other value is shown
        ' as it is.
        If Envasado2 Then lbEnvaseActual2.Text = IIf(ObtenerEnvaseActual(NOrden, NLinea, 2, Nothing) = 0, 1, ObtenerEnvaseActual(NOrden, NLinea, 2, Nothing))
        If Envasado3 Then lbEnvaseActual3.Text = IIf(ObtenerEnvaseActual(NOrden, NLinea, 3, Nothing) = 0, 1, ObtenerEnvaseActual(NOrden, NLinea, 3, Nothing))


        ' The summary uses the first packed type in the order 1, 2, 3, and falls back to the type
        ' from earlier processes. For example, with Envasado2 and Envasado3 both True, TipoEnvase
        ' is 2.
        Dim TipoEnvase As Integer
        If Envasado1 Then
            TipoEnvase = 1
        ElseIf Envasado2 Then
            TipoEnvase = 2
        ElseIf Envasado3 Then
            TipoEnvase = 3
        Else
            ' If nothing is packed here and TipoEnvasadoProcesosAnteriores is 0, TipoEnvase stays
            ' 0 and the summary panel is hidden.
            TipoEnvase = TipoEnvasadoProcesosAnteriores
        End If

        ' Cargamos el resumen de envases
        ' Solo se carga si hay envasado normal o previo
        If TipoEnvase > 0 Then

            pResumenEnvasado.Visible = True

            ' Refills the packaging summary grid for the current order, line and process, using
            ' the ColorFila column for row colouring.
            ActualizarDatosTabla( _
            ObtenerResumenEnvases(NOrden, NLinea, IDProceso), _
            dgResumenEnvases, "ColorFila", 0, False, Nothing)

        Else
            pResumenEnvasado.Visible = False
        End If

    End Sub

    Private Sub btnCambiarEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEnvase3.Click
        ' These button handlers pass the form's NLinea as the line id.
        CambiarEnvase(NLinea, 3)
    End Sub

    Private Sub btnCambiarEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEnvase2.Click
        CambiarEnvase(NLinea, 2)
    End Sub

    Private Sub btnCambiarEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEnvase1.Click
        CambiarEnvase(NLinea, 1)
    End Sub

    ''' <summary>
    ''' Closing a container first prints its label when that type has labelling, using the current
    ''' container number and the terminal's labeller for that type. Then it either creates a new
    ''' container or lets the user choose an existing one.
    ''' </summary>
    Private Sub CerrarEnvase(ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal TipoEnvase As Integer)


        ' Imprimimos la etiqueta
        Select Case TipoEnvase
            Case 1
                If EtiquetadoEnvase1 Then
                    ' The label carries the container number that is current before any change
                    ' below, so it is printed before a new container is created.
                    clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing), TerminalProduccion.EtiquetadoraEnvasado1)
                End If

            Case 2
                If EtiquetadoEnvase2 Then
                    clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing), TerminalProduccion.EtiquetadoraEnvasado2)
                End If

            Case 3
                If EtiquetadoEnvase3 Then
                    clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing), TerminalProduccion.EtiquetadoraEnvasado3)
                End If
        End Select

        ' Si es el último cambiamos a uno nuevo
        If ObtenerUltimoEnvase(NOrden, IDLinea, TipoEnvase, Nothing) = ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing) Then
            ' When the current container is also the last one, a new container is created and its
            ' returned number is shown. Otherwise the selection dialog is opened.
            Select Case TipoEnvase
                Case 1
                    ' Only the label of the closed type changes. This path does not call
                    ' ActualizarEnvases, so the summary grid keeps its previous contents.
                    lbEnvaseActual1.Text = CrearNuevoEnvase(NOrden, IDLinea, TipoEnvase, Nothing)
                Case 2
                    lbEnvaseActual2.Text = CrearNuevoEnvase(NOrden, IDLinea, TipoEnvase, Nothing)
                Case 3
                    lbEnvaseActual3.Text = CrearNuevoEnvase(NOrden, IDLinea, TipoEnvase, Nothing)
            End Select
        Else
            ' This uses the same dialog setup as CambiarEnvase, so the user can move to an
            ' existing container that is not the last.
            Dim dlgenvase As New dlgSeleccionEnvase
            dlgenvase.Owner = Me
            dlgenvase.NOrden = NOrden
            dlgenvase.IDLinea = IDLinea
            dlgenvase.TipoEnvase = TipoEnvase
            dlgenvase.ValidacionOficina = True
            dlgenvase.ShowDialog()

            If dlgenvase.ok Then
                ' The choice is saved before the labels are refreshed from storage.
                CambiarEnvaseActual(NOrden, IDLinea, TipoEnvase, dlgenvase.NEnvase)
                Select Case TipoEnvase

                    Case 1
                        lbEnvaseActual1.Text = ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)
                        ' Choosing the last container makes the change button for that type
                        ' visible again, which mirrors the hiding rule in CambiarEnvase.
                        If lbEnvaseActual1.Text = ObtenerUltimoEnvase(NOrden, IDLinea, TipoEnvase, Nothing) Then
                            btnCambiarEnvase1.Visible = True
                        End If

                    Case 2
                        lbEnvaseActual2.Text = ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)
                        If lbEnvaseActual2.Text = ObtenerUltimoEnvase(NOrden, IDLinea, TipoEnvase, Nothing) Then
                            btnCambiarEnvase2.Visible = True
                        End If

                    Case 3
                        lbEnvaseActual3.Text = ObtenerEnvaseActual(NOrden, IDLinea, TipoEnvase, Nothing)
                        If lbEnvaseActual3.Text = ObtenerUltimoEnvase(NOrden, IDLinea, TipoEnvase, Nothing) Then
                            btnCambiarEnvase3.Visible = True
                        End If

                End Select
            End If
        End If
    End Sub


    Private Sub btnCerrarEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarEnvase3.Click
        ' These handlers close the container of the given type for the form's current line and
        ' IDProceso.
        CerrarEnvase(NLinea, IDProceso, 3)
    End Sub

    Private Sub btnCerrarEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarEnvase2.Click
        CerrarEnvase(NLinea, IDProceso, 2)
    End Sub

    Private Sub btnCerrarEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarEnvase1.Click
        CerrarEnvase(NLinea, IDProceso, 1)
    End Sub


#End Region

End Class
