''' <summary>
''' Collects per-row raw material quantities and warehouse locations for one production order line,
''' for delivery to a supplier, reception, consumption or return depending on Accion. The caller
''' sets NOrden, IDLinea, Accion and ValidacionOficina before showing the form, because Load uses
''' them to pick captions and columns and to fill the grid from the order's consumption summary.
''' Quantities arrive through the on-screen keypad, the Consumir column, the serial barcode reader
''' polled by a timer, or the scale, and ValidarLoteFila checks lots wherever one is set. A location
''' is either filled automatically by ActualizarUbicacionesFila or chosen in dlgSeleccionUbicacion
''' and kept in the cell's Tag. Accept turns the grid into dtMateriasPrimas and sets Ok for the
''' caller.
''' </summary>
Public Class dlgEntregaRecepcionConsumoMP
    ''' <summary>
    ''' Order number used for the summary query in Load, for the mixed-lot check in ValidarLoteFila
    ''' and for the weighing dialog, so it must be set before the form loads.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    Public ConsumoMateriaPrima As clsOrdenProduccion.ConsumosMateriaPrima = clsOrdenProduccion.ConsumosMateriaPrima.Agrupado
    ''' <summary>
    ''' Mode read only in Load: 0 delivery to supplier, 1 reception, 2 consumption, 3 return; any
    ''' other value keeps the designer captions and column setup.
    ''' </summary>
    Public Accion As Integer
    ''' <summary>
    ''' Office mode: smaller font, quantity typed directly into the grid, no keypad for quantity or
    ''' lot, and barcode scans never open the weighing dialog.
    ''' </summary>
    Public ValidacionOficina As Boolean
    ''' <summary>
    ''' Set to True only by Accept after every check passes; Cancel sets it to False, so the caller
    ''' reads dtMateriasPrimas only when this is True.
    ''' </summary>
    Public Ok As Boolean

    ''' <summary>
    ''' Editing control of the quantity cell, kept so CellEndEdit can detach the same TextChanged
    ''' handler that EditingControlShowing attached.
    ''' </summary>
    Private texto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Output filled by Accept: one row per grid row, or one row per chosen location when a
    ''' breakdown exists, with material, colour, lot, the four location parts and the quantity.
    ''' </summary>
    Public dtMateriasPrimas As DataTable

    ''' <summary>
    ''' Modes and column visibility are set before the data is bound, and locations are computed
    ''' only after binding, because ActualizarUbicacionesFila reads each row's material, colour and
    ''' lot cells.
    ''' </summary>
    Private Sub dlgEntregaRecepcionConsumoMP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()

        If ValidacionOficina = True Then
            Label1.Visible = False
            Me.Font = New Font("Verdana", 8) 'Letra pequeña para caber más información en el formulario
            dgMateriasPrimas.Font = New Font("Verdana", 8) 'Letra pequeña para caber más información en el formulario

            dgMateriasPrimas.RowTemplate.DefaultCellStyle.Font = New Font("Verdana", 8)
            dgMateriasPrimas.RowTemplate.Height = 30

            Me.BackColor = System.Drawing.SystemColors.Control 'Quitamos el color gris porque la pantalla hay mucho más espacio para visualizar
            ' Only in office mode does this make the quantity column editable in place; on the
            ' terminal the quantity is set through the keypad opened in CellClick.
            cCantidad.ReadOnly = False
        End If


        ' Pending reader data is cleared so a scan made before the dialog opened is not applied to
        ' this order; the timer then polls for new scans.
        If TerminalProduccion.ActivarLector = True Then
            LectorPuertoSerie.DatosLeidos = ""
            tmrLectorCodigosBarras.Enabled = True
        End If

        If Accion = 0 Then
            Me.Text = "Entrega de Materia Prima a Proveedor"
            Me.Label1.Text = "ENTREGA DE MATERIA PRIMA A PROVEEDOR"
            cCantidad.HeaderText = "Cantidad Entregada"
            cConsumir.Visible = False
            cCantidadPteConsumir.Visible = False
        ElseIf Accion = 1 Then
            Me.Text = "Recepción de Materia Prima a Proveedor"
            Me.Label1.Text = "RECEPCIÓN DE MATERIA PRIMA A PROVEEDOR"
            cCantidad.HeaderText = "Cantidad Recibida"
            cConsumir.Visible = False
            cCantidadPteConsumir.Visible = False
        ElseIf Accion = 2 Then
            Me.Text = "Consumo de Materia Prima"
            Me.Label1.Text = "CONSUMO DE MATERIA PRIMA"
            cCantidad.HeaderText = "Cantidad Consumir"
            ' On the terminal, either the user types the quantity, or the pending quantity is
            ' shown with a Consumir column that copies the whole pending amount into the quantity
            ' cell.
            If Not ValidacionOficina Then
                If TerminalProduccion.SeleccionCantidadConsumirMP = True Then
                    cCantidad.Visible = True
                    cCantidadPteConsumir.Visible = False
                    cConsumir.Visible = False
                Else
                    cCantidad.Visible = False
                    cCantidadPteConsumir.Visible = True
                    cConsumir.Visible = True
                End If
            Else
                cCantidad.Visible = True
                cCantidadPteConsumir.Visible = False
                cConsumir.Visible = False
            End If
        ElseIf Accion = 3 Then
            Me.Text = "Devolución de Materia Prima"
            Me.Label1.Text = "DEVOLUCIÓN DE MATERIA PRIMA"
            cCantidad.HeaderText = "Cantidad Devolver"
            cCantidad.Visible = True
            cCantidadPteConsumir.Visible = False
            cConsumir.Visible = False
        End If

        Dim OrdenProduccion As New clsOrdenProduccion(Me.NOrden)

        Dim dtInfo As New DataTable

        dgMateriasPrimas.AutoGenerateColumns = False
        ' With AutoGenerateColumns off, only the designer columns are shown, bound to the summary
        ' table's fields.
        dtInfo = clsOrdenProduccion.ObtenerResumenConsumoMateriaPrima(Me.NOrden, Me.IDLinea)
        dgMateriasPrimas.DataSource = dtInfo

        'Cargamos las ubicaciones
        For Each row As DataGridViewRow In dgMateriasPrimas.Rows
            ' Each row gets an initial location so rows with a single stock location need no
            ' manual choice before Accept.
            ActualizarUbicacionesFila(row)
        Next
        ' No row starts selected, so the scale and lot buttons ask for a selection until the user
        ' picks a row.
        dgMateriasPrimas.ClearSelection()

        'VERIFICAMOS SI ESTÁ INSTALADA O ACTIVADA LA BÁSCULA
        If BasculaProduccion.Activado = True Then
            btnPesarBascula.Visible = True
        End If

        'Comprobamos si está configurada la validación de lotes en la entrada
        Dim dtConfig As New DataTable
        Dim ValidacionObligatoria As Boolean
        ' Only the first configuration row is read; with no rows ValidacionObligatoria stays False
        ' and the validated-lots button stays hidden.
        ConsultaSQL("SELECT * FROM ConfiguracionValidacionLotesEntrada", dtConfig, -1)
        If dtConfig.Rows.Count > 0 Then
            ValidacionObligatoria = ExtraeCampo(dtConfig.Rows(0)("RequerirValidacion"), False, "dd/MM/yy")
        End If
        If ModuloControlLotes And ValidacionObligatoria = True Then
            btnLotesValidados.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' With the warehouse module on, queries locations holding available stock for the row's
    ''' material, colour and lot, largest quantity first; exactly one location is written as
    ''' "NAlmacen-NPasillo-Hilera-Altura", e.g. "01-3-2-1", and coloured green, while zero or
    ''' several leave "Pte. Especificar" in salmon so Accept blocks until the user chooses. Accept
    ''' later splits this text on "-", so the four-part format must be kept.
    ''' </summary>
    Private Sub ActualizarUbicacionesFila(ByVal Row As DataGridViewRow)
        If moduloAlmacen = True Then
            Dim Materia As New clsMateriasPrimas(Row.Cells(cNMateriaPrima.Index).Value)

            ' The lot filters the stock only when both the material and the lot module control
            ' lots.
            Dim dtUbicaciones As DataTable = clsMateriasPrimas.CargarUbicacionesStockDisponible(Row.Cells(cNMateriaPrima.Index).Value, "", Row.Cells(cColor.Index).Value, Row.Cells(cNLoteMP.Index).Value, "", clsMateriasPrimas.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, Materia.ControlLotes And ModuloControlLotes)
            If dtUbicaciones.Rows.Count = 1 Then
                Row.Cells(cUbicacion.Index).Value = dtUbicaciones.Rows(0)("NAlmacen") & "-" & dtUbicaciones.Rows(0)("NPasillo") & "-" & dtUbicaciones.Rows(0)("Hilera") & "-" & dtUbicaciones.Rows(0)("Altura")
                Row.Cells(cUbicacion.Index).Style.BackColor = Color.LightGreen
            Else
                Row.Cells(cUbicacion.Index).Value = "Pte. Especificar"
                Row.Cells(cUbicacion.Index).Style.BackColor = Color.Salmon
            End If
        Else
            ' Without the warehouse module every row gets the same fixed four-part location, so
            ' Accept can always split it.
            Row.Cells(cUbicacion.Index).Value = "01-1-1-1"
            Row.Cells(cUbicacion.Index).Style.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub ConfiguracionVersionModulos()
        If ModuloControlLotes = True Then
            cNLoteMP.Visible = True
        Else
            cNLoteMP.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Runs three checks in order, each stopping at the first failure with a message: some non-zero
    ''' quantity, valid lots, resolved locations; only then is the result built and the form closed.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        'Cargamos todas las materias primas con cantidad para devolver a la variable pública
        Dim Primera As Boolean
        ' Empty cells count as 0, so at least one row needs a non-zero quantity; rows "0" and
        ' "2.5" pass, rows "" and "0" do not.
        For Each Fila As DataGridViewRow In dgMateriasPrimas.Rows
            If CDec(TextoNumerico(ExtraeCampo(Fila.Cells(cCantidad.Index).Value, 0, "dd/MM/yy"), "0", -1, False)) <> 0 Then
                Primera = True
            End If
        Next
        If Primera = False Then
            MsgBox("Atención: Debe especificar la cantidad", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Only rows with a quantity are checked, so an unused lot-controlled row with no lot does
        ' not block Accept.
        If ModuloControlLotes Then
            Dim ErrorLote As String = ""
            For Each Fila As DataGridViewRow In dgMateriasPrimas.Rows
                If CStr(Fila.Cells(cCantidad.Name).Value) <> "" Then
                    If Not ValidarLoteFila(Fila, ErrorLote) Then
                        MsgBox(ErrorLote, MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            Next
        End If

        For Each Fila As DataGridViewRow In dgMateriasPrimas.Rows
            ' A row with a quantity whose location is still pending blocks Accept; rows without a
            ' quantity are allowed to stay pending.
            If CStr(Fila.Cells(cUbicacion.Name).Value) = "Pte. Especificar" And CStr(Fila.Cells(cCantidad.Name).Value) <> "" Then
                MsgBox("Atención: Debe especificar la ubicación para la materia prima " & CStr(Fila.Cells(cMateriaPrima.Name).Value), MsgBoxStyle.Information)
                Exit Sub
            End If
        Next

        ' Columns added by name only are string columns, so quantities and location parts are
        ' passed on as text.
        Dim dtResultado As New DataTable()
        dtResultado.Columns.Add("NMateriaPrima")
        dtResultado.Columns.Add("Color")
        dtResultado.Columns.Add("NLote")
        dtResultado.Columns.Add("NAlmacen")
        dtResultado.Columns.Add("NPasillo")
        dtResultado.Columns.Add("Hilera")
        dtResultado.Columns.Add("Altura")
        dtResultado.Columns.Add("Cantidad")

        Dim dtInf As DataTable

        Dim drResultado As DataRow
        ' Every grid row produces output, including rows without a quantity, which carry an empty
        ' Cantidad and no location.
        For Each dgFila As DataGridViewRow In dgMateriasPrimas.Rows
            ' No Tag means the location is the single text in the cell; a Tag holds the breakdown
            ' returned by dlgSeleccionUbicacion.
            If IsNothing(dgFila.Cells(cUbicacion.Name).Tag) Then
                drResultado = dtResultado.NewRow
                drResultado("NMateriaPrima") = dgFila.Cells(cNMateriaPrima.Name).Value
                drResultado("Color") = dgFila.Cells(cColor.Name).Value
                drResultado("NLote") = dgFila.Cells(cNLoteMP.Name).Value
                drResultado("Cantidad") = dgFila.Cells(cCantidad.Name).Value

                If CStr(dgFila.Cells(cCantidad.Name).Value) <> "" And CStr(dgFila.Cells(cUbicacion.Name).Value) <> "" Then
                    Dim partes() As String
                    ' Split on "-": "01-3-2-1" gives almacén 01, pasillo 3, hilera 2, altura 1.
                    partes = dgFila.Cells(cUbicacion.Name).Value.ToString.Split("-"c)
                    drResultado("NAlmacen") = partes(0)
                    drResultado("NPasillo") = partes(1)
                    drResultado("Hilera") = partes(2)
                    drResultado("Altura") = partes(3)
                End If
                dtResultado.Rows.Add(drResultado)
            Else
                ' Each breakdown row becomes its own result row with its own quantity, e.g. rows
                ' with Cant 3 and 2 give two result rows of 3 and 2; the grid's quantity cell is
                ' not used here.
                dtInf = dgFila.Cells(cUbicacion.Name).Tag

                For Each drUbi As DataRow In dtInf.Rows
                    drResultado = dtResultado.NewRow
                    drResultado("NMateriaPrima") = dgFila.Cells(cNMateriaPrima.Name).Value
                    drResultado("Color") = dgFila.Cells(cColor.Name).Value
                    drResultado("NLote") = dgFila.Cells(cNLoteMP.Name).Value
                    drResultado("Cantidad") = drUbi("Cant")
                    drResultado("NAlmacen") = drUbi("NAlmacen")
                    drResultado("NPasillo") = drUbi("NPasillo")
                    drResultado("Hilera") = drUbi("Hilera")
                    drResultado("Altura") = drUbi("Altura")
                    dtResultado.Rows.Add(drResultado)
                Next
            End If
        Next

        dtMateriasPrimas = dtResultado

        ' The reader timer is stopped before closing so no tick runs against the closing form.
        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()

        Me.Ok = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching dtMateriasPrimas; Ok False tells the caller to ignore it.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()

        Me.Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Dispatches by clicked column; clicks on the header row (index -1) are ignored.
    ''' </summary>
    Private Sub dgMateriasPrimas_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellClick
        If e.RowIndex >= 0 Then
            If dgMateriasPrimas.Columns(e.ColumnIndex).Name = cCantidad.Name And ValidacionOficina = False Then
                Dim dlgTeclado As New dlgTeclado
                dlgTeclado.Owner = Me
                dlgTeclado.numerico = True
                dlgTeclado.btnPunto.Visible = True
                If dlgTeclado.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value = dlgTeclado.Texto.Text
                    ' Green marks the row as entered.
                    dgMateriasPrimas.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen

                    ' A new quantity invalidates a location breakdown made for the old one, so the
                    ' text goes back to pending and Accept will demand a new choice.
                    If dgMateriasPrimas(cUbicacion.Index, e.RowIndex).Value = "Varias" Then
                        dgMateriasPrimas(cUbicacion.Index, e.RowIndex).Value = "Pte. Especificar"
                        dgMateriasPrimas(cUbicacion.Index, e.RowIndex).Style.BackColor = Color.Salmon
                    End If 'Reseteamos las ubicaciones porque puede implicar que seleccione otra diferente por la cantidad
                End If
                dlgTeclado.Dispose()
            ElseIf dgMateriasPrimas.Columns(e.ColumnIndex).Name = cNLoteMP.Name And ValidacionOficina = False Then
                Dim dlgTeclado As New dlgTeclado
                dlgTeclado.Owner = Me
                If dlgTeclado.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim Error1 As String = ""
                    dgMateriasPrimas.Item(e.ColumnIndex, e.RowIndex).Value = dlgTeclado.Texto.Text
                    If Not ValidarLoteFila(dgMateriasPrimas.Rows(e.RowIndex), Error1) Then
                        MsgBox(Error1, MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ActualizarUbicacionesFila(dgMateriasPrimas.Rows(e.RowIndex))
                End If
            ElseIf dgMateriasPrimas.Columns(e.ColumnIndex).Name = cUbicacion.Name Then
                ' The location dialog distributes the row's quantity, so a quantity is required
                ' first.
                If CStr(dgMateriasPrimas.Item(cCantidad.Name, e.RowIndex).Value) = "" Then
                    MsgBox("Atención: Debe especificar la cantidad.", MsgBoxStyle.Information)
                    Exit Sub
                End If

                'CREAR Y ACTIVAR PANTALLA SELECCIÓN UBICACIÓN
                Dim Materia As New clsMateriasPrimas(dgMateriasPrimas.Item(cNMateriaPrima.Name, e.RowIndex).Value)
                Dim dlgUbicaciones As New dlgSeleccionUbicacion
                ' Any earlier breakdown is passed in so the dialog can start from it.
                dlgUbicaciones.dtUbicaciones = dgMateriasPrimas.Item(cUbicacion.Name, e.RowIndex).Tag
                dlgUbicaciones.NProducto = dgMateriasPrimas.Item(cNMateriaPrima.Name, e.RowIndex).Value
                dlgUbicaciones.Color = dgMateriasPrimas.Item(cColor.Name, e.RowIndex).Value
                dlgUbicaciones.ControlarLotes = Materia.ControlLotes And ModuloControlLotes
                dlgUbicaciones.NLote = dgMateriasPrimas.Item(cNLoteMP.Name, e.RowIndex).Value
                dlgUbicaciones.Cantidad = dgMateriasPrimas.Item(cCantidad.Name, e.RowIndex).Value
                dlgUbicaciones.TipoProducto = 1
                dlgUbicaciones.Owner = Me
                dlgUbicaciones.ValidacionOficina = Me.ValidacionOficina
                dlgUbicaciones.ShowDialog()
                If dlgUbicaciones.OK = True Then
                    ' The breakdown is stored in the Tag, which Accept prefers over the cell text.
                    dgMateriasPrimas.Item(cUbicacion.Name, e.RowIndex).Tag = dlgUbicaciones.dtUbicaciones
                    If dlgUbicaciones.dtUbicaciones.Rows.Count >= 1 Then dgMateriasPrimas.Item(cUbicacion.Name, e.RowIndex).Value = "Varias"
                    dgMateriasPrimas.Item(cUbicacion.Name, e.RowIndex).Style.BackColor = Color.LightGreen
                End If
            ElseIf dgMateriasPrimas.Columns(e.ColumnIndex).Name = cConsumir.Name Then
                ' Consumir copies the whole pending quantity, e.g. pending 4.5 sets the quantity
                ' to 4.5; nothing is left to consume at zero or below.
                If CDbl(dgMateriasPrimas.Item(cCantidadPteConsumir.Index, e.RowIndex).Value) <= 0 Then
                    MsgBox("Atención: Ya se ha consumido totalmente la materia prima seleccionada", MsgBoxStyle.Information)
                    Exit Sub
                End If
                dgMateriasPrimas.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
                dgMateriasPrimas.Item(cCantidad.Index, e.RowIndex).Value = dgMateriasPrimas.Item(cCantidadPteConsumir.Index, e.RowIndex).Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Attaches numeric formatting to the editor only when the selected cell is in the quantity
    ''' column.
    ''' </summary>
    Private Sub dgMateriasPrimas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMateriasPrimas.EditingControlShowing
        If dgMateriasPrimas.SelectedCells.Count > 0 Then 'Comprobamos si hay celdas seleccionadas
            Dim NColumna As String
            NColumna = dgMateriasPrimas.Columns(dgMateriasPrimas.SelectedCells(0).ColumnIndex).Name 'Cogemos el nombre de la columna
            If NColumna = cCantidad.Name Then
                texto = e.Control
                texto.AutoCompleteMode = AutoCompleteMode.None
                ' The grid can reuse the same editing control for later edits, so CellEndEdit
                ' removes this handler to keep it from being attached more than once.
                AddHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    Public Sub editingControlNum_TextChanged(sender As Object, e As EventArgs)
        ' Formats the typed text through FormatoTextBox on every change.
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub dgMateriasPrimas_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellEndEdit
        If texto IsNot Nothing Then
            RemoveHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' The timer is disabled while a scan is handled so message boxes or dialogs opened here cannot
    ''' trigger another tick before it ends.
    ''' </summary>
    Private Sub tmrLectorCodigosBarras_Tick(sender As Object, e As System.EventArgs) Handles tmrLectorCodigosBarras.Tick
        tmrLectorCodigosBarras.Enabled = False

        Dim DatosLeidos As String = TerminalProduccion.LectorPuertoSerie.DatosLeidos
        If DatosLeidos <> "" Then
            ' The shared buffer is cleared before processing so the same scan is not handled
            ' twice.
            TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""

            Try
                ' Scans of five characters or fewer are ignored; longer ones are read as
                ' "code/lot", e.g. "ABC123/L7" gives code ABC123 and lot L7.
                If Len(DatosLeidos) > 5 Then
                    Dim datosMateria() As String = Mid(DatosLeidos.Trim, 1).Split("/"c)
                    If datosMateria.Length > 0 Then
                        Dim DatosMateriaPrima As New clsDatosMateriaPrima
                        ' Looks up the material whose barcode equals the first part exactly.
                        DatosMateriaPrima.CargarDatosDesdeColumna(datosMateria(0), clsDatosMateriaPrima.ColumnasDatos.CodBarras, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", "", False, "")
                        If DatosMateriaPrima.NMateriaPrima > 0 Then
                            ' One part consumes without a lot; two parts are used only for
                            ' lot-controlled materials; other part counts are ignored without a
                            ' message.
                            If datosMateria.Length = 1 Then
                                If ConsumirMateriaPrima(DatosMateriaPrima.NMateriaPrima, DatosMateriaPrima.Color, "") = True Then
                                End If
                            ElseIf datosMateria.Length = 2 And DatosMateriaPrima.ControlLotes = True Then
                                If ConsumirMateriaPrima(DatosMateriaPrima.NMateriaPrima, DatosMateriaPrima.Color, datosMateria(1)) = True Then
                                End If
                            End If
                        Else
                            MsgBox("La Materia Prima seleccionada no existe", MsgBoxStyle.Exclamation)
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any error while handling a scan is shown, and the timer is still re-enabled
                ' below.
                MsgBox("Error al procesar la lectura: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

        tmrLectorCodigosBarras.Enabled = True
    End Sub

    ''' <summary>
    ''' Acts on the first grid row matching material and colour and returns True once it is handled;
    ''' with no match it reports that the material is not allowed and returns False. A lot from the
    ''' scan is set, validated and used to refresh the location before the quantity is filled.
    ''' </summary>
    Private Function ConsumirMateriaPrima(ByVal NMateriaPrima As String, ByVal Color As String, Optional ByVal NLote As String = "") As Boolean
        For Each FilaMP As DataGridViewRow In dgMateriasPrimas.Rows
            If FilaMP.Cells(cNMateriaPrima.Name).Value = NMateriaPrima And FilaMP.Cells(cColor.Name).Value = Color Then
                If NLote <> "" And ModuloControlLotes Then
                    FilaMP.Cells(cNLoteMP.Name).Value = NLote
                    Dim Error1 As String = ""
                    If Not ValidarLoteFila(FilaMP, Error1) Then
                        MsgBox(Error1, MsgBoxStyle.Exclamation)
                        Return False
                    End If
                    ActualizarUbicacionesFila(FilaMP)
                End If

                ' Kg rows on the terminal with an active scale are weighed and the weight is added
                ' to the current quantity, e.g. 2 already entered plus 1.5 weighed gives 3.5; the
                ' reader timer stays off while the weighing dialog is open.
                If BasculaProduccion.Activado = True And FilaMP.Cells(cMedida.Name).Value = "Kg" And ValidacionOficina = False Then
                    tmrLectorCodigosBarras.Enabled = False
                    Dim PesajeMP As New dlgPesajeMP
                    PesajeMP.NOrden = NOrden
                    PesajeMP.IDLinea = IDLinea
                    PesajeMP.NMateriaPrima = NMateriaPrima
                    PesajeMP.Color = Color
                    PesajeMP.NLote = NLote
                    PesajeMP.Owner = Me
                    If PesajeMP.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        FilaMP.Cells(cCantidad.Name).Value = CDec(TextoNumerico(FilaMP.Cells(cCantidad.Name).Value, "0", -1, False)) + PesajeMP.PesoTotal
                        ' The scale's lot is used only when the row has none, and the location is
                        ' refreshed for it.
                        If CStr(FilaMP.Cells(cNLoteMP.Name).Value) = "" Then
                            FilaMP.Cells(cNLoteMP.Name).Value = PesajeMP.NLote
                            ActualizarUbicacionesFila(FilaMP)
                        End If
                        FilaMP.DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
                    End If
                    tmrLectorCodigosBarras.Enabled = True
                Else
                    ' Without weighing, the whole pending quantity replaces any quantity already
                    ' entered.
                    FilaMP.Cells(cCantidad.Name).Value = FilaMP.Cells(cCantidadPteConsumir.Name).Value
                    FilaMP.DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
                End If
                Return True
            End If
        Next
        MsgBox("La Materia Prima seleccionada no está permitida para el artículo actual", MsgBoxStyle.Exclamation)
        Return False
    End Function

    Private Sub dgMateriasPrimas_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellContentClick

    End Sub

    ''' <summary>
    ''' Returns True when the lot module is off. For lot-controlled materials the checks run in
    ''' order: lot given, lot exists, lot validated, and no other lot already consumed for this
    ''' material on this order line; materials without lot control must have no lot. The first
    ''' failure's message goes into Errores.
    ''' </summary>
    Private Function ValidarLoteFila(ByVal Row As DataGridViewRow, ByRef Errores As String) As Boolean
        If ModuloControlLotes Then
            Dim Materia As New clsMateriasPrimas(Row.Cells(cNMateriaPrima.Name).Value)
            If Materia.ControlLotes Then
                If CStr(Row.Cells(cNLoteMP.Name).Value) = "" Then
                    Errores = "Atención: Debe especificar el lote para la materia prima " & CStr(Row.Cells(cMateriaPrima.Name).Value)
                    Return False
                End If
                If Not clsMateriasPrimas.ExisteLote(Row.Cells(cNMateriaPrima.Name).Value, Row.Cells(cColor.Name).Value, Row.Cells(cNLoteMP.Name).Value) Then
                    Errores = "Atención: El lote seleccionado no existe para la materia prima " & CStr(Row.Cells(cMateriaPrima.Name).Value)
                    Return False
                End If
                If Not clsMateriasPrimas.LoteValidado(Row.Cells(cNMateriaPrima.Name).Value, Row.Cells(cColor.Name).Value, Row.Cells(cNLoteMP.Name).Value) Then
                    Errores = "Atención: El lote seleccionado no está validado para la materia prima " & CStr(Row.Cells(cMateriaPrima.Name).Value)
                    Return False
                End If
                If clsOrdenProduccion.ComprobarConsumoLoteDiferenteMateriaPrima(NOrden, IDLinea, Row.Cells(cNMateriaPrima.Name).Value, Row.Cells(cNLoteMP.Name).Value) Then
                    Errores = "Atención: Ya se ha consumido esta materia prima con otro número de lote. No se pueden mezclar lotes " & CStr(Row.Cells(cMateriaPrima.Name).Value)
                    Return False
                End If
            Else
                If CStr(Row.Cells(cNLoteMP.Name).Value) <> "" Then
                    Errores = "Atención: No debe especificar lote para la materia prima " & CStr(Row.Cells(cMateriaPrima.Name).Value)
                    Return False
                End If
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Weighs the row of the first selected cell and adds the weight to its quantity.
    ''' </summary>
    Private Sub btnPesarBascula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesarBascula.Click
        If dgMateriasPrimas.SelectedCells.Count > 0 Then
            Dim Row As Integer = dgMateriasPrimas.SelectedCells(0).RowIndex
            If Row >= 0 Then
                Dim PesajeMP As New dlgPesajeMP
                PesajeMP.NOrden = NOrden
                PesajeMP.IDLinea = IDLinea
                PesajeMP.NMateriaPrima = dgMateriasPrimas.Rows(Row).Cells(cNMateriaPrima.Name).Value
                PesajeMP.Color = dgMateriasPrimas.Rows(Row).Cells(cColor.Name).Value
                PesajeMP.NLote = dgMateriasPrimas.Rows(Row).Cells(cNLoteMP.Name).Value
                PesajeMP.Owner = Me
                If PesajeMP.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The scale's lot fills the row only if it had none, refreshing the location
                    ' before validation.
                    If dgMateriasPrimas.Rows(Row).Cells(cNLoteMP.Name).Value = "" Then
                        dgMateriasPrimas.Rows(Row).Cells(cNLoteMP.Name).Value = PesajeMP.NLote
                        ActualizarUbicacionesFila(dgMateriasPrimas.Rows(Row))
                    End If
                    Dim Errores As String = ""
                    If Not ValidarLoteFila(dgMateriasPrimas.Rows(Row), Errores) Then
                        MsgBox(Errores, MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' The weight is added only after the lot passes validation, so a rejected lot
                    ' leaves the quantity unchanged.
                    dgMateriasPrimas.Rows(Row).Cells(cCantidad.Name).Value = CDec(TextoNumerico(dgMateriasPrimas.Rows(Row).Cells(cCantidad.Name).Value, "0", -1, False)) + PesajeMP.PesoTotal
                    dgMateriasPrimas.Rows(Row).DefaultCellStyle.BackColor = Color.LightGreen
                End If
            End If
        Else
            MsgBox("Seleccione una materia prima para pesarla", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Only for an existing material with lot control, lets the user pick a validated lot, writes
    ''' it, refreshes the location and then runs validation; a lot that fails validation stays in
    ''' the cell after the message.
    ''' </summary>
    Private Sub btnLotesValidados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLotesValidados.Click
        If dgMateriasPrimas.SelectedCells.Count > 0 Then
            Dim Row As Integer = dgMateriasPrimas.SelectedCells(0).RowIndex
            If Row >= 0 Then
                Dim Materia As New clsMateriasPrimas(dgMateriasPrimas.Rows(Row).Cells(cNMateriaPrima.Name).Value)
                If Materia.NMateriaPrima > 0 And Materia.ControlLotes Then
                    Dim LotesMP As New dlgLotesValidadosMP
                    LotesMP.NMateriaPrima = dgMateriasPrimas.Rows(Row).Cells(cNMateriaPrima.Name).Value
                    LotesMP.Color = dgMateriasPrimas.Rows(Row).Cells(cColor.Name).Value
                    LotesMP.Owner = Me
                    If LotesMP.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        dgMateriasPrimas.Rows(Row).Cells(cNLoteMP.Name).Value = LotesMP.NLote
                        ActualizarUbicacionesFila(dgMateriasPrimas.Rows(Row))

                        Dim Errores As String = ""
                        If Not ValidarLoteFila(dgMateriasPrimas.Rows(Row), Errores) Then
                            MsgBox(Errores, MsgBoxStyle.Exclamation)
                        Else

                        End If

                    Else

                    End If

                Else
                    'No hay Materia Prima seleccionada o no tiene control de lotes
                End If
            End If
        Else
            MsgBox("Seleccione una materia prima para pesarla", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
