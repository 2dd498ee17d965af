''' <summary>
''' Runs one order-preparation session: it loads a clsPreparacionPedidos object, shows one ListView
''' row per location line, and records prepared quantities and lots through dlgCantidadPreparada.
''' The user reaches a row by scanning a barcode, by selecting it, or by walking the whole grid.
''' Sub-item positions set in AsignarDatosFilaTabla are the shared column layout used by every
''' method. Each row's lot table lives in the Tag of its cCantidadPreparada sub-item. On accept,
''' ActualizarDatosClase copies the grid back into the class before it is saved, then the state is
''' advanced and delivery notes can be generated and printed.
''' </summary>
Public Class frmPreparacion
    ''' <summary>
    ''' Set by the caller before the form loads. It is passed to the clsPreparacionPedidos
    ''' constructor and later used to look up print designs and to print.
    ''' </summary>
    Public NPreparacion As String
    Private PreparacionPedidos As clsPreparacionPedidos
    Private bloq As Boolean
    ''' <summary>
    ''' True while a scan is being collected into buffer. A closing key or a tmrBorrado tick turns
    ''' it off.
    ''' </summary>
    Public LeyendoCodigo As Boolean
    ''' <summary>
    ''' Holds the characters of the scan in progress. It is cleared after a successful lookup or by
    ''' tmrBorrado.
    ''' </summary>
    Private buffer As String = ""

    ''' <summary>
    ''' Scanner input arrives as key presses, and two key schemes exist. Outside ModoPda2, F20 opens
    ''' a read and Enter closes it. In ModoPda2, Oemplus both opens and closes a read. The same
    ''' handler also maps the cancel, accept and add-location keys.
    ''' </summary>
    Private Sub frmPreparacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' In ModoPda2 the opening Oemplus returns here, so it is neither stored nor taken as the
        ' closing key. The next Oemplus, with LeyendoCodigo already True, closes the read.
        If (Not ModoPda2 And e.KeyCode = Keys.F20) Or (Not LeyendoCodigo And ModoPda2 And e.KeyCode = Keys.Oemplus) Then
            LeyendoCodigo = True
            If ModoPda2 Then
                Exit Sub
            End If
        End If

        If LeyendoCodigo Then
            ' The virtual-key code is turned into a character. Keys.A to Keys.Z and Keys.D0 to
            ' Keys.D9 share their ASCII values, so letters come out uppercase and digits as
            ' digits. Outside ModoPda2 the F20 and Enter codes are stored too, and the filter
            ' below removes them.
            buffer = (buffer & Chr(e.KeyCode))
        End If
        If (Not ModoPda2 And e.KeyCode = Keys.Enter) Or (ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Oemplus) Then
            If Not buffer Is Nothing Then
                ' Keys.OemMinus has the value 189, so a hyphen typed on the main keyboard arrives
                ' as Chr(189) and is changed back to "-" before filtering.
                buffer = buffer.Replace(Chr(189), "-")
                buffer = PermitirCaracteres(buffer, "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-0123456789", 1, -1)
                ' A code of fewer than four characters is not looked up.
                If buffer.Length >= 4 Then
                    CompruebaCodigo(Mid(buffer, 1, buffer.Length))
                    buffer = ""
                End If
            End If
            LeyendoCodigo = False
        End If
        ' Keys.Return and Keys.Enter have the same value. In ModoPda2, Enter therefore accepts the
        ' whole preparation, while outside it Enter only closes a scan.
        If (Not ModoPda2 And e.KeyCode = Keys.F21) Or (ModoPda2 And e.KeyCode = Keys.Escape) Then
            Cancelar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Return) Then
            Aceptar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.Subtract) Then
            AñadirUbicacion()
        End If
        ' Turning the timer off and on restarts its interval on every key press. A pause longer
        ' than the interval lets tmrBorrado_Tick throw away a partial scan.
        tmrBorrado.Enabled = False
        tmrBorrado.Enabled = True
    End Sub


    ''' <summary>
    ''' Exactly one row must be selected. Its data is copied as the starting point for a new
    ''' location of the same order line.
    ''' </summary>
    Private Sub AñadirUbicacion()
        If Tabla.SelectedIndices.Count = 1 Then
            ModificarCantidadUbicacionFila(Tabla.SelectedIndices(0), True)
        Else
            MsgBox("Seleccione la fila del artículo del que se va a añadir una ubicación", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Closing here skips ActualizarDatosClase and Guardar, so every change made in the grid is
    ''' lost.
    ''' </summary>
    Private Sub Cancelar()
        If MsgBox("¿Está seguro de cancelar y no guardar los cambios realizados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Does a linear search on columns 9 (NArticulo), 3 (Talla) and 2 (Color). It returns the index
    ''' of the first match or -1. When an article sits in several locations, a scan always opens its
    ''' first row.
    ''' </summary>
    Private Function CompruebaArticulo(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String) As Integer
        Dim Encontrado As Integer = -1
        For Each itm As ListViewItem In Tabla.Items
            If itm.SubItems(9).Text = NArticulo And itm.SubItems(3).Text = Talla And itm.SubItems(2).Text = Color Then
                Encontrado = itm.Index
                Exit For
            End If
        Next
        Return Encontrado
    End Function

    ''' <summary>
    ''' The grid is copied into the class and saved first. If saving fails, the message is shown and
    ''' the form stays open. Otherwise the preparation is marked Preparado unless it is already
    ''' Finalizado. Delivery notes are offered only when none exist yet. If they are generated, the
    ''' state becomes Finalizado and the quantities are updated. Printing is offered only for
    ''' non-return preparations. The form closes in every case except a failed save.
    ''' </summary>
    Private Sub Aceptar()
        ActualizarDatosClase()
        Dim MsgError As String = ""
        If PreparacionPedidos.Guardar(MsgError) = False Then
            MsgBox(MsgError, MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim FinalizadoCorrectamente As Boolean = True
        If FinalizadoCorrectamente = True And PreparacionPedidos.Estado <> clsPreparacionPedidos.EstadosPreparacion.Finalizado Then
            clsPreparacionPedidos.CambiarEstadoPreparacion(lbNPreparación.Text, clsPreparacionPedidos.EstadosPreparacion.Preparado)
            ' A count of zero means no delivery notes exist yet for this preparation, so
            ' generation is never offered twice.
            If clsPreparacionPedidos.CargarAlbaranesPreparacion(lbNPreparación.Text).Rows.Count <= 0 Then
                If MsgBox("¿Quiere generar los albaranes de los pedidos contenidos en la preparación?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If clsPreparacionPedidos.GenerarAlbaranesPreparacion(lbNPreparación.Text) Then
                        clsPreparacionPedidos.CambiarEstadoPreparacion(lbNPreparación.Text, clsPreparacionPedidos.EstadosPreparacion.Finalizado)
                        clsPreparacionPedidos.ActualizarCantidadesPreparacionPedidos(lbNPreparación.Text)
                        If Not PreparacionPedidos.Devolucion Then
                            If MsgBox("¿Quiere imprimir los albaranes generados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                Dim dlgCopias As New dlgNumeroCopiasAlbaranTermAlm
                                dlgCopias.Owner = Me
                                If dlgCopias.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    Dim NDiseño As String = "0"
                                    Dim Continuar As Boolean = False
                                    ' When the application setting asks for a print design,
                                    ' dlgTipoImpresion is used only to choose the design. Its
                                    ' valued/non-valued options are hidden, and it is pre-filled
                                    ' with the first design returned for the preparation. Closing
                                    ' the dialog without ok skips printing. Without the setting,
                                    ' design "0" is used.
                                    If Aplicacion.ImpresionAlbaranesPreparacionSolicitarDiseño Then
                                        Dim dlg As New dlgTipoImpresion
                                        dlg.Font = New Font(dlg.Font.FontFamily, 16)
                                        dlg.Owner = Me
                                        dlg.rbValorado.Visible = False
                                        dlg.rbNoValorado.Visible = False
                                        Dim dtDiseños As New DataTable
                                        dtDiseños = clsPreparacionPedidos.ObtenerDiseñosAlbaranesPreparacion(NPreparacion)
                                        If dtDiseños.Rows.Count > 0 Then
                                            dlg.NDiseño = ExtraeCampo(dtDiseños.Rows(0)("NDiseño"), "", "dd/MM/yy")
                                        End If
                                        dlg.ShowDialog()
                                        If dlg.ok Then
                                            NDiseño = dlg.NDiseño
                                            Continuar = True
                                        End If
                                    Else
                                        Continuar = True
                                    End If
                                    If Continuar Then
                                        clsPreparacionPedidos.ImprimirAlbaranesPreparacion(NPreparacion, dlgCopias.Copias, NDiseño)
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
        Me.Close()
    End Sub

    ''' <summary>
    ''' Finds the article, size and colour for a scanned code by matching it against either
    ''' CodBarras or CodBarras2 in StockArticulos. Only the first result row is used. If no row is
    ''' found, or no grid row matches that article, nothing happens and no message is shown.
    ''' </summary>
    Private Sub CompruebaCodigo(ByVal cod As String)

        Dim dts As DataSet
        Dim dtSalir As Boolean = False
        Dim i As Integer = 0
        ConsultaSQL("Select StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,Articulos.Referencia,Articulos.Nombre As Articulo from StockArticulos LEFT OUTER JOIN Articulos ON Articulos.NArticulo=StockArticulos.NArticulo Where CodBarras='" & cod & "' or CodBarras2='" & cod & "'", dts)
        If dts.Tables(0).Rows.Count > 0 Then
            Dim Encontrado As Integer = CompruebaArticulo(ExtraeCampo(dts.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(dts.Tables(0).Rows(0)("Talla"), "", "dd/MM/yy"), ExtraeCampo(dts.Tables(0).Rows(0)("Color"), "", "dd/MM/yy"))
            If Encontrado >= 0 Then
                ModificarCantidadUbicacionFila(Encontrado)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the class view from the grid. Clone gives the view's schema with no rows, and each
    ''' ListView item becomes one row through AsignarDatosTablaFila. Lot rows are collected from
    ''' each item's Tag and keyed by the item's NConcepto. Besides being called before saving, this
    ''' runs during new-location insertion, so duplicate checks and MAX(Indice) see edits that are
    ''' not yet saved.
    ''' </summary>
    Private Sub ActualizarDatosClase()
        Dim dsDetalleLotes As New dsAplicacion.DetallePreparacionLotesUbicacionDataTable
        Dim dtDetalleUbicaciones As DataTable = PreparacionPedidos.dtVistaDetallePreparacionUbicaciones.Clone
        For Each itm As ListViewItem In Tabla.Items
            dtDetalleUbicaciones.Rows.Add(AsignarDatosTablaFila(itm).ItemArray)
            If Not IsNothing(itm.SubItems(cCantidadPreparada.Index).Tag) Then
                Dim dtLotes As DataTable = itm.SubItems(cCantidadPreparada.Index).Tag
                For Each LoteRow As DataRow In dtLotes.Rows
                    ' Lots with zero prepared quantity are not written.
                    If ExtraeCampo(LoteRow("CantidadPreparada"), 0, "dd/MM/yy") <> 0 Then
                        dsDetalleLotes.AddDetallePreparacionLotesUbicacionRow(itm.SubItems(cNConcepto.Index).Text, LoteRow("NLote"), LoteRow("CantidadPreparada"))
                    End If
                Next
            End If
        Next
        ' The rebuilt table is ordered into the class before the detail tables are refreshed from
        ' it. The lot table is replaced as a whole, not merged.
        PreparacionPedidos.OrdenarVistaDetallePreparacionPedidos(dtDetalleUbicaciones)

        PreparacionPedidos.ActualizarTablasDetalleDesdeTablaVista()
        PreparacionPedidos.dtDetalleLotes = dsDetalleLotes
    End Sub

#Region "Funciones para la carga y modificación de artículos de la preparación"

    ''' <summary>
    ''' Opens the quantity dialog for one grid row. It returns False only when the dialog ends with
    ''' OK and cancelarArt set, which is how ProcesoRecorrido stops its walk. If the measure doesn't
    ''' exist, or the dialog is dismissed, it returns True with no change. When NuevaFila is set,
    ''' the location fields are not pre-filled. A copy of the row's current data is appended, and
    ''' the item at Fila itself is rewritten as the new location.
    ''' </summary>
    Private Function ModificarCantidadUbicacionFila(ByVal Fila As Integer, Optional ByVal NuevaFila As Boolean = False, Optional ByVal ArticuloValidado As Boolean = False) As Boolean
        Dim ok As Boolean = True
        Dim NArticulo As String = Tabla.Items(Fila).SubItems(9).Text
        Dim Talla As String = Tabla.Items(Fila).SubItems(3).Text
        Dim Color As String = Tabla.Items(Fila).SubItems(2).Text
        Dim NMedida As String = Tabla.Items(Fila).SubItems(6).Text
        Dim CantidadMedida As Decimal = TextoNumerico(Tabla.Items(Fila).SubItems(16).Text, "1", -1, False)
        ' The dialog opens only when the article, size, colour and measure combination exists.
        If clsDatosArticulo.ExisteMedida(NArticulo, Talla, Color, NMedida) Then
            Dim dlg As New dlgCantidadPreparada
            dlg.Owner = Me
            dlg.ArticuloValidado = ArticuloValidado
            dlg.lbNPreparacion.Text = PreparacionPedidos.NPreparacion
            dlg.lbNPedido.Text = (Tabla.Items(Fila).SubItems(8).Text)
            dlg.lbCliente.Text = (Tabla.Items(Fila).SubItems(25).Text)
            dlg.lbArticulo.Text = (Tabla.Items(Fila).SubItems(1).Text & " - " & Tabla.Items(Fila).SubItems(7).Text)
            dlg.lbTalla.Text = Talla
            dlg.lbColor.Text = Color
            dlg.lbNMedida.Text = NMedida
            dlg.NArticulo = NArticulo
            dlg.Talla = Talla
            dlg.Color = Color
            dlg.NMedida = NMedida
            If Not NuevaFila Then
                dlg.lbUbicacion.Text = (Tabla.Items(Fila).SubItems(0).Text)
                dlg.NAlmacen = (Tabla.Items(Fila).SubItems(26).Text)
                dlg.Pasillo = TextoNumerico(Tabla.Items(Fila).SubItems(27).Text, "0", -1, False)
                dlg.Hilera = TextoNumerico(Tabla.Items(Fila).SubItems(28).Text, "0", -1, False)
                dlg.Altura = TextoNumerico(Tabla.Items(Fila).SubItems(29).Text, "0", -1, False)
                dlg.Bloqueo = Tabla.Items(Fila).SubItems(30).Text
                dlg.CantidadPreparar = TextoNumerico(Tabla.Items(Fila).SubItems(4).Text, "0", -1, False)
                dlg.lbCantidadPreparar.Text = dlg.CantidadPreparar.ToString
                dlg.CantidadPreparada = TextoNumerico(Tabla.Items(Fila).SubItems(5).Text, "0", -1, False)
                ' Only the first location row of a concept carries lots, so later rows pass
                ' Nothing here.
                dlg.dtLotes = Tabla.Items(Fila).SubItems(cCantidadPreparada.Index).Tag
            End If
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                If dlg.cancelarArt Then
                    ok = False
                Else
                    If NuevaFila Then
                        ActualizarDatosClase()
                        ' Rejects a new location that repeats order, article, size, colour,
                        ' measure, warehouse, aisle, row and height already in the view.
                        ' ActualizarDatosClase just ran, so the check includes unsaved grid rows.
                        Dim dv As New DataView(PreparacionPedidos.dtVistaDetallePreparacionUbicaciones, "NPedido='" & dlg.lbNPedido.Text & "' AND NArticulo='" & dlg.NArticulo & "' AND Talla='" & dlg.Talla & "' AND Color='" & dlg.Color & "' AND NMedida='" & dlg.NMedida & "' AND NAlmacen='" & dlg.NAlmacen & "' AND NPasillo='" & dlg.Pasillo & "' AND Hilera='" & dlg.Hilera & "' AND Altura='" & dlg.Altura & "'", "", DataViewRowState.CurrentRows)
                        If dv.Count > 0 Then
                            MsgBox("Ya existe esta ubicacion en la preparacion para el pedido, artículo y medida especificados. No se ha podido añadir", MsgBoxStyle.Information)
                            dlg.Dispose()
                            Return ok
                        Else
                            ' The appended copy keeps the original location and quantities. The
                            ' item at Fila is then overwritten below with the dialog's new
                            ' location.
                            Dim NewRow As New ListViewItem
                            AsignarDatosFilaTabla(AsignarDatosTablaFila(Tabla.Items(Fila)), NewRow)
                            NewRow.SubItems(cCantidadPreparada.Index).Tag = Tabla.Items(Fila).SubItems(cCantidadPreparada.Index).Tag
                            Tabla.Items.Add(NewRow)
                        End If
                    End If
                    Tabla.Items(Fila).SubItems(5).Text = dlg.CantidadPreparada.ToString
                    Tabla.Items(Fila).SubItems(cCantidadPreparada.Index).Tag = dlg.dtLotes
                    Tabla.Items(Fila).SubItems(0).Text = dlg.lbUbicacion.Text
                    Tabla.Items(Fila).SubItems(26).Text = dlg.NAlmacen
                    Tabla.Items(Fila).SubItems(27).Text = dlg.Pasillo.ToString
                    Tabla.Items(Fila).SubItems(28).Text = dlg.Hilera.ToString
                    Tabla.Items(Fila).SubItems(29).Text = dlg.Altura.ToString
                    Tabla.Items(Fila).SubItems(30).Text = dlg.Bloqueo
                    ' Row colour rule: a blocked location is red. A nonzero prepared quantity that
                    ' reaches the amount to prepare is light green, and one below it is yellow.
                    ' Zero prepared is salmon. For example, with 5 to prepare, 3 prepared gives
                    ' yellow, 5 gives light green and 0 gives salmon.
                    If CBool(Tabla.Items(Fila).SubItems(30).Text) Then
                        Tabla.Items(Fila).BackColor = System.Drawing.Color.Red
                    ElseIf CDec(TextoNumerico(Tabla.Items(Fila).SubItems(5).Text, "0", -1, False)) <> 0 Then
                        If CDec(TextoNumerico(Tabla.Items(Fila).SubItems(5).Text, "0", -1, False)) >= CDec(TextoNumerico(Tabla.Items(Fila).SubItems(4).Text, "0", -1, False)) Then
                            Tabla.Items(Fila).BackColor = System.Drawing.Color.LightGreen
                        Else
                            Tabla.Items(Fila).BackColor = System.Drawing.Color.FromArgb(252, 250, 148)
                        End If
                    Else
                        Tabla.Items(Fila).BackColor = System.Drawing.Color.LightSalmon
                    End If
                    If NuevaFila Then
                        ' A new location gets the next Indice within its concept. If concept rows
                        ' already have Indice 1 and 2, the new one gets 3. Its amount to prepare
                        ' is then set to 0, so the original location keeps the whole requirement.
                        Dim NuevoIndice As Integer = CInt(TextoNumerico(ExtraeCampo(PreparacionPedidos.dtVistaDetallePreparacionUbicaciones.Compute("MAX(Indice)", "NConcepto='" & Tabla.Items(Fila).SubItems(24).Text & "'"), 0, "dd/MM/yy"), "0", -1, False)) + 1
                        Tabla.Items(Fila).SubItems(33).Text = NuevoIndice.ToString
                        Tabla.Items(Fila).SubItems(4).Text = "0"
                        Dim dr As dsAplicacion.VistaDetallePreparacionPedidosUbicRow = AsignarDatosTablaFila(Tabla.Items(Fila))
                        ActualizarDatosClase()

                        ' Rebuilding the grid reorders the items, so Fila no longer points at the
                        ' edited row. The loop below finds it again by location, concept and
                        ' Indice, then selects it.
                        ActualizarDatosControles()
                        For Each itmp As ListViewItem In Tabla.Items
                            If itmp.SubItems(0).Text = dr.Ubicacion And itmp.SubItems(24).Text = dr.NConcepto And itmp.SubItems(33).Text = dr.Indice Then
                                Fila = itmp.Index
                                Dim i As Integer = 0
                                Do Until Tabla.Items(Fila).Selected And i <= 200
                                    If Fila - i >= 0 Then Tabla.Items(Fila - i).Selected = True
                                    i += 1
                                Loop
                                If Tabla.SelectedIndices.Count > 0 Then Tabla.Items(0).Selected = False
                                Tabla.Items(Fila).Selected = True
                                Exit For
                            End If
                        Next

                    End If
                End If
            End If
            dlg.Dispose()
        End If
        Return ok
    End Function

    ''' <summary>
    ''' If CargarPreparacionPedidos did not find the preparation, it has already called Close. The
    ''' number check below then stops the rest of the setup.
    ''' </summary>
    Private Sub frmPreparacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If moduloSinTallaColor Then
            cTalla.Width = 0
            cColor.Width = 0
        End If
        CargarPreparacionPedidos()
        If PreparacionPedidos.NPreparacion <> PreparacionPedidos.NPreparacionModificando Then Exit Sub
        ' Shows the return label only for return preparations, whose quantities are displayed with
        ' their sign inverted.
        If PreparacionPedidos.Devolucion Then
            lbDevolucion.Visible = True
        Else
            lbDevolucion.Visible = False
        End If
        If MsgBox("¿Desea recorrer toda la preparación para indicar las cantidades recibidas?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ProcesoRecorrido()
        End If

    End Sub
    ''' <summary>
    ''' Opens the quantity dialog for each row not already light green, in grid order. The walk
    ''' stops as soon as a dialog reports cancelarArt. Rows are edited in place without rebuilding
    ''' Tabla, so iterating Tabla.Items stays valid.
    ''' </summary>
    Private Sub ProcesoRecorrido()
        For Each fila As ListViewItem In Tabla.Items
            If fila.BackColor <> Color.LightGreen Then
                If Not ModificarCantidadUbicacionFila(fila.Index) Then Exit For
            End If
        Next
        Me.Focus()
    End Sub

    ''' <summary>
    ''' The constructor sets NPreparacionModificando. When it equals NPreparacion, the requested
    ''' preparation was found.
    ''' </summary>
    Private Sub CargarPreparacionPedidos()
        PreparacionPedidos = New clsPreparacionPedidos(NPreparacion)
        If PreparacionPedidos.NPreparacion = PreparacionPedidos.NPreparacionModificando Then
            ActualizarDatosControles()
        Else
            MsgBox("NO EXISTE LA PREPARACIÓN DE PEDIDOS ESPECIFICADA.", MsgBoxStyle.Exclamation)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clears and refills the grid from the class view, so any row index held before a call becomes
    ''' stale.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        lbFecha.Text = PreparacionPedidos.Fecha.ToString("dd/MM/yyyy")
        lbNPreparación.Text = PreparacionPedidos.NPreparacion
        lbDescripcion.Text = PreparacionPedidos.Descripcion

        Tabla.Items.Clear()

        Dim ColorFila, ColorCantidad As Color
        ColorFila = Color.LightCoral
        ColorCantidad = Color.LightCoral

        For Each Row As dsAplicacion.VistaDetallePreparacionPedidosUbicRow In PreparacionPedidos.dtVistaDetallePreparacionUbicaciones
            ' Lines with NArticulo 0 are shown grey and skip the quantity colours.
            If Row.NArticulo > 0 Then
                If Row.Bloqueo Then
                    ColorFila = Color.Red
                ElseIf (Row.CantidadPrepararUbicacion <= Row.CantidadPreparadaUbicacion And Row.CantidadPrepararUbicacion >= 0) Or (Row.CantidadPrepararUbicacion >= Row.CantidadPreparadaUbicacion And Row.CantidadPrepararUbicacion < 0) Then
                    ColorFila = Color.LightGreen
                ElseIf Row.CantidadPreparada = 0 Then
                    ColorFila = Color.LightSalmon
                Else
                    ColorFila = Color.FromArgb(252, 250, 148)
                End If
            Else
                ColorFila = Color.Gainsboro
            End If
            If (Row.CantidadPreparadaUbicacion <= Row.CantidadConfirmadaUbicacion And Row.CantidadPreparadaUbicacion >= 0) Or (Row.CantidadPreparadaUbicacion >= Row.CantidadConfirmadaUbicacion And Row.CantidadPreparadaUbicacion < 0) Then
                ColorCantidad = Color.LightGreen
            ElseIf Row.CantidadConfirmadaUbicacion = 0 Then
                ColorCantidad = Color.LightSalmon
            Else
                ColorCantidad = Color.FromArgb(252, 250, 148)
            End If


            Dim Linea As New ListViewItem
            AsignarDatosFilaTabla(Row, Linea)
            Tabla.Items.Add(Linea)

            Tabla.Items(Tabla.Items.Count - 1).BackColor = ColorFila
        Next
    End Sub
#End Region

#Region "Funciones para la conversión entre Listview y DataRow"
    ''' <summary>
    ''' Fixes the column layout that every index in this form depends on. Text holds the location,
    ''' and the sub-items follow in the order added: 1 reference, 2 colour, 3 size, 4 to prepare, 5
    ''' prepared, 9 NArticulo, 24 NConcepto, 26 to 29 warehouse, aisle, row, height, 30 block flag,
    ''' 31 confirmed and 33 Indice. Changing the order breaks every reader.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.VistaDetallePreparacionPedidosUbicRow, ByRef FilaGrid As ListViewItem)
        FilaGrid.Text = Row.Ubicacion
        FilaGrid.SubItems.Add(Row.Referencia)
        FilaGrid.SubItems.Add(Row.Color)
        FilaGrid.SubItems.Add(Row.Talla)
        ' For returns, the quantities in columns 4, 5 and 31 are shown with their sign inverted,
        ' and AsignarDatosTablaFila inverts them back. A return row with -3 to prepare shows 3 and
        ' is read back as -3.
        FilaGrid.SubItems.Add(Row.CantidadPrepararUbicacion * IIf(PreparacionPedidos.Devolucion, -1, 1))
        FilaGrid.SubItems.Add(Row.CantidadPreparadaUbicacion * IIf(PreparacionPedidos.Devolucion, -1, 1))
        FilaGrid.SubItems.Add(Row.NMedida)
        FilaGrid.SubItems.Add(Row.Concepto)
        FilaGrid.SubItems.Add(Row.NPedido)
        FilaGrid.SubItems.Add(Row.NArticulo)
        FilaGrid.SubItems.Add(Row.CodBarras)
        FilaGrid.SubItems.Add(Row.CodBarras2)
        FilaGrid.SubItems.Add(Row.ReferenciaCliente)
        FilaGrid.SubItems.Add(Row.CodBarrasCliente)
        FilaGrid.SubItems.Add(Row.ReferenciaProveedor)
        FilaGrid.SubItems.Add(Row.CodBarrasProveedor)
        FilaGrid.SubItems.Add(Row.CantidadMedida.ToString)
        FilaGrid.SubItems.Add(Row.Precio.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.SubItems.Add(Row.Dto)
        FilaGrid.SubItems.Add(Row.Dto2)
        FilaGrid.SubItems.Add(Row.Importe.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.SubItems.Add(Row.NombreTipoIva)
        FilaGrid.SubItems.Add(Row.PorcentajeComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.SubItems.Add(Row.ValorComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.SubItems.Add(Row.NConcepto.ToString)
        FilaGrid.SubItems.Add(Row.NombreCliente)
        FilaGrid.SubItems.Add(Row.NAlmacen)
        FilaGrid.SubItems.Add(Row.NPasillo.ToString)
        FilaGrid.SubItems.Add(Row.Hilera.ToString)
        FilaGrid.SubItems.Add(Row.Altura.ToString)
        FilaGrid.SubItems.Add(Row.Bloqueo)
        FilaGrid.SubItems.Add(Row.CantidadConfirmadaUbicacion * IIf(PreparacionPedidos.Devolucion, -1, 1))
        FilaGrid.SubItems.Add(Row.NCliente)
        FilaGrid.SubItems.Add(Row.Indice)
        ' Lots are looked up by concept, and only the first location row of the concept in the
        ' grid receives them, so they are counted once. The Tag stays Nothing otherwise.
        Dim dv As New DataView(PreparacionPedidos.dtDetalleLotes, "NConcepto='" & Row.NConcepto & "'", "", DataViewRowState.CurrentRows)
        Dim LotesAsignados As Boolean = False
        For Each itmLote As ListViewItem In Tabla.Items
            If itmLote.SubItems(24).Text = Row.NConcepto.ToString AndAlso Not IsNothing(itmLote.SubItems(cCantidadPreparada.Index).Tag) Then LotesAsignados = True
        Next
        If (dv.ToTable.Rows.Count > 0) And Not LotesAsignados Then
            FilaGrid.SubItems(cCantidadPreparada.Index).Tag = dv.ToTable
        End If
    End Sub

    ''' <summary>
    ''' Builds a detached typed row from one ListView item, using the column layout above. The row
    ''' is never added to its table, and callers use its fields or ItemArray. The line-level
    ''' CantidadPreparar and CantidadPreparada are filled from the same location columns 4 and 5.
    ''' NTipoIva is derived from the VAT type name in column 21.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As ListViewItem) As dsAplicacion.VistaDetallePreparacionPedidosUbicRow
        ' This local Tabla hides the form's ListView of the same name inside this function.
        Dim Tabla As New dsAplicacion.VistaDetallePreparacionPedidosUbicDataTable
        Dim Row As dsAplicacion.VistaDetallePreparacionPedidosUbicRow = Tabla.NewVistaDetallePreparacionPedidosUbicRow
        Row.NArticulo = CInt(TextoNumerico(FilaGrid.SubItems(9).Text, Nothing, -1, False))
        Row.Referencia = (FilaGrid.SubItems(1).Text)
        Row.CodBarras = (FilaGrid.SubItems(10).Text)
        Row.CodBarras2 = (FilaGrid.SubItems(11).Text)
        Row.ReferenciaCliente = (FilaGrid.SubItems(12).Text)
        Row.CodBarrasCliente = (FilaGrid.SubItems(13).Text)
        Row.ReferenciaProveedor = (FilaGrid.SubItems(14).Text)
        Row.CodBarrasProveedor = (FilaGrid.SubItems(15).Text)
        Row.Concepto = (FilaGrid.SubItems(7).Text)
        Row.Color = (FilaGrid.SubItems(2).Text)
        Row.Talla = (FilaGrid.SubItems(3).Text)
        Row.CantidadPreparar = CDec(TextoNumerico(FilaGrid.SubItems(4).Text, "0", -1, False)) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        Row.CantidadPreparada = CDec(TextoNumerico(FilaGrid.SubItems(5).Text, "0", -1, False)) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        Row.NMedida = (FilaGrid.SubItems(6).Text)
        Row.CantidadMedida = TextoNumerico(FilaGrid.SubItems(16).Text, "0", -1, False)
        Row.Precio = TextoNumerico(FilaGrid.SubItems(17).Text, "0", -1, False)
        Row.Dto = TextoNumerico(FilaGrid.SubItems(18).Text, "0", -1, False)
        Row.Dto2 = TextoNumerico(FilaGrid.SubItems(19).Text, "0", -1, False)
        Row.Importe = TextoNumerico(FilaGrid.SubItems(20).Text, "0", -1, False)
        Row.NombreTipoIva = (FilaGrid.SubItems(21).Text)
        Row.NTipoIva = clsAlbaranSalida.NumeroTipoIva(FilaGrid.SubItems(21).Text)
        Row.PorcentajeComision = TextoNumerico(FilaGrid.SubItems(22).Text, "0", -1, False)
        Row.ValorComision = TextoNumerico(FilaGrid.SubItems(23).Text, "0", -1, False)
        Row.NPedido = (FilaGrid.SubItems(8).Text)
        Row.NCliente = (FilaGrid.SubItems(32).Text)
        ' CInt and CBool here throw if the cell text can't be converted, unlike the TextoNumerico
        ' reads that supply a "0" default.
        Row.NConcepto = CInt(FilaGrid.SubItems(24).Text)
        Row.NombreCliente = (FilaGrid.SubItems(25).Text)
        Row.Indice = FilaGrid.SubItems(33).Text
        Row.Ubicacion = FilaGrid.Text
        Row.NAlmacen = FilaGrid.SubItems(26).Text
        Row.NPasillo = CInt(FilaGrid.SubItems(27).Text)
        Row.Hilera = CInt(FilaGrid.SubItems(28).Text)
        Row.Altura = CInt(FilaGrid.SubItems(29).Text)
        Row.Bloqueo = CBool(FilaGrid.SubItems(30).Text)
        Row.CantidadPrepararUbicacion = CDec(TextoNumerico(FilaGrid.SubItems(4).Text, "0", -1, False)) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        Row.CantidadPreparadaUbicacion = CDec(TextoNumerico(FilaGrid.SubItems(5).Text, "0", -1, False)) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        Row.CantidadConfirmadaUbicacion = CDec(TextoNumerico(FilaGrid.SubItems(31).Text, "0", -1, False)) * IIf(PreparacionPedidos.Devolucion, -1, 1)
        Return Row
    End Function
#End Region

    ''' <summary>
    ''' Fires only after a pause in key presses. It drops any partial scan, so the next scan starts
    ''' clean.
    ''' </summary>
    Private Sub tmrBorrado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        tmrBorrado.Enabled = False
        buffer = ""
        LeyendoCodigo = False
    End Sub

    ''' <summary>
    ''' Does the same as the Subtract key outside ModoPda2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AñadirUbicacion()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub
End Class
