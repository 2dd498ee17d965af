' Checks and moves data between the delivery-note line grid dgConceptos and the typed dataset rows
' of the form's Albaran. ValidarDatosFila builds one message in the row's ErrorText by running
' these checks in order: article and talla/color/medida combination, sign on returns, stock
' locations, stock sufficiency, then lot rules. A later failing check overwrites an earlier one,
' so the row shows the last failure. The stock check gets the quantity on the other lines from
' ObtenerCantidadArticuloAlbaran. The Asignar* routines copy dataset rows into grid rows and back,
' and ComprobarUbicacionesArticulo relies on them to rebuild a line's stock locations.
Imports GestionComercial.ModuloComun
Imports GestionComercial.clsDatosArticulo
Imports GestionComercial.ModuloFunciones
Imports AdamModule

Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    Private Sub ValidarDatosFila(ByVal Fila As Integer)

        Dim StockActualArticulo As Double
        Dim CantidadAlbaranada As Double


        ' The placeholder row for new entries is skipped so that the empty insertion row is never
        ' flagged.
        If dgConceptos.Rows(Fila).IsNewRow Then Exit Sub

        Dim DatosArticulo As New clsDatosArticulo

        ' The error is cleared first because the branches below only ever set text, so a row that
        ' now passes must not keep a stale message.
        dgConceptos.Rows(Fila).ErrorText = ""

        ' The row Tag holds the article number. The first lookup must match talla, color and
        ' medida exactly for the client in txtNCliente.
        DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(cMedida.Name, Fila).Value, "", txtNCliente.Text, "", "", False, "", "")
        If DatosArticulo.NArticulo <= 0 Then
            ' Nothing matched, so the lookup is repeated without the combination to tell an
            ' unknown article from a wrong combination.
            DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
            If DatosArticulo.NArticulo > 0 Then
                ' The article exists. If talla and color exist, only the medida can be wrong;
                ' otherwise the talla/color pair itself is wrong.
                If ExisteCombinacion(dgConceptos.Rows(Fila).Tag, CStr(dgConceptos.Item(cTalla.Name, Fila).Value), CStr(dgConceptos.Item(cColor.Name, Fila).Value)) Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else
                    dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                End If
            Else
                ' No article was found, but this is only an error when a reference was typed. An
                ' empty reference means a free-text manual concept.
                If dgConceptos.Item(cReferencia.Name, Fila).Value <> "" Then dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
            End If
        Else

            If Not ExisteCombinacion(dgConceptos.Rows(Fila).Tag, CStr(dgConceptos.Item(cTalla.Name, Fila).Value), CStr(dgConceptos.Item(cColor.Name, Fila).Value)) Then
                dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
            Else
                If Not ExisteMedida(dgConceptos.Rows(Fila).Tag, CStr(dgConceptos.Item(cTalla.Name, Fila).Value), CStr(dgConceptos.Item(cColor.Name, Fila).Value), CStr(dgConceptos.Item(cMedida.Name, Fila).Value)) Then
                    dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                Else
                    ' On a return any positive quantity is rejected. For example, 5 gives this
                    ' error, while -5 goes on to the stock-location check.
                    If ckDevolucion.Checked And CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, "", "dd/MM/yy"), "0", -1, False)) > 0 Then
                        dgConceptos.Rows(Fila).ErrorText = "La cantidad indicada ha de ser negativa en una devolución."
                    Else
                        ValidarCantidadUbicacionesFila(Fila)
                    End If


                    ' Tooltips with article, talla, color, medida and lot information are set only
                    ' when the combination and medida are both valid.
                    dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = DatosArticulo.InformacionTallas
                    dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = DatosArticulo.InformacionColores
                    dgConceptos.Rows(Fila).Cells(cMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas
                    dgConceptos.Rows(Fila).Cells(cNLote.Name).ToolTipText = DatosArticulo.InformacionLotes
                End If

                ' This runs whenever the talla/color combination exists, even if the medida check
                ' above failed, and its message replaces any earlier one.
                If Aplicacion.BloquearSalidasSinStock Then
                    ' This is the quantity already recorded for this article, talla, color and lot
                    ' on albarán NAlbaranCargar.
                    CantidadAlbaranada = clsAlbaranSalida.ObtenerCantidadAlbaranada(NAlbaranCargar, CInt(dgConceptos.Rows(Fila).Tag), CStr(dgConceptos.Item(cTalla.Name, Fila).Value), CStr(dgConceptos.Item(cColor.Name, Fila).Value), CStr(dgConceptos.Item(cNLote.Name, Fila).Value))
                    ' A grid row past the end of dtDetalleAlbaran has no NConcepto yet, so -1 is
                    ' passed and every matching table line counts as another line.
                    StockActualArticulo = ObtenerCantidadArticuloAlbaran(If(Fila < Albaran.dtDetalleAlbaran.Rows.Count, Albaran.dtDetalleAlbaran(Fila).NConcepto, -1), dgConceptos.Rows(Fila).Tag, CStr(dgConceptos.Item(cTalla.Name, Fila).Value), CStr(dgConceptos.Item(cColor.Name, Fila).Value), CStr(dgConceptos.Item(cNLote.Name, Fila).Value))

                    If clsDatosArticulo.StockArticulo(CStr(dgConceptos.Rows(Fila).Tag), CStr(dgConceptos.Item(cTalla.Name, Fila).Value), CStr(dgConceptos.Item(cColor.Name, Fila).Value), Nothing, Nothing, Nothing, Nothing, CStr(dgConceptos.Item(cNLote.Name, Fila).Value)) < CDbl(TextoNumerico(dgConceptos.Item(cCantidad.Name, Fila).Value, "0", -1, False)) + StockActualArticulo - CantidadAlbaranada Then dgConceptos.Rows(Fila).ErrorText = "Atención: No existe stock suficiente"
                End If
            End If
        End If


        ' Lot rules run only with the lot module enabled and can overwrite any message set above,
        ' including the stock warning.
        If ModuloControlLotes Then
            ' The article requires a lot and none was given. This is an error unless the
            ' application allows lots to be skipped (PermitirLotes).
            If DatosArticulo.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value = "" Then
                If Not Aplicacion.PermitirLotes Then dgConceptos.Rows(Fila).ErrorText = "El artículo seleccionado requiere que se especifique el lote."
            ElseIf DatosArticulo.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value <> "" Then
                If Not Aplicacion.PermitirLotes Then
                    ' A given lot must exist for this talla/color and must also be validated.
                    ' PermitirLotes skips both checks.
                    If Not ExisteLote(dgConceptos.Rows(Fila).Tag, CStr(dgConceptos.Item(cTalla.Name, Fila).Value), CStr(dgConceptos.Item(cColor.Name, Fila).Value), CStr(dgConceptos.Item(cNLote.Name, Fila).Value)) Then
                        dgConceptos.Rows(Fila).ErrorText = "No existe el lote seleccionado para la combinación elegida."
                    ElseIf Not LoteValidado(dgConceptos.Rows(Fila).Tag, CStr(dgConceptos.Item(cTalla.Name, Fila).Value), CStr(dgConceptos.Item(cColor.Name, Fila).Value), CStr(dgConceptos.Item(cNLote.Name, Fila).Value)) Then
                        dgConceptos.Rows(Fila).ErrorText = "El lote no ha sido validado."
                    End If
                End If
            ElseIf Not DatosArticulo.ControlLotes And dgConceptos.Item(cNLote.Name, Fila).Value <> "" Then
                ' A lot number on an article without lot control is always an error, whatever
                ' PermitirLotes says.
                dgConceptos.Rows(Fila).ErrorText = "No se puede especificar un número de lote porque el artículo no tiene activado el control de lotes"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sums Cantidad over current dtDetalleAlbaran lines with the same article, talla, color and
    ''' lot but a different NConcepto. It returns 0 when there are none.
    ''' </summary>
    Private Function ObtenerCantidadArticuloAlbaran(ByVal NConcepto As Integer, ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NLote As String) As Double
        Dim Row As DataRow

        ObtenerCantidadArticuloAlbaran = 0

        ' Single quotes in the text values are doubled so that the RowFilter expression stays
        ' valid. CurrentRows leaves out deleted lines.
        Dim dv As DataView = New DataView(Albaran.dtDetalleAlbaran, "NConcepto<>'" & NConcepto & "' AND NArticulo='" & NArticulo & "' AND Talla='" & Replace(Talla, "'", "''") & "' AND Color='" & Replace(Color, "'", "''") & "' AND NLote='" & Replace(NLote, "'", "''") & "'", "", DataViewRowState.CurrentRows)

        For Each Row In dv.ToTable.Rows
            ObtenerCantidadArticuloAlbaran += ExtraeCampo(Row("Cantidad"), 0, "dd/MM/yy")
        Next
    End Function

    Private Sub ValidarCantidadUbicacionesFila(ByVal Fila As Integer)

        ' Missing stock locations are flagged only when all of these hold: the warehouse module is
        ' on, the locations cell Tag is empty, the quantity is non-zero and the row has a positive
        ' article number. This leaves manual concepts and empty quantities alone.
        If moduloAlmacen And dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag Is Nothing And Not CDec(TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value, "", "dd/MM/yy"), "0", -1, False)) = 0 And CInt(TextoNumerico(dgConceptos.Rows(Fila).Tag, "0", -1, False)) > 0 Then dgConceptos.Rows(Fila).ErrorText = "No se han indicado las ubicaciones de stock del artículo."

    End Sub

    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        ' Deleting lines changes the albarán totals, so they are recalculated at once.
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Turns the grid row into a dataset row and passes it, with the location array held in the
    ''' cell Tag, to clsAlbaranSalida for the albarán being modified. The array held after the call
    ''' is then written back to the Tag.
    ''' </summary>
    Private Sub ComprobarUbicacionesArticulo(ByVal Fila As Integer)
        Dim UbicacionStock() As clsAlbaranSalida.strUbicacionStock
        Dim drDetalleAlbaran As dsAplicacion.DetalleAlbaranSalidaRow

        UbicacionStock = dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag
        drDetalleAlbaran = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        clsAlbaranSalida.ComprobarUbicacionesFilaDetalleAlbaran(drDetalleAlbaran, UbicacionStock, Albaran.NAlbaranModificando)

        If UbicacionStock Is Nothing Then
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = Nothing
        Else

            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = Nothing
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).Tag = UbicacionStock
        End If
    End Sub

    ''' <summary>
    ''' Fills a packing-list grid row (the PL columns) from a package line. The Tag carries the
    ''' article number, as on the concepts grid.
    ''' </summary>
    Private Sub AsignarDatosFilaTablaBultos(ByRef row As dsAplicacion.DetalleArticulosBultosAlbaranRow, ByRef FilaGrid As DataGridViewRow)

        FilaGrid.Tag = row.NArticulo
        FilaGrid.Cells(cNBulto.Name).Value = row.NBulto
        FilaGrid.Cells(cReferenciaPL.Name).Value = row.Referencia
        FilaGrid.Cells(cArticuloPL.Name).Value = row.NombreArticulo
        FilaGrid.Cells(cTallaPL.Name).Value = row.Talla
        FilaGrid.Cells(cColorPL.Name).Value = row.Color
        FilaGrid.Cells(cCantidadPL.Name).Value = row.Cantidad
        FilaGrid.Cells(cMedidaPL.Name).Value = row.NMedida
        FilaGrid.Cells(cCantidadMedidaPL.Name).Value = row.CantidadMedida

    End Sub

    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.DetalleAlbaranSalidaRow, ByRef FilaGrid As DataGridViewRow)
        'Supongo que la fila contiene todos los datos y no se ha de cargar nada de nada de la BD
        Dim CeldaTasa As DataGridViewCell
        Dim rowTasa As dsAplicacion.TasasDocumentosRow
        Dim dtTasas As dsAplicacion.TasasDocumentosDataTable
        Dim ColorCelda As Color

        ' The article number is stored as text in the Tag, where ValidarDatosFila and the location
        ' checks read it.
        FilaGrid.Tag = CStr(Row.NArticulo)
        FilaGrid.Cells(cReferencia.Name).Value = Row.Referencia
        FilaGrid.Cells(cCodBarras.Name).Value = Row.CodBarras
        FilaGrid.Cells(cCodBarras2.Name).Value = Row.CodBarras2

        FilaGrid.Cells(cReferenciaCliente.Name).Value = Row.ReferenciaCliente
        FilaGrid.Cells(cCodBarrasCliente.Name).Value = Row.CodBarrasCliente
        FilaGrid.Cells(cReferenciaProveedor.Name).Value = Row.ReferenciaProveedor
        FilaGrid.Cells(cCodBarrasProveedor.Name).Value = Row.CodBarrasProveedor

        FilaGrid.Cells(cArticulo.Name).Value = Row.Concepto
        FilaGrid.Cells(cColor.Name).Value = Row.Color
        FilaGrid.Cells(cTalla.Name).Value = Row.Talla
        ' Zero quantities, prices, discounts, amounts and commissions are shown as blank cells,
        ' and money values use the DecimVenta format.
        FilaGrid.Cells(cCantidad.Name).Value = CStr(IIf(Row.Cantidad = 0, "", Row.Cantidad))
        FilaGrid.Cells(cMedida.Name).Value = Row.NMedida
        FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(Row.CantidadMedida)
        FilaGrid.Cells(cNLote.Name).Value = Row.NLote
        FilaGrid.Cells(cPrecio.Name).Value = IIf(Row.Precio = 0, "", Row.Precio.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cDto.Name).Value = IIf(Row.Dto = 0, "", Row.Dto.ToString)
        FilaGrid.Cells(cImporteConDto1.Name).Value = IIf(Row.ImporteConDto1 = 0, "", Row.ImporteConDto1.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cDto2.Name).Value = IIf(Row.Dto2 = 0, "", Row.Dto2.ToString)
        FilaGrid.Cells(cImporte.Name).Value = IIf(Row.Importe = 0, "", Row.Importe.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cTipoIva.Name).Value = Row.NombreTipoIva
        FilaGrid.Cells(cNTipoIva.Name).Value = Row.NTipoIva
        FilaGrid.Cells(cNPedido.Name).Value = Row.NPedido
        FilaGrid.Cells(cPorcCom.Name).Value = IIf(Row.PorcentajeComision = 0, "", Row.PorcentajeComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cValCom.Name).Value = IIf(Row.ValorComision = 0, "", Row.ValorComision.ToString(Aplicacion.Decimales.DecimVenta))
        FilaGrid.Cells(cNMotivoDevolucion.Name).Value = Row.NMotivoDevolucion
        FilaGrid.Cells(cMotivoDevolucion.Name).Value = Row.NombreMotivoDevolucion
        FilaGrid.Cells(cCoste.Name).Value = Row.Coste
        FilaGrid.Cells(cPrecioTarifa.Name).Value = Row.PrecioTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cPrecioOfertaTarifa.Name).Value = Row.PrecioOfertaTarifa.ToString(Aplicacion.Decimales.DecimVenta)
        FilaGrid.Cells(cOfertaActivaTarifa.Name).Value = Row.OfertaActivaTarifa

        ' The tax total starts at 0. When the cTasas cell Tag holds a TasasDocumentos table, each
        ' Precio is added; for example, 1.50 and 0.75 give 2.25. With no table the cell is left
        ' blank.
        FilaGrid.Cells(cTotalTasas.Name).Value = 0

        If FilaGrid.Cells(cTasas.Index).Tag IsNot Nothing Then
            dtTasas = FilaGrid.Cells(cTasas.Index).Tag
            For Each rowTasa In dtTasas.Rows
                CeldaTasa = FilaGrid.Cells(cTotalTasas.Name)
                CeldaTasa.Value += TextoNumerico(rowTasa.Precio, "0", -1, False)
            Next
        Else
            FilaGrid.Cells(cTotalTasas.Name).Value = ""
        End If

        ' The price cell turns coral when the price equals an active offer price. ColorCelda is
        ' never assigned, so it stays Color.Empty and the cell keeps its inherited background.
        If Row.Precio = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa Then
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = System.Drawing.Color.Coral
            FilaGrid.Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
        Else
            FilaGrid.Cells(cPrecio.Name).Style.BackColor = ColorCelda
            FilaGrid.Cells(cPrecio.Name).ToolTipText = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Builds a detached package-line row from a packing-list grid row. The row is created from a
    ''' new table but not added to it, and the caller decides where it goes.
    ''' </summary>
    Private Function AsignarDatosTablaFilaBultos(ByRef FilaGrid As DataGridViewRow) As dsAplicacion.DetalleArticulosBultosAlbaranRow
        Dim dtDetalleArticulosBulto As New dsAplicacion.DetalleArticulosBultosAlbaranDataTable
        Dim row As dsAplicacion.DetalleArticulosBultosAlbaranRow = dtDetalleArticulosBulto.NewDetalleArticulosBultosAlbaranRow

        ' The article number comes from the row Tag, as written by AsignarDatosFilaTablaBultos.
        row.NArticulo = CInt(TextoNumerico(FilaGrid.Tag, Nothing, -1, False))
        row.NBulto = ExtraeCampo(FilaGrid.Cells(cNBulto.Name).Value, "", "dd/MM/yy")
        row.Referencia = ExtraeCampo(FilaGrid.Cells(cReferenciaPL.Name).Value, "", "dd/MM/yy")
        row.NombreArticulo = ExtraeCampo(FilaGrid.Cells(cArticuloPL.Name).Value, "", "dd/MM/yy")
        row.Talla = ExtraeCampo(FilaGrid.Cells(cTallaPL.Name).Value, "", "dd/MM/yy")
        row.Color = ExtraeCampo(FilaGrid.Cells(cColorPL.Name).Value, "", "dd/MM/yy")
        row.Cantidad = ExtraeCampo(FilaGrid.Cells(cCantidadPL.Name).Value, "", "dd/MM/yy")
        row.NMedida = ExtraeCampo(FilaGrid.Cells(cMedidaPL.Name).Value, "", "dd/MM/yy")
        row.CantidadMedida = ExtraeCampo(FilaGrid.Cells(cCantidadMedidaPL.Name).Value, "", "dd/MM/yy")

        Return row
    End Function

End Class
