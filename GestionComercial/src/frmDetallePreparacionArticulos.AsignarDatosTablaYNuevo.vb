' Turns rows of the concepts grid into dataset rows and stock-location rows for a compound-article
' preparation, and adds new grid rows from the article search dialog. AsignarDatosTablaFila maps
' one grid row into a preparation-detail row, reading either the main column set or the
' base-article column set. The two location methods read stock-location arrays stored in cell Tags
' and append them to the location tables of PreparacionArticulosCompuestos. The search button
' loads the chosen compound article and creates one validated grid row per size/colour
' combination, or a single row otherwise; NuevaFilaConceptos decides where each new row lands.
Imports GestionComercial.ModuloComun

Partial Public Class frmDetallePreparacionArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The row is created from a fresh local DataTable and is never added to it, so the caller must
    ''' add or import it into its own table. Both branches fill the same fields and differ only in
    ''' the source columns. NConcepto is the row's current grid position, and NArticulo comes from
    ''' the row Tag rather than a cell.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow, ByVal EsArticuloBase As Boolean) As dsAplicacion.DetallePreparacionArticulosCompuestosRow

        Dim dtDetallePreparacion As New dsAplicacion.DetallePreparacionArticulosCompuestosDataTable
        Dim Fila As dsAplicacion.DetallePreparacionArticulosCompuestosRow = dtDetallePreparacion.NewDetallePreparacionArticulosCompuestosRow
        ' EsArticuloBase selects the base-article grid's columns (the AB set) instead of the main
        ' concept columns.
        If EsArticuloBase = False Then
            Fila.NConcepto = FilaGrid.Index
            Fila.NArticulo = TextoNumerico(FilaGrid.Tag, Nothing, -1, False)
            Fila.Referencia = FilaGrid.Cells(cReferencia.Name).Value
            Fila.CodBarras = FilaGrid.Cells(cCodBarras.Name).Value
            Fila.CodBarras2 = FilaGrid.Cells(cCodBarras2.Name).Value

            Fila.ReferenciaCliente = FilaGrid.Cells(cReferenciaCliente.Name).Value
            Fila.CodBarrasCliente = FilaGrid.Cells(cCodBarrasCliente.Name).Value
            Fila.ReferenciaProveedor = FilaGrid.Cells(cReferenciaProveedor.Name).Value
            Fila.CodBarrasProveedor = FilaGrid.Cells(cCodBarrasProveedor.Name).Value

            Fila.Concepto = FilaGrid.Cells(cArticulo.Name).Value
            Fila.Color = FilaGrid.Cells(cColor.Name).Value
            Fila.Talla = FilaGrid.Cells(cTalla.Name).Value
            Fila.CantidadPreparar = TextoNumerico(FilaGrid.Cells(cCantidadPreparar.Name).Value, "0", -1, False)
            Fila.CantidadPreparada = TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False)
            Fila.NMedida = FilaGrid.Cells(cMedida.Name).Value
            Fila.CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0", -1, False)
        Else
            Fila.NConcepto = FilaGrid.Index
            Fila.NArticulo = TextoNumerico(FilaGrid.Tag, Nothing, -1, False)
            Fila.Referencia = FilaGrid.Cells(cReferenciaAB.Name).Value
            Fila.CodBarras = FilaGrid.Cells(cCodBarrasAB.Name).Value
            Fila.CodBarras2 = FilaGrid.Cells(cCodBarras2AB.Name).Value

            Fila.ReferenciaCliente = FilaGrid.Cells(cRefClienteAB.Name).Value
            Fila.CodBarrasCliente = FilaGrid.Cells(cCodBarrasCliAB.Name).Value
            Fila.ReferenciaProveedor = FilaGrid.Cells(cRefProvAB.Name).Value
            Fila.CodBarrasProveedor = FilaGrid.Cells(cCodBarrasProvAB.Name).Value

            Fila.Concepto = FilaGrid.Cells(cArticuloAB.Name).Value
            Fila.Color = FilaGrid.Cells(cColorAB.Name).Value
            Fila.Talla = FilaGrid.Cells(cTallaAB.Name).Value
            Fila.CantidadPreparar = TextoNumerico(FilaGrid.Cells(cPrepararAB.Name).Value, "0", -1, False)
            Fila.CantidadPreparada = TextoNumerico(FilaGrid.Cells(cCantidadPreparadaAB.Name).Value, "0", -1, False)
            Fila.NMedida = FilaGrid.Cells(cMedidaAB.Name).Value
            Fila.CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedidaAB.Name).Value, "0", -1, False)
        End If
        Return Fila

    End Function
    ''' <summary>
    ''' Each Tag holds an array of clsAlbaranSalida.strUbicacionStock and is assigned straight to a
    ''' typed array, so any other object in the Tag fails the cast. Rows are keyed by the grid row
    ''' index, the same value stored as NConcepto, plus the array position. Rows are only appended,
    ''' so calling this twice for one grid row duplicates its locations.
    ''' </summary>
    Private Sub AsignarDatosUbicacionesTablaClase(ByVal Filagrid As DataGridViewRow)

        If Filagrid.Cells(cUbicacionesStockPreparar.Name).Tag IsNot Nothing Then

            Dim UbicacionesStock() As clsAlbaranSalida.strUbicacionStock = Filagrid.Cells(cUbicacionesStockPreparar.Name).Tag
            For indice As Integer = 0 To UbicacionesStock.GetLength(0) - 1
                ' Zero quantities are skipped but indice still advances, so the key keeps the
                ' array position: an array with quantities 5, 0, 3 produces rows with positions 0
                ' and 2.
                If Not UbicacionesStock(indice).Cantidad = 0 Then
                    PreparacionArticulosCompuestos.dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(Filagrid.Index, indice, UbicacionesStock(indice).NAlmacen, UbicacionesStock(indice).NomAlmacen, _
                                                                                 UbicacionesStock(indice).Pasillo, UbicacionesStock(indice).Hilera, UbicacionesStock(indice).Altura, _
                                                                                 UbicacionesStock(indice).Cantidad, UbicacionesStock(indice).Bloqueo)
                End If
            Next

        End If

        ' Same pass for the already-prepared locations, written to the prepared table instead of
        ' the to-prepare one.
        If Filagrid.Cells(cUbicacionesStockPreparado.Name).Tag IsNot Nothing Then

            Dim UbicacionesStock() As clsAlbaranSalida.strUbicacionStock = Filagrid.Cells(cUbicacionesStockPreparado.Name).Tag
            For indice As Integer = 0 To UbicacionesStock.GetLength(0) - 1
                If Not UbicacionesStock(indice).Cantidad = 0 Then
                    PreparacionArticulosCompuestos.dtDetalleUbicacionesPreparado.AddDetalleUbicacionesRow(Filagrid.Index, indice, UbicacionesStock(indice).NAlmacen, UbicacionesStock(indice).NomAlmacen, _
                                                                                 UbicacionesStock(indice).Pasillo, UbicacionesStock(indice).Hilera, UbicacionesStock(indice).Altura, _
                                                                                 UbicacionesStock(indice).Cantidad, UbicacionesStock(indice).Bloqueo)
                End If
            Next

        End If

    End Sub
    ''' <summary>
    ''' Mirror of the previous method for the base-article columns, writing to the two base-article
    ''' location tables.
    ''' </summary>
    Private Sub AsignarDatosUbicacionesTablaClaseBase(ByVal Filagrid As DataGridViewRow)

        If Filagrid.Cells(cUbicacionesStockPrepararAB.Name).Tag IsNot Nothing Then

            Dim UbicacionesStock() As clsAlbaranSalida.strUbicacionStock = Filagrid.Cells(cUbicacionesStockPrepararAB.Name).Tag
            For indice As Integer = 0 To UbicacionesStock.GetLength(0) - 1
                If Not UbicacionesStock(indice).Cantidad = 0 Then
                    PreparacionArticulosCompuestos.dtDetalleUbicacionesArticulosBasePreparar.AddDetalleUbicacionesRow(Filagrid.Index, indice, UbicacionesStock(indice).NAlmacen, UbicacionesStock(indice).NomAlmacen, _
                                                                                 UbicacionesStock(indice).Pasillo, UbicacionesStock(indice).Hilera, UbicacionesStock(indice).Altura, _
                                                                                 UbicacionesStock(indice).Cantidad, UbicacionesStock(indice).Bloqueo)
                End If
            Next

        End If

        If Filagrid.Cells(cUbicacionesStockPreparadoAB.Name).Tag IsNot Nothing Then

            Dim UbicacionesStock() As clsAlbaranSalida.strUbicacionStock = Filagrid.Cells(cUbicacionesStockPreparadoAB.Name).Tag
            For indice As Integer = 0 To UbicacionesStock.GetLength(0) - 1
                If Not UbicacionesStock(indice).Cantidad = 0 Then
                    PreparacionArticulosCompuestos.dtDetalleUbicacionesArticulosBasePreparado.AddDetalleUbicacionesRow(Filagrid.Index, indice, UbicacionesStock(indice).NAlmacen, UbicacionesStock(indice).NomAlmacen, _
                                                                                 UbicacionesStock(indice).Pasillo, UbicacionesStock(indice).Hilera, UbicacionesStock(indice).Altura, _
                                                                                 UbicacionesStock(indice).Cantidad, UbicacionesStock(indice).Bloqueo)
                End If
            Next

        End If

    End Sub


    ''' <summary>
    ''' Handling DataError replaces the grid's default error dialog; Cancel cancels the operation
    ''' that raised the error.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    ''' <summary>
    ''' Clears the form before enabling the controls, so editing starts from empty fields.
    ''' </summary>
    Private Sub Nuevo()

        Limpiar()
        Habilitar(True)

    End Sub


    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click


        ' Commits any cell still in edit mode before rows are inserted, so the pending value is
        ' not left on a row that moves.
        dgConceptos.EndEdit()

        Dim FBuscador As New dlgBuscadorArticulos

        FBuscador.Owner = Me
        ' Restricts the search to compound articles.
        FBuscador.SoloCompuestos = True
        FBuscador.ShowDialog()
        ' An empty Codigo means nothing was chosen, and nothing is added.
        If FBuscador.Codigo <> "" Then
            Dim DatosArticulo As New clsDatosArticulo
            DatosArticulo.CargarDatosDesdeColumna(FBuscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
            ' A non-positive NArticulo means the code did not load an article.
            If DatosArticulo.NArticulo > 0 Then
                Dim IndiceFila As Integer

                ' For size/colour articles, the combinations table drives the loop. Each
                ' combination reloads DatosArticulo with its Talla and Color so the row carries
                ' that variant's data, and its Cantidad becomes the row quantity.
                If DatosArticulo.UsarTallasColores Then

                    Dim dtCombinaciones As New dsAplicacion.CombinacionesArticuloDataTable
                    dtCombinaciones = DatosArticulo.AñadirCombinaciones(DatosArticulo.NArticulo)

                    For Each filaCombinacion As DataRow In dtCombinaciones.Rows
                        DatosArticulo.CargarDatosDesdeColumna(FBuscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, filaCombinacion.Item("Talla"), filaCombinacion.Item("Color"), "", "", "", "", "", False, "", "")
                        ' Set after each reload and before the row is filled, so every row gets
                        ' the default sale measure and measure quantity.
                        DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                        DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto
                        IndiceFila = NuevaFilaConceptos()
                        AsignarDatosFilaConceptos(IndiceFila, DatosArticulo, filaCombinacion.Item("Cantidad"), "")
                        ValidarDatosFila(IndiceFila)
                    Next

                Else

                    DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                    DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto
                    IndiceFila = NuevaFilaConceptos()
                    AsignarDatosFilaConceptos(IndiceFila, DatosArticulo, "", "")
                    ValidarDatosFila(IndiceFila)

                End If

            End If
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        FBuscador.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the index of the new empty row. With no single selected row, it is simply appended
    ''' at the end. With exactly one selected row, it is placed directly above that row.
    ''' </summary>
    Private Function NuevaFilaConceptos() As Integer

        Dim IndiceFila As Integer
        IndiceFila = dgConceptos.Rows.Add()
        If dgConceptos.SelectedRows.Count = 1 Then
            ' InsertCopy copies the blank appended row to the selected row's position, pushing the
            ' selected row and everything after it down by one. The original blank row is then at
            ' IndiceFila + 1 and is removed. Example: five rows with row 2 selected; Add gives 5,
            ' the copy goes to 2, the old row 2 moves to 3, the blank at 6 is removed, and the
            ' selected row now at 3 yields a result of 2.
            dgConceptos.Rows.InsertCopy(IndiceFila, dgConceptos.SelectedRows(0).Index)
            dgConceptos.Rows.RemoveAt(IndiceFila + 1)
            IndiceFila = dgConceptos.SelectedRows(0).Index - 1
        End If
        Return IndiceFila

    End Function

End Class
