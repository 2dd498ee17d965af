' Saves the data an article shares across all its size/colour combinations. For each section the
' form marks as single-valued, it deletes the article's existing rows, then inserts one copy of
' the on-screen values for every combination row returned by
' clsDatosArticulo.CargarTablaCombinaciones. The sections are stock, barcodes and client/supplier
' references; cost prices and tariffs; raw materials; measures; characteristics; escandallo lines;
' and balance levels. Each statement is built by concatenation, with TextoSql doubling quotes, and
' run one at a time through EjecutaSQL. Section order matters: the escandallo-price reset runs
' after the cost-price inserts.
Partial Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects txtCodigo to hold the article code. Each enabled section replaces the article's rows
    ''' instead of merging with them.
    ''' </summary>
    Private Sub GuardarDatosUnicosCombinaciones()
        Dim dtCombinaciones As New DataTable
        ' Each row supplies one Talla/Color pair. If the table is empty, the delete statements
        ' below still run but the loops insert nothing, so the enabled sections end up empty for
        ' the article.
        dtCombinaciones = clsDatosArticulo.CargarTablaCombinaciones(txtCodigo.Text)


        Dim Talla As String
        Dim Color As String
        Dim NombreAtributo As String
        Dim dr As DataRow

        ' Runs only when the article is not managed by size and colour; otherwise this block is
        ' skipped entirely.
        If Me.ckTallaColor.Checked = False Then
            ' Clears both reference tables first so the loops below can reinsert every grid row
            ' once per combination without leaving duplicates.
            EjecutaSQL("Delete  ReferenciasClientes  Where NArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
            EjecutaSQL("Delete  ReferenciasProveedores  Where NArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")

            ' Automatic EAN assignment only fills an empty barcode and never overwrites one the
            ' user typed.
            If txtCodBarras.Text.Trim = "" And Me.ckAsignarCodigosEANAuto.Checked = True Then
                Dim prefijoEAN As String = ""
                txtCodBarras.Text = clsDatosArticulo.GenerarCodigoEANAutomatico(prefijoEAN)
                ' An empty result while prefijoEAN is not empty is taken to mean the configured
                ' EAN range is used up, so the user is warned and the barcode stays blank.
                If txtCodBarras.Text = "" And prefijoEAN <> "" Then
                    MsgBox("La codificación EAN ha llegado al ultimo codigo. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "No se ha podigo asignar un código EAN al artículo al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                End If
            End If

            For Each dr In dtCombinaciones.Rows
                Talla = ExtraeCampo(dr.Item("Talla"))
                Color = ExtraeCampo(dr.Item("Color"))
                Dim AtributosStock As DataGridViewRow

                For Each AtributosStock In Me.dgStockAlmacenes.Rows
                    ' This only updates stock rows that already exist for the combination and
                    ' warehouse; it creates none. ISNULL lets a NULL Talla or Color match the
                    ' empty string ExtraeCampo returns. Commas are replaced with dots so the
                    ' minimum stock reaches SQL with a dot as decimal separator.
                    EjecutaSQL("UPDATE StockArticulos SET CodBarras='" & TextoSql(txtCodBarras.Text) & "',CodBarras2='" & TextoSql(txtCodBarras2.Text) & "', StockMin='" & Replace(TextoNumerico(AtributosStock.Cells(cStockMinimo.Name).Value), ",", ".") & "' WHERE NArticulo='" & TextoSql(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & TextoSql(Talla) & "' and ISNULL(Color,'')='" & TextoSql(Color) & "' and NAlmacen='" & TextoSql(CStr(AtributosStock.Cells(cNAlmacenStock.Name).Value)) & "'")
                    ' Current stock is written only when the warehouse module is off and the
                    ' operator has the stock-modification permission.
                    If moduloAlmacen = False Then
                        If ValidarPermiso("ARTICULOS", "MODIFICAR STOCK ACTUAL") = True Then
                            Dim ds As New DataSet
                            Dim CantidadStockOriginal As Double = TextoNumerico(AtributosStock.Cells(cStockActual.Name).Value)
                            ' Reads the quantity currently held at location pasillo 1, hilera 1,
                            ' altura 1 for this combination in the grid row's warehouse.
                            ConsultaSQL("Select Cantidad from stockubicacion where narticulo='" & TextoSql(txtCodigo.Text) & "' and nalmacen='" & TextoSql(AtributosStock.Cells(cNAlmacenStock.Name).Value) & "'  and npasillo='1' and hilera='1'  and altura='1' and talla='" & TextoSql(Talla) & "' and color='" & TextoSql(Color) & "'", ds)
                            ' Subtracting the existing quantity before adding the grid value makes
                            ' the location end at the grid figure. For example, with 5 stored and
                            ' 8 typed, 5 is subtracted and 8 added, leaving 8. If no row exists,
                            ' only the addition happens.
                            If ds.Tables(0).Rows.Count > 0 Then clsDatosArticulo.OperacionStock(txtCodigo.Text, Talla, Color, "01", CStr(1), CStr(1), CStr(1), ds.Tables(0).Rows(0).Item("Cantidad"), clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.MovimientoUbicacion, "", 0, Now, NOperarioActual, True, Nothing, "")
                            clsDatosArticulo.OperacionStock(txtCodigo.Text, Talla, Color, "01", CStr(1), CStr(1), CStr(1), CDec(CantidadStockOriginal), clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, NOperarioActual, True, Nothing, "") 'Damos de alta el stock en ubicación 1,1,1 de creación de artículos.
                        End If
                    End If
                Next

                Dim RefCliente As DataGridViewRow

                ' The new-row placeholder is always last, so Exit For stops at it without skipping
                ' real rows.
                For Each RefCliente In dgReferenciasClientes.Rows
                    If RefCliente.IsNewRow = True Then Exit For
                    ' Empty Talla or Color is written as SQL NULL rather than an empty string; the
                    ' other inserts in this method follow the same convention.
                    EjecutaSQL("Insert into ReferenciasClientes (NArticulo,Color,Talla,NCliente,Referencia,CodBarras)" & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & "," & "'" & TextoSql(RefCliente.Cells(cNClienteRefCli.Name).Value) & "','" & TextoSql(RefCliente.Cells(cReferenciaRefCli.Name).Value) & "','" & TextoSql(RefCliente.Cells(cCodBarrasRefCli.Name).Value) & "')")
                Next

                Dim RefProveedor As DataGridViewRow

                For Each RefProveedor In dgReferenciasProveedores.Rows
                    If RefProveedor.IsNewRow = True Then Exit For
                    EjecutaSQL("Insert into ReferenciasProveedores (NArticulo,Color,Talla,NProveedor,Referencia,CodBarras)" & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & "," & "'" & TextoSql(RefProveedor.Cells(cNProveedorRefPro.Name).Value) & "','" & TextoSql(RefProveedor.Cells(cReferenciaRefPro.Name).Value) & "','" & TextoSql(RefProveedor.Cells(cCodBarrasRefPro.Name).Value) & "')")
                Next
            Next

        End If

        ' Cost prices and tariffs are rebuilt only when the article uses a single price for all
        ' combinations.
        If Me.rbPrecioUnico.Checked = True Then
            EjecutaSQL("Delete PreciosCosteArticulos Where NArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
            ' The join restricts the delete to tariffs that are not deactivated, with a NULL
            ' Desactivada counting as active. Rows belonging to deactivated tariffs are kept, and
            ' none are reinserted for them below.
            EjecutaSQL("Delete TarifasArticulos FROM TarifasArticulos INNER JOIN Tarifas ON TarifasArticulos.NTarifa=Tarifas.NTarifa Where TarifasArticulos.NArticulo='" & TextoSql(Me.txtCodigo.Text) & "' and ISNULL(Tarifas.Desactivada,'0')='0'")

            For Each dr In dtCombinaciones.Rows
                Talla = ExtraeCampo(dr.Item("Talla"))
                Color = ExtraeCampo(dr.Item("Color"))
                Dim ImporteCoste As Decimal
                ' While the escandallo cost group is visible, the stored cost comes from the
                ' last-purchases price instead of the cost price box.
                If Me.gbCosteEscandallo.Visible Then
                    ImporteCoste = CDec(TextoNumerico(txtPrecioUltimasCompras.Text))
                Else
                    ImporteCoste = CDec(TextoNumerico(txtPrecioCoste.Text))
                End If

                ' PrecioCoste receives ImporteCoste, while PrecioEscandallado always receives the
                ' cost price box value.
                EjecutaSQL("Insert into PreciosCosteArticulos (NArticulo,Color,Talla,PrecioCoste,PrecioEscandallado)" & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & ",'" & Replace(TextoNumerico(ImporteCoste), ",", ".") & "','" & Replace(TextoNumerico(txtPrecioCoste.Text), ",", ".") & "')")
                For IndiceTarifa As Integer = 0 To Me.dgTarifas.Rows.Count - 1
                    ' A tariff row is stored only if its price or its offer price is non-zero. A
                    ' row with 0 and 0 is skipped, so that tariff has no entry for the article.
                    If CDec(TextoNumerico(Me.dgTarifas.Rows(IndiceTarifa).Cells(cPrecioTarifa.Name).Value)) <> 0 Or CDec(TextoNumerico(Me.dgTarifas.Rows(IndiceTarifa).Cells(cPrecioOfertaTarifa.Name).Value)) <> 0 Then
                        EjecutaSQL("Insert into TarifasArticulos (NArticulo,Color,Talla,NTarifa,FijarPrecio,Precio,PrecioOferta,OfertaActiva)" & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & ",'" & TextoSql(Me.dgTarifas.Rows(IndiceTarifa).Cells(cNTarifa.Name).Value) & "','" & SqlBooleano(ExtraeCampo(Me.dgTarifas.Rows(IndiceTarifa).Cells(cFijarPrecio.Name).Value, False)) & "','" & SqlNumero(TextoNumerico(Me.dgTarifas.Rows(IndiceTarifa).Cells(cPrecioTarifa.Name).Value)) & "','" & SqlNumero(TextoNumerico(Me.dgTarifas.Rows(IndiceTarifa).Cells(cPrecioOfertaTarifa.Name).Value)) & "','" & SqlBooleano(ExtraeCampo(Me.dgTarifas.Rows(IndiceTarifa).Cells(cOfertaActivaTarifa.Name).Value, False)) & "')")
                    End If
                Next
            Next
        End If

        ' This runs after the inserts above, so with no escandallo selected it also clears the
        ' PrecioEscandallado just written for every combination.
        If Me.cbEscandallo.SelectedValue = 0 Then
            EjecutaSQL("UPdate PreciosCosteArticulos set precioescandallado=NULL where narticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
        End If

        ' Raw-material composition is rebuilt only when one composition applies to all
        ' combinations.
        If Me.rbMateriasPrimasUnicas.Checked = True Then
            EjecutaSQL("Delete ComposicionArticulos Where NArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
            For Each dr In dtCombinaciones.Rows
                Talla = ExtraeCampo(dr.Item("Talla"))
                Color = ExtraeCampo(dr.Item("Color"))

                For IndiceAtributos As Integer = 0 To Me.dgMateriasPrimas.Rows.Count - 1
                    If Me.dgMateriasPrimas.Rows(IndiceAtributos).IsNewRow = False Then
                        ' ValorBase and Medida come from the form header, so every material line
                        ' gets the same base value and unit.
                        EjecutaSQL("Insert into ComposicionArticulos (NArticulo,Color,Talla,NMateriaPrima,Cantidad,ValorBase,Medida,ColorMP)" & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & ",'" & TextoSql(Me.dgMateriasPrimas.Rows(IndiceAtributos).Cells(cNMateriaPrima.Name).Value) & "','" & Replace(TextoNumerico(Me.dgMateriasPrimas.Rows(IndiceAtributos).Cells(cCantidadMatPrima.Name).Value), ",", ".") & "', '" & Replace(TextoNumerico(txtBaseMedida.Text), ",", ".") & "', '" & TextoSql(Me.cbMedida.Text) & "','" & TextoSql(Me.dgMateriasPrimas.Rows(IndiceAtributos).Cells(cColorMateriaPrima.Name).Value) & "')")
                    End If
                Next
            Next
        End If

        ' Both measure tables are cleared together because each combination gets its measure list
        ' plus one default-measure row.
        If Me.rbMedidasUnicas.Checked = True Then
            EjecutaSQL("Delete MedidasArticulos Where NArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
            EjecutaSQL("Delete MedidasArticulosPorDefecto Where NArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
            For Each dr In dtCombinaciones.Rows
                Talla = ExtraeCampo(dr.Item("Talla"))
                Color = ExtraeCampo(dr.Item("Color"))
                Dim AtributosMedidas As DataRow
                For Each AtributosMedidas In Me.dtMedidasArticulo.Rows
                    ' Missing Cantidad and UnidadesLector default to 1, and dimensions and weight
                    ' default to 0. Str always uses a dot as decimal separator and puts a leading
                    ' space before non-negative numbers.
                    EjecutaSQL("Insert into MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad,UnidadesLector,Alto,Ancho,Profundo,Peso)" & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & ",'" & TextoSql(ExtraeCampo(AtributosMedidas.Item("NMedida"))) & "','" & Str(ExtraeCampo(AtributosMedidas.Item("Cantidad"), 1)) & "','" & Str(ExtraeCampo(AtributosMedidas.Item("UnidadesLector"), 1)) & "','" & Str(ExtraeCampo(AtributosMedidas.Item("Alto"), 0)) & "','" & Str(ExtraeCampo(AtributosMedidas.Item("Ancho"), 0)) & "','" & Str(ExtraeCampo(AtributosMedidas.Item("Profundo"), 0)) & "','" & Str(ExtraeCampo(AtributosMedidas.Item("Peso"), 0)) & "')")
                Next
                ' Stores the selected article, purchase, sales and production measures as the
                ' combination's defaults, using the combo texts.
                EjecutaSQL("Insert into MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion)" & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & ",'" & TextoSql(Me.cbMedidaArticulo.Text) & "','" & TextoSql(Me.cbMedidaCompras.Text) & "','" & TextoSql(Me.cbMedidaVentas.Text) & "','" & TextoSql(Me.cbMedidaProduccion.Text) & "')")
            Next
        End If

        ' With no template selected, the characteristics are cleared even if the single-sheet
        ' option below is off.
        If Me.cbPlantillas.SelectedValue = 0 Then
            EjecutaSQL("Delete from CaracteristicasArticulosCompraVenta where nArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
        End If

        If Me.rbFTUnica.Checked = True Then
            EjecutaSQL("Delete from CaracteristicasArticulosCompraVenta where nArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
            For Each dr In dtCombinaciones.Rows
                Talla = ExtraeCampo(dr.Item("Talla"))
                Color = ExtraeCampo(dr.Item("Color"))
                Dim AtributosGridFT As DataGridViewRow
                For Each AtributosGridFT In Me.dgListaColumnas.Rows
                    ' LightBlue rows are group headers and are not saved. They set NombreAtributo
                    ' for the rows that follow, so grid order decides each characteristic's group.
                    ' A header whose value is "SIN GRUPO" resets the group name to empty.
                    If AtributosGridFT.DefaultCellStyle.BackColor <> System.Drawing.Color.LightBlue Then
                        Dim Tipo As Integer
                        Dim Valor As String
                        Dim TipoDato As Object
                        TipoDato = AtributosGridFT.Cells(cTipo.Name).Value
                        ' For list-type characteristics the value comes from the combo column; the
                        ' other three types read the plain value column.
                        If TipoDato = "Alfanumérico" Then
                            Tipo = 0
                            Valor = AtributosGridFT.Cells(cValor.Name).Value
                        ElseIf TipoDato = "Numérico" Then
                            Tipo = 1
                            Valor = AtributosGridFT.Cells(cValor.Name).Value
                        ElseIf TipoDato = "Booleano(Sí / No)" Then
                            Tipo = 2
                            Valor = AtributosGridFT.Cells(cValor.Name).Value
                        ElseIf TipoDato = "Lista Valores" Then
                            Tipo = 3
                            Valor = AtributosGridFT.Cells(cValorCombo.Name).Value
                        End If
                        ' Indice is the grid row index, so header rows leave gaps in the sequence.
                        ' SoloNumeros keeps only the digits of the print field.
                        EjecutaSQL("Insert into CaracteristicasArticulosCompraVenta (nArticulo,Indice,Ncaracteristica,Valor,talla,Color,NumImpresion,NomGrupo,PedirAlImprimir) " & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "', '" & AtributosGridFT.Index & "',  '" & TextoSql(AtributosGridFT.Cells(cCodigo.Name).Value) & "',  '" & TextoSql(Valor) & "',  " & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & ",  " & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & ",  '" & TextoSql(SoloNumeros(AtributosGridFT.Cells(cCampoImpresion.Name).Value)) & "','" & TextoSql(NombreAtributo) & "','" & TextoSql(AtributosGridFT.Cells(cPedir.Index).Value) & "') ")
                    ElseIf AtributosGridFT.Cells(cValor.Name).Value = "SIN GRUPO" Then
                        NombreAtributo = ""
                    Else
                        NombreAtributo = AtributosGridFT.Cells(cValor.Name).Value
                    End If
                Next
            Next
        End If

        If Me.rbPrecioUnico.Checked = True Then
            ' Escandallo lines are rebuilt under the same single-price option as cost prices and
            ' tariffs.
            EjecutaSQL("Delete from EscandallosArticulos where nArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
            For Each dr In dtCombinaciones.Rows
                Talla = ExtraeCampo(dr.Item("Talla"))
                Color = ExtraeCampo(dr.Item("Color"))
                Dim AtributosEscandallo As DataGridViewRow
                For Each AtributosEscandallo In Me.dgEscandallo.Rows
                    ' LightBlue rows are again skipped as headers. Unlike the characteristics
                    ' grid, they set no group here.
                    If AtributosEscandallo.DefaultCellStyle.BackColor <> System.Drawing.Color.LightBlue Then
                        Dim Tipo As Integer
                        Dim Importe As String
                        Dim Cantidad As String
                        Dim TipoDato As Object
                        TipoDato = AtributosEscandallo.Cells(cTipoEscandallo.Name).Value
                        ' A fixed value reads the value column, and a percentage reads the
                        ' percentage column. Both are stored in the same Valor field.
                        If TipoDato = "Valor Fijo" Then
                            Tipo = 0
                            Importe = TextoNumerico(AtributosEscandallo.Cells(cValorEscandallo.Name).Value)
                        ElseIf TipoDato = "Valor Porcentual" Then
                            Tipo = 1
                            Importe = TextoNumerico(AtributosEscandallo.Cells(cPorcentajeEscandallo.Name).Value)
                        End If
                        Cantidad = TextoNumerico(AtributosEscandallo.Cells(cCantidadEsc.Name).Value)

                        EjecutaSQL("Insert into EscandallosArticulos (nArticulo,Indice,Ncaracteristica,Valor,Cantidad,talla,Color) " & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "', '" & AtributosEscandallo.Index & "',  '" & TextoSql(AtributosEscandallo.Cells(cCodEscandallo.Name).Value) & "',  '" & TextoSql(Replace(Importe, ",", ".")) & "',  '" & TextoSql(Replace(Cantidad, ",", ".")) & "',  " & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & ",  " & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & ") ")
                    End If
                Next
            Next
        End If

        If Me.rbNivelesSaldoUnica.Checked = True Then
            ' Balance levels are rebuilt per combination from the grid, skipping the new-row
            ' placeholder.
            EjecutaSQL("Delete DetalleNivelesSaldoArticulo Where NArticulo='" & TextoSql(Me.txtCodigo.Text) & "'")
            For Each dr In dtCombinaciones.Rows
                Talla = ExtraeCampo(dr.Item("Talla"))
                Color = ExtraeCampo(dr.Item("Color"))
                Dim AtributosNivelSaldo As DataGridViewRow

                For Each AtributosNivelSaldo In Me.dgNivelesSaldo.Rows
                    If AtributosNivelSaldo.IsNewRow = False Then
                        ' The level code comes from the cell's Tag and the linked article from the
                        ' row's Tag, not from the displayed text.
                        EjecutaSQL("Insert into DetalleNivelesSaldoArticulo (NArticulo,Color,Talla,NNivelSaldo,NArticuloNivelSaldo,TallaNivelSaldo,ColorNivelSaldo)" & " values" & " ('" & TextoSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & TextoSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & TextoSql(Talla) & "'") & ",'" & TextoSql(AtributosNivelSaldo.Cells(cNivelSaldo.Name).Tag) & "','" & TextoSql(AtributosNivelSaldo.Tag) & "','" & TextoSql(AtributosNivelSaldo.Cells(cTallaNivelesSaldo.Name).Value) & "','" & TextoSql(AtributosNivelSaldo.Cells(cColorNivelesSaldo.Name).Value) & "')")
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Concatenating with an empty string turns Nothing into "" and any other value into its string
    ''' form. Doubling each single quote keeps it inside the SQL literal, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function TextoSql(ByVal Valor As Object) As String
        Return ("" & Valor).Replace("'", "''")
    End Function

End Class
