' Lets the user split the quantity of one delivery-note line across warehouse locations and checks
' that the split adds up to that quantity. On load it sets column visibility from module flags,
' then triggers the load button to fill the grid with locations that hold stock, and shows the
' starting total. Users can add a location through a second dialog, delete rows and type
' quantities. Each quantity edit or row removal recomputes the total shown in a label. Accept
' compares that label with CantidadAlbaran before closing with OK.
Imports System.Math
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ExpandableGridView


Public Class dlgUbicacionesLineaPreparacion
    ''' <summary>
    ''' The public fields below are read by Load, the load and add buttons and StockAnteriorAlbaran,
    ''' so they must be set before the form is shown.
    ''' </summary>
    Public NArticulo As String
    Public Talla As String
    Public Color As String
    Public NMedida As String
    ''' <summary>
    ''' Accept only succeeds when the grid total equals this value exactly.
    ''' </summary>
    Public CantidadAlbaran As Decimal
    ''' <summary>
    ''' Divisor that turns raw stock into units of the line's measure. When it is zero, the Stock
    ''' column stays 0 in both the load and add paths.
    ''' </summary>
    Public CantidadMedida As Decimal
    ''' <summary>
    ''' Selects entry or exit ordering for the location list, the entry or exit lock flag, and which
    ''' detail tables StockAnteriorAlbaran queries.
    ''' </summary>
    Public TipoAlbaran As TipAlbaran = TipAlbaran.Venta
    Public Origen As TipOrigen = TipOrigen.Articulo
    ''' <summary>
    ''' When this is not empty, the quantity that earlier note already placed at a location is added
    ''' back to that location's displayed stock.
    ''' </summary>
    Public NAlbaranAnt As String
    Public ControlLotes As Boolean
    ''' <summary>
    ''' Keeps the quantity cell's editing textbox from EditingControlShowing until CellEndEdit, so
    ''' the TextChanged handler attached there can be detached again.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl

    Public Enum TipAlbaran
        Compra
        Venta
    End Enum

    Public Enum TipOrigen
        Articulo
        MateriaPrima
    End Enum

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' An empty grid needs only the user's confirmation. Otherwise the assigned total must
        ' match the note's quantity exactly.
        Dim CantidadAsignada As Decimal
        If dgUbicaciones.Rows.Count <= 0 Then
            ' Answering Yes falls through to the OK result without checking any quantity.
            If MsgBox("No se ha especificado ninguna ubicación. ¿Está seguro de continuar y no regularizar el stock para " & IIf(Origen = TipOrigen.Articulo, "este artículo", "esta materia prima") & "?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            ' Reads back the label text that CalcularTotal wrote, rather than summing the grid
            ' again.
            CantidadAsignada = TextoNumerico(lbCantidadAsignada.Text, "0", -1, False)
            ' The comparison is exact. For example, if the rows add up to 9.5 and the note says
            ' 10, the dialog stays open.
            If CantidadAsignada <> CantidadAlbaran Then
                MsgBox("La cantidad asignada no puede ser distinta de la especificada en el albarán.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlgUbicacionesLineaPreparacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The aisle, row and height columns appear only when the warehouse module flag is on. The
        ' duplicate checks still compare those cells when they are hidden.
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

        ' The lot column needs both the global module flag and this line's own ControlLotes
        ' setting.
        If ModuloControlLotes And ControlLotes Then
            cNLote.Visible = True
        Else
            cNLote.Visible = False
        End If

        ' Reuses the load button's handler so that the initial load and a later manual reload
        ' share the same duplicate check.
        btnCargarUbicacionesArticulo.PerformClick()

        ' Loaded rows start with an empty quantity, so this sets the label to the sum of those
        ' empty cells before any editing.
        CalcularTotal()


    End Sub

    Private Sub dgUbicaciones_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellClick
        ' Enters edit mode on a single click, with the cell text selected, so typing replaces the
        ' old value.
        dgUbicaciones.BeginEdit(True)
    End Sub

    Private Sub dgUbicaciones_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellEndEdit
        Dim NombreColumna As String

        ' The grid reuses its editing textbox across cells. Removing the handler here stops it
        ' from being subscribed twice the next time a quantity cell is edited.
        If EditingControlNum IsNot Nothing Then

            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged

        End If

        NombreColumna = dgUbicaciones.Columns(e.ColumnIndex).Name

        ' Only the quantity column affects the total, so edits to other columns skip the recount.
        If NombreColumna = cCantidad.Name Then
            CalcularTotal()
        End If

    End Sub

    ''' <summary>
    ''' Converts each row's quantity cell to a number through TextoNumerico, with "0" as the
    ''' fallback, and sums them. The result is written to lbCantidadAsignada, which btnAceptar_Click
    ''' parses back.
    ''' </summary>
    Private Sub CalcularTotal()
        Dim Fila As DataGridViewRow
        Dim Cantidad As Decimal = 0

        For Each Fila In dgUbicaciones.Rows

            Cantidad += TextoNumerico(CStr(Fila.Cells(cCantidad.Name).Value), "0", -1, False)

        Next

        ' The Decimal is implicitly converted to text. btnAceptar_Click depends on TextoNumerico
        ' reading that text back.
        lbCantidadAsignada.Text = Cantidad

    End Sub


    Private Sub dgUbicaciones_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgUbicaciones.EditingControlShowing

        ' Decides by the column of the first selected cell. The TextChanged formatting is attached
        ' only while a quantity cell is being edited.
        If dgUbicaciones.SelectedCells.Count > 0 Then
            Select Case dgUbicaciones.SelectedCells(0).ColumnIndex

                Case cCantidad.Index

                    EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                    AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke in a quantity cell and passes the textbox to FormatoTextBox with the
    ''' argument 6.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(sender As Object, e As EventArgs)

        FormatoTextBox(sender, 6)

    End Sub

    Private Sub dgUbicaciones_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

    End Sub

    ''' <summary>
    ''' Adds one grid row for each location returned for the article, size and colour. Locations
    ''' already in the grid are skipped, so pressing the button again adds only new ones.
    ''' </summary>
    Private Sub btnCargarUbicacionesArticulo_Click(sender As System.Object, e As System.EventArgs) Handles btnCargarUbicacionesArticulo.Click
        Dim TablaDatos As DataTable
        Dim Fila As DataRow
        Dim FilaUbicacion As DataGridViewRow
        Dim Nuevo As Integer
        Dim Existe As Boolean
        Dim StockMedida As Decimal

        ' Purchase notes ask for locations in the entry ordering configuration. Any other note
        ' type uses the exit ordering.
        TablaDatos = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, Nothing, "", IIf(TipoAlbaran = TipAlbaran.Compra, clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen), False, Nothing, True)

        If TablaDatos.Rows.Count > 0 Then

            For Each Fila In TablaDatos.Rows
                Existe = False

                ' A location counts as already listed when warehouse, aisle, row and height all
                ' match an existing row. The grid stores the last three as strings, so the values
                ' are converted with CStr before comparing.
                If dgUbicaciones.Rows.Count > 0 Then
                    For Each FilaUbicacion In dgUbicaciones.Rows

                        If ExtraeCampo(Fila("NAlmacen"), "", "dd/MM/yy") = FilaUbicacion.Cells(cNAlmacen.Name).Value And _
                          CStr(ExtraeCampo(Fila("NPasillo"), 1, "dd/MM/yy")) = FilaUbicacion.Cells(cPasillo.Name).Value And _
                          CStr(ExtraeCampo(Fila("hilera"), 1, "dd/MM/yy")) = FilaUbicacion.Cells(cHilera.Name).Value And _
                          CStr(ExtraeCampo(Fila("Altura"), 1, "dd/MM/yy")) = FilaUbicacion.Cells(cAltura.Name).Value Then

                            Existe = True
                            Exit For
                        End If

                    Next
                End If

                If Not Existe Then

                    StockMedida = 0


                    ' Rows.Add returns the new row's index, which the With block uses to fill that
                    ' row.
                    Nuevo = dgUbicaciones.Rows.Add()

                    With dgUbicaciones.Rows(Nuevo)
                        .Cells(cNAlmacen.Name).Value = ExtraeCampo(Fila("NAlmacen"), "", "dd/MM/yy")
                        .Cells(cNomAlmacen.Index).Value = ExtraeCampo(Fila("NomAlmacen"), "", "dd/MM/yy")
                        .Cells(cPasillo.Index).Value = CStr(ExtraeCampo(Fila("NPasillo"), 1, "dd/MM/yy"))
                        .Cells(cHilera.Index).Value = CStr(ExtraeCampo(Fila("Hilera"), 1, "dd/MM/yy"))
                        .Cells(cAltura.Index).Value = CStr(ExtraeCampo(Fila("Altura"), 1, "dd/MM/yy"))

                        ' For example, a location holding 24 units with CantidadMedida 6 shows a
                        ' stock of 4.
                        If CantidadMedida <> 0 Then
                            StockMedida = ExtraeCampo(Fila("Cantidad"), 0, "dd/MM/yy") / CantidadMedida
                        End If

                        '-En la tabla de ubicaciones del almacén, Stock ya no viene actualizado en las fichas para hacerlo coincidir con el stock teórico.
                        '-Sin embargo, tiene sentido que el módulo de asignación de ubicaciones cargue el stock teórico, porque deben quedar los albaranes con los datos
                        'REALES, incluyendo las líneas que ya se habían introducido en el albarán temporal ~ sumarle la cantidad de estas.
                        'De este modo el stock coincidirá al guardar el albarán cuando se actualice el almacén.
                        '-NOTA: Esto sólo podría tener problemas si en las partes de trabajo "olvidan" de devolver el material
                        'o si el stock no tiene relación porque se ha modificado manualmente el stock en las fichas de artículo.
                        If NAlbaranAnt <> "" AndAlso CantidadMedida <> 0 Then
                            ' The earlier note's quantity at this location is divided by the same
                            ' factor. If that note placed 12 units and CantidadMedida is 6, the 4
                            ' above becomes 6.
                            StockMedida += StockAnteriorAlbaran(ExtraeCampo(Fila("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(Fila("NPasillo"), 1, "dd/MM/yy"), ExtraeCampo(Fila("Hilera"), 1, "dd/MM/yy"), ExtraeCampo(Fila("Altura"), 1, "dd/MM/yy")) / CantidadMedida
                        End If

                        .Cells(cStock.Index).Value = StockMedida

                        ' The quantity starts empty. CalcularTotal counts such cells through
                        ' TextoNumerico's fallback "0".
                        .Cells(cCantidad.Index).Value = ""
                        ' Purchase notes take the entry lock and other notes the exit lock.
                        ' Setting this cell fires CellValueChanged, which colours a locked row.
                        .Cells(cBloqueo.Index).Value = IIf(TipoAlbaran = TipAlbaran.Compra, ExtraeCampo(Fila("BloqueoEntradas"), False, "dd/MM/yy"), ExtraeCampo(Fila("BloqueoSalidas"), False, "dd/MM/yy"))
                    End With
                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Opens the add-location dialog with this form as owner. The new row is added only when that
    ''' dialog returns OK and the location is not already in the grid.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim NuevaUbicacionStock As dlgAgregarUbicacionStock = New dlgAgregarUbicacionStock
        Dim StockMedida As Decimal
        Dim FilaUbicacion As DataGridViewRow
        Dim Nuevo As Integer

        NuevaUbicacionStock.Owner = Me

        If NuevaUbicacionStock.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            ' Uses the same four-part location match as the load path. On a duplicate, it shows a
            ' message and adds nothing.
            For Each FilaUbicacion In dgUbicaciones.Rows
                If FilaUbicacion.Cells(cNAlmacen.Name).Value = NuevaUbicacionStock.NAlmacen And _
                  FilaUbicacion.Cells(cPasillo.Name).Value = NuevaUbicacionStock.Pasillo And _
                  FilaUbicacion.Cells(cHilera.Name).Value = NuevaUbicacionStock.Hilera And _
                  FilaUbicacion.Cells(cAltura.Name).Value = NuevaUbicacionStock.Altura Then

                    MsgBox("Ya se ha introducido esta ubicación en la tabla", MsgBoxStyle.Information)
                    Exit Sub

                End If
            Next

            StockMedida = 0

            If CantidadMedida <> 0 Then

                ' Raw material stock is looked up by article and location only. Article stock also
                ' uses size, colour and the lot chosen in the add-location dialog.
                Select Case Origen

                    Case TipOrigen.MateriaPrima

                        StockMedida = clsAlbaranEntrada.StockMateriaPrima(NArticulo, NuevaUbicacionStock.NAlmacen, NuevaUbicacionStock.Pasillo, NuevaUbicacionStock.Hilera, NuevaUbicacionStock.Altura) / CantidadMedida

                    Case Else

                        StockMedida = clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NuevaUbicacionStock.NLote, NuevaUbicacionStock.NAlmacen, NuevaUbicacionStock.Pasillo, NuevaUbicacionStock.Hilera, NuevaUbicacionStock.Altura) / CantidadMedida

                End Select

                'En el módulo de asignación de ubicaciones se carga el stock real de las fichas del almacén.
                'Sin embargo, tiene sentido que el módulo cargue el stock teórico, porque deben quedar los albaranes con los datos
                'REALES, incluyendo las líneas que ya se habían introducido en el albarán temporal ~ sumarle la cantidad de estas.
                'De este modo el stock coincidirá al guardar el albarán cuando se actualice el almacén.
                'Hay que tener cuidado porque en las partes de trabajo el usuario puede "olvidarse" de devolver el material
                'o el stock puede no tener relación porque se haya modificado manualmente el stock en las fichas de artículo.
                If NAlbaranAnt <> "" Then
                    ' Unlike the load path, this check sits inside the CantidadMedida test, so a
                    ' zero factor skips it along with the stock lookup.
                    StockMedida += StockAnteriorAlbaran(NuevaUbicacionStock.NAlmacen, NuevaUbicacionStock.Pasillo, NuevaUbicacionStock.Hilera, NuevaUbicacionStock.Altura) / CantidadMedida
                End If

            End If

            Nuevo = dgUbicaciones.Rows.Add()

            With dgUbicaciones.Rows(Nuevo)
                .Cells(cNAlmacen.Name).Value = NuevaUbicacionStock.NAlmacen
                .Cells(cNomAlmacen.Index).Value = NuevaUbicacionStock.NomAlmacen

                .Cells(cPasillo.Index).Value = NuevaUbicacionStock.Pasillo
                .Cells(cHilera.Index).Value = NuevaUbicacionStock.Hilera
                .Cells(cAltura.Index).Value = NuevaUbicacionStock.Altura

                .Cells(cStock.Index).Value = StockMedida
                ' The quantity starts empty, as it does for loaded rows, so the user fills it in.
                .Cells(cCantidad.Index).Value = ""

                .Cells(cBloqueo.Index).Value = NuevaUbicacionStock.BloqueoSalidas

            End With
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' Each pass re-reads SelectedRows(0) because removing a row shrinks the selection. The
        ' new-row placeholder cannot be removed, so it is deselected instead, which lets the loop
        ' end. Each removal fires RowsRemoved, which recalculates the total.
        If dgUbicaciones.SelectedRows.Count > 0 Then
            While dgUbicaciones.SelectedRows.Count > 0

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

    'Duplica las comillas simples de un valor que se incluye como literal en una consulta SQL.
    Private Function TextoSQL(ByVal Valor As String) As String
        ' For example, a value D'A becomes D''A, so the quote cannot end the SQL literal early.
        Return Replace(Valor, "'", "''")
    End Function

    'ASIGNACIÓN DE UBICACIONES: Calcula la cantidad introducida para un concepto en un albarán concreto
    'Está pensada de forma que "se suma" la cantidad, pensando en el cálculo de la cantidad asignada en albaranes temporales al regularizar el stock.
    'En esta carga, no obstante, la cantidad queda negativa porque se usa sólo el multiplicador 1, nunca -1, porque vamos a rebajar de la ubicación el stock (no sumarle más) del albarán anterior.
    Private Function StockAnteriorAlbaran(NAlmacen As String, Pasillo As String, Hilera As String, Altura As String) As Decimal
        ' Queries one of three detail-table pairs, depending on TipoAlbaran and Origen. Each query
        ' filters by the earlier note, the article and the exact location, sums Cantidad per
        ' group, then multiplies each result row by its CantidadMedida.
        Dim Cantidad As Decimal = 0
        Dim TablaDetallesAlbaranEntrada As New DataTable
        Dim Fila As DataRow

        If TipoAlbaran = TipAlbaran.Compra Then

            ' Raw material lines are the purchase detail rows with Origen '2'. They carry no size
            ' or colour filter, and the query supplies a constant 1 in place of CantidadMedida.
            If Origen = TipOrigen.MateriaPrima Then

                ConsultaSQL("Select " & _
                "DetalleAlbaranEntrada.NArticulo," & _
                "1 as CantidadMedida," & _
                "DetalleAlbaranEntradaUbicaciones.NAlmacen," & _
                "DetalleAlbaranEntradaUbicaciones.NPasillo," & _
                "DetalleAlbaranEntradaUbicaciones.Hilera," & _
                "DetalleAlbaranEntradaUbicaciones.Altura," & _
                "SUM(DetalleAlbaranEntradaUbicaciones.Cantidad) AS Cantidad" & _
                " FROM DetalleAlbaranEntrada INNER JOIN " & _
                " DetalleAlbaranEntradaUbicaciones ON DetalleAlbaranEntrada.NAlbaran = DetalleAlbaranEntradaUbicaciones.NAlbaran AND DetalleAlbaranEntrada.NConcepto = DetalleAlbaranEntradaUbicaciones.NConcepto" & _
                " WHERE DetalleAlbaranEntrada.NAlbaran='" & TextoSQL(NAlbaranAnt) & "'" & _
                " AND DetalleAlbaranEntrada.Origen='2'" & _
                " AND DetalleAlbaranEntrada.NArticulo='" & TextoSQL(NArticulo) & "'" & _
                " AND DetalleAlbaranEntradaUbicaciones.NAlmacen='" & TextoSQL(NAlmacen) & "'" & _
                " AND DetalleAlbaranEntradaUbicaciones.NPasillo='" & TextoSQL(Pasillo) & "'" & _
                " AND DetalleAlbaranEntradaUbicaciones.Hilera='" & TextoSQL(Hilera) & "'" & _
                " AND DetalleAlbaranEntradaUbicaciones.Altura='" & TextoSQL(Altura) & "'" & _
                " GROUP BY DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntradaUbicaciones.NAlmacen," & _
                "DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera," & _
                "DetalleAlbaranEntradaUbicaciones.Altura", TablaDetallesAlbaranEntrada, -1)


            Else

                ' Article lines on a purchase note are the rows with Origen '1', also filtered by
                ' size and colour. Their stored CantidadMedida is kept in the GROUP BY so each
                ' factor has its own sum.
                ConsultaSQL("Select " & _
                "DetalleAlbaranEntrada.NArticulo," & _
                "DetalleAlbaranEntrada.Color," & _
                "DetalleAlbaranEntrada.Talla," & _
                "DetalleAlbaranEntrada.NMedida," & _
                "DetalleAlbaranEntrada.CantidadMedida," & _
                "DetalleAlbaranEntradaUbicaciones.NAlmacen," & _
                "DetalleAlbaranEntradaUbicaciones.NPasillo," & _
                "DetalleAlbaranEntradaUbicaciones.Hilera," & _
                "DetalleAlbaranEntradaUbicaciones.Altura," & _
                "SUM(DetalleAlbaranEntradaUbicaciones.Cantidad) AS Cantidad" & _
                " FROM DetalleAlbaranEntrada INNER JOIN " & _
                " DetalleAlbaranEntradaUbicaciones ON DetalleAlbaranEntrada.NAlbaran = DetalleAlbaranEntradaUbicaciones.NAlbaran AND DetalleAlbaranEntrada.NConcepto = DetalleAlbaranEntradaUbicaciones.NConcepto" & _
                " WHERE DetalleAlbaranEntrada.NAlbaran='" & TextoSQL(NAlbaranAnt) & "'" & _
                " AND DetalleAlbaranEntrada.Origen='1'" & _
                " AND DetalleAlbaranEntrada.NArticulo='" & TextoSQL(NArticulo) & "'" & _
                " AND DetalleAlbaranEntrada.Talla='" & TextoSQL(Talla) & "'" & _
                " AND DetalleAlbaranEntrada.Color='" & TextoSQL(Color) & "'" & _
                " AND DetalleAlbaranEntradaUbicaciones.NAlmacen='" & TextoSQL(NAlmacen) & "'" & _
                " AND DetalleAlbaranEntradaUbicaciones.NPasillo='" & TextoSQL(Pasillo) & "'" & _
                " AND DetalleAlbaranEntradaUbicaciones.Hilera='" & TextoSQL(Hilera) & "'" & _
                " AND DetalleAlbaranEntradaUbicaciones.Altura='" & TextoSQL(Altura) & "'" & _
                " GROUP BY DetalleAlbaranEntrada.NArticulo," & _
                "DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.CantidadMedida," & _
                "DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera," & _
                "DetalleAlbaranEntradaUbicaciones.Altura", TablaDetallesAlbaranEntrada, -1)

            End If

        Else

            ' Any type other than purchase reads the sales detail tables, also joined to
            ' Articulos. The results still go into the DataTable named after entry notes.
            ConsultaSQL("Select " & _
            "DetalleAlbaran.NArticulo," & _
            "DetalleAlbaran.Color," & _
            "DetalleAlbaran.Talla," & _
            "DetalleAlbaran.NMedida," & _
            "DetalleAlbaran.CantidadMedida," & _
            "DetalleAlbaranUbicaciones.NAlmacen," & _
            "DetalleAlbaranUbicaciones.NPasillo," & _
            "DetalleAlbaranUbicaciones.Hilera," & _
            "DetalleAlbaranUbicaciones.Altura," & _
                "SUM(DetalleAlbaranUbicaciones.Cantidad) AS Cantidad" & _
                " FROM DetalleAlbaran INNER JOIN " & _
                " DetalleAlbaranUbicaciones ON DetalleAlbaran.NAlbaran = DetalleAlbaranUbicaciones.NAlbaran AND DetalleAlbaran.NConcepto = DetalleAlbaranUbicaciones.NConcepto" & _
                " INNER JOIN Articulos ON DetalleAlbaran.NArticulo=Articulos.NArticulo" & _
                " WHERE DetalleAlbaran.NAlbaran='" & TextoSQL(NAlbaranAnt) & "'" & _
                " AND DetalleAlbaran.NArticulo='" & TextoSQL(NArticulo) & "'" & _
                " AND DetalleAlbaran.Talla='" & TextoSQL(Talla) & "'" & _
                " AND DetalleAlbaran.Color='" & TextoSQL(Color) & "'" & _
                " AND DetalleAlbaranUbicaciones.NAlmacen='" & TextoSQL(NAlmacen) & "'" & _
                " AND DetalleAlbaranUbicaciones.NPasillo='" & TextoSQL(Pasillo) & "'" & _
                " AND DetalleAlbaranUbicaciones.Hilera='" & TextoSQL(Hilera) & "'" & _
                " AND DetalleAlbaranUbicaciones.Altura='" & TextoSQL(Altura) & "'" & _
                " GROUP BY DetalleAlbaran.NArticulo," & _
                "DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida," & _
                "DetalleAlbaranUbicaciones.NAlmacen,DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera," & _
                "DetalleAlbaranUbicaciones.Altura", TablaDetallesAlbaranEntrada, -1)

        End If


        If TablaDetallesAlbaranEntrada.Rows.Count > 0 Then
            For Each Fila In TablaDetallesAlbaranEntrada.Rows
                ' The sign factor always evaluates to 1, so quantities are added. For example, a
                ' group with Cantidad 3 and CantidadMedida 6 adds 18, which the caller then
                ' divides by its own CantidadMedida.
                Cantidad += CDec(IIf(False, -1, 1)) * CDec(ExtraeCampo(Fila("Cantidad"), 0, "dd/MM/yy")) * CDec(ExtraeCampo(Fila("CantidadMedida"), 1, "dd/MM/yy"))
            Next
        End If

        ' Returns 0 when no detail row matches the location.
        StockAnteriorAlbaran = Cantidad

    End Function

    ''' <summary>
    ''' Deleting rows changes the total, so it is recomputed here as well as after quantity edits.
    ''' </summary>
    Private Sub dgUbicaciones_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgUbicaciones.RowsRemoved
        CalcularTotal()
    End Sub

    Private Sub dgUbicaciones_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgUbicaciones.CellValueChanged

        ' RowIndex must be 0 or more, so header events are ignored. A locked row is painted light
        ' coral, and an unlocked one gets the grid's default background back.
        If e.ColumnIndex = cBloqueo.Index And e.RowIndex >= 0 Then
            With dgUbicaciones.Rows(e.RowIndex).DefaultCellStyle
                .BackColor = IIf(ExtraeCampo(dgUbicaciones.Rows(e.RowIndex).Cells(cBloqueo.Name).Value, False, "dd/MM/yy") = True, System.Drawing.Color.LightCoral, dgUbicaciones.DefaultCellStyle.BackColor)
            End With

        End If

    End Sub
End Class
