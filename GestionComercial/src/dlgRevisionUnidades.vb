' Lets the user split the units under review on one production order line across the level rows of
' a grid, choose each row's destination location and, when required, a balance reason, and choose
' the origin location of the units. Load fills the header labels and the grid from
' clsOrdenProduccion, and it fills in a location wherever the stock lookup returns exactly one.
' Grid clicks and edits open the keypad, location and reason dialogs, and every quantity change
' reruns ActualizarCantidadOrigen. Aceptar checks the input, builds dtUnidades and
' dtUbiacionesOrigen, sets ok and closes the form. The caller must set the public fields before
' the form loads and read ok and both tables after it closes.
Imports System
Imports System.Data.Odbc
Imports System.Data
Imports System.Windows.Forms
Imports System.Math

''' <summary>
''' The text "Pte. Especificar" marks any location or reason still to be chosen, and Aceptar refuses
''' to close while a row that has a quantity still shows it. A multi-location choice lives as a
''' DataTable in the Tag of the location cell, or in lbUbicacion.Tag for the origin.
''' </summary>
Public Class dlgRevisionUnidades
    ''' <summary>
    ''' NOrden and IDLinea must be set before Load, which uses them to read the order line header
    ''' and its level rows.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    ''' <summary>
    ''' When true, the quantity column is typed directly and the keypad is skipped, larger fonts are
    ''' applied, and the flag is passed on to the child dialogs.
    ''' </summary>
    Public ValidacionOficina As Boolean
    ''' <summary>
    ''' NArticulo, Talla and Color identify the origin article, both for its stock lookup in Load
    ''' and for btnCambioUbicacion.
    ''' </summary>
    Public NArticulo As Integer
    Public Talla As String
    Public Color As String
    ''' <summary>
    ''' Shows the reason column and makes Aceptar require a reason on every row that has a quantity.
    ''' </summary>
    Public EspecificarMotivoSaldo As Boolean
    ''' <summary>
    ''' True only after Aceptar passes all of its checks; Cancelar sets it false.
    ''' </summary>
    Public ok As Boolean
    ''' <summary>
    ''' Output table with columns Cantidad, NAlmacen, NPasillo, Hilera and Altura, holding one row
    ''' per origin location.
    ''' </summary>
    Public dtUbiacionesOrigen As DataTable
    ''' <summary>
    ''' Output table with one row per level, or one row per destination location for rows split
    ''' across several locations.
    ''' </summary>
    Public dtUnidades As DataTable
    ''' <summary>
    ''' Holds the quantity cell's editing control so CellEndEdit can detach the TextChanged handler
    ''' that was attached to it.
    ''' </summary>
    Private texto As DataGridViewTextBoxEditingControl

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub
  
    ''' <summary>
    ''' The checks run in a fixed order: origin location, then at least one quantity, then the row
    ''' locations, then the reasons. Each failure shows a message and leaves the form open with ok
    ''' unchanged.
    ''' </summary>
    Private Sub Aceptar()
        ' Commits a cell still being edited, so the value just typed is counted by the checks
        ' below.
        dgUnidades.EndEdit()

        If lbUbicacion.Text = "Pte. Especificar" Then
            MsgBox("Atención: Debe especificar la ubicación para el artículo origen", MsgBoxStyle.Information)

            Exit Sub
        End If

        Dim hayDestino As Boolean
        Dim suma_subtotal1 As Integer

        ' A row counts as a destination when its quantity, after ExtraeCampo, is not an empty
        ' string.
        For Each fila As DataGridViewRow In dgUnidades.Rows
            If CStr(ExtraeCampo(fila.Cells(cCantidad.Name).Value, "", "dd/MM/yy")) <> "" Then
                hayDestino = True

                suma_subtotal1 += TextoNumerico(CStr(fila.Cells(cCantidad.Name).Value), "0", -1, False)
            End If
        Next

        If hayDestino = False Then
            MsgBox("Atención: Debe especificar el destino de las unidades a revisar", MsgBoxStyle.Information)

            Exit Sub
        End If

        ' Row 1 is exempt in practice, because Load sets its location to "" rather than to the
        ' pending marker.
        For Each fila As DataGridViewRow In dgUnidades.Rows
            If CStr(fila.Cells(cUbicacion.Name).Value) = "Pte. Especificar" And _
                (CStr(ExtraeCampo(fila.Cells(cCantidad.Name).Value, "", "dd/MM/yy")) <> "") Then
                MsgBox("Atención: Debe especificar la ubicación para el estado " & CStr(fila.Cells(cNivel.Name).Value), MsgBoxStyle.Information)
                Exit Sub
            End If
        Next

        If EspecificarMotivoSaldo Then
            For Each fila As DataGridViewRow In dgUnidades.Rows
                If CStr(fila.Cells(cMotivoSaldo.Name).Value) = "Pte. Especificar" And _
                    (CStr(ExtraeCampo(fila.Cells(cCantidad.Name).Value, "", "dd/MM/yy")) <> "") Then
                    MsgBox("Atención: Debe especificar el motivo de saldo para el estado " & CStr(fila.Cells(cNivel.Name).Value), MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
        End If

        Dim dtUnidadesSaldo As New DataTable

        dtUnidadesSaldo.Columns.Add("NArticulo")
        dtUnidadesSaldo.Columns.Add("Talla")
        dtUnidadesSaldo.Columns.Add("Color")
        dtUnidadesSaldo.Columns.Add("NNivel")
        dtUnidadesSaldo.Columns.Add("Cantidad")
        dtUnidadesSaldo.Columns.Add("NAlmacen")
        dtUnidadesSaldo.Columns.Add("NPasillo")
        dtUnidadesSaldo.Columns.Add("Hilera")
        dtUnidadesSaldo.Columns.Add("Altura")
        dtUnidadesSaldo.Columns.Add("NMotivoSaldo")

        ' Rows without a Tag give one output row whose location comes from the cell text. Rows
        ' with a Tag expand into one row per chosen location, each carrying its own Cant. For
        ' example, a Tag with two locations of Cant 3 and 2 yields two rows, with Cantidad 3 and
        ' 2.
        For Each fila As DataGridViewRow In dgUnidades.Rows

            If IsNothing(fila.Cells(cUbicacion.Name).Tag) Then

                Dim rowSaldo As DataRow = dtUnidadesSaldo.NewRow

                rowSaldo("NArticulo") = fila.Cells(cNArticulo.Name).Value
                rowSaldo("Talla") = fila.Cells(cTalla.Name).Value
                rowSaldo("Color") = fila.Cells(cColor.Name).Value
                rowSaldo("NNivel") = fila.Cells(cNNivel.Name).Value
                rowSaldo("Cantidad") = fila.Cells(cCantidad.Name).Value

                ' The text has the form "almacen-pasillo-hilera-altura", so "1-4-2-3" gives
                ' NAlmacen 1, NPasillo 4, Hilera 2 and Altura 3. Rows with no quantity are still
                ' added, with their location fields left empty.
                If (ExtraeCampo(rowSaldo("Cantidad"), "", "dd/MM/yy") <> "") And (CStr(fila.Cells(cUbicacion.Name).Value) <> "") Then
                    Dim ubi() As String = fila.Cells(cUbicacion.Name).Value.ToString.Split("-")
                    rowSaldo("NAlmacen") = ubi(0)
                    rowSaldo("NPasillo") = ubi(1)
                    rowSaldo("Hilera") = ubi(2)
                    rowSaldo("Altura") = ubi(3)
                End If

                ' The reason number exists only in the Tag, which is set by the reason dialog in
                ' CellClick; rows never given a reason carry Nothing.
                rowSaldo("NMotivoSaldo") = fila.Cells(cMotivoSaldo.Name).Tag

                dtUnidadesSaldo.Rows.Add(rowSaldo)
            Else
                Dim dtDestino As DataTable = fila.Cells(cUbicacion.Name).Tag
                For Each rowDestino As DataRow In dtDestino.Rows

                    Dim rowSaldo As DataRow = dtUnidadesSaldo.NewRow

                    rowSaldo("NArticulo") = fila.Cells(cNArticulo.Name).Value
                    rowSaldo("Talla") = fila.Cells(cTalla.Name).Value
                    rowSaldo("Color") = fila.Cells(cColor.Name).Value
                    rowSaldo("NNivel") = fila.Cells(cNNivel.Name).Value
                    rowSaldo("Cantidad") = rowDestino("Cant")
                    rowSaldo("NAlmacen") = rowDestino("NAlmacen")
                    rowSaldo("NPasillo") = rowDestino("NPasillo")
                    rowSaldo("Hilera") = rowDestino("Hilera")
                    rowSaldo("Altura") = rowDestino("Altura")
                    rowSaldo("NMotivoSaldo") = fila.Cells(cMotivoSaldo.Name).Tag

                    dtUnidadesSaldo.Rows.Add(rowSaldo)
                Next
            End If
        Next

        dtUnidades = dtUnidadesSaldo

        Dim dtUbicacionesOrigen As New DataTable

        ' The variable is reused to build the origin table, after the levels table has already
        ' been handed to dtUnidades.
        dtUnidadesSaldo = New DataTable

        dtUnidadesSaldo.Columns.Add("Cantidad")
        dtUnidadesSaldo.Columns.Add("NAlmacen")
        dtUnidadesSaldo.Columns.Add("NPasillo")
        dtUnidadesSaldo.Columns.Add("Hilera")
        dtUnidadesSaldo.Columns.Add("Altura")

        ' Without a Tag, the origin is a single row holding the whole total from lbCantidad. With
        ' a Tag, it holds one row per location chosen in btnCambioUbicacion.
        If IsNothing(lbUbicacion.Tag) Then
            Dim rowSaldo As DataRow = dtUnidadesSaldo.NewRow

            rowSaldo("Cantidad") = lbCantidad.Text

            If (lbUbicacion.Text <> "") Then
                Dim ubi() As String = lbUbicacion.Text.ToString.Split("-")
                rowSaldo("NAlmacen") = ubi(0)
                rowSaldo("NPasillo") = ubi(1)
                rowSaldo("Hilera") = ubi(2)
                rowSaldo("Altura") = ubi(3)
            End If

            dtUnidadesSaldo.Rows.Add(rowSaldo)

        Else
            Dim dtDestino As DataTable = lbUbicacion.Tag
            For Each rowDestino As DataRow In dtDestino.Rows

                Dim rowSaldo As DataRow = dtUnidadesSaldo.NewRow

                rowSaldo("Cantidad") = rowDestino("Cant")
                rowSaldo("NAlmacen") = rowDestino("NAlmacen")
                rowSaldo("NPasillo") = rowDestino("NPasillo")
                rowSaldo("Hilera") = rowDestino("Hilera")
                rowSaldo("Altura") = rowDestino("Altura")

                dtUnidadesSaldo.Rows.Add(rowSaldo)
            Next
        End If

        Me.dtUbiacionesOrigen = dtUnidadesSaldo

        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Everything here assumes the order line data exists and that the grid has at least two level
    ''' rows, because rows 0 and 1 are addressed directly.
    ''' </summary>
    Private Sub dlgRevisionUnidades_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ordenProduccion As New clsOrdenProduccion(NOrden)

        Dim dtOrden As New DataTable
        Dim dtUbicaciones As New DataTable

        If ValidacionOficina Then
            Me.Font = New Font("Verdana", 8)
            dgUnidades.Font = New Font("Verdana", 8)
            dgUnidades.RowTemplate.DefaultCellStyle.Font = New Font("Verdana", 8)
            dgUnidades.RowTemplate.Height = 30

            ' In office mode the quantity is edited in the cell; otherwise CellClick opens the
            ' numeric keypad instead.
            cCantidad.ReadOnly = False

            dgUnidades.Font = New Font("Verdana", 8)
            dgUnidades.RowTemplate.DefaultCellStyle.Font = New Font("Verdana", 8)
            dgUnidades.RowTemplate.Height = 30

            Me.BackColor = SystemColors.Control

            lbCantidad.Font = New Font("Verdana", 12)
            lbUbicacion.Font = New Font("Verdana", 12)
        End If

        dtOrden = ordenProduccion.ObtenerDatosLineaArticulo(IDLinea)

        ' The header labels are taken from the first row returned for the line.
        lbReferencia.Text = dtOrden.Rows(0)("Referencia")
        lbArticulo.Text = dtOrden.Rows(0)("Articulo")
        lbTalla.Text = dtOrden.Rows(0)("Talla")
        lbColor.Text = dtOrden.Rows(0)("Color")

        Dim fila As Integer

        dgUnidades.DataSource = clsOrdenProduccion.ObtenerTodosNivelesSaldoLineaArticulo(NOrden, IDLinea, True)

        ' Row 0 is green and row 1 is salmon. Row 1 holds the units to be discarded, which
        ' CellClick blocks from getting a destination location.
        dgUnidades.Item(cNivel.Name, 0).Style.BackColor = System.Drawing.Color.LightGreen
        dgUnidades.Item(cNivel.Name, 1).Style.BackColor = System.Drawing.Color.Salmon

        dgUnidades.Item(cMotivoSaldo.Name, 0).Style.BackColor = System.Drawing.Color.Gray
        dgUnidades.Item(cMotivoSaldo.Name, 1).Style.BackColor = System.Drawing.Color.Gray

        ' Rows from index 2 on start with the reason pending, while the reasons of rows 0 and 1
        ' are grayed out and left empty.
        For fila = 2 To dgUnidades.Rows.Count - 1
            dgUnidades.Item(cNivel.Name, fila).Style.BackColor = System.Drawing.Color.Orange

            dgUnidades.Item(cMotivoSaldo.Name, fila).Style.BackColor = System.Drawing.Color.Salmon
            dgUnidades.Item(cMotivoSaldo.Name, fila).Value = "Pte. Especificar"
        Next

        'Cargar (Sólo una vez) las ubicaciones de las unidades
        dtUbicaciones = clsDatosArticulo.CargarUbicacionesStockDisponible(CStr(NArticulo), Talla, Color, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, True)

        ' A lookup with zero rows, or with more than one, leaves the origin pending so the user
        ' must choose it with btnCambioUbicacion.
        If dtUbicaciones.Rows.Count = 1 Then
            lbUbicacion.Text = dtUbicaciones.Rows(0)("NAlmacen") & "-" & dtUbicaciones.Rows(0)("NPasillo") & _
                                            "-" & dtUbicaciones.Rows(0)("Hilera") & "-" & dtUbicaciones.Rows(0)("Altura")
            lbUbicacion.BackColor = System.Drawing.Color.LightGreen
        Else
            lbUbicacion.Text = "Pte. Especificar"
            lbUbicacion.BackColor = System.Drawing.Color.Salmon
        End If

        ' Each level can refer to its own article, size and colour, so the grid's article columns
        ' are filled from the level data and stock is looked up per row.
        For fila = 0 To dgUnidades.Rows.Count - 1
            dtOrden = clsOrdenProduccion.ObtenerDatosNivelSaldoLineaArticulo(NOrden, IDLinea, CInt(dgUnidades.Item(cNNivel.Name, fila).Value))

            If dtOrden.Rows.Count > 0 Then
                dgUnidades.Item(cNArticulo.Name, fila).Value = ExtraeCampo(dtOrden.Rows(0)("NArticulo"), "", "dd/MM/yy")
                dgUnidades.Item(cTalla.Name, fila).Value = ExtraeCampo(dtOrden.Rows(0)("Talla"), "", "dd/MM/yy")
                dgUnidades.Item(cColor.Name, fila).Value = ExtraeCampo(dtOrden.Rows(0)("Color"), "", "dd/MM/yy")

                dtUbicaciones = clsDatosArticulo.CargarUbicacionesStockDisponible( _
                    CStr(ExtraeCampo(dtOrden.Rows(0)("NArticulo"), "", "dd/MM/yy")), _
                    CStr(ExtraeCampo(dtOrden.Rows(0)("Talla"), "", "dd/MM/yy")), _
                    CStr(ExtraeCampo(dtOrden.Rows(0)("Color"), "", "dd/MM/yy")), Nothing, "", _
                    clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, True)

                If dtUbicaciones.Rows.Count = 1 Then
                    dgUnidades.Item(cUbicacion.Name, fila).Value = dtUbicaciones.Rows(0)("NAlmacen") & "-" & dtUbicaciones.Rows(0)("NPasillo") & _
                                                    "-" & dtUbicaciones.Rows(0)("Hilera") & "-" & dtUbicaciones.Rows(0)("Altura")
                    dgUnidades.Item(cUbicacion.Name, fila).Style.BackColor = System.Drawing.Color.LightGreen
                Else
                    dgUnidades.Item(cUbicacion.Name, fila).Value = "Pte. Especificar"
                    dgUnidades.Item(cUbicacion.Name, fila).Style.BackColor = System.Drawing.Color.Salmon
                End If
            End If
        Next

        If EspecificarMotivoSaldo Then
            cMotivoSaldo.Visible = True
        Else
            cMotivoSaldo.Visible = False
        End If

        ' This runs after the loop so that it overrides any location the lookup filled in for the
        ' discard row, and its empty value lets Aceptar's location check pass.
        dgUnidades.Item(cUbicacion.Name, 1).Style.BackColor = System.Drawing.Color.Gray
        dgUnidades.Item(cUbicacion.Name, 1).Value = ""

        dgUnidades.ClearSelection()
    End Sub
    ''' <summary>
    ''' Appends one row to dt. Because dt is passed ByRef, a Nothing argument is replaced by a new
    ''' eight-column table that the caller receives back.
    ''' </summary>
    Private Sub AsociarDataset(ByRef dt As DataTable, _
                                ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal Cantidad As Integer, _
                                ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, _
                                ByVal CantidadBase As Integer)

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
        End If

        Dim nFila As DataRow
        nFila = dt.NewRow
        nFila("NArticulo") = NArticulo
        nFila("Talla") = Talla
        nFila("Color") = Color
        nFila("Cantidad") = Cantidad
        nFila("NAlmacen") = NAlmacen
        nFila("NPasillo") = NPasillo
        nFila("Hilera") = Hilera
        nFila("Altura") = Altura

        dt.Rows.Add(nFila)
    End Sub

    Private Sub btnAceptarEnvase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Aceptar()
    End Sub
    ''' <summary>
    ''' The handler is attached only while a quantity cell is being edited. The grid reuses its
    ''' editing control, so without the RemoveHandler in CellEndEdit each new edit would stack one
    ''' more handler.
    ''' </summary>
    Private Sub dgUnidades_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUnidades.EditingControlShowing
        If (dgUnidades.SelectedCells.Count > 0) Then
            Dim colName As String = dgUnidades.Columns(dgUnidades.SelectedCells(0).ColumnIndex).Name
            If colName = cCantidad.Name Then
                texto = e.Control
                texto.AutoCompleteMode = AutoCompleteMode.None

                AddHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' Formatting of the typed text is delegated to FormatoTextBox with mode 1 on every keystroke.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(sender As Object, e As EventArgs)
        FormatoTextBox(sender, 1)
    End Sub
    ''' <summary>
    ''' texto is never reset, so once a quantity cell has been edited this branch runs after every
    ''' later cell edit.
    ''' </summary>
    Private Sub dgUnidades_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellEndEdit
        If Not texto Is Nothing Then
            RemoveHandler texto.TextChanged, AddressOf editingControlNum_TextChanged

            ' A new quantity no longer matches the split already chosen, so the location goes back
            ' to pending while the old Tag stays in place.
            If dgUnidades.Columns(e.ColumnIndex).Name = cCantidad.Name AndAlso Not IsNothing(dgUnidades.Item(cUbicacion.Name, e.RowIndex).Tag) Then
                dgUnidades.Item(cUbicacion.Name, e.RowIndex).Value = "Pte. Especificar"
                dgUnidades.Item(cUbicacion.Name, e.RowIndex).Style.BackColor = System.Drawing.Color.Salmon
            End If

            ActualizarCantidadOrigen()
        End If
    End Sub
    Private Sub dgUnidades_CellClick(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellClick

        ' Clicks on the header row, whose index is -1, are ignored.
        If e.RowIndex >= 0 Then
            If dgUnidades.Columns(e.ColumnIndex).Name = cCantidad.Name And Not ValidacionOficina Then
                Dim dlgTecladoC As New dlgTeclado
                dlgTecladoC.Owner = Me
                dlgTecladoC.numerico = True
                dlgTecladoC.btnPunto.Visible = False
                dlgTecladoC.ShowDialog()

                ' An empty keypad result leaves the cell, the location and the origin total
                ' unchanged.
                If dlgTecladoC.Texto.Text <> "" Then
                    dgUnidades.Item(e.ColumnIndex, e.RowIndex).Value = dlgTecladoC.Texto.Text

                    If Not IsNothing(dgUnidades.Item(cUbicacion.Index, e.RowIndex).Tag) Then
                        dgUnidades.Item(cUbicacion.Name, e.RowIndex).Value = "Pte. Especificar"
                        dgUnidades.Item(cUbicacion.Name, e.RowIndex).Style.BackColor = System.Drawing.Color.Salmon
                    End If

                    ActualizarCantidadOrigen()
                End If
                dlgTecladoC.Dispose()

            ElseIf dgUnidades.Columns(e.ColumnIndex).Name = cUbicacion.Name Then
                If e.RowIndex = 1 Then
                    MsgBox("Atención: No se puede establecer ubicación de destino para las unidades a DESECHAR", MsgBoxStyle.Information)
                    Exit Sub
                End If

                ' A destination needs a quantity to split, and that quantity is passed on to
                ' dlgSeleccionUbicacion.
                If CStr(dgUnidades.Item(cCantidad.Name, e.RowIndex).Value) = "" Then
                    MsgBox("Atención: Debe especificar la cantidad de unidades", MsgBoxStyle.Information)
                    Exit Sub
                End If

                Dim dlgCU As New dlgSeleccionUbicacion
                ' Passing the current Tag lets the dialog start from the split chosen earlier, or
                ' from Nothing on the first visit.
                dlgCU.dtUbicaciones = dgUnidades.Item(cUbicacion.Name, e.RowIndex).Tag
                dlgCU.NProducto = dgUnidades.Item(cNArticulo.Name, e.RowIndex).Value
                dlgCU.Talla = dgUnidades.Item(cTalla.Name, e.RowIndex).Value
                dlgCU.Color = dgUnidades.Item(cColor.Name, e.RowIndex).Value
                dlgCU.Cantidad = dgUnidades.Item(cCantidad.Name, e.RowIndex).Value
                dlgCU.ValidacionOficina = ValidacionOficina
                dlgCU.Owner = Me

                dlgCU.ShowDialog()

                If dlgCU.OK Then
                    dgUnidades.Item(cUbicacion.Name, e.RowIndex).Tag = dlgCU.dtUbicaciones
                    ' An empty result keeps the previous text but still turns the cell green, and
                    ' the empty table is stored in the Tag.
                    If dlgCU.dtUbicaciones.Rows.Count >= 1 Then
                        dgUnidades.Item(cUbicacion.Name, e.RowIndex).Value = "Varias"
                    End If
                    dgUnidades.Item(cUbicacion.Name, e.RowIndex).Style.BackColor = System.Drawing.Color.LightGreen
                End If
                dlgCU.Dispose()
            ElseIf dgUnidades.Columns(e.ColumnIndex).Name = cMotivoSaldo.Name Then
                Dim dlgMS As New dlgSeleccionMotivoSaldo
                dlgMS.Owner = Me
                dlgMS.ValidacionOficina = ValidacionOficina
                dlgMS.ShowDialog()

                If dlgMS.ok Then
                    ' The reason number goes in the Tag for Aceptar, and its description goes in
                    ' the visible value.
                    dgUnidades.Item(cMotivoSaldo.Name, e.RowIndex).Tag = dlgMS.NMotivoSaldo
                    dgUnidades.Item(cMotivoSaldo.Name, e.RowIndex).Value = dlgMS.MotivoSaldo
                    dgUnidades.Item(cMotivoSaldo.Name, e.RowIndex).Style.BackColor = System.Drawing.Color.LightGreen
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' The same dialog is used for the origin, with the current grid total as the quantity to
    ''' place, and its result is stored in lbUbicacion.Tag.
    ''' </summary>
    Private Sub btnCambioUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioUbicacion.Click
        Dim dlgCU As New dlgSeleccionUbicacion
        dlgCU.dtUbicaciones = lbUbicacion.Tag
        dlgCU.NProducto = NArticulo
        dlgCU.Talla = Talla
        dlgCU.Color = Color
        dlgCU.Cantidad = TextoNumerico(lbCantidad.Text, "0", -1, False)
        dlgCU.ValidacionOficina = ValidacionOficina
        dlgCU.Owner = Me

        dlgCU.ShowDialog()

        If dlgCU.OK Then
            lbUbicacion.Tag = dlgCU.dtUbicaciones
            If dlgCU.dtUbicaciones.Rows.Count >= 1 Then
                lbUbicacion.Text = "Varias"
            End If
            lbUbicacion.BackColor = System.Drawing.Color.LightGreen
        End If
        dlgCU.Dispose()
    End Sub

    ''' <summary>
    ''' The origin total is the sum of all grid quantities, with "0" passed to TextoNumerico as the
    ''' fallback, so rows of 5, 2 and an empty row give 7.
    ''' </summary>
    Private Sub ActualizarCantidadOrigen()
        Dim cantidad As Integer

        For Each Fila As DataGridViewRow In dgUnidades.Rows
            cantidad += TextoNumerico(CStr(Fila.Cells(cCantidad.Name).Value), "0", -1, False)
        Next

        lbCantidad.Text = cantidad

        ' A multi-location origin split was made for the old total, so it is marked pending again,
        ' which Aceptar then rejects until the user chooses again.
        If Not IsNothing(lbUbicacion.Tag) Then
            lbUbicacion.Text = "Pte. Especificar"
            lbUbicacion.BackColor = System.Drawing.Color.Salmon
        End If
    End Sub

    Private Sub dgUnidades_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellContentClick

    End Sub
End Class
