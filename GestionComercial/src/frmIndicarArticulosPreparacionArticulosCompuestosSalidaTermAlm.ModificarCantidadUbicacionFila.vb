' Edits the prepared quantity and warehouse location of one row of a compound-article preparation,
' either in the components grid dgConceptos or in the base-articles grid dgArticulosBase, through
' a modal dialog. The row's article, size, colour and measure are read first, and only when that
' measure exists is the dialog filled with labels and, for an existing row, its current location
' and quantities. On OK the dialog's values are written back to the same row. For a new row, the
' code first checks that the location is not already in the preparation's dataset table, then
' copies the source row into an added grid row. The row background is then recomputed from the
' block flag and the prepared versus to-prepare quantities. New rows also get the next Indice for
' their concept and are scrolled into view and selected.
Partial Public Class frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fila indexes dgConceptos when EsArticuloBase is False and dgArticulosBase when True. With
    ''' NuevaFila the row at Fila is only a template: none of its location or quantity cells are
    ''' passed to the dialog, and on OK a new grid row is added from it instead of overwriting it.
    ''' </summary>
    Private Sub ModificarCantidadUbicacionFila(ByVal Fila As Integer, ByVal EsArticuloBase As Boolean, Optional ByVal NuevaFila As Boolean = False)
        Dim CantidadMedida As Decimal
        Dim NArticulo As String
        Dim NMedida As String
        Dim Color As String
        Dim Talla As String
        ' Both branches read the same five values from parallel columns, so everything after this
        ' point depends only on which grid EsArticuloBase selects.
        If Not EsArticuloBase Then 'Si es un componente usamos su medida
            NArticulo = dgConceptos.Rows(Fila).Cells(cNArticulo.Name).Value
            Talla = dgConceptos.Rows(Fila).Cells(cTalla.Name).Value
            Color = dgConceptos.Rows(Fila).Cells(cColor.Name).Value
            NMedida = dgConceptos.Rows(Fila).Cells(cMedida.Name).Value
            CantidadMedida = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", -1, False)
        Else 'Si es el artículo base, usamos el de la medida base
            NArticulo = dgArticulosBase.Rows(Fila).Cells(cNArticuloAB.Name).Value
            Talla = dgArticulosBase.Rows(Fila).Cells(cTallaAB.Name).Value
            Color = dgArticulosBase.Rows(Fila).Cells(cColorAB.Name).Value
            NMedida = dgArticulosBase.Rows(Fila).Cells(cMedidaAB.Name).Value
            CantidadMedida = TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cCantidadMedidaAB.Name).Value, "1", -1, False)

        End If

        ' When the article has no such measure, the method ends without showing a dialog and
        ' leaves every row unchanged.
        If clsDatosArticulo.ExisteMedida(NArticulo, Talla, Color, NMedida) Then
            ' The Using block disposes the dialog on every exit, including the early Exit Sub
            ' returns after a rejected quantity or a duplicate location.
            Using dlgCantidadPreparada As New dlgCantidadPreparadaTermAlmArticulosCompuestos

            If Not EsArticuloBase Then
                dlgCantidadPreparada.Owner = Me
                ' Components are not stock-checked inside the dialog; their upper limit is
                ' enforced after OK against ObtenerCantidadPosible instead.
                dlgCantidadPreparada.ComprobarStock = False
                dlgCantidadPreparada.lbNPreparacion.Text = Me.PreparacionArticulosCompuestos.NPreparacion
                dlgCantidadPreparada.lbArticulo.Text = dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value & " - " & dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value
                dlgCantidadPreparada.lbTalla.Text = Talla
                dlgCantidadPreparada.lbColor.Text = Color
                dlgCantidadPreparada.lbNMedida.Text = NMedida
                dlgCantidadPreparada.NArticulo = NArticulo
                dlgCantidadPreparada.Talla = Talla
                dlgCantidadPreparada.Color = Color
                dlgCantidadPreparada.NMedida = NMedida
                ' Only existing rows preload location, block flag and the three quantities;
                ' Pasillo, Hilera and Altura are parsed numerically from the cells, while the
                ' location label and warehouse are passed as stored.
                If Not NuevaFila Then
                    dlgCantidadPreparada.lbUbicacion.Text = dgConceptos.Rows(Fila).Cells(cUbicacion.Name).Value
                    dlgCantidadPreparada.NAlmacen = dgConceptos.Rows(Fila).Cells(cAlmacen.Name).Value
                    dlgCantidadPreparada.Pasillo = TextoNumerico(dgConceptos.Rows(Fila).Cells(cPasillo.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.Hilera = TextoNumerico(dgConceptos.Rows(Fila).Cells(cHilera.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.Altura = TextoNumerico(dgConceptos.Rows(Fila).Cells(cAltura.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.Bloqueo = dgConceptos.Rows(Fila).Cells(cBloqueo.Name).Value
                    dlgCantidadPreparada.CantidadPreparar = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadPreparar.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.lbCantidadPreparar.Text = dlgCantidadPreparada.CantidadPreparar.ToString
                    dlgCantidadPreparada.CantidadPreparada = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadPreparada.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.CantidadConfirmada = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadConfirmada.Name).Value, "0", -1, False)
                End If

            Else 'Pedimos CantidadPreparada y stock
                dlgCantidadPreparada.Owner = Me
                ' Base articles are the only rows for which the dialog is asked to check stock.
                dlgCantidadPreparada.ComprobarStock = True
                dlgCantidadPreparada.lbNPreparacion.Text = Me.PreparacionArticulosCompuestos.NPreparacion
                dlgCantidadPreparada.lbArticulo.Text = dgArticulosBase.Rows(Fila).Cells(cReferenciaAB.Name).Value & " - " & dgArticulosBase.Rows(Fila).Cells(cArticuloAB.Name).Value
                dlgCantidadPreparada.lbTalla.Text = Talla
                dlgCantidadPreparada.lbColor.Text = Color
                dlgCantidadPreparada.lbNMedida.Text = NMedida
                dlgCantidadPreparada.NArticulo = NArticulo
                dlgCantidadPreparada.Talla = Talla
                dlgCantidadPreparada.Color = Color
                dlgCantidadPreparada.NMedida = NMedida
                If Not NuevaFila Then
                    dlgCantidadPreparada.lbUbicacion.Text = dgArticulosBase.Rows(Fila).Cells(cUbicacionAB.Name).Value
                    dlgCantidadPreparada.NAlmacen = dgArticulosBase.Rows(Fila).Cells(cAlmacenAB.Name).Value
                    dlgCantidadPreparada.Pasillo = TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cPasilloAB.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.Hilera = TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cHileraAB.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.Altura = TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cAlturaAB.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.Bloqueo = dgArticulosBase.Rows(Fila).Cells(cBloqueoAB.Name).Value
                    ' The base grid's to-prepare and prepared columns are cPrepararAB and
                    ' cPreparadoAB, not names parallel to the components grid, so changes to one
                    ' branch must map columns by hand.
                    dlgCantidadPreparada.CantidadPreparar = TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cPrepararAB.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.lbCantidadPreparar.Text = dlgCantidadPreparada.CantidadPreparar.ToString
                    dlgCantidadPreparada.CantidadPreparada = TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cPreparadoAB.Name).Value, "0", -1, False)
                    dlgCantidadPreparada.CantidadConfirmada = TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cCantidadConfirmadaAB.Name).Value, "0", -1, False)
                End If
            End If

            ' Cancelling the dialog leaves both grids and the dataset tables untouched.
            If dlgCantidadPreparada.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not EsArticuloBase Then


                    ' Rejects the entry when the prepared quantity exceeds what the base articles
                    ' allow for this row, as computed by ObtenerCantidadPosible with -1 as its
                    ' second argument; nothing is written in that case.
                    If dlgCantidadPreparada.CantidadPreparada > ObtenerCantidadPosible(dgConceptos.Rows(Fila), -1) Then
                        MsgBox("No puede añadir mas cantidad de la posible que permiten los artículos base", MsgBoxStyle.Information)
                        Exit Sub
                    End If

                    If NuevaFila Then 'Comprobamos la ubicacion no exista ya para el artículo, medida y pedido especificados
                        ' The duplicate test queries the preparation's dataset table, not the
                        ' grid, with ActualizarDatosClase called just before it; any current row
                        ' matching article, size, colour, measure, warehouse, aisle, row and
                        ' height aborts the add.
                        ActualizarDatosClase()
                        Dim dvExisteUbic As New DataView(PreparacionArticulosCompuestos.dtVistaDetallePreparacionUbicaciones, "NArticulo='" & dlgCantidadPreparada.NArticulo & "' AND Talla='" & dlgCantidadPreparada.Talla & "' AND Color='" & dlgCantidadPreparada.Color & "' AND NMedida='" & dlgCantidadPreparada.NMedida & "' AND NAlmacen='" & dlgCantidadPreparada.NAlmacen & "' AND NPasillo='" & dlgCantidadPreparada.Pasillo & "' AND Hilera='" & dlgCantidadPreparada.Hilera & "' AND Altura='" & dlgCantidadPreparada.Altura & "'", "", DataViewRowState.CurrentRows)
                        If dvExisteUbic.Count > 0 Then
                            MsgBox("Ya existe esta ubicacion en la preparacion para el pedido, artículo y medida especificados. No se ha podido añadir", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                        ' The source row's data is captured into a typed row and copied onto a
                        ' freshly added grid row, so the new row inherits the concept and article
                        ' data; Fila now points to the new row and the original row keeps its
                        ' values.
                        Dim dtrConcepto As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila), False)
                        Fila = dgConceptos.Rows.Add
                        AsignarDatosFilaTabla(dtrConcepto, dgConceptos.Rows(Fila), False)
                    End If
                    ' From here the dialog's prepared quantity and location overwrite the cells of
                    ' whichever row Fila now points to, the edited row or the new copy.
                    dgConceptos.Rows(Fila).Cells(cCantidadPreparada.Name).Value = dlgCantidadPreparada.CantidadPreparada.ToString
                    dgConceptos.Rows(Fila).Cells(cUbicacion.Name).Value = dlgCantidadPreparada.lbUbicacion.Text
                    dgConceptos.Rows(Fila).Cells(cAlmacen.Name).Value = dlgCantidadPreparada.NAlmacen
                    dgConceptos.Rows(Fila).Cells(cPasillo.Name).Value = dlgCantidadPreparada.Pasillo.ToString
                    dgConceptos.Rows(Fila).Cells(cHilera.Name).Value = dlgCantidadPreparada.Hilera.ToString
                    dgConceptos.Rows(Fila).Cells(cAltura.Name).Value = dlgCantidadPreparada.Altura.ToString
                    dgConceptos.Rows(Fila).Cells(cBloqueo.Name).Value = dlgCantidadPreparada.Bloqueo
                    ' Colour rules: a blocked row is red; otherwise a non-zero prepared quantity
                    ' is light green once it reaches the to-prepare quantity and pale yellow while
                    ' short, and zero is light salmon. With 10 to prepare, 4 prepared gives yellow
                    ' and 10 or 12 gives green.
                    If dgConceptos.Rows(Fila).Cells(cBloqueo.Name).Value Then
                        dgConceptos.Rows(Fila).DefaultCellStyle.BackColor = System.Drawing.Color.Red
                    ElseIf TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadPreparada.Name).Value, "0", -1, False) <> 0 Then
                        If TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadPreparada.Name).Value, "0", -1, False) >= TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadPreparar.Name).Value, "0", -1, False) Then
                            dgConceptos.Rows(Fila).DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
                        Else
                            dgConceptos.Rows(Fila).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(252, 250, 148)
                        End If
                    Else
                        dgConceptos.Rows(Fila).DefaultCellStyle.BackColor = System.Drawing.Color.LightSalmon
                    End If

                    If NuevaFila Then 'Si es nuevo ponemos el indice
                        ' Compute returns the largest Indice among table rows sharing this
                        ' NConcepto, which is passed through ExtraeCampo and TextoNumerico before
                        ' one is added; if the concept's highest index is 3 the new row gets 4,
                        ' above every index already in the table for that concept.
                        Dim iIndice As Integer = CInt(TextoNumerico(ExtraeCampo(PreparacionArticulosCompuestos.dtVistaDetallePreparacionUbicaciones.Compute("MAX(Indice)", "NConcepto='" & dgConceptos.Rows(Fila).Cells(cNConcepto.Name).Value & "'"), 0, "dd/MM/yy"), "0", -1, False)) + 1
                        dgConceptos.Rows(Fila).Cells(cIndice.Name).Value = iIndice.ToString
                        ' A new location row starts with zero to prepare and zero confirmed; only
                        ' its prepared quantity and location come from the dialog.
                        dgConceptos.Rows(Fila).Cells(cCantidadPreparar.Name).Value = "0"
                        dgConceptos.Rows(Fila).Cells(cCantidadConfirmada.Name).Value = "0"
                        ' The completed row is captured again, and its Ubicacion, NConcepto and
                        ' Indice are what the search below matches on.
                        Dim dtrConcepto As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila), False)
                        ActualizarDatosClase()
                        'Mueve el foco y selección al fila añadida
                        Me.ActualizarDatosControles()
                        ' The added row is found again by location, concept and index rather than
                        ' by Fila, so the selection follows the matching row after
                        ' ActualizarDatosControles refreshes the controls.
                        For Each oFila As DataGridViewRow In dgConceptos.Rows
                            If oFila.Cells(cUbicacion.Name).Value = dtrConcepto.Ubicacion And oFila.Cells(cNConcepto.Name).Value = dtrConcepto.NConcepto And oFila.Cells(cIndice.Name).Value = dtrConcepto.Indice Then
                                Fila = oFila.Index
                                Dim i As Integer = 0
                                ' Scrolls by setting the first visible row to Fila, then Fila-1,
                                ' Fila-2 and so on until the row is displayed, for at most 201
                                ' tries, skipping indexes below zero; for Fila 50 the first try
                                ' puts row 50 at the top.
                                Do While Not dgConceptos.Rows(Fila).Displayed And i <= 200
                                    If Fila - i >= 0 Then
                                        dgConceptos.FirstDisplayedScrollingRowIndex = Fila - i
                                    End If
                                    i += 1
                                Loop
                                ' Only the first currently selected row is cleared before the new
                                ' row is selected.
                                If dgConceptos.SelectedRows.Count > 0 Then dgConceptos.SelectedRows(0).Selected = False
                                dgConceptos.Rows(Fila).Selected = True
                                Exit For
                            End If
                        Next
                    End If


                Else 'Si es artículos base

                    ' Same duplicate-location check as for components, run against the
                    ' base-article locations table instead.
                    If NuevaFila Then 'Comprobamos la ubicacion no exista ya para el artículo, medida y pedido especificados
                        ActualizarDatosClase()
                        Dim dvExisteUbic As New DataView(PreparacionArticulosCompuestos.dtVistaDetallePreparacionUbicacionesArticulosBase, "NArticulo='" & dlgCantidadPreparada.NArticulo & "' AND Talla='" & dlgCantidadPreparada.Talla & "' AND Color='" & dlgCantidadPreparada.Color & "' AND NMedida='" & dlgCantidadPreparada.NMedida & "' AND NAlmacen='" & dlgCantidadPreparada.NAlmacen & "' AND NPasillo='" & dlgCantidadPreparada.Pasillo & "' AND Hilera='" & dlgCantidadPreparada.Hilera & "' AND Altura='" & dlgCantidadPreparada.Altura & "'", "", DataViewRowState.CurrentRows)
                        If dvExisteUbic.Count > 0 Then
                            MsgBox("Ya existe esta ubicacion en la preparacion para el pedido, artículo y medida especificados. No se ha podido añadir", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                        ' Same copy onto a new grid row as for components, passing True where the
                        ' components branch passes False.
                        Dim dtrConcepto As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow = AsignarDatosTablaFila(dgArticulosBase.Rows(Fila), True)
                        Fila = dgArticulosBase.Rows.Add
                        AsignarDatosFilaTabla(dtrConcepto, dgArticulosBase.Rows(Fila), True)
                    End If
                    ' No ObtenerCantidadPosible limit applies to base articles; the quantity
                    ' accepted by the stock-checking dialog is written directly.
                    dgArticulosBase.Rows(Fila).Cells(cPreparadoAB.Name).Value = dlgCantidadPreparada.CantidadPreparada.ToString
                    dgArticulosBase.Rows(Fila).Cells(cUbicacionAB.Name).Value = dlgCantidadPreparada.lbUbicacion.Text
                    dgArticulosBase.Rows(Fila).Cells(cAlmacenAB.Name).Value = dlgCantidadPreparada.NAlmacen
                    dgArticulosBase.Rows(Fila).Cells(cPasilloAB.Name).Value = dlgCantidadPreparada.Pasillo.ToString
                    dgArticulosBase.Rows(Fila).Cells(cHileraAB.Name).Value = dlgCantidadPreparada.Hilera.ToString
                    dgArticulosBase.Rows(Fila).Cells(cAlturaAB.Name).Value = dlgCantidadPreparada.Altura.ToString
                    dgArticulosBase.Rows(Fila).Cells(cBloqueoAB.Name).Value = dlgCantidadPreparada.Bloqueo
                    ' The same colour rules as for components, applied to the base grid's
                    ' cPreparadoAB and cPrepararAB columns.
                    If dgArticulosBase.Rows(Fila).Cells(cBloqueoAB.Name).Value Then
                        dgArticulosBase.Rows(Fila).DefaultCellStyle.BackColor = System.Drawing.Color.Red
                    ElseIf TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cPreparadoAB.Name).Value, "0", -1, False) <> 0 Then
                        If TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cPreparadoAB.Name).Value, "0", -1, False) >= TextoNumerico(dgArticulosBase.Rows(Fila).Cells(cPrepararAB.Name).Value, "0", -1, False) Then
                            dgArticulosBase.Rows(Fila).DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
                        Else
                            dgArticulosBase.Rows(Fila).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(252, 250, 148)
                        End If
                    Else
                        dgArticulosBase.Rows(Fila).DefaultCellStyle.BackColor = System.Drawing.Color.LightSalmon
                    End If

                    If NuevaFila Then 'Si es nuevo ponemos el indice
                        ' Same next-index rule as for components, computed over the base-article
                        ' locations table.
                        Dim iIndice As Integer = CInt(TextoNumerico(ExtraeCampo(PreparacionArticulosCompuestos.dtVistaDetallePreparacionUbicacionesArticulosBase.Compute("MAX(Indice)", "NConcepto='" & dgArticulosBase.Rows(Fila).Cells(cNConceptoAB.Name).Value & "'"), 0, "dd/MM/yy"), "0", -1, False)) + 1
                        dgArticulosBase.Rows(Fila).Cells(cIndiceAB.Name).Value = iIndice.ToString
                        dgArticulosBase.Rows(Fila).Cells(cPrepararAB.Name).Value = "0"
                        dgArticulosBase.Rows(Fila).Cells(cCantidadConfirmadaAB.Name).Value = "0"
                        Dim dtrConcepto As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow = AsignarDatosTablaFila(dgArticulosBase.Rows(Fila), True)
                        ActualizarDatosClase()
                        'Mueve el foco y selección al fila añadida
                        Me.ActualizarDatosControles()
                        ' Same relocation, scrolling and selection as for the components grid,
                        ' using the base grid's columns.
                        For Each oFila As DataGridViewRow In dgArticulosBase.Rows
                            If oFila.Cells(cUbicacionAB.Name).Value = dtrConcepto.Ubicacion And oFila.Cells(cNConceptoAB.Name).Value = dtrConcepto.NConcepto And oFila.Cells(cIndiceAB.Name).Value = dtrConcepto.Indice Then
                                Fila = oFila.Index
                                Dim i As Integer = 0
                                Do While Not dgArticulosBase.Rows(Fila).Displayed And i <= 200
                                    If Fila - i >= 0 Then
                                        dgArticulosBase.FirstDisplayedScrollingRowIndex = Fila - i
                                    End If
                                    i += 1
                                Loop
                                If dgArticulosBase.SelectedRows.Count > 0 Then dgArticulosBase.SelectedRows(0).Selected = False
                                dgArticulosBase.Rows(Fila).Selected = True
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
            End Using
        End If
    End Sub

End Class
