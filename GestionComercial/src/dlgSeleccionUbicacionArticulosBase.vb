''' <summary>
''' A dialog that lists the component articles of a base article (chosen by NArticulo, Talla and
''' Color), multiplies each component's quantity by Cantidad, and lets the user assign stock
''' locations to each component. The caller sets the public fields and then shows the form; Load
''' builds the grid through GenerarTabla. Clicking a location cell opens dlgSeleccionUbicacion, and
''' the location table it returns is kept in that cell's Tag. On accept, every row is flattened into
''' dtAsignacionUbicacionesArticulos and OK is set to True, so the caller should check OK before
''' reading that table.
''' </summary>
Public Class dlgSeleccionUbicacionArticulosBase
    Public NArticulo As Integer
    Public Talla As String
    Public Color As String
    Public Cantidad As Integer
    Public ValidacionOficina As Boolean
    Public ControlarLotes As Boolean
    ''' <summary>
    ''' Only the two buttons set this flag. Closing the form any other way leaves it at its earlier
    ''' value, which is False unless the caller changed it.
    ''' </summary>
    Public OK As Boolean                           'Esta propiedad la usaremos para comprobar si el usuario a decidido guardar cambios y poblar la tabla "dtAsignacionUbicacionesArticulos"
    Public dtAsignacionUbicacionesArticulos As DataTable
    ''' <summary>
    ''' Keeps the last editing control that received the TextChanged handler, so that CellEndEdit
    ''' can detach that handler again.
    ''' </summary>
    Private texto As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Validation runs before anything is built. A row that is still pending and has a quantity
    ''' stops the whole accept, so no partial table is returned.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        For Each row As DataGridViewRow In dgUbicaciones.Rows
            If (CStr(row.Cells(cUbicacion.Name).Value) = "Pte. Especificar") And (CStr(row.Cells(cCantidad.Name).Value) <> "") Then
                MsgBox("Atención: Debe especificar la ubicación para el artículo " & CStr(row.Cells(cArticulo.Name).Value), MsgBoxStyle.Information)
                Exit Sub
            End If
        Next

        Dim dtUbicaciones As New DataTable
        dtUbicaciones.Columns.Add("NArticulo")
        dtUbicaciones.Columns.Add("Talla")
        dtUbicaciones.Columns.Add("Color")
        dtUbicaciones.Columns.Add("Cantidad")
        dtUbicaciones.Columns.Add("CantidadBase")
        dtUbicaciones.Columns.Add("NAlmacen")
        dtUbicaciones.Columns.Add("NPasillo")
        dtUbicaciones.Columns.Add("Hilera")
        dtUbicaciones.Columns.Add("Altura")
        Dim fila As DataRow
        Dim FilaUbicacionDt As DataRow
        Dim ArrayUbicacionTexto() As String
        For Each row As DataGridViewRow In dgUbicaciones.Rows
            ' This skips pending rows with no Tag. After the first loop, only pending rows with an
            ' empty quantity can reach this point.
            If IsNothing(row.Cells(cUbicacion.Name).Tag) = True AndAlso CStr(row.Cells(cUbicacion.Name).Value) = "Pte. Especificar" Then Continue For
            If IsNothing(row.Cells(cUbicacion.Name).Tag) = True Then
                ' This parses the "NAlmacen-NPasillo-Hilera-Altura" text that GenerarTabla writes
                ' for a single location. For example, "1-3-2-4" gives warehouse 1, aisle 3, row 2
                ' and height 4.
                ArrayUbicacionTexto = row.Cells(cUbicacion.Name).Value.ToString.Split("-"c)
                fila = dtUbicaciones.NewRow
                fila.Item("NArticulo") = row.Cells(cNArticulo.Index).Value
                fila.Item("Talla") = row.Cells(cTalla.Index).Value
                fila.Item("Color") = row.Cells(cColor.Index).Value
                ' This is the total quantity (per-unit quantity multiplied by Cantidad), or the
                ' value the user typed. It is not the per-unit amount.
                fila.Item("Cantidad") = row.Cells(cCantidad.Index).Value
                fila.Item("CantidadBase") = row.Cells(cCantidadBase.Index).Value
                fila.Item("NAlmacen") = ArrayUbicacionTexto(0)
                fila.Item("NPasillo") = ArrayUbicacionTexto(1)
                fila.Item("Hilera") = ArrayUbicacionTexto(2)
                fila.Item("Altura") = ArrayUbicacionTexto(3)
                dtUbicaciones.Rows.Add(fila)
            Else
                ' Each location row chosen in the selection dialog becomes one output row, with
                ' its own "Cant" quantity. The article fields are repeated on each one. A Tag
                ' table with no rows adds nothing for that article.
                For Each FilaUbicacionDt In DirectCast(row.Cells(cUbicacion.Name).Tag, DataTable).Rows
                    fila = dtUbicaciones.NewRow
                    fila.Item("NArticulo") = row.Cells(cNArticulo.Index).Value
                    fila.Item("Talla") = row.Cells(cTalla.Index).Value
                    fila.Item("Color") = row.Cells(cColor.Index).Value
                    fila.Item("Cantidad") = FilaUbicacionDt("Cant")
                    fila.Item("CantidadBase") = row.Cells(cCantidadBase.Index).Value
                    fila.Item("NAlmacen") = FilaUbicacionDt.Item("NAlmacen")
                    fila.Item("NPasillo") = FilaUbicacionDt.Item("NPasillo")
                    fila.Item("Hilera") = FilaUbicacionDt.Item("Hilera")
                    fila.Item("Altura") = FilaUbicacionDt.Item("Altura")
                    dtUbicaciones.Rows.Add(fila)
                Next
            End If
        Next

        'Llevamos toda la informacion de las ubicaciones al datatable que la propiedad OK va a traer al que está llamando
        dtAsignacionUbicacionesArticulos = dtUbicaciones


        OK = True
        Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        OK = False
        Close()
    End Sub

    ''' <summary>
    ''' ValidacionOficina must be set before the form is shown. It switches to a compact font layout
    ''' and makes cCantidad directly editable; otherwise the quantity is entered through the
    ''' on-screen keypad in CellClick.
    ''' </summary>
    Private Sub dlgSeleccionUbicacionArticulosBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dgUbicaciones.AutoGenerateColumns = False
        If ValidacionOficina Then
            Font = New Font("Verdana", 8)
            dgUbicaciones.Font = New Font("Verdana", 8)
            dgUbicaciones.RowTemplate.DefaultCellStyle.Font = New Font("Verdana", 8)
            dgUbicaciones.RowTemplate.Height = 30
            cCantidad.ReadOnly = False
            BackColor = SystemColors.Control
        End If

        GenerarTabla()

    End Sub

    ''' <summary>
    ''' Loads the base article by an exact match on NArticulo with Talla and Color, then binds its
    ''' component table to the grid. Each row's quantities and default location are set afterwards.
    ''' </summary>
    Private Sub GenerarTabla()

        Dim tablaArticulos As New DataTable
        Dim datosArticulo As New clsDatosArticulo
        datosArticulo.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, "", "", "", "", "", False, "", "")

        tablaArticulos = datosArticulo.CargarTablaArticulosBaseCompuesto
        dgUbicaciones.DataSource = tablaArticulos

        Dim dtStock As New DataTable
        For Each fila As DataGridViewRow In dgUbicaciones.Rows
            ' cCantidadBase keeps the per-unit amount and cCantidad becomes the total. For
            ' example, 2 per unit with Cantidad 5 gives cCantidadBase 2 and cCantidad 10.
            fila.Cells(cCantidadBase.Name).Value = fila.Cells(cCantidad.Name).Value         'Capturamos la cantidad que hay que surtir para un producto
            fila.Cells(cCantidad.Name).Value = fila.Cells(cCantidad.Name).Value * Cantidad  'Multiplicamos por la cantidad
            dtStock = clsDatosArticulo.CargarUbicacionesStockDisponible(fila.Cells(cNArticulo.Index).Value, fila.Cells(cTalla.Index).Value, fila.Cells(cColor.Index).Value, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, True)   'Nos traemos las ubicaciones disponibles (cantidad vicne en negativo)

            ' Only when exactly one stock location is available is it assigned automatically,
            ' painted green, in the hyphen-separated form that btnAceptar splits. With zero or
            ' several locations the row is marked "Pte. Especificar" in salmon, and the user must
            ' choose one.
            If dtStock.Rows.Count = 1 Then
                fila.Cells(cUbicacion.Name).Value = dtStock.Rows(0).Item("NAlmacen") & "-" & dtStock.Rows(0).Item("NPasillo") & "-" & dtStock.Rows(0).Item("Hilera") & "-" & dtStock.Rows(0).Item("Altura")
                fila.Cells(cUbicacion.Name).Style.BackColor = System.Drawing.Color.LightGreen
            Else
                fila.Cells(cUbicacion.Name).Value = "Pte. Especificar"
                fila.Cells(cUbicacion.Name).Style.BackColor = System.Drawing.Color.Salmon
            End If
        Next

        ' Clears the default selection left by data binding.
        dgUbicaciones.ClearSelection()

    End Sub

    Private Sub dgUbicaciones_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellClick

        ' Clicks on headers give a negative index and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        ' The keypad writes its text straight into the cell, replacing the computed total.
        If dgUbicaciones.Columns(e.ColumnIndex).Name = cCantidad.Name And ValidacionOficina = False Then
            Dim teclado As New dlgTeclado
            teclado.Owner = Me
            teclado.numerico = True
            teclado.btnPunto.Visible = False
            teclado.ShowDialog()
            dgUbicaciones.Item(e.ColumnIndex, e.RowIndex).Value = teclado.Texto.Text
            teclado.Dispose()

        ElseIf dgUbicaciones.Columns(e.ColumnIndex).Name = cUbicacion.Name Then
            Dim BuscarUbicacion As New dlgSeleccionUbicacion
            ' The previous choice stored in the Tag is passed back, so the dialog can start from
            ' it. On the first click it is Nothing.
            BuscarUbicacion.dtUbicaciones = dgUbicaciones.Item(cUbicacion.Name, e.RowIndex).Tag
            BuscarUbicacion.NProducto = dgUbicaciones.Item(cNArticulo.Name, e.RowIndex).Value
            BuscarUbicacion.Talla = dgUbicaciones.Item(cTalla.Name, e.RowIndex).Value
            BuscarUbicacion.Color = dgUbicaciones.Item(cColor.Name, e.RowIndex).Value
            ' Passes the row's current total quantity, which the location dialog receives as the
            ' amount to place.
            BuscarUbicacion.Cantidad = dgUbicaciones.Item(cCantidad.Name, e.RowIndex).Value
            BuscarUbicacion.ValidacionOficina = ValidacionOficina
            BuscarUbicacion.ControlarLotes = ControlarLotes
            BuscarUbicacion.Owner = Me
            BuscarUbicacion.ShowDialog()

            If BuscarUbicacion.OK Then
                dgUbicaciones.Item(cUbicacion.Name, e.RowIndex).Tag = BuscarUbicacion.dtUbicaciones
                ' "Varias" marks that the Tag holds the breakdown. btnAceptar reads the Tag rather
                ' than this text.
                If BuscarUbicacion.dtUbicaciones.Rows.Count >= 1 Then
                    dgUbicaciones.Item(cUbicacion.Name, e.RowIndex).Value = "Varias"
                End If
                dgUbicaciones.Item(cUbicacion.Name, e.RowIndex).Style.BackColor = System.Drawing.Color.LightGreen
            End If
            BuscarUbicacion.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' When a cCantidad cell starts editing, this attaches numeric formatting to its text box. The
    ''' column is taken from the first selected cell.
    ''' </summary>
    Private Sub dgUbicaciones_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUbicaciones.EditingControlShowing

        Dim j As Integer

        'Validamos las columnas numericas
        If dgUbicaciones.SelectedCells.Count > 0 Then

            Dim nombreColumna As String
            j = dgUbicaciones.SelectedCells.Item(0).ColumnIndex

            nombreColumna = dgUbicaciones.Columns(j).Name

            Select Case nombreColumna
                Case cCantidad.Name
                    'Controlamos lo que el usuario escribe en los textbox de la grilla
                    texto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)

                    texto.AutoCompleteMode = AutoCompleteMode.None
                    ' The handler is added each time editing begins. CellEndEdit removes it, so
                    ' handlers do not pile up on the editing control the grid reuses.
                    AddHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
            End Select
        End If

    End Sub

    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Passes the edited text box to FormatoTextBox with the argument 1.
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub dgUbicaciones_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellEndEdit

        'Esto evita que, cuando la grilla pierda el foco, siga llamando al evento cuando se escribe
        If Not texto Is Nothing Then
            RemoveHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    Private Sub dgUbicaciones_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

    End Sub
End Class
