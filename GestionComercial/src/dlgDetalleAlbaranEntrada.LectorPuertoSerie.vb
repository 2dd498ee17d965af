' Turns barcode scans captured by a serial-port reader into lines of the delivery-note grid
' dgConceptos, and also copies grid rows into detail rows, queues saved lines for label printing
' and sets the default origin shown in the grid. A timer polls LectorPuertoSerie.DatosLeidos,
' which is shared state: the tick reads the buffered text, parses it according to the read mode
' configured in clsAplicacion, and then clears it. A matched article either increases the quantity
' of an existing grid row or becomes a new row. New rows always go through NuevaFilaConceptos,
' AsignarDatosFilaConceptos, ValidarDatosFila, CalcularImporte and CalcularTotal in that order, so
' each row is filled and validated before the amounts and totals are recalculated.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    'Rellena un DataRow de DetalleAlbaranEntradaDataTable con los datos de FilaGrid
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetalleAlbaranEntradaRow
        ' The row comes from a throwaway table and is never added to it, so the caller gets a
        ' detached row that it can add or compare wherever it needs.
        Dim TablaAux As New dsAplicacion.DetalleAlbaranEntradaDataTable
        Dim fila As dsAplicacion.DetalleAlbaranEntradaRow = TablaAux.NewDetalleAlbaranEntradaRow()

        ' The origin cell feeds two fields: NombreOrigen keeps the cell value as text, while
        ' Origen is the number clsAlbaranEntrada.NumeroOrigenArticulo derives from that same
        ' value. The VAT type cell is handled the same way further down.
        fila.NombreOrigen = ExtraeCampo(FilaGrid.Cells(cOrigen.Name).Value, "", "dd/MM/yy")  'NOMBRE ORIGEN 
        fila.Origen = clsAlbaranEntrada.NumeroOrigenArticulo(FilaGrid.Cells(cOrigen.Name).Value)  'NUMERO ORIGEN 
        ' The article number is read from the grid row's Tag rather than from a cell, with Nothing
        ' as the default text.
        fila.NArticulo = TextoNumerico(FilaGrid.Tag, Nothing, -1, False)  'NUMERO ARTICULO
        fila.Referencia = ExtraeCampo(FilaGrid.Cells(cReferencia.Name).Value, "", "dd/MM/yy")  'REFERENCIA
        fila.CodBarras = ExtraeCampo(FilaGrid.Cells(cCodBarras.Name).Value, "", "dd/MM/yy")  'CODIGOS DE BARRAS 
        fila.CodBarras2 = ExtraeCampo(FilaGrid.Cells(cCodBarras2.Name).Value, "", "dd/MM/yy")  'CODIGOS DE BARRAS2 
        fila.ReferenciaCliente = ExtraeCampo(FilaGrid.Cells(cReferenciaCliente.Name).Value, "", "dd/MM/yy")  'REFERENCIA CLIENTE
        fila.CodBarrasCliente = ExtraeCampo(FilaGrid.Cells(cCodBarrasCliente.Name).Value, "", "dd/MM/yy")  'CODIGOS DE BARRAS CLIENTE
        fila.ReferenciaProveedor = ExtraeCampo(FilaGrid.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy")  'REFERENCIA PROVEEDOR
        fila.CodBarrasProveedor = ExtraeCampo(FilaGrid.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy")  'CODIGOS DE BARRAS PROVEEDOR
        fila.Concepto = ExtraeCampo(FilaGrid.Cells(cArticulo.Name).Value, "", "dd/MM/yy")  'CONCEPTO
        fila.Color = ExtraeCampo(FilaGrid.Cells(cColor.Name).Value, "", "dd/MM/yy")  'COLOR
        fila.NLote = ExtraeCampo(FilaGrid.Cells(cNLote.Name).Value, "", "dd/MM/yy")  'NUMERO DE LOTE MATERIAS PRIMAS
        fila.Talla = ExtraeCampo(FilaGrid.Cells(cTalla.Name).Value, "", "dd/MM/yy")  'TALLA
        ' Numeric columns pass "0" as the default text, while text columns pass "", so empty
        ' numeric cells are handled differently from empty text cells.
        fila.Cantidad = TextoNumerico(FilaGrid.Cells(cCantidad.Name).Value, "0", -1, False)  'CANTIDAD
        fila.NMedida = ExtraeCampo(FilaGrid.Cells(CMedida.Name).Value, "", "dd/MM/yy")  'NombreMedida
        fila.CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0", -1, False)  'CantidadMedida
        fila.Precio = TextoNumerico(FilaGrid.Cells(cPrecio.Name).Value, "0", -1, False)  'PRECIO
        fila.Dto = TextoNumerico(FilaGrid.Cells(cDto.Name).Value, "0", -1, False) 'DESCUENTO
        fila.Importe = TextoNumerico(FilaGrid.Cells(cImporte.Name).Value, "0", -1, False)  'IMPORTE
        fila.NombreTipoIva = ExtraeCampo(FilaGrid.Cells(cTipoIva.Name).Value, "", "dd/MM/yy")  'NOMBRE IVA
        fila.NTipoIva = clsAlbaranEntrada.NumeroTipoIva(FilaGrid.Cells(cTipoIva.Name).Value)  'NUMERO TIPO IVA
        fila.NPedido = ExtraeCampo(FilaGrid.Cells(cNPedido.Name).Value, "", "dd/MM/yy")  'NUMERO DEL PEDIDO
        fila.NAlbaranSalidaP = ExtraeCampo(FilaGrid.Cells(cNAlbaranSalidaP.Name).Value, "", "dd/MM/yy")  'NUMERO DEL ALBARAN DE SALIDA PROVISIONAL
        Return fila
    End Function

    Private Sub lbTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTotal.Click
    End Sub

    ''' <summary>
    ''' Scans are processed only when this form is Principal's active MDI child. When any other form
    ''' is in front, the buffer is left untouched for that form and the timer keeps running.
    ''' </summary>
    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        If Not Principal.ActiveMdiChild Is Nothing Then
            If Principal.ActiveMdiChild Is Me Then
                ' The timer is stopped while a scan is processed and started again at the end of
                ' the tick, so no tick fires while the grid is being updated.
                TimerLectorPuertoSerie.Stop()
                TimerLectorPuertoSerie.Enabled = False
                ' An empty buffer skips all parsing and goes straight to restarting the timer.
                If LectorPuertoSerie.DatosLeidos <> "" Then
                    'Se han leido datos
                    Dim Linea As String = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!%$", 1, -1)
                    Dim ClaseAplicacion As New clsAplicacion
                    ' The read mode comes from a clsAplicacion instance created on each tick, so a
                    ' configuration change applies to the next scan.
                    Select Case ClaseAplicacion.TipoLecturaCB
                        Case clsAplicacion.TipoLect.LecturaCompleta
                            Dim Dato As New clsDatosArticulo
                            ' In full read mode the whole scan is a barcode, searched for an exact
                            ' match on CodBarras for the provider in txtNProveedor. NArticulo
                            ' stays 0 when nothing matches.
                            Dato.CargarDatosDesdeColumna(Linea, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                            If Dato.NArticulo <> 0 Then 'Filas
                                'Lectura por CODIGO DE BARRAS correcta(busqueda identica)
                                Dato.NMedida = Dato.NMedidaVentaDefecto
                                Dato.CantidadMedida = Dato.CantidadMedidaVentaDefecto

                                ' A match on the first barcode always adds a new row with quantity
                                ' "1", even when the same article is already in the grid.
                                Dim ContAux As Integer = NuevaFilaConceptos()
                                AsignarDatosFilaConceptos(ContAux, Dato, "1", "", "Artículo")
                                ValidarDatosFila(ContAux)
                                CalcularImporte()
                                CalcularTotal()
                            Else 'Lectura por CODIGO DE BARRAS2 correcta(busqueda identica)
                                ' When CodBarras gives no match, the same text is searched in
                                ' CodBarras2. A match here is added only when no grid row already
                                ' has the same reference, colour and size. A repeat is ignored,
                                ' not summed.
                                Dato.CargarDatosDesdeColumna(Linea, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                                If Dato.NArticulo <> 0 Then 'Filas
                                    Dim Repetido As Boolean = False
                                    For Each Fila As DataGridViewRow In dgConceptos.Rows
                                        If ExtraeCampo(Fila.Cells(cReferencia.Name).Value, "", "dd/MM/yy") = Dato.Referencia And ExtraeCampo(Fila.Cells(cColor.Name).Value, "", "dd/MM/yy") = Dato.Color And ExtraeCampo(Fila.Cells(cTalla.Name).Value, "", "dd/MM/yy") = Dato.Talla Then
                                            Repetido = True
                                            Exit For
                                        End If
                                    Next
                                    If Repetido = False Then
                                        Dato.NMedida = Dato.NMedidaVentaDefecto
                                        Dato.CantidadMedida = Dato.CantidadMedidaVentaDefecto

                                        Dim ContAux As Integer = NuevaFilaConceptos()
                                        AsignarDatosFilaConceptos(ContAux, Dato, "1", "", "Artículo")
                                        ValidarDatosFila(ContAux)
                                        CalcularImporte()
                                        CalcularTotal()
                                    End If
                                End If
                            End If
                        Case clsAplicacion.TipoLect.LecturaReducida
                            Dim referencia = ""
                            Dim CantidadString = ""
                            Dim Cantidad As Double = 0.0
                            Dim Concepto = ""
                            ' In reduced read mode the fields sit at fixed 1-based positions, and
                            ' Mid takes the characters from the start position up to the end
                            ' position. For example, RefIniCB=1 and RefFinCB=6 give the first six
                            ' characters. A field is read only if Linea reaches its end position;
                            ' otherwise it stays "".
                            If Linea.Length >= ClaseAplicacion.RefFinCB Then referencia = Mid(Linea, ClaseAplicacion.RefIniCB, ClaseAplicacion.RefFinCB - ClaseAplicacion.RefIniCB + 1)
                            If Linea.Length >= ClaseAplicacion.CantFinCB Then CantidadString = Mid(Linea, ClaseAplicacion.CantIniCB, ClaseAplicacion.CantFinCB - ClaseAplicacion.CantIniCB + 1)
                            If Linea.Length >= ClaseAplicacion.ConcFinCB Then Concepto = Mid(Linea, ClaseAplicacion.ConcIniCB, ClaseAplicacion.ConcFinCB - ClaseAplicacion.ConcIniCB + 1)
                            ' The last CantDecCB digits are the decimals. A comma is inserted
                            ' before them and TryParse reads the result with the current culture, e.g.
                            ' "001250" with CantDecCB=2 becomes "0012,50". If the quantity field
                            ' is no longer than CantDecCB, or is not a number, Cantidad stays 0.
                            If ClaseAplicacion.CantDecCB < CantidadString.Length Then Double.TryParse(Mid(CantidadString, 1, CantidadString.Length - ClaseAplicacion.CantDecCB) & "," & Microsoft.VisualBasic.Right(CantidadString, ClaseAplicacion.CantDecCB), Cantidad) 'Convertimos la cantidad recuperado a double

                            Dim Dato As New clsDatosArticulo
                            ' Reduced and separator modes look the article up by exact reference,
                            ' filtered by provider, not by barcode.
                            Dato.CargarDatosDesdeColumna(referencia, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                            If Dato.NArticulo <> 0 Then  'Se ha encontrado el articulo
                                Dim Encontrado As Boolean = False
                                ' The first grid row with the same reference, colour and size
                                ' takes the scanned quantity, for example 3 + 2 gives 5. Only
                                ' ValidarDatosFila and CalcularTotal run for that row.
                                For Each Fila As DataGridViewRow In dgConceptos.Rows
                                    If ExtraeCampo(Fila.Cells(cReferencia.Name).Value, "", "dd/MM/yy") = Dato.Referencia And ExtraeCampo(Fila.Cells(cColor.Name).Value, "", "dd/MM/yy") = Dato.Color And ExtraeCampo(Fila.Cells(cTalla.Name).Value, "", "dd/MM/yy") = Dato.Talla Then
                                        'Fila encontrada
                                        Fila.Cells(cCantidad.Name).Value = CDbl(TextoNumerico(Fila.Cells(cCantidad.Name).Value, "0", -1, False)) + Cantidad  'CANTIDAD
                                        Encontrado = True
                                        ValidarDatosFila(Fila.Index)
                                        CalcularTotal()
                                        Exit For
                                    End If
                                Next
                                ' When no row matched, a new row is created with the parsed
                                ' quantity as text. A quantity left at 0 gives a row with quantity
                                ' "0".
                                If Encontrado = False Then    'No se ha encontrado una fila con el mismo codigo que aumentar la cantidad
                                    'Creamos una nueva fila
                                    Dato.NMedida = Dato.NMedidaVentaDefecto
                                    Dato.CantidadMedida = Dato.CantidadMedidaVentaDefecto

                                    Dim ContAux As Integer = NuevaFilaConceptos()
                                    AsignarDatosFilaConceptos(ContAux, Dato, CStr(Cantidad), "", "Artículo")
                                    ValidarDatosFila(ContAux)
                                    ' After validation, TextoConcepto and the scanned concept are
                                    ' appended to the article text, separated by a space. Only new
                                    ' rows get this, not rows whose quantity was increased.
                                    dgConceptos.Rows(ContAux).Cells(cArticulo.Name).Value = dgConceptos.Rows(ContAux).Cells(cArticulo.Name).Value & " " & ClaseAplicacion.TextoConcepto & Concepto
                                    CalcularImporte()
                                    CalcularTotal()
                                End If
                            End If
                        ' Separator mode splits Linea on SeparadorCB and takes the reference and
                        ' the quantity from the configured part indexes.
                        Case clsAplicacion.TipoLect.LecturaSeparador
                            Dim referencia = ""
                            Dim Cantidad As Double = 0.0
                            If Linea.Contains(ClaseAplicacion.SeparadorCB) Then 'Si cumple la condicion de tener el modelo y el separador
                                ' Both indexes must exist among the split parts. For example, a
                                ' line split into three parts accepts indexes 0 to 2. A line
                                ' lacking the separator or a needed part is ignored.
                                If Linea.Split(ClaseAplicacion.SeparadorCB).Length - 1 >= ClaseAplicacion.IndiceCantCB And Linea.Split(ClaseAplicacion.SeparadorCB).Length - 1 >= ClaseAplicacion.IndiceRefCB Then   'Si tiene los indices requeridos para la cantidad y la referencia
                                    referencia = Linea.Split(ClaseAplicacion.SeparadorCB)(ClaseAplicacion.IndiceRefCB)
                                    ' The quantity part is converted directly with default "0",
                                    ' with no decimal insertion as in reduced mode.
                                    Cantidad = TextoNumerico(Linea.Split(ClaseAplicacion.SeparadorCB)(ClaseAplicacion.IndiceCantCB), "0", -1, False)
                                    Dim Dato As New clsDatosArticulo
                                    Dato.CargarDatosDesdeColumna(referencia, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                                    ' Uses the same merge-or-add rule as reduced mode, except that
                                    ' no concept text is appended to new rows.
                                    If Dato.NArticulo <> 0 Then  'Se ha encontrado el articulo
                                        Dim Encontrado As Boolean = False
                                        For Each Fila As DataGridViewRow In dgConceptos.Rows
                                            If ExtraeCampo(Fila.Cells(cReferencia.Name).Value, "", "dd/MM/yy") = Dato.Referencia And ExtraeCampo(Fila.Cells(cColor.Name).Value, "", "dd/MM/yy") = Dato.Color And ExtraeCampo(Fila.Cells(cTalla.Name).Value, "", "dd/MM/yy") = Dato.Talla Then
                                                'Fila encontrada
                                                Fila.Cells(cCantidad.Name).Value = CDbl(TextoNumerico(Fila.Cells(cCantidad.Name).Value, "0", -1, False)) + Cantidad  'CANTIDAD
                                                Encontrado = True
                                                ValidarDatosFila(Fila.Index)
                                                CalcularTotal()
                                                Exit For
                                            End If
                                        Next
                                        If Encontrado = False Then    'No se ha encontrado una fila con el mismo codigo que aumentar la cantidad
                                            'Creamos una nueva fila
                                            Dato.NMedida = Dato.NMedidaVentaDefecto
                                            Dato.CantidadMedida = Dato.CantidadMedidaVentaDefecto

                                            Dim ContAux As Integer = NuevaFilaConceptos()
                                            AsignarDatosFilaConceptos(ContAux, Dato, CStr(Cantidad), "", "Artículo")
                                            ValidarDatosFila(ContAux)
                                            CalcularImporte()
                                            CalcularTotal()
                                        End If
                                    End If
                                End If
                            End If
                    End Select
                    ' The buffer is cleared after every mode, even when nothing matched, so an
                    ' unmatched scan is discarded and not retried on the next tick.
                    LectorPuertoSerie.DatosLeidos = ""
                End If
                ' Restarting here also covers the empty-buffer case, so polling continues while
                ' this form stays active.
                TimerLectorPuertoSerie.Enabled = True
                TimerLectorPuertoSerie.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog. Setting Cancel
    ''' cancels the operation that raised the error instead of letting it go ahead.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub

    Private Sub btnImprimirEtiqArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiqArticulo.Click
        ' Runs the article label queue for this delivery note.
        ImprimirEtiquetasArticulos()
    End Sub

    Private Sub ImprimirEtiquetasArticulos()
        'Anyadir los articulos al buffer
        Dim tabla As New DataTable
        ' Labels are built from the saved lines of origin 1 in the database, so unsaved grid edits
        ' are not included. The key is the series text followed by the code, with apostrophes
        ' doubled, and lines come in NConcepto order.
        ConsultaSQL("SELECT * FROM DetalleAlbaranEntrada WHERE Origen=1 AND NAlbaran='" & (cbSerie.Text & lbCodigo.Text).Replace("'", "''") & "' Order By NConcepto", tabla, -1)
        For Each fila As DataRow In tabla.Rows
            ' The placeholders "NINGUNA" for size and "NINGUNO" for colour become empty strings so
            ' they are not sent as real values.
            Dim talla As String = IIf(ExtraeCampo(fila("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(fila("Talla"), "", "dd/MM/yy"))
            Dim Color As String = IIf(ExtraeCampo(fila("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(fila("Color"), "", "dd/MM/yy"))
            ' Each saved line is queued once, with the fixed values shown for the other arguments.
            clsDiseñosEtiquetas.AñadirArticuloAlBufer(ExtraeCampo(fila("NArticulo"), "", "dd/MM/yy"), talla, Color, 1, "", -1, ExtraeCampo(fila("NLote"), "", "dd/MM/yy"), 1)
        Next
        'Mostrar dialogo
        Dim dlg As New dlgColaImpresionEtiquetasArticulos
        ' The queue dialog is owned by this form and shown modally, so it must close before this
        ' form can be used again.
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    Private Sub btnImprimirEtiqMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEtiqMP.Click
        ' Runs the raw-material label queue for this delivery note.
        ImprimirEtiquetasMP()
    End Sub
    'Le paso las etiquetas MP con el color difetente
    Private Sub ImprimirEtiquetasMP()
        'Anyadir las Materias primas al buffer
        Dim tabla As New DataTable
        ' Lines of origin 2 are joined to the distinct material, colour and barcode combinations
        ' in StockMateriasPrimas. Because this is an inner join, a line with no stock entry for
        ' its material and colour gets no label. A pair with several barcodes yields one label row
        ' per barcode.
        ConsultaSQL("SELECT d.*, ISNULL(T1.CodBarras,'') as CodBarrasMP FROM DetalleAlbaranEntrada d INNER JOIN (SELECT NMateriaPrima,Color,ISNULL(CodBarras,'') as CodBarras FROM StockMateriasPrimas GROUP BY NMateriaPrima, Color,ISNULL(CodBarras,'')) as T1 ON d.NArticulo=T1.NMateriaPrima AND d.Color=T1.Color WHERE d.Origen=2 AND d.NAlbaran='" & (cbSerie.Text & lbCodigo.Text).Replace("'", "''") & "' Order By d.NConcepto", tabla, -1)
        For Each fila As DataRow In tabla.Rows
            Dim Color As String = IIf(ExtraeCampo(fila("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(fila("Color"), "", "dd/MM/yy"))
            ' Unlike article labels, each material is queued with its line quantity, which
            ' defaults to 0, and with the barcode from the join.
            clsDiseñosEtiquetas.AñadirMateriaPrimaAlBuffer(ExtraeCampo(fila("NArticulo"), "", "dd/MM/yy"), Color, ExtraeCampo(fila("CodBarrasMP"), "", "dd/MM/yy"), ExtraeCampo(fila("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(fila("NLote"), "", "dd/MM/yy"))
        Next
        'Mostrar dialogo
        Dim dlg As New dlgColaImpresionEtiquetasMateriasPrimas
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    Private Sub cbOrigenDefecto_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOrigenDefecto.SelectedIndexChanged
        ' The handler exits until the form has been created, so selection changes made while the
        ' combo is loaded do not touch the grid.
        If Me.Created = False Then Exit Sub
        If cbOrigenDefecto.SelectedIndex < 0 Then Exit Sub
        ' NullValue is what the origin column shows in cells that have no value, so empty and new
        ' rows display the chosen default origin.
        dgConceptos.Columns(cOrigen.Name).DefaultCellStyle.NullValue = cbOrigenDefecto.Text
    End Sub

End Class
