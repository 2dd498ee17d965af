''' <summary>
''' A dialog for spreading one delivery-note line's quantity across warehouse locations, each given
''' by warehouse, aisle, row and height. On load it fills the grid with the locations that hold
''' stock for the article or raw material, converted to measure units. When an earlier note is given
''' in NAlbaranAnt, the quantity that note had already placed at each location is added back. The
''' user types quantities in the Cantidad column, and ending an edit there or removing rows
''' recalculates the assigned total. The caller must set the public fields before showing the form,
''' because Load reads them at once.
''' </summary>
Public Class dlgUbicacionesLineaAlbaran


    Public NArticulo As String
    Public Talla As String
    Public Color As String
    Public NLote As String
    Public NMedida As String
    ''' <summary>
    ''' Target total: Aceptar refuses to close with OK unless the summed Cantidad column equals this
    ''' value.
    ''' </summary>
    Public CantidadAlbaran As Decimal
    ''' <summary>
    ''' Units per measure, used to divide every stock figure. When it is zero, stock stays at 0 and
    ''' no division happens.
    ''' </summary>
    Public CantidadMedida As Decimal
    ''' <summary>
    ''' Selects the entry or exit location ordering, which lock flag goes into the Bloqueo column
    ''' and which detail tables StockAnteriorAlbaran queries.
    ''' </summary>
    Public TipoAlbaran As TipAlbaran = TipAlbaran.Venta
    ''' <summary>
    ''' Selects between the raw-material and article stock loaders. The raw-material paths ignore
    ''' Talla.
    ''' </summary>
    Public Origen As TipOrigen = TipOrigen.Articulo
    ''' <summary>
    ''' When this is non-empty, the stock shown for each location also includes what this earlier
    ''' note had placed there.
    ''' </summary>
    Public NAlbaranAnt As String
    ''' <summary>
    ''' Only takes effect together with the global ModuloControlLotes flag, and then it shows the
    ''' lot panel on load.
    ''' </summary>
    Public ControlLotes As Boolean
    Enum TipOrigen
        Articulo
        MateriaPrima
    End Enum
    Enum TipAlbaran
        Compra
        Venta
    End Enum
    ''' <summary>
    ''' Closes without setting DialogResult, so a caller using ShowDialog gets Cancel.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If dgUbicaciones.Rows.Count > 0 Then
            ' The label text written by CalcularTotal is parsed back to a number here. For
            ' example, with CantidadAlbaran 10, rows of 4 and 6 pass, while rows of 4 and 5 show
            ' the message and keep the dialog open.
            If TextoNumerico(lbCantidadAsignada.Text, "0", -1, False) <> CantidadAlbaran Then
                MsgBox("La cantidad asignada no puede ser distinta de la especificada en el albarán.", MsgBoxStyle.Information)
                Exit Sub
            End If
        Else
            ' With no locations, the user may accept on purpose and leave stock unadjusted.
            ' Answering No keeps the dialog open.
            If MsgBox("No se ha especificado ninguna ubicación. ¿Está seguro de continuar y no regularizar el stock para " & IIf(Origen = TipOrigen.Articulo, "este artículo", "esta materia prima") & "?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub dlgUbicacionesLineaAlbaran_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The aisle, row and height columns are shown only when the warehouse module is active.
        ' Otherwise only the warehouse is visible, although rows still carry all four values.
        If moduloAlmacen Then
            cPasillo.Visible = True
            cHilera.Visible = True
            cAltura.Visible = True
        Else
            cPasillo.Visible = False
            cHilera.Visible = False
            cAltura.Visible = False
        End If

        If moduloSinTallaColor Then
            PanelTallaColor.Visible = False
        End If

        ' Mostramos el panel de lotes si se controlan los lotes
        If ModuloControlLotes And ControlLotes Then
            pNLote.Visible = True
        End If

        ' Reuses the load button's handler to fill the grid. CalcularTotal then sets the label to
        ' the sum of the still-empty quantities.
        btnCargarUbicacionesArticulo.PerformClick()
        CalcularTotal()

    End Sub
    Private Sub dgUbicaciones_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellClick
        ' Enters edit mode on a single click, so quantities can be typed without a double click.
        dgUbicaciones.BeginEdit(True)
    End Sub
    Private Sub dgUbicaciones_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellEndEdit

        ' The grid reuses its editing control, so the TextChanged handler is detached here.
        ' Otherwise each new edit in EditingControlShowing would add another handler to the same
        ' control.
        If EditingControlNum IsNot Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If

        Dim leyenda As String
        'Si la columna modificada es la columna de cantidad,
        leyenda = dgUbicaciones.Columns(e.ColumnIndex).Name
        ' Only quantity edits change the assigned total.
        If leyenda = cCantidad.Name Then
            CalcularTotal()
        End If

    End Sub

    ''' <summary>
    ''' Sums every grid row's Cantidad cell through TextoNumerico with "0" as the fallback text,
    ''' then writes the sum to lbCantidadAsignada. Aceptar compares against that label.
    ''' </summary>
    Private Sub CalcularTotal()
        Dim fila As DataGridViewRow
        Dim total As Decimal = 0

        For Each fila In dgUbicaciones.Rows
            total += TextoNumerico(CStr(fila.Cells(cCantidad.Name).Value), "0", -1, False)
        Next

        lbCantidadAsignada.Text = total

    End Sub

    ' Controlador de eventos para la comprobación de las celdas en edición:
    Private EditingControlNum As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Attaches the formatting handler only when the first selected cell is in the quantity column.
    ''' CellEndEdit detaches it again.
    ''' </summary>
    Private Sub dgUbicaciones_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUbicaciones.EditingControlShowing

        If dgUbicaciones.SelectedCells.Count > 0 Then
            If (dgUbicaciones.SelectedCells(0).ColumnIndex = cCantidad.Index) Then
                ' Mientras editamos una celda de cantidad:
                EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reformats the quantity editor's text through FormatoTextBox with argument 6 on every change
    ''' while a quantity cell is being edited.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dgUbicaciones_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

    End Sub

    ''' <summary>
    ''' Fetches the locations with available stock, ordered by the entry configuration for purchases
    ''' or the exit configuration for sales. It appends only locations not already in the grid, so
    ''' pressing the button again keeps quantities the user has typed.
    ''' </summary>
    Private Sub btnCargarUbicacionesArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarUbicacionesArticulo.Click

        Dim tabla As DataTable
        Select Case Origen
            Case TipOrigen.MateriaPrima
                ' The raw-material loader receives an empty string where the article loader
                ' receives Talla.
                tabla = clsMateriasPrimas.CargarUbicacionesStockDisponible(NArticulo, "", Color, NLote, "", IIf(TipoAlbaran = TipAlbaran.Compra, clsMateriasPrimas.TiposOrdenUbicaciones.ConfigEntradasAlmacen, clsMateriasPrimas.TiposOrdenUbicaciones.ConfigSalidasAlmacen), False, Nothing, True)
            Case Else
                tabla = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, NLote, "", IIf(TipoAlbaran = TipAlbaran.Compra, clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen), False, Nothing, True)
        End Select

        ' Recorremos las ubicaciones y las añadimos
        If tabla.Rows.Count > 0 Then
            Dim fila As DataRow
            For Each fila In tabla.Rows
                ' A location counts as present when warehouse, aisle, row and height all match an
                ' existing grid row.
                Dim existe As Boolean = False
                ' Comprobamos si ya está incluida:
                If dgUbicaciones.Rows.Count > 0 Then
                    Dim fila2 As DataGridViewRow
                    For Each fila2 In dgUbicaciones.Rows
                        ' Aisle, row and height are read with fallback 1 and compared as strings,
                        ' the same way they are stored below, so the comparison sees identical
                        ' formats.
                        If ExtraeCampo(fila("NAlmacen"), "", "dd/MM/yy") = fila2.Cells(cNAlmacen.Name).Value And CStr(ExtraeCampo(fila("NPasillo"), 1, "dd/MM/yy")) = fila2.Cells(cPasillo.Name).Value And CStr(ExtraeCampo(fila("hilera"), 1, "dd/MM/yy")) = fila2.Cells(cHilera.Name).Value And CStr(ExtraeCampo(fila("Altura"), 1, "dd/MM/yy")) = fila2.Cells(cAltura.Name).Value Then
                            existe = True
                            Exit For
                        End If
                    Next
                End If

                If Not existe Then
                    Dim stockMedida As Decimal = 0

                    ' Rows.Add returns the new row's index, which is used to fill its cells.
                    Dim indice As Integer = dgUbicaciones.Rows.Add()
                    Dim fila2 As DataGridViewRow = dgUbicaciones.Rows(indice)
                    fila2.Cells(cNAlmacen.Name).Value = ExtraeCampo(fila("NAlmacen"), "", "dd/MM/yy")
                    fila2.Cells(cNomAlmacen.Index).Value = ExtraeCampo(fila("NomAlmacen"), "", "dd/MM/yy")
                    fila2.Cells(cPasillo.Index).Value = CStr(ExtraeCampo(fila("NPasillo"), 1, "dd/MM/yy"))
                    fila2.Cells(cHilera.Index).Value = CStr(ExtraeCampo(fila("Hilera"), 1, "dd/MM/yy"))
                    fila2.Cells(cAltura.Index).Value = CStr(ExtraeCampo(fila("Altura"), 1, "dd/MM/yy"))

                    ' EL stock se da en unidades de medida
                    If CantidadMedida <> 0 Then
                        ' Converts base units to measures. For example, 120 units with
                        ' CantidadMedida 12 gives 10.
                        stockMedida = (ExtraeCampo(fila("Cantidad"), 0, "dd/MM/yy") / CantidadMedida)
                    End If

                    ' Adds back the earlier note's quantity at this location, also in measures.
                    ' For example, 24 units from that note adds 24/12 = 2, giving 12. The
                    ' CantidadMedida check avoids dividing by zero.
                    If NAlbaranAnt <> "" AndAlso CantidadMedida <> 0 Then stockMedida += (StockAnteriorAlbaran(ExtraeCampo(fila("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(fila("NPasillo"), 1, "dd/MM/yy"), ExtraeCampo(fila("Hilera"), 1, "dd/MM/yy"), ExtraeCampo(fila("Altura"), 1, "dd/MM/yy")) / CantidadMedida)

                    fila2.Cells(cStock.Index).Value = stockMedida
                    ' The quantity starts blank, and the user fills in how much goes to this
                    ' location.
                    fila2.Cells(cCantidad.Index).Value = ""
                    ' For purchases the entry lock flag is used, otherwise the exit lock flag.
                    ' Setting the value fires CellValueChanged, which colours locked rows.
                    fila2.Cells(cBloqueo.Index).Value = IIf(TipoAlbaran = TipAlbaran.Compra, ExtraeCampo(fila("BloqueoEntradas"), False, "dd/MM/yy"), ExtraeCampo(fila("BloqueoSalidas"), False, "dd/MM/yy"))
                    fila2 = Nothing
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the location picker owned by this dialog. It appends the chosen location with its
    ''' stock in measures, unless those four keys already appear in the grid.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click

        Dim dlgAñadirUbicacion As New dlgAgregarUbicacionStock
        dlgAñadirUbicacion.Owner = Me

        If dlgAñadirUbicacion.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fila As DataGridViewRow
            For Each fila In dgUbicaciones.Rows
                ' Same four-key match as the loader. A duplicate shows a message and nothing is
                ' added.
                If fila.Cells(cNAlmacen.Name).Value = dlgAñadirUbicacion.NAlmacen And fila.Cells(cPasillo.Name).Value = dlgAñadirUbicacion.Pasillo And fila.Cells(cHilera.Name).Value = dlgAñadirUbicacion.Hilera And fila.Cells(cAltura.Name).Value = dlgAñadirUbicacion.Altura Then
                    MsgBox("Ya se ha introducido esta ubicación en la tabla", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next

            Dim stockMedida As Decimal = 0

            ' El stock se da en unidades de medida
            If CantidadMedida <> 0 Then
                ' Reads stock for the picked location. Raw materials use the materials stock query
                ' without size or colour. Articles also pass size, colour and the lot chosen in
                ' the picker.
                Select Case Origen
                    Case TipOrigen.MateriaPrima
                        stockMedida = (clsAlbaranEntrada.StockMateriaPrima(NArticulo, dlgAñadirUbicacion.NAlmacen, dlgAñadirUbicacion.Pasillo, dlgAñadirUbicacion.Hilera, dlgAñadirUbicacion.Altura) / CantidadMedida)

                    Case Else
                        stockMedida = (clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, dlgAñadirUbicacion.NLote, dlgAñadirUbicacion.NAlmacen, dlgAñadirUbicacion.Pasillo, dlgAñadirUbicacion.Hilera, dlgAñadirUbicacion.Altura) / CantidadMedida)
                End Select

                ' Adds back what the earlier note placed at the picked location. This happens
                ' inside the CantidadMedida check, so division by zero cannot occur.
                If NAlbaranAnt <> "" Then stockMedida += (StockAnteriorAlbaran(dlgAñadirUbicacion.NAlmacen, dlgAñadirUbicacion.Pasillo, dlgAñadirUbicacion.Hilera, dlgAñadirUbicacion.Altura) / CantidadMedida)
            End If

            Dim indice As Integer = dgUbicaciones.Rows.Add()
            Dim fila2 As DataGridViewRow = dgUbicaciones.Rows(indice)
            fila2.Cells(cNAlmacen.Name).Value = dlgAñadirUbicacion.NAlmacen
            fila2.Cells(cNomAlmacen.Index).Value = dlgAñadirUbicacion.NomAlmacen
            fila2.Cells(cPasillo.Index).Value = dlgAñadirUbicacion.Pasillo
            fila2.Cells(cHilera.Index).Value = dlgAñadirUbicacion.Hilera
            fila2.Cells(cAltura.Index).Value = dlgAñadirUbicacion.Altura
            fila2.Cells(cStock.Index).Value = stockMedida
            fila2.Cells(cCantidad.Index).Value = ""
            fila2.Cells(cBloqueo.Index).Value = dlgAñadirUbicacion.BloqueoSalidas
            fila2 = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected rows one at a time, always taking the first selected row until none
    ''' remain selected. Each removal fires RowsRemoved, which recalculates the total.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If dgUbicaciones.SelectedRows.Count > 0 Then
            While dgUbicaciones.SelectedRows.Count > 0
                ' The grid's new-entry row cannot be removed, so it is deselected instead. This
                ' lets the loop reach zero selected rows.
                If Not dgUbicaciones.SelectedRows(0).IsNewRow Then
                    dgUbicaciones.Rows.Remove(dgUbicaciones.SelectedRows(0))
                Else
                    dgUbicaciones.SelectedRows(0).Selected = False
                End If
            End While
        Else
            MsgBox("Seleccione las filas a eliminar")
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside the quoted literals of the queries in
    ''' StockAnteriorAlbaran.
    ''' </summary>
    Private Shared Function TextoSQL(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Returns, in base units, how much of this item the note NAlbaranAnt placed at the given
    ''' location. Callers divide the result by CantidadMedida. The query runs on the entry-note
    ''' tables for purchases and on the sales-note tables otherwise. Only the two article queries
    ''' filter by size and colour, and no query filters by lot.
    ''' </summary>
    Private Function StockAnteriorAlbaran(ByVal NAlmacen As String, ByVal Pasillo As String, ByVal Hilera As String, ByVal Altura As String) As Decimal
        Dim stockAnt As Decimal = 0
        Dim tablaDA As New DataTable
        Select Case TipoAlbaran
            Case TipAlbaran.Compra
                Select Case Origen
                    Case TipOrigen.MateriaPrima
                        ' The raw-material branch filters detail lines with Origen '2' and returns
                        ' a constant CantidadMedida of 1, so its sum stays in plain units.
                        ConsultaSQL("Select DetalleAlbaranEntrada.NArticulo,1 as CantidadMedida,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura," & _
                                    "SUM(DetalleAlbaranEntradaUbicaciones.Cantidad) AS Cantidad FROM DetalleAlbaranEntrada " & _
                                    "INNER JOIN  DetalleAlbaranEntradaUbicaciones ON DetalleAlbaranEntrada.NAlbaran = DetalleAlbaranEntradaUbicaciones.NAlbaran AND DetalleAlbaranEntrada.NConcepto = DetalleAlbaranEntradaUbicaciones.NConcepto " & _
                                    "WHERE DetalleAlbaranEntrada.NAlbaran='" & TextoSQL(NAlbaranAnt) & "' AND DetalleAlbaranEntrada.Origen='2' AND DetalleAlbaranEntrada.NArticulo='" & TextoSQL(NArticulo) & "'" & _
                                    " AND DetalleAlbaranEntradaUbicaciones.NAlmacen='" & TextoSQL(NAlmacen) & "' AND DetalleAlbaranEntradaUbicaciones.NPasillo='" & TextoSQL(Pasillo) & "' AND DetalleAlbaranEntradaUbicaciones.Hilera='" & TextoSQL(Hilera) & "' AND DetalleAlbaranEntradaUbicaciones.Altura='" & TextoSQL(Altura) & "'" & _
                                    " GROUP BY DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura", tablaDA, -1)

                    Case Else
                        ' The article branch filters Origen '1', size and colour. It groups by
                        ' measure and CantidadMedida, so lines with different measures come back
                        ' as separate rows.
                        ConsultaSQL("Select DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.CantidadMedida,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura," & _
                                    "SUM(DetalleAlbaranEntradaUbicaciones.Cantidad) AS Cantidad FROM DetalleAlbaranEntrada " & _
                                    "INNER JOIN  DetalleAlbaranEntradaUbicaciones ON DetalleAlbaranEntrada.NAlbaran = DetalleAlbaranEntradaUbicaciones.NAlbaran AND DetalleAlbaranEntrada.NConcepto = DetalleAlbaranEntradaUbicaciones.NConcepto " & _
                                    "WHERE DetalleAlbaranEntrada.NAlbaran='" & TextoSQL(NAlbaranAnt) & "' AND DetalleAlbaranEntrada.Origen='1' AND DetalleAlbaranEntrada.NArticulo='" & TextoSQL(NArticulo) & "' AND DetalleAlbaranEntrada.Talla='" & TextoSQL(Talla) & "' AND DetalleAlbaranEntrada.Color='" & TextoSQL(Color) & "'" & _
                                    " AND DetalleAlbaranEntradaUbicaciones.NAlmacen='" & TextoSQL(NAlmacen) & "' AND DetalleAlbaranEntradaUbicaciones.NPasillo='" & TextoSQL(Pasillo) & "' AND DetalleAlbaranEntradaUbicaciones.Hilera='" & TextoSQL(Hilera) & "' AND DetalleAlbaranEntradaUbicaciones.Altura='" & TextoSQL(Altura) & "'" & _
                                    " GROUP BY DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.CantidadMedida,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura", tablaDA, -1)
                End Select

            Case Else
                ' The sales branch also joins Articulos, so detail lines whose article has no
                ' match in Articulos add nothing.
                ConsultaSQL("Select DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida,DetalleAlbaranUbicaciones.NAlmacen,DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura," & _
                            "SUM(DetalleAlbaranUbicaciones.Cantidad) AS Cantidad FROM DetalleAlbaran " & _
                            "INNER JOIN  DetalleAlbaranUbicaciones ON DetalleAlbaran.NAlbaran = DetalleAlbaranUbicaciones.NAlbaran AND DetalleAlbaran.NConcepto = DetalleAlbaranUbicaciones.NConcepto " & _
                            "INNER JOIN Articulos ON DetalleAlbaran.NArticulo=Articulos.NArticulo " & _
                            "WHERE DetalleAlbaran.NAlbaran='" & TextoSQL(NAlbaranAnt) & "' AND DetalleAlbaran.NArticulo='" & TextoSQL(NArticulo) & "' AND DetalleAlbaran.Talla='" & TextoSQL(Talla) & "' AND DetalleAlbaran.Color='" & TextoSQL(Color) & "'" & _
                            " AND DetalleAlbaranUbicaciones.NAlmacen='" & TextoSQL(NAlmacen) & "' AND DetalleAlbaranUbicaciones.NPasillo='" & TextoSQL(Pasillo) & "' AND DetalleAlbaranUbicaciones.Hilera='" & TextoSQL(Hilera) & "' AND DetalleAlbaranUbicaciones.Altura='" & TextoSQL(Altura) & "'" & _
                            " GROUP BY DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida,DetalleAlbaranUbicaciones.NAlmacen,DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura", tablaDA, -1)
        End Select

        If tablaDA.Rows.Count > 0 Then
            For Each fila As DataRow In tablaDA.Rows
                ' Each grouped row contributes its summed quantity times that row's
                ' CantidadMedida, read with fallback 1. For example, rows of 3 with 12 and 2 with
                ' 6 give 36 + 12 = 48.
                stockAnt += CDec(IIf(False, -1, 1)) * CDec(ExtraeCampo(fila("Cantidad"), 0, "dd/MM/yy")) * CDec(ExtraeCampo(fila("CantidadMedida"), 1, "dd/MM/yy"))
            Next
        End If

        Return stockAnt

    End Function

    ''' <summary>
    ''' Keeps the assigned total in step when rows leave the grid, including removals made through
    ''' btnEliminar.
    ''' </summary>
    Private Sub dgUbicaciones_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgUbicaciones.RowsRemoved
        CalcularTotal()
    End Sub

    Private Sub dgUbicaciones_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellValueChanged

        ' Colours the whole row LightCoral when its lock flag is true and restores the grid's
        ' default colour otherwise. The RowIndex check skips header-row events.
        If e.ColumnIndex = cBloqueo.Index And e.RowIndex >= 0 Then
            dgUbicaciones.Rows(e.RowIndex).DefaultCellStyle.BackColor = IIf(ExtraeCampo(dgUbicaciones.Rows(e.RowIndex).Cells(cBloqueo.Name).Value, False, "dd/MM/yy") = True, System.Drawing.Color.LightCoral, dgUbicaciones.DefaultCellStyle.BackColor)
        End If

    End Sub

End Class
