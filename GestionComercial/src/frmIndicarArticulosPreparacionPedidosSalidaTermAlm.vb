''' <summary>
''' Lets a warehouse user work through one order-preparation run: the grid lists each location line
''' to pick, and quantities are marked as prepared by clicking, through a per-location dialog, all
''' at once, or by a code read from the serial reader. The caller sets NPreparacion; Load then
''' builds a clsPreparacionPedidos for it, and ActualizarDatosControles draws that object's location
''' view into the grid. From then on the grid is the working copy, and ActualizarDatosClase copies
''' it back before saving, packages, printing and adding locations or articles.
''' AsignarDatosFilaTabla and AsignarDatosTablaFila are the two directions of that copy, and both
''' flip the sign of quantities when the preparation is a return. Saving stores the object, then
''' checks in the grid whether every row is prepared and leads the user through state changes,
''' delivery-note generation and printing. A timer polls the serial reader and is paused while the
''' packages dialog is open.
''' </summary>
Public Class frmIndicarArticulosPreparacionPedidosSalidaTermAlm

    ''' <summary>
    ''' NPreparacion: Nº de la preparación de pedidos que se va a introducir
    ''' </summary>
    Public NPreparacion As String
    ''' <summary>
    ''' Built in CargarPreparacionPedidos; AñadirArticuloPreparacion adds the new line to it. The grid
    ''' is the working copy, and ActualizarDatosClase copies it back into this object.
    ''' </summary>
    Private PreparacionPedidos As clsPreparacionPedidos

    ''' <summary>
    ''' Leaves without saving: changes live only in the grid and the in-memory object until Guardar
    ''' runs, so closing after the confirmation discards them.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        If MsgBox("¿Está seguro de cancelar y no guardar los cambios realizados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub frmIndicarArticulosPreparacionPedidosSalidaTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Hides the size and colour columns when the module flag is set; their cells still exist
        ' and are still copied in both directions.
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If

        ' The combo is filled first and the preparation second. The Devolucion check below reads
        ' PreparacionPedidos, so it must come after CargarPreparacionPedidos. If the preparation
        ' is missing, that call closes the form, but the rest of this handler still runs against
        ' the object it created.
        Me.CargarComboPedidos()
        Me.CargarPreparacionPedidos()

        ' A return hides the packages button and the confirmed-quantity column and shows the
        ' return label; Guardar also skips the confirmed check for returns.
        If PreparacionPedidos.Devolucion Then
            btnBultos.Visible = False
            cCantidadConfirmada.Visible = False
            lbDevolucion.Visible = True
        Else
            btnBultos.Visible = True
            cCantidadConfirmada.Visible = True
            lbDevolucion.Visible = False
        End If

    End Sub

    Private Sub CargarComboPedidos()

        ' Each entry shows and returns the order number, which RecargarFiltroPedido compares with
        ' each row's cNPedido cell.
        cbPedido.DisplayMember = "NPedido"
        cbPedido.ValueMember = "NPedido"
        cbPedido.DataSource = clsPreparacionPedidos.ObtenerPedidosPreparacion(Me.NPreparacion)

    End Sub

    Private Sub CargarPreparacionPedidos()

        ' The add-article button is only made visible here when ValidarPermiso grants the
        ' permission; nothing in this class hides it otherwise.
        If ValidarPermiso("PREPARACION PEDIDOS CLIENTES", "PERMITIR AÑADIR ARTÍCULO A PREPARACIÓN", False) Then btnAñadirArticulo.Visible = True

        PreparacionPedidos = New clsPreparacionPedidos(Me.NPreparacion)


        ' The preparation counts as found when the loaded object's NPreparacionModificando matches
        ' its NPreparacion. Only then are the controls filled and the serial-reader timer started.
        If PreparacionPedidos.NPreparacion = PreparacionPedidos.NPreparacionModificando Then

            ' Actualizamos los controles con los datos de la preparacion
            Me.ActualizarDatosControles()

            TimerLectorPuertoSerie.Enabled = True
            TimerLectorPuertoSerie.Start()

        Else
            MsgBox("NO EXISTE LA PREPARACIÓN DE PEDIDOS ESPECIFICADA.", MsgBoxStyle.Exclamation)
            ' This closes the form from inside Load; the Load handler still continues after this
            ' returns.
            Me.Close()

        End If

    End Sub

    Private Sub ActualizarDatosControles()

        lbFecha.Text = PreparacionPedidos.Fecha.ToString("dd/MM/yyyy")
        lbNPreparación.Text = PreparacionPedidos.NPreparacion
        lbDescripcion.Text = PreparacionPedidos.Descripcion

        ' Volcamos los datos de la tabla de articulos a preparar en el datagrid de artículos
        dgConceptos.Rows.Clear()

        ' Rows.Clear above wipes the grid on every call, so this also serves as the redraw after
        ' ActualizarDatosClase. Callers copy the grid back first; otherwise unsaved picks and Tag
        ' lots would be replaced by the object's data. Rebuilt rows come back visible until the
        ' order filter runs again.
        Dim ColorFila, ColorFilaConf As Color
        ColorFila = Color.LightCoral ' Variable de color de la fila
        ColorFilaConf = Color.LightCoral


        ' One grid row per location row of the view. The row colour comes from the location
        ' quantities, and the confirmed-quantity cell gets its own colour.
        For Each Datos As dsAplicacion.VistaDetallePreparacionPedidosUbicRow In PreparacionPedidos.dtVistaDetallePreparacionUbicaciones

            ' Rows with no article number (NArticulo 0 or less) are grey whatever their
            ' quantities.
            If Datos.NArticulo > 0 Then
                ' A blocked location is red even when it is fully prepared.
                If Datos.Bloqueo Then
                    ColorFila = Color.Red
                Else
                    ' And binds tighter than Or, so this reads as (preparar is 0 or more and no
                    ' more than preparada) or (preparar is negative and no less than preparada).
                    ' Positive case: preparar 5, preparada 5 gives green. Negative case: preparar
                    ' -5, preparada -5 gives green, but preparada -3 does not, because -5 >= -3 is
                    ' false.
                    If Datos.CantidadPrepararUbicacion <= Datos.CantidadPreparadaUbicacion And Datos.CantidadPrepararUbicacion >= 0 Or _
                    Datos.CantidadPrepararUbicacion >= Datos.CantidadPreparadaUbicacion And Datos.CantidadPrepararUbicacion < 0 Then
                        ColorFila = Color.LightGreen
                    Else
                        ' Not fully prepared: salmon when the line's total CantidadPreparada (not
                        ' the location's) is zero, pale yellow when some of it is already
                        ' prepared.
                        If Datos.CantidadPreparada = 0 Then
                            ColorFila = Color.LightSalmon
                        Else
                            ColorFila = Color.FromArgb(252, 250, 148)

                        End If
                    End If
                End If
            Else
                ColorFila = Color.Gainsboro
            End If

            ' The same test, comparing prepared with confirmed at this location. Prepared 4 with
            ' confirmed 4 is green; with confirmed 0 it is salmon; with confirmed 2 it is yellow.
            ' Prepared 0 with confirmed 0 passes the first test and is green.
            If Datos.CantidadPreparadaUbicacion <= Datos.CantidadConfirmadaUbicacion And Datos.CantidadPreparadaUbicacion >= 0 Or _
            Datos.CantidadPreparadaUbicacion >= Datos.CantidadConfirmadaUbicacion And Datos.CantidadPreparadaUbicacion < 0 Then
                ColorFilaConf = Color.LightGreen
            Else
                If Datos.CantidadConfirmadaUbicacion = 0 Then
                    ColorFilaConf = Color.LightSalmon
                Else
                    ColorFilaConf = Color.FromArgb(252, 250, 148)
                End If
            End If

            ' Rows.Add returns the index of the empty row just added, which is then filled and
            ' coloured.
            Dim NuevaFila As Integer = dgConceptos.Rows.Add
            Me.AsignarDatosFilaTabla(Datos, dgConceptos.Rows.Item(NuevaFila))
            dgConceptos.Rows(NuevaFila).DefaultCellStyle.BackColor = ColorFila
            ' The cell style overrides the row's default colour for the confirmed column only.
            dgConceptos.Rows(NuevaFila).Cells(cCantidadConfirmada.Name).Style.BackColor = ColorFilaConf
        Next

    End Sub

    ''' <summary>
    ''' While the checkbox is ticked, shows only the rows whose order number equals the combo's
    ''' selected value; otherwise it shows every row. The cell value and SelectedValue are compared
    ''' with late-bound &lt;&gt;.
    ''' </summary>
    Private Sub RecargarFiltroPedido()

        For Each Fila As DataGridViewRow In dgConceptos.Rows

            If ckPedido.Checked Then

                If Fila.Cells(cNPedido.Name).Value <> cbPedido.SelectedValue Then
                    Fila.Visible = False
                Else
                    Fila.Visible = True
                End If

            Else
                Fila.Visible = True
            End If

        Next

    End Sub

    Private Sub frmIndicarArticulosPreparacionPedidosSalidaTermAlm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The window's control box is hidden on every resize, so the form's own buttons are the
        ' way to close it.
        Me.ControlBox = False
    End Sub

    Private Sub btnObservaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservaciones.Click

        Dim dlgObser As New dlgObservacionesTermAlm
        dlgObser.Owner = Me
        ' The dialog starts with the current notes. Only OK writes them back to the object, and
        ' they reach the database only when Guardar saves.
        dlgObser.txtObservaciones.Text = PreparacionPedidos.Observaciones
        If dlgObser.ShowDialog = Windows.Forms.DialogResult.OK Then
            PreparacionPedidos.Observaciones = dlgObser.txtObservaciones.Text
        End If

    End Sub

    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar.Click
        Guardar()
    End Sub

    Private Sub Guardar()
        ' EndEdit and ValidateChildren commit any cell still being edited, so the copy back reads
        ' the typed value instead of the previous one.
        dgConceptos.EndEdit()
        Me.ValidateChildren()

        ' Actualizamos los datos de la clase
        Me.ActualizarDatosClase()

        ' Guardar fills Resultado with the message to show when it returns False; the form then
        ' stays open with the grid intact.
        Dim Resultado As String = ""

        ' Guardamos los datos en la base de datos
        If PreparacionPedidos.Guardar(Resultado) = False Then
            MsgBox(Resultado, MsgBoxStyle.Information)
        Else

            Dim Preparado As Boolean
            Dim CantidadPreparadaBultos As Decimal
            Dim CantidadPreparada As Decimal

            ' Preparado starts True, and any failing row turns it False. A row needs a prepared
            ' quantity above zero and, outside returns, a confirmed quantity at least as large.
            ' For example, prepared 3 with confirmed 2 fails, and prepared 3 with confirmed 3
            ' passes. Quantities are read from the grid, where a return's quantities already have
            ' their sign flipped.
            Preparado = True

            For Each Fila As DataGridViewRow In dgConceptos.Rows

                CantidadPreparada = CDec(TextoNumerico(Fila.Cells(cCantidadPreparada.Name).Value, "0", -1, False))
                CantidadPreparadaBultos = CDec(TextoNumerico(Fila.Cells(cCantidadConfirmada.Name).Value, "0", -1, False))

                If CantidadPreparada <= 0 Then
                    Preparado = False
                ElseIf CantidadPreparadaBultos < CantidadPreparada And Not PreparacionPedidos.Devolucion Then
                    Preparado = False
                End If

            Next

            ' CONTROL ESTADOS
            If Preparado And PreparacionPedidos.Estado <> clsPreparacionPedidos.EstadosPreparacion.Finalizado Then

                ' El estado de la preparacion es preparada porque esta correctamente preparado
                clsPreparacionPedidos.CambiarEstadoPreparacion(lbNPreparación.Text, clsPreparacionPedidos.EstadosPreparacion.Preparado)

                ' SI NO SE HAN GENERADO LOS ALBARANES Y TODOS LOS ARTICULOS ESTAN PREPARADOS, PREGUNTAR SI QUIERE GENERAR EL ALBARAN
                If clsPreparacionPedidos.CargarAlbaranesPreparacion(lbNPreparación.Text).Rows.Count <= 0 Then

                    If MsgBox("¿Quiere generar los albaranes de los pedidos contenidos en la preparación?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                        ' Once the notes are generated, the preparation is set to Finalizado and
                        ' the order quantities are updated, in that order, before any printing. If
                        ' generation fails, neither step runs and an error is shown.
                        If clsPreparacionPedidos.GenerarAlbaranesPreparacion(lbNPreparación.Text) Then

                            'Actualizamos el estado de la preparacion a finalizada
                            clsPreparacionPedidos.CambiarEstadoPreparacion(lbNPreparación.Text, clsPreparacionPedidos.EstadosPreparacion.Finalizado)

                            ' Actualizar las cantidades preparadas de los pedidos en el terminal de almacen
                            clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(lbNPreparación.Text)

                            If Not PreparacionPedidos.Devolucion Then

                                ' SI EN LA PREPARACION HAY DEVOLUCION NO SE IMPRIME EL ALBARAN Y LAS ETIQUETAS
                                If MsgBox("¿Quiere imprimir los albaranes generados y las etiquetas de los bultos?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                                    ' Printing needs the copies dialog to return OK. When the
                                    ' application setting asks for a design, the design dialog
                                    ' must also confirm, and its NDiseño replaces the default "0";
                                    ' cancelling it prints nothing.
                                    Dim dlgImprimir As New dlgNumeroCopiasAlbaranTermAlm
                                    dlgImprimir.Owner = Me
                                    If dlgImprimir.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        Dim NDisenoAImprimir As String = "0"
                                        Dim ImprimirDocumentos As Boolean = False

                                        If Aplicacion.ImpresionAlbaranesPreparacionSolicitarDiseño Then
                                            Dim NuevoTipo As New dlgTipoImpresion
                                            NuevoTipo.Font = New Font(NuevoTipo.Font.FontFamily, 16)
                                            NuevoTipo.Owner = Me
                                            ' Ocultamos las opciones de valorado y no valorado
                                            NuevoTipo.rbValorado.Visible = False
                                            NuevoTipo.rbNoValorado.Visible = False
                                            NuevoTipo.ShowDialog()
                                            If NuevoTipo.ok Then
                                                NDisenoAImprimir = NuevoTipo.NDiseño
                                                ImprimirDocumentos = True
                                            End If
                                        Else
                                            ImprimirDocumentos = True
                                        End If
                                        If ImprimirDocumentos Then
                                            ' Delivery notes print with the chosen copies and
                                            ' design; package labels follow only when
                                            ' ComprobarConfigImpresoraEtiquetas returns True.
                                            clsPreparacionPedidos.ImprimirAlbaranesPreparacion(lbNPreparación.Text, dlgImprimir.Copias, NDisenoAImprimir)
                                            'comprobamos que la impresora tenga la configuracion necesaria para imprimir las etiquetas
                                            If ComprobarConfigImpresoraEtiquetas() Then
                                                Call clsPreparacionPedidos.ImprimirEtiquetasBultosPreparacion(lbNPreparación.Text)
                                            End If
                                        End If
                                    End If

                                End If
                            End If

                        Else
                            MsgBox("No se han podido generar los albaranes. Consulte con su administrador de la aplicación", MsgBoxStyle.Critical)
                        End If

                    End If

                End If
            End If

            ' Reached after every successful save, whatever the user answered in the prompts
            ' above.
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the object's location view from the grid. Each grid row becomes a detached view row
    ''' whose values are copied into a fresh table with the same schema, and the lots held in each
    ''' row's Tag become the object's lot table. Saving, packages, printing, adding locations or
    ''' articles, and the bulk-prepare paths all call this first.
    ''' </summary>
    Private Sub ActualizarDatosClase()

        ' Actualizamos los datos de los detalles de las lineas de los pedidos
        Dim dtLotesUbicFinal As New dsAplicacion.DetallePreparacionLotesUbicacionDataTable
        Dim dtVistaRellenada As DataTable
        ' Clone copies only the columns, so the table starts empty. Rows from
        ' AsignarDatosTablaFila belong to another table, so they are added through their
        ' ItemArray.
        dtVistaRellenada = PreparacionPedidos.dtVistaDetallePreparacionUbicaciones.Clone
        For Each Fila As DataGridViewRow In dgConceptos.Rows

            dtVistaRellenada.Rows.Add(AsignarDatosTablaFila(Fila).ItemArray)

            ' Only rows carrying a lot table in their Tag contribute lots, and only lots whose
            ' prepared quantity is not zero are kept, each keyed to the grid row's NConcepto.
            If Not IsNothing(Fila.Cells(cCantidadPreparada.Name).Tag) Then
                Dim dtLotesUbic As DataTable = Fila.Cells(cCantidadPreparada.Name).Tag
                For Each FilaLote As DataRow In dtLotesUbic.Rows
                    ' Guardamos las cantidades de los lotes                        
                    If ExtraeCampo(FilaLote("CantidadPreparada"), 0, "dd/MM/yy") <> 0 Then dtLotesUbicFinal.AddDetallePreparacionLotesUbicacionRow(Fila.Cells(cNConcepto.Name).Value, FilaLote("NLote"), FilaLote("CantidadPreparada"))
                Next
            End If

        Next

        ' The refilled view goes to the object first and the detail tables are rebuilt from it;
        ' the lot table is replaced last, holding just the lots collected above.
        PreparacionPedidos.OrdenarVistaDetallePreparacionPedidos(dtVistaRellenada)

        ' Metodo para rellenar las tablas detalles de forma recursiva una a una.
        PreparacionPedidos.ActualizarTablasDetalleDesdeTablaVista()

        PreparacionPedidos.dtDetalleLotes = dtLotesUbicFinal

    End Sub

    ''' <summary>
    ''' Header cells report index -1, so only body cells act.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick

        ' Cuando se hace clic en una celda
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then

            Select Case e.ColumnIndex

                ' The confirm button copies the quantity to prepare into the prepared cell.
                ' Lot-controlled articles are refused here; their rows go through
                ' ModificarCantidadUbicacionFila, which passes ControlLotes and the row's lots to
                ' the dialog.
                Case cConfirmar.Index

                    ' En el caso del boton de marcar como preparado
                    Dim NuevoArticulo As New clsDatosArticulo
                    NuevoArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(e.RowIndex).Cells(cNArticulo.Name).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

                    If NuevoArticulo.ControlLotes Then
                        MsgBox("No se puede preparar directamente un artículo con control de lotes activado", MsgBoxStyle.Information)
                    Else
                        Call PrepararFila(e.RowIndex, True)
                    End If

                ' Clicking the prepared quantity or the location opens the location dialog for
                ' that row.
                Case cCantidadPreparada.Index, cUbicacion.Index
                    ModificarCantidadUbicacionFila(e.RowIndex)

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Sets the row's prepared quantity to its quantity to prepare and colours the row red when the
    ''' location is blocked, green otherwise. With NotificarBloqueos True, a blocked row asks first,
    ''' and a No leaves it untouched. The scanner passes False, so scanned rows are prepared even
    ''' when blocked. The object only sees the change after ActualizarDatosClase.
    ''' </summary>
    Private Sub PrepararFila(ByVal Fila As Integer, ByVal NotificarBloqueos As Boolean)

        Dim Preparar As Boolean = True

        If NotificarBloqueos Then

            If dgConceptos.Rows.Item(Fila).Cells(cBloqueo.Name).Value Then
                If MsgBox("Precaución: la ubicacion está bloqueada (marcada en rojo intenso). ¿Está seguro de pasar la cantidad a preparado?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                    Preparar = False
                End If
            End If
            
        Else
            Preparar = True
        End If

        If Preparar Then

            dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparada.Name).Value = dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparar.Name).Value
            If dgConceptos.Rows.Item(Fila).Cells(cBloqueo.Name).Value Then
                dgConceptos.Rows.Item(Fila).DefaultCellStyle.BackColor = Color.Red
            Else
                dgConceptos.Rows.Item(Fila).DefaultCellStyle.BackColor = Color.LightGreen
            End If

        End If

    End Sub

    ' funcion que muestra la ventana de ubicaciones de un articulo en concreto
    Private Sub ModificarCantidadUbicacionFila(ByVal Fila As Integer, Optional ByVal NuevaFila As Boolean = False)

        ' Comprobamos que existe la medida
        Dim Articulo As String = dgConceptos.Rows.Item(Fila).Cells(cNArticulo.Name).Value
        Dim Talla As String = dgConceptos.Rows.Item(Fila).Cells(cTalla.Name).Value
        Dim ColorArticulo As String = dgConceptos.Rows.Item(Fila).Cells(cColor.Name).Value
        Dim NMedida As String = dgConceptos.Rows.Item(Fila).Cells(cMedida.Name).Value
        Dim CantidadMedida As Decimal = TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidadMedida.Name).Value, "1", -1, False)

        ' Runs only when the measure exists; otherwise nothing happens and no message is shown. In
        ' edit mode (NuevaFila False), the dialog is preloaded with the row's location, quantities
        ' and lots, and its results overwrite that row. In add mode, only the article data is
        ' passed; on OK, a copy of the selected row is appended as a new location of the same
        ' line.
        If clsDatosArticulo.ExisteMedida(Articulo, Talla, ColorArticulo, NMedida) Then

            ' Cargamos el control de lotes del articulo
            Dim Art As New clsDatosArticulo
            Art.CargarDatosDesdeColumna(Articulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

            'Mostrar el dlg de ubicaciones de un artículo en concreto
            Dim dlgUbicaciones As New dlgCantidadPreparadaTermAlm
            dlgUbicaciones.Owner = Me
            dlgUbicaciones.lbNPreparacion.Text = PreparacionPedidos.NPreparacion
            dlgUbicaciones.lbNPedido.Text = dgConceptos.Rows.Item(Fila).Cells(cNPedido.Name).Value
            dlgUbicaciones.lbCliente.Text = dgConceptos.Rows.Item(Fila).Cells(cNombreCliente.Name).Value
            dlgUbicaciones.lbArticulo.Text = dgConceptos.Rows.Item(Fila).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows.Item(Fila).Cells(cArticulo.Name).Value
            dlgUbicaciones.lbTalla.Text = Talla
            dlgUbicaciones.lbColor.Text = ColorArticulo
            dlgUbicaciones.lbNMedida.Text = NMedida
            dlgUbicaciones.NArticulo = Articulo
            dlgUbicaciones.Talla = Talla
            dlgUbicaciones.Color = ColorArticulo
            dlgUbicaciones.ControlLotes = Art.ControlLotes
            dlgUbicaciones.NMedida = NMedida


            ' Only an existing row preloads its location, quantities and lots; a new location
            ' starts without them.
            If Not NuevaFila Then


                dlgUbicaciones.lbUbicacion.Text = dgConceptos.Rows.Item(Fila).Cells(cUbicacion.Name).Value


                dlgUbicaciones.NAlmacen = dgConceptos.Rows.Item(Fila).Cells(cAlmacen.Name).Value
                dlgUbicaciones.Pasillo = TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cPasillo.Name).Value, "0", -1, False)
                dlgUbicaciones.Hilera = TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cHilera.Name).Value, "0", -1, False)
                dlgUbicaciones.Altura = TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cAltura.Name).Value, "0", -1, False)
                dlgUbicaciones.Bloqueo = dgConceptos.Rows.Item(Fila).Cells(cBloqueo.Name).Value


                dlgUbicaciones.CantidadPreparar = TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparar.Name).Value, "0", -1, False)
                dlgUbicaciones.lbCantidadPreparar.Text = dlgUbicaciones.CantidadPreparar.ToString
                dlgUbicaciones.CantidadPreparada = TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparada.Name).Value, "0", -1, False)
                ' The row's lot table, if it has one, goes to the dialog as it is; the dialog's
                ' dtLotes is written back into the Tag afterwards.
                dlgUbicaciones.dtLotes = dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparada.Name).Tag

                dlgUbicaciones.CantidadConfirmada = TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidadConfirmada.Name).Value, "0", -1, False)
            End If

            If dlgUbicaciones.ShowDialog = Windows.Forms.DialogResult.OK Then

                If NuevaFila Then
                    'si es una nueva ubicacion se actualizan todas las tablas y se crea la nueva fila
                    'actualizar tablas
                    ActualizarDatosClase()

                    'Comprobar que no existe ya esta ubicación para este artículo 
                    Dim TablaFiltrada As New DataView(PreparacionPedidos.dtVistaDetallePreparacionUbicaciones, "NPedido='" & dlgUbicaciones.lbNPedido.Text & "' AND NArticulo='" & dlgUbicaciones.NArticulo & "' AND Talla='" & dlgUbicaciones.Talla & "' AND Color='" & dlgUbicaciones.Color & "' AND NMedida='" & dlgUbicaciones.NMedida & "' AND NAlmacen='" & dlgUbicaciones.NAlmacen & "' AND NPasillo='" & dlgUbicaciones.Pasillo & "' AND Hilera='" & dlgUbicaciones.Hilera & "' AND Altura='" & dlgUbicaciones.Altura & "'", "", DataViewRowState.CurrentRows)
                    ' The object was synced just before, so this filter sees every location
                    ' currently in the grid. A match on order, article, size, colour, measure,
                    ' warehouse, aisle, row and height means the location already exists for that
                    ' line, and nothing is added.
                    If TablaFiltrada.Count > 0 Then
                        MsgBox("Ya existe esta ubicacion en la preparacion para el pedido, artículo y medida especificados. No se ha podido añadir", MsgBoxStyle.Information)
                        dlgUbicaciones.Dispose()
                        Exit Sub
                    End If

                    'crear nueva fila en el datagrid                    
                    'añadir y actualizar la nueva fila 
                    Dim NuevaUb As dsAplicacion.VistaDetallePreparacionPedidosUbicRow = Me.AsignarDatosTablaFila(dgConceptos.Rows.Item(Fila))

                    ' The new grid row starts as a copy of the selected row's data, so it keeps
                    ' that line's NConcepto, order and article. Fila now points at the copy, and
                    ' the assignments below write the dialog's results into it.
                    Fila = dgConceptos.Rows.Add
                    Me.AsignarDatosFilaTabla(NuevaUb, dgConceptos.Rows.Item(Fila))
                End If

                ' Actualizamos las cantidades
                dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparada.Name).Value = dlgUbicaciones.CantidadPreparada.ToString
                ' ActualizarDatosClase later reads this Tag back into dtDetalleLotes.
                dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparada.Name).Tag = dlgUbicaciones.dtLotes
                dgConceptos.Rows.Item(Fila).Cells(cUbicacion.Name).Value = dlgUbicaciones.lbUbicacion.Text
                dgConceptos.Rows.Item(Fila).Cells(cAlmacen.Name).Value = dlgUbicaciones.NAlmacen
                dgConceptos.Rows.Item(Fila).Cells(cPasillo.Name).Value = dlgUbicaciones.Pasillo.ToString
                dgConceptos.Rows.Item(Fila).Cells(cHilera.Name).Value = dlgUbicaciones.Hilera.ToString
                dgConceptos.Rows.Item(Fila).Cells(cAltura.Name).Value = dlgUbicaciones.Altura.ToString
                dgConceptos.Rows.Item(Fila).Cells(cBloqueo.Name).Value = dlgUbicaciones.Bloqueo

                ' Actualizamos el color de la fila
                If dgConceptos.Rows.Item(Fila).Cells(cBloqueo.Name).Value Then
                    ' Si esta bloqueado la ubicacion
                    dgConceptos.Rows.Item(Fila).DefaultCellStyle.BackColor = Color.Red
                Else
                    ' For unblocked rows: prepared nonzero and at least the quantity to prepare is
                    ' green, nonzero but less is pale yellow, zero is salmon. For example, with 10
                    ' to prepare, prepared 4 gives yellow and prepared 10 gives green.
                    If CDec(TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparada.Name).Value, "0", -1, False)) <> 0 Then
                        If CDec(TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparada.Name).Value, "0", -1, False)) >= CDec(TextoNumerico(dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparar.Name).Value, "0", -1, False)) Then
                            dgConceptos.Rows.Item(Fila).DefaultCellStyle.BackColor = Color.LightGreen

                        Else
                            dgConceptos.Rows.Item(Fila).DefaultCellStyle.BackColor = Color.FromArgb(252, 250, 148)

                        End If
                    Else
                        dgConceptos.Rows.Item(Fila).DefaultCellStyle.BackColor = Color.LightSalmon
                    End If
                End If

                If NuevaFila Then
                    ' The new location gets the next Indice within its NConcepto. The object was
                    ' synced before this row was added, so MAX covers only the existing locations:
                    ' indices 1 and 2 give 3. The quantity to prepare and the confirmed quantity
                    ' are then zeroed, because the copied values belong to the original location.
                    Dim NuevoOrden As Integer
                    'Actualizacion del índice de la nueva fila
                    NuevoOrden = CInt(TextoNumerico(ExtraeCampo(PreparacionPedidos.dtVistaDetallePreparacionUbicaciones.Compute("MAX(Indice)", "NConcepto='" & dgConceptos.Rows(Fila).Cells(cNConcepto.Name).Value & "'"), 0, "dd/MM/yy"), "0", -1, False)) + 1

                    dgConceptos.Rows.Item(Fila).Cells(cIndice.Name).Value = NuevoOrden.ToString


                    dgConceptos.Rows.Item(Fila).Cells(cCantidadPreparar.Name).Value = "0"
                    dgConceptos.Rows.Item(Fila).Cells(cCantidadConfirmada.Name).Value = "0"

                    'actualizar tablas
                    Dim NuevaUb As dsAplicacion.VistaDetallePreparacionPedidosUbicRow = Me.AsignarDatosTablaFila(dgConceptos.Rows.Item(Fila))
                    ActualizarDatosClase()
                    ActualizarDatosControles()


                    For Each tempFila As DataGridViewRow In dgConceptos.Rows
                        If tempFila.Cells(cUbicacion.Name).Value = NuevaUb.Ubicacion And tempFila.Cells(cNConcepto.Name).Value = NuevaUb.NConcepto And tempFila.Cells(cIndice.Name).Value = NuevaUb.Indice Then

                            Fila = tempFila.Index
                            Dim Desplazamiento As Integer = 0

                            ' Scrolls so the row sits at the top, then one row higher at a time,
                            ' trying at most 201 positions until it is displayed. The first
                            ' selected row is then cleared and the target selected.
                            While Not dgConceptos.Rows(Fila).Displayed And Desplazamiento <= 200

                                If Fila - Desplazamiento >= 0 Then
                                    dgConceptos.FirstDisplayedScrollingRowIndex = Fila - Desplazamiento
                                End If
                                Desplazamiento += 1

                            End While
                            If dgConceptos.SelectedRows.Count > 0 Then dgConceptos.SelectedRows(0).Selected = False
                            dgConceptos.Rows(Fila).Selected = True

                            Exit For
                        End If

                    Next

                End If

            End If
            ' Disposed here after OK or Cancel; the duplicate branch disposes it before leaving
            ' early.
            dlgUbicaciones.Dispose()

        End If

    End Sub

    ' Funcion que asigna los datos de una fila de una tabla vista de detalle de preparacion de pedidos a una fila de un datagrid
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.VistaDetallePreparacionPedidosUbicRow, ByRef FilaGrid As DataGridViewRow)

        ' Writes one view row into a grid row that the caller has already added, storing numbers
        ' as text. For returns, quantities are multiplied by -1, so a location with -5 to prepare
        ' shows 5; AsignarDatosTablaFila multiplies again to restore the stored sign.
        FilaGrid.Cells(cNArticulo.Name).Value = CStr(Row.NArticulo)
        FilaGrid.Cells(cReferencia.Name).Value = Row.Referencia
        FilaGrid.Cells(cCodBarras.Name).Value = Row.CodBarras
        FilaGrid.Cells(cCodBarras2.Name).Value = Row.CodBarras2
        FilaGrid.Cells(cReferenciaCliente.Name).Value = Row.ReferenciaCliente
        FilaGrid.Cells(cCodBarrasCliente.Name).Value = Row.CodBarrasCliente
        FilaGrid.Cells(cReferenciaProveedor.Name).Value = Row.ReferenciaProveedor
        FilaGrid.Cells(cCodBarrasProveedor.Name).Value = Row.CodBarrasProveedor
        FilaGrid.Cells(cArticulo.Name).Value = Row.Concepto
        FilaGrid.Cells(cColor.Name).Value = Row.Color
        FilaGrid.Cells(cTalla.Name).Value = Row.Talla
        ' Line-level quantities are written here with blank for zero. The location quantities
        ' written further down then replace both cells, so they end up holding the location's
        ' numbers, zero included.
        FilaGrid.Cells(cCantidadPreparar.Name).Value = IIf(Row.CantidadPreparar <> 0, CStr(Row.CantidadPreparar * IIf(PreparacionPedidos.Devolucion, -1, 1)), "")
        FilaGrid.Cells(cCantidadPreparada.Name).Value = IIf(Row.CantidadPreparada <> 0, CStr(Row.CantidadPreparada * IIf(PreparacionPedidos.Devolucion, -1, 1)), "")
        FilaGrid.Cells(cMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        ' Money columns are written as text using the application's sale-decimals format, and
        ' AsignarDatosTablaFila parses that text back.
        FilaGrid.Cells(cPrecio.Name).Value = Row.Precio.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cDto.Name).Value = Row.Dto.ToString
        FilaGrid.Cells(cDto2.Name).Value = Row.Dto2.ToString
        FilaGrid.Cells(cImporte.Name).Value = Row.Importe.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cPorcCom.Name).Value = Row.PorcentajeComision.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cValCom.Name).Value = Row.ValorComision.ToString(Aplicacion.Decimales.DecimVenta)

        FilaGrid.Cells(cNPedido.Name).Value = Row.NPedido
        FilaGrid.Cells(cNConcepto.Name).Value = Row.NConcepto.ToString
        FilaGrid.Cells(cIndice.Name).Value = Row.Indice.ToString
        FilaGrid.Cells(cNCliente.Name).Value = Row.NCliente
        FilaGrid.Cells(cNombreCliente.Name).Value = Row.NombreCliente

        FilaGrid.Cells(cUbicacion.Name).Value = Row.Ubicacion
        FilaGrid.Cells(cAlmacen.Name).Value = Row.NAlmacen
        FilaGrid.Cells(cPasillo.Name).Value = Row.NPasillo.ToString
        FilaGrid.Cells(cHilera.Name).Value = Row.Hilera.ToString
        FilaGrid.Cells(cAltura.Name).Value = Row.Altura.ToString
        FilaGrid.Cells(cBloqueo.Name).Value = Row.Bloqueo

        FilaGrid.Cells(cCantidadPreparar.Name).Value = CStr(Row.CantidadPrepararUbicacion * IIf(PreparacionPedidos.Devolucion, -1, 1))
        FilaGrid.Cells(cCantidadPreparada.Name).Value = CStr(Row.CantidadPreparadaUbicacion * IIf(PreparacionPedidos.Devolucion, -1, 1))
        FilaGrid.Cells(cCantidadConfirmada.Name).Value = CStr(Row.CantidadConfirmadaUbicacion * IIf(PreparacionPedidos.Devolucion, -1, 1))

        ' The Tag gets a separate table of this NConcepto's lots, so edits in the dialog do not
        ' reach dtDetalleLotes until ActualizarDatosClase. Only the first location row of the
        ' concept in the grid receives them, so they are counted once; the other rows keep Tag empty.
        Dim dtTemp As New DataView(PreparacionPedidos.dtDetalleLotes, "NConcepto='" & Row.NConcepto & "'", "", DataViewRowState.CurrentRows)
        Dim LotesAsignados As Boolean = False
        ' The row being filled has no Tag yet, so it never counts as the row already holding this
        ' concept's lots.
        For Each FilaLote As DataGridViewRow In dgConceptos.Rows
            If FilaLote.Cells(cNConcepto.Name).Value = Row.NConcepto.ToString AndAlso Not IsNothing(FilaLote.Cells(cCantidadPreparada.Name).Tag) Then LotesAsignados = True
        Next
        If dtTemp.ToTable.Rows.Count > 0 And Not LotesAsignados Then
            FilaGrid.Cells(cCantidadPreparada.Name).Tag = dtTemp.ToTable
        End If

    End Sub

    ' Funcion que asigna los datos de una fila de un datagrid a una fila de una tabla vista de detalle de preparacion de pedidos
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.VistaDetallePreparacionPedidosUbicRow

        ' Builds a detached view row from a grid row. NewVistaDetallePreparacionPedidosUbicRow
        ' creates it for a throwaway table without adding it, so callers either read its fields or
        ' copy its ItemArray into a table of their own. Text cells are parsed back to numbers, and
        ' return quantities get their sign restored.
        Dim tbVista As New dsAplicacion.VistaDetallePreparacionPedidosUbicDataTable
        Dim fVista As dsAplicacion.VistaDetallePreparacionPedidosUbicRow = tbVista.NewVistaDetallePreparacionPedidosUbicRow

        fVista.NConcepto = FilaGrid.Cells(cNConcepto.Name).Value
        fVista.NArticulo = TextoNumerico(FilaGrid.Cells(cNArticulo.Name).Value, Nothing, -1, False)
        fVista.Referencia = FilaGrid.Cells(cReferencia.Name).Value
        fVista.CodBarras = FilaGrid.Cells(cCodBarras.Name).Value
        fVista.CodBarras2 = FilaGrid.Cells(cCodBarras2.Name).Value
        fVista.ReferenciaCliente = FilaGrid.Cells(cReferenciaCliente.Name).Value
        fVista.CodBarrasCliente = FilaGrid.Cells(cCodBarrasCliente.Name).Value
        fVista.ReferenciaProveedor = FilaGrid.Cells(cReferenciaProveedor.Name).Value
        fVista.CodBarrasProveedor = FilaGrid.Cells(cCodBarrasProveedor.Name).Value
        fVista.Concepto = FilaGrid.Cells(cArticulo.Name).Value
        fVista.Color = FilaGrid.Cells(cColor.Name).Value
        fVista.Talla = FilaGrid.Cells(cTalla.Name).Value
        ' Line-level quantities read the same cells as the location quantities below, since
        ' AsignarDatosFilaTabla leaves the location values in them.
        fVista.CantidadPreparar = CDec(TextoNumerico(FilaGrid.Cells(cCantidadPreparar.Name).Value, "0", -1, False)) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        fVista.CantidadPreparada = CDec(TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False)) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        fVista.NMedida = FilaGrid.Cells(cMedida.Name).Value
        fVista.CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0", -1, False)
        fVista.Precio = TextoNumerico(FilaGrid.Cells(cPrecio.Name).Value, "0", -1, False)
        fVista.Dto = TextoNumerico(FilaGrid.Cells(cDto.Name).Value, "0", -1, False)
        fVista.Dto2 = TextoNumerico(FilaGrid.Cells(cDto2.Name).Value, "0", -1, False)
        fVista.Importe = TextoNumerico(FilaGrid.Cells(cImporte.Name).Value, "0", -1, False)
        fVista.NombreTipoIva = FilaGrid.Cells(cTipoIva.Name).Value
        ' The VAT type number is looked up from the displayed name, because the grid keeps only
        ' the name.
        fVista.NTipoIva = clsAlbaranEntrada.NumeroTipoIva(FilaGrid.Cells(cTipoIva.Name).Value)
        fVista.PorcentajeComision = TextoNumerico(FilaGrid.Cells(cPorcCom.Name).Value, "0", -1, False)
        fVista.ValorComision = TextoNumerico(FilaGrid.Cells(cValCom.Name).Value, "0", -1, False)

        fVista.NPedido = FilaGrid.Cells(cNPedido.Name).Value
        fVista.NCliente = FilaGrid.Cells(cNCliente.Name).Value
        fVista.NConcepto = FilaGrid.Cells(cNConcepto.Name).Value
        fVista.NCliente = FilaGrid.Cells(cNCliente.Name).Value
        fVista.NombreCliente = FilaGrid.Cells(cNombreCliente.Name).Value
        fVista.Indice = FilaGrid.Cells(cIndice.Name).Value
        fVista.Ubicacion = FilaGrid.Cells(cUbicacion.Name).Value
        fVista.NAlmacen = FilaGrid.Cells(cAlmacen.Name).Value
        fVista.NPasillo = FilaGrid.Cells(cPasillo.Name).Value
        fVista.Hilera = FilaGrid.Cells(cHilera.Name).Value
        fVista.Altura = FilaGrid.Cells(cAltura.Name).Value
        fVista.Bloqueo = CBool(FilaGrid.Cells(cBloqueo.Name).Value)


        ' These use CDec directly, so the three cells must hold numeric text;
        ' AsignarDatosFilaTabla, the location dialog and new locations (set to "0") write them
        ' that way.
        fVista.CantidadPrepararUbicacion = CDec(FilaGrid.Cells(cCantidadPreparar.Name).Value) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        fVista.CantidadPreparadaUbicacion = CDec(FilaGrid.Cells(cCantidadPreparada.Name).Value) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        fVista.CantidadConfirmadaUbicacion = CDec(FilaGrid.Cells(cCantidadConfirmada.Name).Value) * IIf(PreparacionPedidos.Devolucion, -1, 1)

        Return fVista

    End Function

    ''' <summary>
    ''' The object is synced before the packages dialog receives it, and the serial timer is stopped
    ''' so scans do not act on the grid underneath. On OK the grid is redrawn from that object; the
    ''' timer restarts whatever the result.
    ''' </summary>
    Private Sub btnBultos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBultos.Click

        Me.ActualizarDatosClase()

        Dim dlgBultos As New dlgDetalleBultosPreparacionTermAlm
        dlgBultos.Owner = Me
        dlgBultos.PreparacionPedidos = PreparacionPedidos
        TimerLectorPuertoSerie.Stop()
        TimerLectorPuertoSerie.Enabled = False


        If dlgBultos.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.ActualizarDatosControles()
        End If

        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()

    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        ' The grid is copied back before printing; the print call is given only the preparation
        ' number and the chosen print type.
        Me.ActualizarDatosClase()

        Dim dlgTipoImpresionPreparacionPedidos As New dlgTipoImpresionPreparacionPedidos

        dlgTipoImpresionPreparacionPedidos.Owner = Me
        dlgTipoImpresionPreparacionPedidos.Font = New Font("Verdana", 14, FontStyle.Bold, GraphicsUnit.Pixel)
        dlgTipoImpresionPreparacionPedidos.ShowDialog()

        If dlgTipoImpresionPreparacionPedidos.DialogResult = Windows.Forms.DialogResult.OK Then
            clsPreparacionPedidos.Imprimir(PreparacionPedidos.NPreparacion, clsPreparacionPedidos.OrigenesImpresion.Almacen, dlgTipoImpresionPreparacionPedidos.TipoImpresion, False, False)
        End If

    End Sub

    Private Sub btnTodoPreparado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodoPreparado.Click

        If MsgBox("¿Está seguro de marcar toda la preparación como preparada?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Dim ConControlLotes As Boolean

            ' HayBloqueos stays True when the run may go ahead. It turns False only if a blocked
            ' location exists and the user answers No, and only the first blocked row triggers the
            ' question.
            Dim HayBloqueos As Boolean = True

            For Each Fila As DataGridViewRow In dgConceptos.Rows
                If dgConceptos.Rows.Item(Fila.Index).Cells(cBloqueo.Name).Value = True Then
                    If MsgBox("Precaución: Hay ubicaciones bloqueadas en la preparación actual (marcadas en rojo intenso). ¿Está seguro de marcar todas las cantidades como preparadas?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                        HayBloqueos = False
                    End If
                    Exit For
                End If
            Next

            If HayBloqueos Then

                ' Each row whose article is not lot-controlled gets its quantity to prepare as
                ' prepared and turns green, blocked or not. Lot-controlled rows are left as they
                ' are and reported once after the loop.
                For Each Fila As DataGridViewRow In dgConceptos.Rows
                    Dim Art As New clsDatosArticulo
                    Art.CargarDatosDesdeColumna(Fila.Cells(cNArticulo.Name).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
                    If Not Art.ControlLotes Then
                        Fila.Cells(cCantidadPreparada.Name).Value = Fila.Cells(cCantidadPreparar.Name).Value
                        Fila.DefaultCellStyle.BackColor = Color.LightGreen
                    Else
                        ConControlLotes = True
                    End If
                Next

                If ConControlLotes Then
                    MsgBox("Atención: Los artículos con control de lotes activados no se han podido preparar, debe prepararlos manualmente", MsgBoxStyle.Information)
                End If

                ' Copy back, let ActualizarCantidadConfirmadaBultosVista work on the object's
                ' view, then redraw, so any change it makes to confirmed quantities shows in the
                ' grid.
                Me.ActualizarDatosClase()
                PreparacionPedidos.ActualizarCantidadConfirmadaBultosVista()
                Me.ActualizarDatosControles()

            End If
        End If
    End Sub

    Private Sub btnVerPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click

        ' Needs exactly one selected row; its order number opens the order viewer.
        If dgConceptos.SelectedRows.Count = 1 Then

            Dim dlgVisorPedido As New dlgVerPedidoSalidaTermAlm
            dlgVisorPedido.Owner = Me

            dlgVisorPedido.NPedido = dgConceptos.SelectedRows(0).Cells(cNPedido.Name).Value
            dlgVisorPedido.ShowDialog()

        Else
            MsgBox("Seleccione la fila del artículo para ver los datos del pedido", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick

        ' Each tick checks the serial reader's buffer, but a scan is only handled while this form
        ' is the active MDI child, matched by caption. Otherwise the timer keeps running and the
        ' buffered data waits for a later tick.
        If Not ModuloComun.Principal.ActiveMdiChild Is Nothing Then
            If ModuloComun.Principal.ActiveMdiChild.Text = Me.Text Then

                ' Stopped while a scan is handled, because DoEvents and the message boxes below
                ' let further ticks fire; it is restarted at the end.
                TimerLectorPuertoSerie.Stop()
                TimerLectorPuertoSerie.Enabled = False

                If Not LectorPuertoSerie.DatosLeidos = "" Then

                    ' Nos quedamos solo con los caracteres permitidos
                    Dim CodigoBarras As String = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!$% ", 1, -1)
                    ' The buffer is cleared before acting, so the same scan is not handled again
                    ' on the next tick.
                    LectorPuertoSerie.DatosLeidos = ""

                    System.Windows.Forms.Application.DoEvents()

                    ' The first three characters choose the action. "%C%" prepares every row;
                    ' "%P%" prepares the rows whose order number equals the rest of the code, so
                    ' "%P%1234" prepares order "1234". Any other code is dropped. Lot-controlled
                    ' rows are skipped with one message each.
                    Select Case Mid(CodigoBarras, 1, 3)
                        Case "%C%"

                            For Each Fila As DataGridViewRow In dgConceptos.Rows

                                Dim NuevoArticulo As New clsDatosArticulo
                                NuevoArticulo.CargarDatosDesdeColumna(Fila.Cells(cNArticulo.Name).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

                                If Not NuevoArticulo.ControlLotes Then
                                    Call PrepararFila(Fila.Index, False) ' Se marca la fila como preparada
                                Else
                                    MsgBox("No se puede preparar automáticamente este artículo porque tiene activado el control de lotes", MsgBoxStyle.Information)
                                End If

                            Next

                            ' Same finishing sequence as btnTodoPreparado: copy back, recompute
                            ' confirmed quantities in the object, redraw.
                            Me.ActualizarDatosClase()
                            PreparacionPedidos.ActualizarCantidadConfirmadaBultosVista()
                            Me.ActualizarDatosControles()
                        Case "%P%"

                            For Each Fila As DataGridViewRow In dgConceptos.Rows
                                ' Comprobamos que el articulo escaneado corresponde a un pedido de los que se estan preparando
                                If Fila.Cells(cNPedido.Name).Value = Mid(CodigoBarras, 4) Then

                                    Dim NuevoArticulo As New clsDatosArticulo
                                    NuevoArticulo.CargarDatosDesdeColumna(Fila.Cells(cNArticulo.Name).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

                                    If Not NuevoArticulo.ControlLotes Then
                                        Call PrepararFila(Fila.Index, False) ' Se marca la fila como preparada
                                    Else
                                        MsgBox("No se puede preparar automáticamente este artículo porque tiene activado el control de lotes", MsgBoxStyle.Information)
                                    End If

                                End If
                            Next

                            Me.ActualizarDatosClase()
                            PreparacionPedidos.ActualizarCantidadConfirmadaBultosVista()
                            Me.ActualizarDatosControles()
                    End Select

                End If

                TimerLectorPuertoSerie.Enabled = True
                TimerLectorPuertoSerie.Start()

            End If
        End If

    End Sub

    Private Sub btnAñadirUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirUbicacion.Click

        ' Adds a location to the selected row's line through the location dialog in add mode.
        If dgConceptos.SelectedRows.Count = 1 Then
            ModificarCantidadUbicacionFila(dgConceptos.SelectedRows(0).Index, True)
        Else
            MsgBox("Seleccione la fila del artículo del que se va a añadir una ubicación", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub btnAñadirArticulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click

        AñadirArticuloPreparacion()

    End Sub

    Private Sub AñadirArticuloPreparacion()

        ' The new article joins the order of the selected row. The object adds it first, so the
        ' fresh load below already contains it.
        If dgConceptos.SelectedRows.Count = 1 Then
            Dim dlgAñadirArticulo As New dlgAñadirArticuloPreparacion
            dlgAñadirArticulo.Owner = Me

            If dlgAñadirArticulo.ShowDialog = Windows.Forms.DialogResult.OK Then

                PreparacionPedidos.AñadirArticuloPreparacion(dgConceptos.SelectedRows(0).Cells(cNPedido.Index).Value, dlgAñadirArticulo.NArticulo, dlgAñadirArticulo.Talla, dlgAñadirArticulo.Color, dlgAñadirArticulo.Medida, dlgAñadirArticulo.Cantidad)

                ' Only the line added is read back, with its locations to prepare, and joins the grid and
                ' this object; the rows already in the grid keep what was picked and not saved yet.
                Dim Añadida As New clsPreparacionPedidos(Me.NPreparacion)
                For Each Linea As dsAplicacion.DetallePreparacionPedidosRow In Añadida.dtDetallePreparacion
                    ' A line is new when no NConcepto in the current object matches it. ImportRow
                    ' copies it across tables, and its location rows are drawn straight into the
                    ' grid, so the copy back below includes them.
                    If PreparacionPedidos.dtDetallePreparacion.Select("NConcepto=" & Linea.NConcepto).Length = 0 Then
                        PreparacionPedidos.dtDetallePreparacion.ImportRow(Linea)
                        For Each Datos As dsAplicacion.VistaDetallePreparacionPedidosUbicRow In Añadida.dtVistaDetallePreparacionUbicaciones.Select("NConcepto=" & Linea.NConcepto)
                            Me.AsignarDatosFilaTabla(Datos, dgConceptos.Rows(dgConceptos.Rows.Add))
                        Next
                    End If
                Next
                ' Copy back, then redraw, so the new rows are folded into the object's view and
                ' shown with their colours.
                Me.ActualizarDatosClase()

                Me.ActualizarDatosControles()

            End If
        Else
            MsgBox("Seleccione la fila del pedido al que se va añadir la preparación", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub ckPedido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPedido.CheckedChanged
        ' The combo is shown only while filtering by order, and the filter is reapplied right
        ' away.
        If ckPedido.Checked Then
            cbPedido.Visible = True
        Else
            cbPedido.Visible = False
        End If
        RecargarFiltroPedido()
    End Sub

    Private Sub cbPedido_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPedido.SelectedIndexChanged
        ' Choosing another order reapplies the filter; while the checkbox is unticked, every row
        ' stays visible.
        RecargarFiltroPedido()
    End Sub
End Class
