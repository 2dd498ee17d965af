' Gathers event handlers for the invoice detail form: representative lookup, a context menu that
' restores a row's tariff or offer price, serial-port scanning of articles, Intrastat lookups,
' send history, copies to the client, and linking deposits to due dates. Scanned codes arrive in
' LectorPuertoSerie.DatosLeidos, and a timer tick parses them according to the clsAplicacion read
' mode. It then either adds to an existing concept row or creates a new one, and clears the
' buffer. Any change to a concept row is followed by ValidarDatosFila and then CalcularTotal, so
' the invoice total always reflects the row just changed. Sending and history go through the
' shared Factura object.
Imports GestionComercial.ModuloComun
Imports System.Math
Imports System.IO.Ports

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds a quantity and an amount together as two Double values.
    ''' </summary>
    Public Structure tablaAux
        Dim cantidad As Double
        Dim importe As Double
    End Structure

    ''' <summary>
    ''' Opens the search dialog for representatives as a modal child of this form. Setting
    ''' SelectedValue from a non-empty returned code changes the combo selection, which raises
    ''' cbRepresentante_SelectedIndexChanged and reloads the copy-to-representative option.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim NuevoFormulario As New dlgBuscador

        NuevoFormulario.Owner = Me
        NuevoFormulario.TipoBuscador = dlgBuscador.Buscadores.Representantes
        NuevoFormulario.ShowDialog()
        If NuevoFormulario.Codigo <> "" Then
            Me.cbRepresentante.SelectedValue = NuevoFormulario.Codigo
        End If

    End Sub

#Region "Declaraciones"

#End Region

#Region "Menu contextual Grid de conceptos"

    ''' <summary>
    ''' Acts only when the first selected cell is in the price column. The row's price is
    ''' overwritten with its tariff price, and then the row amount, commission, validation and
    ''' invoice total are recomputed in that order. CalcularTotal runs last so that the total
    ''' includes the new row values.
    ''' </summary>
    Private Sub miCargarPrecioOriginalTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCargarPrecioOriginalTarifa.Click
        Dim nFila As Integer

        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case dgConceptos.SelectedCells.Item(0).ColumnIndex
                Case cPrecio.Index
                    nFila = dgConceptos.SelectedCells.Item(0).RowIndex
                    dgConceptos.Rows(nFila).Cells(cPrecio.Name).Value = ExtraeCampo(dgConceptos.Rows(nFila).Cells(cPrecioTarifa.Name).Value, "0", "dd/MM/yy")
                    CalcularImporteFila(nFila)
                    ActualizarComisionFila(nFila)
                    ValidarDatosFila(nFila)
                    CalcularTotal()
                Case Else
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the tariff-price handler above, but copies the row's offer price into the price cell
    ''' and then runs the same recalculation steps in the same order.
    ''' </summary>
    Private Sub miCargarPrecioOfertaTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCargarPrecioOfertaTarifa.Click
        Dim nFila As Integer

        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case dgConceptos.SelectedCells.Item(0).ColumnIndex
                Case cPrecio.Index
                    nFila = dgConceptos.SelectedCells.Item(0).RowIndex
                    dgConceptos.Rows(nFila).Cells(cPrecio.Name).Value = ExtraeCampo(dgConceptos.Rows(nFila).Cells(cPrecioOfertaTarifa.Name).Value, "0", "dd/MM/yy")
                    CalcularImporteFila(nFila)
                    ActualizarComisionFila(nFila)
                    ValidarDatosFila(nFila)
                    CalcularTotal()
                Case Else
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Decides whether the concept grid's menu appears at all. It is cancelled unless the form is
    ''' editing, a cell is selected, and the first selected cell is in the price column. Otherwise
    ''' each item is enabled only if it would actually change the price. Price, tariff price and
    ''' offer price go through ExtraeCampo and TextoNumerico, and the offer flag goes through
    ''' ExtraeCampo, before they are compared.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim nFila As Integer
        Dim ofertaActiva As Boolean
        Dim precio, precioOfertaTarifa, precioTarifa As Decimal

        If Editando Then
            If dgConceptos.SelectedCells.Count > 0 Then
                Select Case dgConceptos.SelectedCells.Item(0).ColumnIndex
                    Case cPrecio.Index
                        nFila = dgConceptos.SelectedCells.Item(0).RowIndex
                        precio = TextoNumerico(ExtraeCampo(dgConceptos.Rows(nFila).Cells(cPrecio.Name).Value, "0", "dd/MM/yy"), "0", -1, False)
                        precioTarifa = TextoNumerico(ExtraeCampo(dgConceptos.Rows(nFila).Cells(cPrecioTarifa.Name).Value, "0", "dd/MM/yy"), "0", -1, False)
                        precioOfertaTarifa = TextoNumerico(ExtraeCampo(dgConceptos.Rows(nFila).Cells(cPrecioOfertaTarifa.Name).Value, "0", "dd/MM/yy"), "0", -1, False)
                        ofertaActiva = ExtraeCampo(dgConceptos.Rows(nFila).Cells(cOfertaActivaTarifa.Name).Value, False, "dd/MM/yy")
                        ' Example: with price 10, an active offer at 9 and a tariff price of 12,
                        ' both items are enabled. With price 12, tariff price 12 and no active
                        ' offer, neither item is enabled.
                        If ofertaActiva And precioOfertaTarifa <> precio Then
                            miCargarPrecioOfertaTarifa.Enabled = True
                        Else
                            miCargarPrecioOfertaTarifa.Enabled = False
                        End If
                        ' A tariff price of 0 keeps the item disabled, so the price is never reset
                        ' to zero from a row that has no tariff.
                        If precioTarifa <> precio And precioTarifa <> 0 Then
                            miCargarPrecioOriginalTarifa.Enabled = True
                        Else
                            miCargarPrecioOriginalTarifa.Enabled = False
                        End If
                        ' Cancelling here means a menu whose items are all disabled is never
                        ' shown.
                        If Not (miCargarPrecioOfertaTarifa.Enabled Or miCargarPrecioOriginalTarifa.Enabled) Then
                            e.Cancel = True
                        End If
                    Case Else
                        e.Cancel = True
                End Select
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "Representante"

    ''' <summary>
    ''' Sets the copy checkbox from the selected representative's stored send option.
    ''' CargaOpcionEnvioRepresentante receives the selected code and the fixed argument 2.
    ''' </summary>
    Private Sub cbRepresentante_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRepresentante.SelectedIndexChanged
        Dim NuevoRepresentante As New clsRepresentante("")

        Me.chEnviarCopiaRepresentante.Checked = NuevoRepresentante.CargaOpcionEnvioRepresentante(Me.cbRepresentante.SelectedValue, 2)

    End Sub

#End Region

#Region "Lectura de articulos por el puerto Serie"

    ''' <summary>
    ''' Polls the serial reader buffer. A scan is processed only while this form is the active MDI
    ''' child of Principal. If another form is active, the data stays in the buffer until this form
    ''' becomes active again. The timer is stopped for the whole of the processing and restarted at
    ''' the end, so no new tick starts while a scan is being handled.
    ''' </summary>
    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        Dim CodigoLeido As String
        Dim config As clsAplicacion
        Dim NuevoArticulo As clsDatosArticulo
        Dim nFila, nFila2 As Integer
        Dim cantidad As String
        Dim nCantidad As Double
        Dim NuevoArticulo1 As clsDatosArticulo
        Dim ReferenciaLeida As Object
        Dim busqueda As String
        Dim encontrado As Boolean
        Dim filaConcepto As DataGridViewRow
        Dim nfilaNAdd As Integer
        Dim nCantidad1 As Double
        Dim ReferenciaLeida1 As String
        Dim NuevoArticulo2 As clsDatosArticulo
        Dim encontrado1 As Boolean
        Dim filaConcepto1 As DataGridViewRow
        Dim nfilaNAdd1 As Integer

        If Principal.ActiveMdiChild IsNot Nothing Then
            If Principal.ActiveMdiChild Is Me Then

                TimerLectorPuertoSerie.Stop()
                TimerLectorPuertoSerie.Enabled = False

                ' An empty buffer means nothing was read since the last scan was handled.
                If Not (LectorPuertoSerie.DatosLeidos = "") Then

                    ' Reduces the raw read to the listed characters before any field is extracted
                    ' or any lookup is made.
                    CodigoLeido = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!%$", 1, -1)

                    ' A new clsAplicacion is created on every scan. Its TipoLecturaCB value
                    ' decides how the code is interpreted.
                    config = New clsAplicacion

                    Select Case config.TipoLecturaCB
                        ' Barcode mode: the code is matched exactly against the first barcode
                        ' column, then against the second. A match always adds a new row with
                        ' quantity "1" and never merges with existing rows. If neither column
                        ' matches, nothing is added.
                        Case clsAplicacion.TipoLect.SoloCB

                            NuevoArticulo = New clsDatosArticulo
                            NuevoArticulo.CargarDatosDesdeColumna(CodigoLeido, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")

                            If NuevoArticulo.NArticulo <> 0 Then

                                ' Uses the article's default sales unit and its quantity before
                                ' the row is filled, so the new line is priced in that unit.
                                NuevoArticulo.NMedida = NuevoArticulo.NMedidaVentaDefecto
                                NuevoArticulo.CantidadMedida = NuevoArticulo.CantidadMedidaVentaDefecto

                                nFila = NuevaFilaConceptos()
                                AsignarDatosFilaConceptos(nFila, NuevoArticulo, "1", "")

                                ValidarDatosFila(nFila)
                                CalcularTotal()
                            Else

                                ' Fallback lookup on the second barcode column, using the same
                                ' client and the same exact-match search.
                                NuevoArticulo.CargarDatosDesdeColumna(CodigoLeido, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                                If NuevoArticulo.NArticulo <> 0 Then

                                    NuevoArticulo.NMedida = NuevoArticulo.NMedidaVentaDefecto
                                    NuevoArticulo.CantidadMedida = NuevoArticulo.CantidadMedidaVentaDefecto

                                    nFila2 = NuevaFilaConceptos()
                                    AsignarDatosFilaConceptos(nFila2, NuevoArticulo, "1", "")

                                    ValidarDatosFila(nFila2)
                                    CalcularTotal()
                                End If
                            End If
                        ' Fixed-position mode: reference, quantity and concept text are cut from
                        ' configured 1-based positions with Mid. The length taken is Fin - Ini +
                        ' 1. Example: RefIniCB 1 and RefFinCB 6 on "ABC123000250" give "ABC123".
                        Case clsAplicacion.TipoLect.SoloRC1Ini_Fin

                            ReferenciaLeida = ""
                            cantidad = ""
                            nCantidad = 0
                            busqueda = ""

                            ' A field is taken only if the code reaches its end position.
                            ' Otherwise it stays "", and the reference lookup then runs with an
                            ' empty value.
                            If CodigoLeido.Length >= config.RefFinCB Then
                                ReferenciaLeida = Mid(CodigoLeido, config.RefIniCB, config.RefFinCB - config.RefIniCB + 1)
                            End If

                            If CodigoLeido.Length >= config.CantFinCB Then
                                cantidad = Mid(CodigoLeido, config.CantIniCB, config.CantFinCB - config.CantIniCB + 1)
                            End If

                            If config.CantDecCB < cantidad.Length Then
                                ' The quantity field carries implied decimals, and a comma is put
                                ' before the last CantDecCB digits. For example, "00125" with
                                ' CantDecCB = 2 becomes "001,25", which is 1.25 once converted to
                                ' Double. The conversion uses the current culture, so it relies on
                                ' the comma being the decimal separator. When the field is no
                                ' longer than CantDecCB, including the empty field from a short
                                ' code, or is not a number, nCantidad stays 0.
                                Double.TryParse(Mid(cantidad, 1, cantidad.Length - config.CantDecCB) & "," & Microsoft.VisualBasic.Right(cantidad, config.CantDecCB), nCantidad)
                            End If

                            ' The concept text cut here is appended only to the description of a
                            ' newly created row, never to a merged one.
                            If CodigoLeido.Length >= config.ConcFinCB Then
                                busqueda = Mid(CodigoLeido, config.ConcIniCB, config.ConcFinCB - config.ConcIniCB + 1)
                            End If

                            ' Looks up the reference with an exact match for the current client. A
                            ' result of NArticulo = 0 means no match, and the scan is dropped.
                            NuevoArticulo1 = New clsDatosArticulo
                            NuevoArticulo1.CargarDatosDesdeColumna(ReferenciaLeida, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                            If NuevoArticulo1.NArticulo <> 0 Then

                                ' Merges with the first row whose reference, colour and size all
                                ' equal the found article's. Only that row's quantity grows.
                                ' Example: a row with quantity 2 and a scanned 1.25 ends with
                                ' 3.25.
                                encontrado = False
                                For Each filaConcepto In Me.dgConceptos.Rows
                                    If ExtraeCampo(filaConcepto.Cells(Me.cReferencia.Name).Value, "", "dd/MM/yy") = NuevoArticulo1.Referencia And ExtraeCampo(filaConcepto.Cells(Me.cColor.Name).Value, "", "dd/MM/yy") = NuevoArticulo1.Color And ExtraeCampo(filaConcepto.Cells(Me.cTalla.Name).Value, "", "dd/MM/yy") = NuevoArticulo1.Talla Then
                                        filaConcepto.Cells(Me.cCantidad.Name).Value = TextoNumerico(filaConcepto.Cells(Me.cCantidad.Name).Value, "0", -1, False) + nCantidad
                                        encontrado = True
                                        ValidarDatosFila(filaConcepto.Index)
                                        CalcularTotal()
                                        Exit For
                                    End If
                                Next

                                ' No matching row: a new one is added with the parsed quantity.
                                ' That quantity is 0 if the quantity field was missing or not
                                ' numeric.
                                If Not encontrado Then

                                    NuevoArticulo1.NMedida = NuevoArticulo1.NMedidaVentaDefecto
                                    NuevoArticulo1.CantidadMedida = NuevoArticulo1.CantidadMedidaVentaDefecto

                                    nfilaNAdd = NuevaFilaConceptos()
                                    AsignarDatosFilaConceptos(nfilaNAdd, NuevoArticulo1, nCantidad, "")

                                    ValidarDatosFila(nfilaNAdd)
                                    ' The suffix is added after ValidarDatosFila, so validation
                                    ' sees the plain article text. There is no space between
                                    ' TextoConcepto and the cut text. Example: "X" with
                                    ' TextoConcepto "T" and concept text "B" becomes "X TB".
                                    Me.dgConceptos.Rows(nfilaNAdd).Cells(Me.cArticulo.Name).Value = Me.dgConceptos.Rows(nfilaNAdd).Cells(Me.cArticulo.Name).Value & " " & config.TextoConcepto & busqueda
                                    CalcularTotal()

                                End If
                            End If
                        ' Separated-fields mode: the code is split on SeparadorCB, and the
                        ' reference and quantity are read by zero-based index. A code that does
                        ' not contain the separator is ignored.
                        Case clsAplicacion.TipoLect.VariosRC1
                            ReferenciaLeida1 = ""
                            nCantidad1 = 0
                            If CodigoLeido.Contains(config.SeparadorCB) Then
                                ' Split(...).Length - 1 is the highest valid index. Example:
                                ' "REF9;3" split on ";" gives 2 parts, so indexes 0 and 1 are
                                ' accepted and index 2 would be rejected.
                                If CodigoLeido.Split(config.SeparadorCB).Length - 1 >= config.IndiceCantCB And CodigoLeido.Split(config.SeparadorCB).Length - 1 >= config.IndiceRefCB Then
                                    ReferenciaLeida1 = CodigoLeido.Split(config.SeparadorCB)(config.IndiceRefCB)
                                    nCantidad1 = TextoNumerico(CodigoLeido.Split(config.SeparadorCB)(config.IndiceCantCB), "0", -1, False)

                                    NuevoArticulo2 = New clsDatosArticulo
                                    NuevoArticulo2.CargarDatosDesdeColumna(ReferenciaLeida1, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                                    If NuevoArticulo2.NArticulo <> 0 Then

                                        ' Uses the same merge rule as the fixed-position mode:
                                        ' same reference, colour and size, first match only. New
                                        ' rows here get no concept text appended.
                                        encontrado1 = False
                                        For Each filaConcepto1 In Me.dgConceptos.Rows
                                            If ExtraeCampo(filaConcepto1.Cells(Me.cReferencia.Name).Value, "", "dd/MM/yy") = NuevoArticulo2.Referencia And ExtraeCampo(filaConcepto1.Cells(Me.cColor.Name).Value, "", "dd/MM/yy") = NuevoArticulo2.Color And ExtraeCampo(filaConcepto1.Cells(Me.cTalla.Name).Value, "", "dd/MM/yy") = NuevoArticulo2.Talla Then
                                                filaConcepto1.Cells(Me.cCantidad.Name).Value = TextoNumerico(filaConcepto1.Cells(Me.cCantidad.Name).Value, "0", -1, False) + nCantidad1
                                                encontrado1 = True
                                                ValidarDatosFila(filaConcepto1.Index)
                                                CalcularTotal()
                                                Exit For
                                            End If
                                        Next

                                        If Not encontrado1 Then

                                            NuevoArticulo2.NMedida = NuevoArticulo2.NMedidaVentaDefecto
                                            NuevoArticulo2.CantidadMedida = NuevoArticulo2.CantidadMedidaVentaDefecto

                                            nfilaNAdd1 = NuevaFilaConceptos()
                                            AsignarDatosFilaConceptos(nfilaNAdd1, NuevoArticulo2, nCantidad1, "")

                                            ValidarDatosFila(nfilaNAdd1)
                                            CalcularTotal()
                                        End If
                                    End If
                                End If
                            End If
                    End Select

                    ' The buffer is cleared whether or not an article was found, so a code that
                    ' matches nothing is discarded and never retried.
                    LectorPuertoSerie.DatosLeidos = ""
                End If

                ' Restarts polling. This is reached only on the active-child path, because a tick
                ' for an inactive form never stops the timer.
                TimerLectorPuertoSerie.Enabled = True
                TimerLectorPuertoSerie.Start()
            End If
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Requires a numeric code from the dialog. The chosen record is then loaded, and its number
    ''' and name are written to the two labels that hold this Intrastat field.
    ''' </summary>
    Private Sub btnBuscarNaturalezaTransaccionIntrasat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarNaturalezaTransaccionIntrasat.Click
        Dim NuevoFormulario As New dlgBuscador
        Dim NuevaNTI As clsNaturalezaTransaccionIntrastat

        NuevoFormulario.Owner = Me
        NuevoFormulario.TipoBuscador = dlgBuscador.Buscadores.NaturalezasTransaccionesIntrastat
        NuevoFormulario.ShowDialog()
        If IsNumeric(NuevoFormulario.Codigo) Then

            NuevaNTI = New clsNaturalezaTransaccionIntrastat(NuevoFormulario.Codigo)
            lbNNaturalezaTransaccionIntrastat.Text = NuevaNTI.NNaturalezaTransaccion
            lbNombreNaturalezaTransaccionIntrastat.Text = NuevaNTI.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the transaction-nature lookup: a numeric code is required, then the
    ''' transport mode's number and name go to their labels.
    ''' </summary>
    Private Sub btnBuscarModoTransporteIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarModoTransporteIntrastat.Click
        Dim NuevoFormulario As New dlgBuscador
        Dim NuevoMTI As clsModoTransporteIntrastat

        NuevoFormulario.Owner = Me
        NuevoFormulario.TipoBuscador = dlgBuscador.Buscadores.ModosTransporteIntrastat
        NuevoFormulario.ShowDialog()
        If IsNumeric(NuevoFormulario.Codigo) Then

            NuevoMTI = New clsModoTransporteIntrastat(NuevoFormulario.Codigo)
            lbNModoTransporteIntrastat.Text = NuevoMTI.NModoTransporte
            lbNombreModoTransporteIntrastat.Text = NuevoMTI.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Same pattern: a numeric code is required, then the port's number and name are shown.
    ''' </summary>
    Private Sub btnBuscarPuertoIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPuertoIntrastat.Click
        Dim NuevoFormulario As New dlgBuscador
        Dim NuevoPI As clsPuertoIntrastat

        NuevoFormulario.Owner = Me
        NuevoFormulario.TipoBuscador = dlgBuscador.Buscadores.PuertosIntrastat
        NuevoFormulario.ShowDialog()
        If IsNumeric(NuevoFormulario.Codigo) Then

            NuevoPI = New clsPuertoIntrastat(NuevoFormulario.Codigo)
            lbNPuertoIntrastat.Text = NuevoPI.NPuerto
            lbNombrePuertoIntrastat.Text = NuevoPI.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Unlike the numeric lookups above, any non-empty code is accepted here before the Incoterm is
    ''' loaded.
    ''' </summary>
    Private Sub btnBuscarIncotermIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarIncotermIntrastat.Click
        Dim NuevoFormulario As New dlgBuscador
        Dim NuevoINI As clsIncotermIntrastat

        NuevoFormulario.Owner = Me
        NuevoFormulario.TipoBuscador = dlgBuscador.Buscadores.IncotermsIntrastat
        NuevoFormulario.ShowDialog()
        If NuevoFormulario.Codigo <> "" Then

            NuevoINI = New clsIncotermIntrastat(NuevoFormulario.Codigo)
            lbNIncotermIntrastat.Text = NuevoINI.NIncoterm
            lbNombreIncotermIntrastat.Text = NuevoINI.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Any non-empty code is accepted. The regime is always loaded as the Expedicion type,
    ''' whichever regime list the dialog showed.
    ''' </summary>
    Private Sub btnBuscarRegimenEstadisticoIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRegimenEstadisticoIntrastat.Click
        Dim NuevoFormulario As New dlgBuscador
        Dim NuevoRESI As clsRegimenEstadisticoIntrastat

        NuevoFormulario.Owner = Me
        NuevoFormulario.TipoBuscador = dlgBuscador.Buscadores.RegimenesEstadisticosIntrastat
        NuevoFormulario.ShowDialog()
        If NuevoFormulario.Codigo <> "" Then

            NuevoRESI = New clsRegimenEstadisticoIntrastat(NuevoFormulario.Codigo, clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Expedicion)
            lbNRegimenEstadisticoIntrastat.Text = NuevoRESI.NRegimen
            lbNombreRegimenEstadisticoIntrastat.Text = NuevoRESI.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Clears both labels, which leaves this Intrastat field empty on the form.
    ''' </summary>
    Private Sub btnBorrarNaturalezaTransaccionIntrasat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarNaturalezaTransaccionIntrasat.Click
        lbNNaturalezaTransaccionIntrastat.Text = ""
        lbNombreNaturalezaTransaccionIntrastat.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the number and the name of the transport mode.
    ''' </summary>
    Private Sub btnBorrarModoTransporteIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarModoTransporteIntrastat.Click
        lbNModoTransporteIntrastat.Text = ""
        lbNombreModoTransporteIntrastat.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the number and the name of the port.
    ''' </summary>
    Private Sub btnBorrarPuertoIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarPuertoIntrastat.Click
        lbNPuertoIntrastat.Text = ""
        lbNombrePuertoIntrastat.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the number and the name of the Incoterm.
    ''' </summary>
    Private Sub btnBorrarIncotermIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarIncotermIntrastat.Click
        lbNIncotermIntrastat.Text = ""
        lbNombreIncotermIntrastat.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the number and the name of the statistical regime.
    ''' </summary>
    Private Sub btnBorrarRegimenEstadisticoIntrastat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarRegimenEstadisticoIntrastat.Click
        lbNRegimenEstadisticoIntrastat.Text = ""
        lbNombreRegimenEstadisticoIntrastat.Text = ""
    End Sub

    ''' <summary>
    ''' On each tick, shows the progress panel while ProgresoActualizacionEnvioCorreoPedido has
    ''' text. It then reloads the invoice's send history and rebuilds the grid from scratch, so the
    ''' grid's selection does not carry over from one tick to the next. Each row shows the date as
    ''' day/month/two-digit year with hours and minutes, followed by the client and representative
    ''' flags.
    ''' </summary>
    Private Sub TimerHistorial_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHistorial.Tick
        Dim drHistorialEnvio As dsAplicacion.HistorialEnvioRow

        If ProgresoActualizacionEnvioCorreoPedido <> "" Then
            pEnviando.Visible = True
            lbEnviando.Text = ProgresoActualizacionEnvioCorreoPedido
        Else
            pEnviando.Visible = False
            lbEnviando.Text = ""
        End If

        Factura.RecargarHistorial()

        dgHistorial.Rows.Clear()
        For Each drHistorialEnvio In Factura.dtHistorialEnvios
            dgHistorial.Rows.Add(Format(drHistorialEnvio.Fecha, "dd/MM/yy HH:mm"), drHistorialEnvio.ACliente, drHistorialEnvio.ARepresentante)
        Next
    End Sub


#Region "Copia de cliente"
    ''' <summary>
    ''' The panel with the client-copy options is visible only while the checkbox is ticked.
    ''' </summary>
    Private Sub chEnviarCopiaCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEnviarCopiaCliente.CheckedChanged
        If Me.chEnviarCopiaCliente.Checked Then
            Me.pEnvioCopiaCliente.Visible = True
        Else
            Me.pEnvioCopiaCliente.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The e-mail address box is shown only while the e-mail option is selected.
    ''' </summary>
    Private Sub rbEnvioEMail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnvioEMail.CheckedChanged
        If Me.rbEnvioEMail.Checked Then
            Me.txtEmailEnvioCliente.Visible = True
        Else
            Me.txtEmailEnvioCliente.Visible = False
        End If
    End Sub
    Private Sub rbEnvioFax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnvioFax.CheckedChanged
    End Sub
    Private Sub rbEnvioCorreoPostal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnvioCorreoPostal.CheckedChanged
    End Sub
#End Region

    ''' <summary>
    ''' Resends only when Factura already has a client or representative copy flag set. The
    ''' checkboxes on the form are not consulted here. The send method is taken from the three radio
    ''' buttons just before EnviarCopias runs.
    ''' </summary>
    Private Sub btnReenviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReenviar.Click
        If Factura.EnviarCopiaCliente Or Factura.EnviarCopiaRepresentante Then
            Factura.PorCorreo = rbEnvioCorreoPostal.Checked
            Factura.PorEmail = rbEnvioEMail.Checked
            Factura.PorFax = rbEnvioFax.Checked
            Factura.EnviarCopias()
        End If
    End Sub

    ''' <summary>
    ''' Links a prepaid deposit to the due-date row of the first selected cell. The user must first
    ''' select a due date and then a client. On OK, the deposit number is stored in the row's Tag
    ''' and the row is coloured light green. If the dialog is cancelled, the row is left untouched.
    ''' </summary>
    Private Sub btnCancelarEntregas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarEntregas.Click
        Dim edAuxiliar As dlgSeleccionarEntregaACuenta


        If dgVencimientos.SelectedCells.Count > 0 Then
            If txtNCliente.Text <> "" Then
                edAuxiliar = New dlgSeleccionarEntregaACuenta
                edAuxiliar.Owner = Me
                edAuxiliar.nCliente = txtNCliente.Text
                If edAuxiliar.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    dgVencimientos.Rows(dgVencimientos.SelectedCells(0).RowIndex).Tag = edAuxiliar.NEntrega
                    dgVencimientos.Rows(dgVencimientos.SelectedCells(0).RowIndex).DefaultCellStyle.BackColor = Drawing.Color.LightGreen
                End If
            Else
                MsgBox("Debe seleccionar algun cliente para ver sus entregas")
            End If
        Else
            MsgBox("Debe seleccionar algun vencimiento para descontar la entrega")
        End If
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub
End Class
