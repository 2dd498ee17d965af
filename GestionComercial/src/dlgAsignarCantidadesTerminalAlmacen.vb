''' <summary>
''' Dialog that lists the warehouse locations holding stock of one article or raw material, lets the
''' user type a quantity for each location and shows their running sum. The caller fills the public
''' fields before showing it; on load the location columns and size/colour panel are shown or
''' hidden, the grid is filled through the load button's handler, and the total is computed.
''' Locations from the stock query or from the add dialog are appended only when no row already has
''' the same warehouse, aisle, row and height. The total label is recomputed after each quantity
''' edit and after each row removal.
''' </summary>
Public Class dlgAsignarCantidadesTerminalAlmacen
    Public NArticulo As String   'Nombre del Artículo
    Public Talla As String       'Nombre de la Talla
    Public Color As String       'Nombre del Color
    Public NMedida As String     'Nombre de la Medida
    Public NLote As String       'Nombre del Lote
    ''' <summary>
    ''' Divisor that turns raw stock into units of the current measure, e.g. 50 in stock with
    ''' CantidadMedida 2.5 shows 20; when it is 0 the stock column shows 0 instead of dividing.
    ''' </summary>
    Public CantidadMedida As Decimal    'Cantidad utilizada en la Medida Actual
    ''' <summary>
    ''' Compra picks the entry ordering and the BloqueoEntradas flag; any other value picks the exit
    ''' ordering and BloqueoSalidas.
    ''' </summary>
    Public TipoAlbaran As TipAlbaran = TipAlbaran.Venta   ' Indica si el Tipo de Albarán es de Compra o Venta
    ''' <summary>
    ''' MateriaPrima routes stock queries to the raw material routines; every other value uses the
    ''' article routines.
    ''' </summary>
    Public Origen As TipOrigen = TipOrigen.Articulo        ' Indica si el Origen de la Mercancía es Artículo o Materia Prima

    'EditingControl para el Formato de la Columna Cantidad
    Private EditingControlNum As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Close on a modal dialog leaves DialogResult as Cancel, so the caller can tell this apart
    ''' from Aceptar.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' DialogResult is set before Close so ShowDialog returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlgAsignarCantidadesTerminalAlmacen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The aisle, row and height columns are only shown when the warehouse module is active;
        ' their values are still filled and used for duplicate checks either way.
        If moduloAlmacen Then
            cPasillo.Visible = True
            cHilera.Visible = True
            cAltura.Visible = True
        Else
            cPasillo.Visible = False
            cHilera.Visible = False
            cAltura.Visible = False
        End If

        'No puede existir Talla y Color
        If moduloSinTallaColor Then
            ' Once hidden here the panel is not shown again by this form.
            PanelTallaColor.Visible = False
        End If

        ' Initial filling goes through the same handler as the button, so it gets the same
        ' duplicate check; it must run before CalcularTotal so the total covers the loaded rows.
        btnCargarUbicacionesArticulo.PerformClick()

        CalcularTotal()
    End Sub

    Private Sub dgUbicaciones_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellClick
        ' Entering edit mode on a single click lets the user type a quantity straight away.
        dgUbicaciones.BeginEdit(True)
    End Sub

    Private Sub dgUbicaciones_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellEndEdit
        Dim Nombre As String
        ' The DataGridView reuses its text box editing control, so the TextChanged handler added
        ' in EditingControlShowing is detached here; otherwise each edit would add another copy
        ' and the formatting would run repeatedly, even on other columns.
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        Nombre = dgUbicaciones.Columns(e.ColumnIndex).Name
        ' Only quantity edits change the sum; other columns leave it as it is.
        If Nombre = cCantidad.Name Then
            CalcularTotal()
        End If
    End Sub

    ''' <summary>
    ''' Sums the quantity column over every grid row, converting each value through TextoNumerico
    ''' and CDec; rows whose quantity is still the empty string set when they were added are passed
    ''' with "0" as the second argument. With quantities "2", "" and "3" the label shows 5.
    ''' </summary>
    Private Sub CalcularTotal()
        Dim total As Decimal = 0
        For Each fila As DataGridViewRow In dgUbicaciones.Rows
            total = total + CDec(TextoNumerico(fila.Cells(cCantidad.Name).Value, "0", -1, False))
        Next
        lbCantidadAsignada.Text = total
    End Sub

    'Evento generado cuando se entra en modo 'Edición' de una Celda de 'dgUbicaciones'
    Private Sub dgUbicaciones_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUbicaciones.EditingControlShowing
        ' EditingControlShowing fires for any editable column, so the formatter is attached only
        ' when the selected cell is in the quantity column.
        If dgUbicaciones.SelectedCells.Count > 0 Then
            'Si la celda elegida es de tipo 'cantidad'
            If dgUbicaciones.SelectedCells(0).ColumnIndex = cCantidad.Index Then
                'Se crea referenciar al nuevo EditingControl
                EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                'Se acopla el evento de edición del texto
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Applies FormatoTextBox with argument 6 to the editing text box on each text change while
        ' a quantity is typed.
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dgUbicaciones_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

    End Sub

    ''' <summary>
    ''' Loads the locations with available stock for the article or raw material, ordered by the
    ''' entry or exit configuration depending on TipoAlbaran, and appends those not yet in the grid;
    ''' pressing it again only adds locations that are missing.
    ''' </summary>
    Private Sub btnCargarUbicacionesArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarUbicacionesArticulo.Click
        Dim dtUbicaciones As DataTable
        Select Case Origen
            Case TipOrigen.MateriaPrima
                'Cargar las Ubicaciones para la Materia Prima
                dtUbicaciones = clsMateriasPrimas.CargarUbicacionesStockDisponible(NArticulo, "", Color, NLote, "", _
                                                                                   IIf(TipoAlbaran = TipAlbaran.Compra, _
                                                                                       clsMateriasPrimas.TiposOrdenUbicaciones.ConfigEntradasAlmacen, _
                                                                                       clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen), _
                                                                                   False, Nothing, True)
            Case Else
                dtUbicaciones = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, NLote, "", _
                                                                                  IIf(TipoAlbaran = TipAlbaran.Compra, _
                                                                                      clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, _
                                                                                      clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen), _
                                                                                  False, Nothing, True)
        End Select

        ' An empty result leaves the grid unchanged.
        If dtUbicaciones.Rows.Count > 0 Then
            For Each dr As DataRow In dtUbicaciones.Rows
                'Comprobar que no está la ubicación en la tabla
                Dim existe As Boolean = False
                If dgUbicaciones.Rows.Count > 0 Then
                    For Each fila As DataGridViewRow In dgUbicaciones.Rows
                        ' A location matches on all four keys; aisle, row and height are read with
                        ' default 1 and turned into strings, the same way they are stored in the
                        ' cells below, so the comparison is string to string.
                        If ExtraeCampo(dr("NAlmacen"), "", "dd/MM/yy") = fila.Cells(cNAlmacen.Name).Value _
                            And CStr(ExtraeCampo(dr("NPasillo"), 1, "dd/MM/yy")) = fila.Cells(cPasillo.Name).Value _
                            And CStr(ExtraeCampo(dr("hilera"), 1, "dd/MM/yy")) = fila.Cells(cHilera.Name).Value _
                            And CStr(ExtraeCampo(dr("Altura"), 1, "dd/MM/yy")) = fila.Cells(cAltura.Name).Value Then
                            existe = True
                            Exit For
                        End If
                    Next
                End If
                If Not existe Then
                    Dim Stock As Decimal = 0
                    Dim i As Integer = dgUbicaciones.Rows.Add
                    With dgUbicaciones.Rows(i)
                        .Cells(cNAlmacen.Name).Value = ExtraeCampo(dr("NAlmacen"), "", "dd/MM/yy")
                        .Cells(cNomAlmacen.Index).Value = ExtraeCampo(dr("NomAlmacen"), "", "dd/MM/yy")
                        .Cells(cPasillo.Index).Value = CStr(ExtraeCampo(dr("NPasillo"), 1, "dd/MM/yy"))
                        .Cells(cHilera.Index).Value = CStr(ExtraeCampo(dr("Hilera"), 1, "dd/MM/yy"))
                        .Cells(cAltura.Index).Value = CStr(ExtraeCampo(dr("Altura"), 1, "dd/MM/yy"))
                        ' Stock is converted to the current measure only for a non-zero
                        ' CantidadMedida; otherwise it stays 0.
                        If CantidadMedida <> 0 Then
                            Stock = ExtraeCampo(dr("Cantidad"), 0, "dd/MM/yy") / CantidadMedida
                        End If
                        .Cells(cStock.Index).Value = Stock
                        ' The quantity starts empty.
                        .Cells(cCantidad.Index).Value = ""
                        ' Setting the block flag raises CellValueChanged, which colours the row as
                        ' soon as it is created.
                        .Cells(cBloqueo.Index).Value = IIf(TipoAlbaran = TipAlbaran.Compra, ExtraeCampo(dr("BloqueoEntradas"), False, "dd/MM/yy"), ExtraeCampo(dr("BloqueoSalidas"), False, "dd/MM/yy"))
                    End With
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the location picker owned by this form; on OK it refuses a location already in the
    ''' grid, otherwise queries that location's stock by origin, scales it by CantidadMedida and
    ''' appends a row laid out like the loaded ones.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim f As New dlgAgregarUbicacionStockTerminalAlmacen
        f.Owner = Me
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            'Comprobar que no está la ubicación en la tabla
            For Each fila As DataGridViewRow In dgUbicaciones.Rows
                ' The picker's values are compared directly with the cell values, which for loaded
                ' rows are strings.
                If fila.Cells(cNAlmacen.Name).Value = f.NAlmacen _
                    And fila.Cells(cPasillo.Name).Value = f.Pasillo _
                    And fila.Cells(cHilera.Name).Value = f.Hilera _
                    And fila.Cells(cAltura.Name).Value = f.Altura Then
                    ' Exit Sub leaves the grid untouched when the location is repeated.
                    MsgBox("Ya se ha introducido esta ubicación en la tabla", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next

            Dim Stock As Decimal = 0
            If CantidadMedida <> 0 Then
                Select Case Origen
                    Case TipOrigen.MateriaPrima
                        Stock = clsAlbaranEntrada.StockMateriaPrima(NArticulo, f.NAlmacen, f.Pasillo, f.Hilera, f.Altura) / CantidadMedida
                    Case Else
                        Stock = clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, f.NAlmacen, f.Pasillo, f.Hilera, f.Altura, Nothing) / CantidadMedida
                End Select
            End If
            Dim i As Integer = dgUbicaciones.Rows.Add
            With dgUbicaciones.Rows(i)
                .Cells(cNAlmacen.Name).Value = f.NAlmacen
                .Cells(cNomAlmacen.Index).Value = f.NomAlmacen
                .Cells(cPasillo.Index).Value = f.Pasillo
                .Cells(cHilera.Index).Value = f.Hilera
                .Cells(cAltura.Index).Value = f.Altura
                .Cells(cStock.Index).Value = Stock
                .Cells(cCantidad.Index).Value = ""
                .Cells(cBloqueo.Index).Value = IIf(TipoAlbaran = TipAlbaran.Compra, f.BloqueoEntradas, f.BloqueoSalidas)
            End With
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If dgUbicaciones.SelectedRows.Count > 0 Then
            ' Removing a row changes SelectedRows, so the loop always takes the first entry; the
            ' grid's new row cannot be removed, so it is deselected instead, which lets the loop
            ' end.
            While dgUbicaciones.SelectedRows.Count > 0
                If Not dgUbicaciones.SelectedRows(0).IsNewRow Then
                    dgUbicaciones.Rows.Remove(dgUbicaciones.SelectedRows(0))
                Else
                    dgUbicaciones.SelectedRows(0).Selected = False
                End If
            End While
        Else
            ' Nothing is removed when no full row is selected.
            MsgBox("Seleccione las filas a eliminar")
        End If
    End Sub

    Private Sub dgUbicaciones_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgUbicaciones.RowsRemoved
        ' Each removed row passes through here, so the total drops as rows are deleted.
        CalcularTotal()
    End Sub

    Private Sub dgUbicaciones_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellValueChanged
        ' Only real rows of the block column are handled; a blocked location is painted LightCoral
        ' and an unblocked one gets the grid's default back colour again.
        If e.ColumnIndex = cBloqueo.Index And e.RowIndex >= 0 Then
            dgUbicaciones.Rows(e.RowIndex).DefaultCellStyle.BackColor = IIf(ExtraeCampo(dgUbicaciones.Rows(e.RowIndex).Cells(cBloqueo.Name).Value, False, "dd/MM/yy") = True, System.Drawing.Color.LightCoral, dgUbicaciones.DefaultCellStyle.BackColor)
        End If
    End Sub

    ''' <summary>
    ''' Compra selects entry data; any other value selects exit data.
    ''' </summary>
    Public Enum TipAlbaran
        Compra = 0
        Venta = 1
    End Enum

    ''' <summary>
    ''' Chooses between the article and raw material stock routines.
    ''' </summary>
    Public Enum TipOrigen
        Articulo = 0
        MateriaPrima = 1
    End Enum
End Class
