' Handles clicks on the buttons in the rows of the detail grid. Depending on the column, it opens
' one of three modal dialogs: lot selection, fees (tasas) or stock locations. Each dialog opens
' only while the form is in editing mode, and its result is written back into the row, either as a
' cell value or as a cell Tag. Fees are held as a DataTable in the fee cell's Tag, and locations
' as an array of clsAlbaranSalida.strUbicacionStock in the locations cell's Tag. After a change,
' the handler calls the form's row validation and recalculation methods.
' ObtenerCantidadApliExterna runs an external scale-reader executable, waits for it to finish, and
' then reads the quantity it leaves in an XML file.
Imports GestionComercial.ModuloComun
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads everything it needs from the clicked row before it checks the column. A click on any
    ''' other column still builds these values and loads the article, but then does nothing with
    ''' them.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        ' A RowIndex of -1 is the column header, which has no row to read, so header clicks are
        ' ignored.
        If e.RowIndex >= 0 Then
            ' The article key is kept in the row's Tag, not in a visible cell.
            Dim nArticulo As String = dgConceptos.Rows(e.RowIndex).Tag
            Dim Talla As String = dgConceptos.Rows(e.RowIndex).Cells(cTalla.Name).Value
            Dim Color As String = dgConceptos.Rows(e.RowIndex).Cells(cColor.Name).Value
            Dim NLote As String = dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value
            Dim NMedida As String = dgConceptos.Rows(e.RowIndex).Cells(cMedida.Name).Value
            ' The default argument here is "1", while the quantity below uses "0". cantidadMedida
            ' is later used as a divisor, and each of those divisions is guarded by a non-zero
            ' check.
            Dim cantidadMedida As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidadMedida.Name).Value, "1", -1, False)
            Dim cantidad As Decimal = TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidad.Name).Value, "0", -1, False)

            Dim insArticulo As New clsDatosArticulo
            ' The article is loaded once with an exact match on key, size, colour and measure. All
            ' three branches use it for ControlLotes and for the article name.
            insArticulo.CargarDatosDesdeColumna(nArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, NMedida, "", "", "", "", False, "", "")

            ' The lot and locations columns are compared through their own Index, while the fee
            ' column is looked up through dgConceptos.Columns by name.
            If e.ColumnIndex = cBuscadorNLote.Index Then
                ' The checks run in a fixed order: lot control is enabled, then the form is
                ' editing, then the quantity is non-zero. Each failed check has its own message
                ' below.
                If insArticulo.ControlLotes Then
                    If Editando Then
                        If cantidad <> 0 Then
                            ' Passes the row's article, size, colour, measure and quantity so the
                            ' dialog can offer lots for this exact line.
                            Dim DialogoSeleccionLote As New dlgSeleccionLoteLineaAlbaran
                            DialogoSeleccionLote.Owner = Me
                            DialogoSeleccionLote.NArticulo = nArticulo
                            DialogoSeleccionLote.Talla = Talla
                            DialogoSeleccionLote.Color = Color
                            DialogoSeleccionLote.Articulo = insArticulo.Nombre
                            DialogoSeleccionLote.NMedida = NMedida
                            DialogoSeleccionLote.Cantidad = cantidad
                            DialogoSeleccionLote.Salida = True
                            DialogoSeleccionLote.ShowDialog()
                            ' The dialog's result is not checked, so whatever NLote the dialog
                            ' holds after it closes is written into the cell. This includes the
                            ' case where it is cancelled.
                            dgConceptos.Rows(e.RowIndex).Cells(cNLote.Name).Value = DialogoSeleccionLote.NLote
                            'SI HUBIESE EN EL LOTE MAS DE UNA UBICACION UNICA SE LIMPIARIAN LAS UBICACIONES DE LA FILA DE DETALLE
                            'PARA QUE SELECCIONE UNA UBICACION DE ENTRE LAS QUE TIENE AHORA ESE LOTE
                            ComprobarUbicacionesArticulo(e.RowIndex)
                            ' Runs after the location check, so validation sees the row with any
                            ' locations already cleared for the new lot.
                            ValidarDatosFila(e.RowIndex)
                        Else
                            MsgBox("No se puede mostrar la ventana de lotes. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                        End If
                    Else
                        MsgBox("La ventana de lotes solo es accesible si se está creando o modificando un albarán.", MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox("El artículo actual no tiene activado el control de lotes.", MsgBoxStyle.Information)
                End If
            ElseIf e.ColumnIndex = dgConceptos.Columns(cTasas.Name).Index Then
                ' Fees can be edited only while the note is being created or modified.
                If Editando Then
                    Dim DialogoTasasFac As New dlgTasasFactura
                    DialogoTasasFac.Owner = Me
                    ' Existing fees are passed in only when the cell already holds a table. On the
                    ' first visit, the dialog starts without one.
                    If dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag IsNot Nothing Then
                        Dim tasas As DataTable = dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag
                        DialogoTasasFac.tasas = tasas
                    End If
                    DialogoTasasFac.tipoDocumento = clsDatosArticulo.TiposDocumentos.AlbaranVenta
                    ' The document code is the series text followed by the number label. For
                    ' example, series "A" and code "123" give "A123".
                    DialogoTasasFac.codigo = cbSerie.Text & lbCodigo.Text
                    DialogoTasasFac.NArticulo = nArticulo
                    DialogoTasasFac.Referencia = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value
                    DialogoTasasFac.Nombre = dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                    DialogoTasasFac.ShowDialog()
                    ' When the dialog is not confirmed, the previous fee table stays in the Tag.
                    ' The recalculations below still run.
                    If DialogoTasasFac.ok Then
                        Dim tablaTasas As New dsAplicacion.TasasDocumentosDataTable
                        ' Only dialog rows with a non-zero price are kept. For example, rows
                        ' priced 0.50 and 0 produce a one-row table.
                        For Each filaTasas As DataGridViewRow In DialogoTasasFac.dgConceptos.Rows
                            If CDbl(filaTasas.Cells(DialogoTasasFac.cPrecio.Name).Value) <> 0 Then
                                ' Each fee row stores the article, the fee key taken from the name
                                ' cell's Tag, the name, the price and the grid row index. The row
                                ' index ties the fee to this concept line.
                                tablaTasas.AddTasasDocumentosRow(nArticulo, filaTasas.Cells(DialogoTasasFac.cNombre.Name).Tag, filaTasas.Cells(DialogoTasasFac.cNombre.Name).Value, filaTasas.Cells(DialogoTasasFac.cPrecio.Name).Value, e.RowIndex)
                            End If
                        Next
                        ' The Tag is replaced by a freshly built table, so any fee cleared in the
                        ' dialog disappears from the row.
                        dgConceptos.Rows(e.RowIndex).Cells(cTasas.Name).Tag = tablaTasas
                    End If
                    ' The order matters: the row amount is computed first, then the commission for
                    ' that row, and then the document total from the row amounts.
                    CalcularImporteFila(e.RowIndex)
                    ActualizarComisionFila(e.RowIndex)
                    CalcularTotal()
                Else
                    MsgBox("La ventana de tasas solo es accesible si se está creando o modificando un albarán.", MsgBoxStyle.Information)
                End If
            ElseIf e.ColumnIndex = cUbicacionesStock.Index Then
                If Editando Then
                    ' A lot is required only when the article uses lot control. For example,
                    ' ControlLotes True with an empty NLote fails this check and shows the lot
                    ' message further down.
                    If Not insArticulo.ControlLotes Or (insArticulo.ControlLotes And NLote <> "") Then
                        If cantidad <> 0 Then
                            ' Stops here if the article, size, colour and measure combination does
                            ' not exist, and shows the message below.
                            If clsDatosArticulo.ExisteMedida(nArticulo, Talla, Color, NMedida) Then
                                Dim DialogoUbicacionesAlbaran As New dlgUbicacionesLineaAlbaran
                                DialogoUbicacionesAlbaran.Owner = Me
                                ' While an existing note is being modified, its number is passed
                                ' to the dialog; a new note passes an empty string.
                                If Albaran.NAlbaranModificando <> "" Then
                                    DialogoUbicacionesAlbaran.NAlbaranAnt = Albaran.NAlbaranModificando
                                Else
                                    DialogoUbicacionesAlbaran.NAlbaranAnt = ""
                                End If
                                DialogoUbicacionesAlbaran.TipoAlbaran = dlgUbicacionesLineaAlbaran.TipAlbaran.Venta
                                DialogoUbicacionesAlbaran.Origen = dlgUbicacionesLineaAlbaran.TipOrigen.Articulo
                                DialogoUbicacionesAlbaran.lbArticulo.Text = dgConceptos.Rows(e.RowIndex).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows(e.RowIndex).Cells(cArticulo.Name).Value
                                DialogoUbicacionesAlbaran.lbTalla.Text = Talla
                                DialogoUbicacionesAlbaran.lbColor.Text = Color
                                DialogoUbicacionesAlbaran.lbNLote.Text = NLote
                                DialogoUbicacionesAlbaran.lbNMedida.Text = NMedida
                                DialogoUbicacionesAlbaran.lbCantidadAAsignar.Text = cantidad
                                DialogoUbicacionesAlbaran.NArticulo = nArticulo
                                DialogoUbicacionesAlbaran.Talla = Talla
                                DialogoUbicacionesAlbaran.Color = Color
                                DialogoUbicacionesAlbaran.NLote = NLote
                                DialogoUbicacionesAlbaran.NMedida = NMedida
                                DialogoUbicacionesAlbaran.CantidadMedida = cantidadMedida
                                DialogoUbicacionesAlbaran.CantidadAlbaran = cantidad
                                DialogoUbicacionesAlbaran.ControlLotes = insArticulo.ControlLotes
                                ' The dialog grid is prefilled only when the row already has
                                ' assigned locations. Otherwise the dialog opens without these
                                ' prefilled rows.
                                If dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag IsNot Nothing Then
                                    'Stock actual
                                    Dim Stock As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(nArticulo, Talla, Color, NLote, "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen, True, Nothing, True)
                                    'Stock liberado por el albaran vigente
                                    Dim StockDeshAlbaran As New DataTable
                                    ' Only for a note being modified. This sums, per article,
                                    ' variant, lot, measure and location, the quantities already
                                    ' assigned to the stored note's own lines, so that stock can
                                    ' be added back to what is shown as available.
                                    If Albaran.NAlbaranModificando <> "" Then
                                        ConsultaSQL("Select DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NLote,DetalleAlbaran.NMedida," _
                                                    & "DetalleAlbaran.CantidadMedida,DetalleAlbaranUbicaciones.NAlmacen,DetalleAlbaranUbicaciones.NPasillo," _
                                                    & "DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura,SUM(DetalleAlbaranUbicaciones.Cantidad) AS " _
                                                    & "Cantidad From DetalleAlbaran INNER JOIN  DetalleAlbaranUbicaciones " _
                                                    & "ON DetalleAlbaran.NAlbaran = DetalleAlbaranUbicaciones.NAlbaran " _
                                                    & "AND DetalleAlbaran.NConcepto = DetalleAlbaranUbicaciones.NConcepto " _
                                                    & "INNER JOIN Articulos ON DetalleAlbaran.NArticulo=Articulos.NArticulo " _
                                                    & "WHERE DetalleAlbaran.NAlbaran='" & Replace(Albaran.NAlbaranModificando, "'", "''") & "' " _
                                                    & "GROUP BY DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.Talla,DetalleAlbaran.NLote," _
                                                    & "DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida,DetalleAlbaranUbicaciones.NAlmacen," _
                                                    & "DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura", StockDeshAlbaran, -1)
                                    End If
                                    ' Both views are re-filtered for each location in the loop
                                    ' below.
                                    Dim dvStock As New DataView(Stock)
                                    Dim dvStockDeshAlbaran As New DataView(StockDeshAlbaran)

                                    ' The Tag is read back as the location array that was stored
                                    ' when the dialog was last confirmed.
                                    Dim Ubicaciones() As clsAlbaranSalida.strUbicacionStock = dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag

                                    Dim Stock1UnidadMedida As Decimal
                                    Dim fila As Integer
                                    For u As Integer = 0 To Ubicaciones.GetLength(0) - 1
                                        ' Reset for each location so a location with no stock row
                                        ' shows 0 rather than the previous value.
                                        Stock1UnidadMedida = 0
                                        ' Article and variant are not part of this filter because
                                        ' Stock was loaded for this article, size and colour only.
                                        dvStock.RowFilter = "NLote='" & Replace(NLote, "'", "''") & "' AND NAlmacen='" & Replace(Ubicaciones(u).NAlmacen, "'", "''") & "' AND NPasillo='" & Ubicaciones(u).Pasillo & "' AND Hilera='" & Ubicaciones(u).Hilera & "' AND Altura='" & Ubicaciones(u).Altura & "'"
                                        If Albaran.NAlbaranModificando <> "" Then
                                            ' Unlike the stock filter, this one includes article,
                                            ' size and colour, because the note query covers every
                                            ' line of the note.
                                            dvStockDeshAlbaran.RowFilter = "NArticulo='" & Replace(nArticulo, "'", "''") & "' AND Talla='" & Replace(Talla, "'", "''") & "' AND Color='" & Replace(Color, "'", "''") & "' AND NLote='" & Replace(NLote, "'", "''") & "' AND NAlmacen='" & Replace(Ubicaciones(u).NAlmacen, "'", "''") & "' AND NPasillo='" & Ubicaciones(u).Pasillo & "' AND Hilera='" & Ubicaciones(u).Hilera & "' AND Altura='" & Ubicaciones(u).Altura & "'"
                                        End If

                                        ' Adds one dialog row per stored location and fills it
                                        ' from the stored values.
                                        fila = DialogoUbicacionesAlbaran.dgUbicaciones.Rows.Add()
                                        With DialogoUbicacionesAlbaran.dgUbicaciones.Rows(fila)
                                            .Cells(DialogoUbicacionesAlbaran.cNAlmacen.Index).Value = Ubicaciones(u).NAlmacen
                                            .Cells(DialogoUbicacionesAlbaran.cNomAlmacen.Index).Value = Ubicaciones(u).NomAlmacen
                                            .Cells(DialogoUbicacionesAlbaran.cPasillo.Index).Value = Ubicaciones(u).Pasillo
                                            .Cells(DialogoUbicacionesAlbaran.cHilera.Index).Value = Ubicaciones(u).Hilera
                                            .Cells(DialogoUbicacionesAlbaran.cAltura.Index).Value = Ubicaciones(u).Altura
                                            ' Converts stock into units of this line's measure by
                                            ' dividing by cantidadMedida. For example, a stock of
                                            ' 120 with cantidadMedida 12 shows 10.
                                            If dvStock.Count > 0 And cantidadMedida <> 0 Then Stock1UnidadMedida = ExtraeCampo(dvStock(0)("Cantidad"), 0, "dd/MM/yy") / cantidadMedida
                                            If dvStockDeshAlbaran.Count > 0 And cantidadMedida <> 0 Then
                                                For Each drvStockDeshAlbaran As DataRowView In dvStockDeshAlbaran
                                                    ' Each released quantity is scaled by its own line's
                                                    ' CantidadMedida and then divided by this line's.
                                                    ' For example, 3 at CantidadMedida 6 adds 18 / 12 =
                                                    ' 1.5, so the 10 above becomes 11.5.
                                                    Stock1UnidadMedida += (CDec(ExtraeCampo(drvStockDeshAlbaran("Cantidad"), 0, "dd/MM/yy")) * CDec(ExtraeCampo(drvStockDeshAlbaran("CantidadMedida"), 1, "dd/MM/yy"))) / cantidadMedida
                                                Next
                                            End If
                                            .Cells(DialogoUbicacionesAlbaran.cStock.Index).Value = Stock1UnidadMedida
                                            ' Shows the quantity previously assigned to this
                                            ' location next to the available stock.
                                            .Cells(DialogoUbicacionesAlbaran.cCantidad.Index).Value = Ubicaciones(u).Cantidad
                                            .Cells(DialogoUbicacionesAlbaran.cNMedida.Index).Value = DialogoUbicacionesAlbaran.NMedida
                                            .Cells(DialogoUbicacionesAlbaran.cBloqueo.Index).Value = Ubicaciones(u).Bloqueo
                                        End With
                                    Next
                                End If

                                ' Only a confirmed dialog changes the row's locations. Validation
                                ' at the end runs in either case.
                                If DialogoUbicacionesAlbaran.ShowDialog() = DialogResult.OK Then
                                    ' An empty dialog grid clears the row's locations below.
                                    If DialogoUbicacionesAlbaran.dgUbicaciones.Rows.Count > 0 Then
                                        Dim UbicacionesSalidaAlbaran() As clsAlbaranSalida.strUbicacionStock
                                        For Each filaUbicacion As DataGridViewRow In DialogoUbicacionesAlbaran.dgUbicaciones.Rows
                                            ' Locations with a zero quantity are left out of the
                                            ' result.
                                            If CDec(TextoNumerico(filaUbicacion.Cells(DialogoUbicacionesAlbaran.cCantidad.Index).Value, "0", -1, False)) <> 0 Then
                                                If UbicacionesSalidaAlbaran Is Nothing Then
                                                    ' The array starts with one element. Each later
                                                    ' ReDim Preserve uses the current length as the new
                                                    ' upper bound, which grows it by exactly one, so the
                                                    ' last element is always the one being filled.
                                                    ReDim UbicacionesSalidaAlbaran(0)
                                                Else
                                                    ReDim Preserve UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0))
                                                End If

                                                ' The identifying fields come from the concept row,
                                                ' and only the location, quantity and lock state
                                                ' come from the dialog.
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).NArticulo = nArticulo
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).Talla = Talla
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).Color = Color
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).NLote = NLote
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).NMedida = NMedida
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).CantidadMedida = cantidadMedida
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).NAlmacen = filaUbicacion.Cells(DialogoUbicacionesAlbaran.cNAlmacen.Index).Value
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).NomAlmacen = filaUbicacion.Cells(DialogoUbicacionesAlbaran.cNomAlmacen.Index).Value
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).Pasillo = filaUbicacion.Cells(DialogoUbicacionesAlbaran.cPasillo.Index).Value
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).Hilera = filaUbicacion.Cells(DialogoUbicacionesAlbaran.cHilera.Index).Value
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).Altura = filaUbicacion.Cells(DialogoUbicacionesAlbaran.cAltura.Index).Value
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).Cantidad = TextoNumerico(filaUbicacion.Cells(DialogoUbicacionesAlbaran.cCantidad.Index).Value, "0", -1, False)
                                                UbicacionesSalidaAlbaran(UbicacionesSalidaAlbaran.GetLength(0) - 1).Bloqueo = ExtraeCampo(filaUbicacion.Cells(DialogoUbicacionesAlbaran.cBloqueo.Index).Value, False, "dd/MM/yy")
                                            End If
                                        Next
                                        ' If every dialog row had zero quantity, the array is
                                        ' still Nothing, so the Tag ends up cleared.
                                        dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                        dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = UbicacionesSalidaAlbaran
                                    Else
                                        ' With no rows in the dialog, the row has no locations.
                                        dgConceptos.Rows(e.RowIndex).Cells(cUbicacionesStock.Name).Tag = Nothing
                                    End If
                                End If
                                ' Re-validates the row after the location decision, whether or not
                                ' the dialog was confirmed.
                                ValidarDatosFila(e.RowIndex)
                            Else
                                MsgBox("No se puede mostrar la ventana de ubicaciones. No existe el artículo o la medida especificada en esta linea.", MsgBoxStyle.Information)
                            End If
                        Else
                            MsgBox("No se puede mostrar la ventana de ubicaciones. La cantidad especificada en esta linea es igual a cero.", MsgBoxStyle.Information)
                        End If
                    Else
                        MsgBox("No se puede mostrar la ventana de ubicaciones. Debe seleccionar un lote válido.", MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox("La ventana de ubicaciones solo es accesible si se está creando o modificando un albarán.", MsgBoxStyle.Information)
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Returns 1 when the reader executable or its output file is missing. Otherwise it returns the
    ''' value the reader wrote.
    ''' </summary>
    Private Function ObtenerCantidadApliExterna() As Double
        Dim PRAplicacion As System.Diagnostics.Process

        ' Both the executable and its output file are looked up in the AplicacionesExternas folder
        ' under the application's startup path.
        If System.IO.File.Exists(Application.StartupPath & "\AplicacionesExternas\LectorBasculas.exe") Then
            PRAplicacion = Process.Start(Application.StartupPath & "\AplicacionesExternas\LectorBasculas.exe")
            ' Blocks the calling thread until the external program exits, so the XML file is read
            ' only after it has been written.
            PRAplicacion.WaitForExit()
            PRAplicacion.Dispose()
            If System.IO.File.Exists(Application.StartupPath & "\AplicacionesExternas\Cantidad.xml") Then
                Dim archivoXML As New DataSet
                Dim ajustesXML As New System.Xml.XmlReaderSettings
                ' DTDs are rejected and no resolver is set, so the file's external references are
                ' not loaded.
                ajustesXML.DtdProcessing = System.Xml.DtdProcessing.Prohibit
                ajustesXML.XmlResolver = Nothing
                Using lectorXML As System.Xml.XmlReader = System.Xml.XmlReader.Create(Application.StartupPath & "\AplicacionesExternas\Cantidad.xml", ajustesXML)
                    ' XmlReadMode.Auto lets the DataSet infer its tables and columns from the
                    ' file's structure.
                    archivoXML.ReadXml(lectorXML, System.Data.XmlReadMode.Auto)
                End Using
                ' Takes the first column of the first row of the first inferred table and converts
                ' it to Double. A file with no tables or no rows throws an exception instead of
                ' returning 1.
                Return archivoXML.Tables(0).Rows(0).Item(0)
            Else
                ' The reader ran but left no output file, so the default quantity of 1 is
                ' returned.
                Return 1
            End If
        Else
            Return 1
        End If
    End Function

End Class
