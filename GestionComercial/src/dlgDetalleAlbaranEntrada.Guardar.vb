Imports System.Data.SqlClient


Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the delivery note by deleting every stored row under the previous number NAlbaranAnt
    ''' and inserting everything again under cbSerie &amp; lbCodigo, so a changed series or code
    ''' moves the note to its new key. The order is: validation, removal of the old stock, then one
    ''' transaction for the header, due dates, lines and VAT summary. After a commit come stock
    ''' bookings per location and the recalculation of served quantities.
    ''' </summary>
    Private Sub Guardar()
        Dim Conta As Integer
        Dim albar As DataSet, Forma As DataSet
        Dim RowOB As DataGridViewRow, RowE As DataGridViewRow
        Dim Tran As SqlTransaction
        Dim DatosIVA As DataSet, i As Integer, TipoRetencion As String
        Dim Row As DataRow, Key() As Object
        Dim Cantidad As String, Color As String, Descuento As String, Fpago As String
        Dim importe As String
        Dim Precio As String, TipoIva As String
        Dim Talla As String, Operario As String, Valorado As Boolean
        Dim NIva As String, AlbaranSalidaP As String
        Dim NArticulo As String, Pedido As String, Tabla As DataTable, Tabl As DataTable
        Dim Error1 As String, Ubicaciones As clsAlbaranEntrada.strUbicacionStock()


        albar = New DataSet
        ' Quotes in the supplier code are doubled before being put between quotes. An unknown code
        ' stops the save before anything is written.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", albar)
        If albar.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe elegir un proveedor para este pedido", vbExclamation)
            txtNProveedor.Focus()
            Exit Sub
        End If

        ' Ending the edits first commits any value still being typed in a cell, so the error
        ' checks and inserts below see it.
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()

        ' Runs the Validating handlers of the child controls before the row error texts are
        ' inspected.
        ValidateChildren()

        'Compruebo que no haya filas de conceptos con error
        RowE = New DataGridViewRow
        ' A single marked row blocks the whole save. The grid's placeholder new row is skipped
        ' here and in every later loop over the grids.
        For Each RowE In dgConceptos.Rows
            If RowE.IsNewRow <> True Then
                If RowE.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle del albarán. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next

        ' Runs before anything builds the new key from cbSerie and lbCodigo.
        ActualizarCodigoAlbaran()

        Operario = "0"
        ' The operator is looked up in the Operarios table of the main database BasePrincipal, not
        ' the company one. The same albar DataSet is reused for each lookup in this method, and
        ' only Tables(0) is read afterwards.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & NOperarioActual & "'", albar)
        If albar.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe indicar un operario válido para poder guardar", MsgBoxStyle.Information)
            Exit Sub
        End If

        Operario = NOperarioActual
        Valorado = chValorado.Checked
        If Valorado = True Then
            ' A valued note needs a payment form only when the second payment option (index 1) is
            ' selected and no form has been chosen.
            If cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
                MsgBox("Debe introducir la forma de pago del albarán", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        'Obtengo el tipo de IVA y de retención para aplicarlos al albarán
        If Valorado = True Then
            ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & TextoSQL(cbTipoIVA.Text) & "'", albar)
            If albar.Tables(0).Rows.Count > 0 Then
                ' TipoIva and TipoRetencion hold ready SQL fragments, either a quoted value or the
                ' bare word null, so the header INSERT puts them in without adding its own quotes.
                ' A missing VAT type stops the save. A missing retention type is allowed and
                ' becomes null.
                TipoIva = "'" & TextoSQL(ExtraeCampo(albar.Tables(0).Rows(0).Item("NIVA"), 0)) & "'"
            Else
                MsgBox("Debe introducir el tipo de IVA del albarán", MsgBoxStyle.Exclamation)
                cbTipoIVA.Focus()
                Exit Sub
            End If
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & TextoSQL(cbTipoRetencion.Text) & "'", albar)
            If albar.Tables(0).Rows.Count > 0 Then
                TipoRetencion = "'" & TextoSQL(ExtraeCampo(albar.Tables(0).Rows(0).Item("NRetencion"), 0)) & "'"
            Else
                TipoRetencion = "null"
            End If

            For Each RowOB In dgVencimientos.Rows
                If RowOB.IsNewRow <> True Then
                    If RowOB.ErrorText <> "" Then
                        MsgBox("Atención: Algún vencimiento no está indicado correctamente." & vbNewLine & "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            Next


            ' Both totals are parsed from the label texts with CDbl, so any difference, even one
            ' cent, blocks the save; for example 120,00 against 121,00. Unvalued notes skip this
            ' check and the due-date error check.
            If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
                MsgBox("Atención: La suma de vencimientos no coincide con el total del pedido", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Else
            ' Unvalued notes store neither VAT nor retention type.
            TipoIva = "null"
            TipoRetencion = "null"
        End If

        ' The payment code is kept only if it exists in FormasPago; otherwise null. The header
        ' uses it only for valued notes.
        ConsultaSQL("Select * from FormasPago Where CPago='" & TextoSQL(lbNFPago.Text) & "'", albar)
        If albar.Tables(0).Rows.Count > 0 Then
            Fpago = "'" & TextoSQL(lbNFPago.Text) & "'"
        Else
            Fpago = "null"
        End If

        'Obtener los parámetro de Iva y Retención
        Forma = New DataSet
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & TextoSQL(cbTipoRetencion.Text) & "'", Forma)
        DatosIVA = New DataSet
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & TextoSQL(cbTipoIVA.Text) & "'", DatosIVA)

        ' All VAT types are loaded with Nombre as primary key, so Rows.Find with the one-element
        ' Key array below can turn each line's VAT name into its NIva.
        ConsultaSQL("SELECT NIva,Nombre FROM TiposIva", albar)
        Dim PrimaryKeyColumns(1) As DataColumn
        PrimaryKeyColumns(0) = albar.Tables(0).Columns("Nombre")
        albar.Tables(0).PrimaryKey = PrimaryKeyColumns
        ReDim Key(0)
        Row = Nothing
        ' Takes out the stock booked by the note as last saved under NAlbaranAnt. This happens
        ' before the transaction, so the failure branch must add it back with Sumar, and on
        ' success the loop after the transaction books the stock of the new lines.
        clsAlbaranEntrada.ExtraerStockAlbaran(NAlbaranAnt)

        ' The Finally block closes Conexion on every way out of the block, including the Exit Sub
        ' in the failure branch.
        Try
        Conexion.Open()
        ' Error1 keeps the first failure text. Each later statement runs only while it is empty,
        ' so one error stops the chain and no Commit happens.
        Error1 = ""
        IniciaTransaccion(Conexion, Tran)
        ' All five tables are cleared by the old number, so rows of a renamed note do not stay
        ' behind under the previous key.
        Error1 = EjecutaSQLTransaccion("DELETE FROM AlbaranesEntrada WHERE NAlbaran='" & NAlbaranAnt & "'", Tran)

        If Error1 = "" Then Error1 = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranEntrada WHERE NAlbaran='" & NAlbaranAnt & "'", Tran)
        If Error1 = "" Then Error1 = EjecutaSQLTransaccion("DELETE FROM VencimientosAlbaranesEntrada WHERE NAlbaran='" & NAlbaranAnt & "'", Tran)
        If Error1 = "" Then Error1 = EjecutaSQLTransaccion("DELETE FROM IvaAlbaranEntrada WHERE NAlbaran='" & NAlbaranAnt & "'", Tran)
        If Error1 = "" Then Error1 = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranEntradaUbicaciones WHERE NAlbaran='" & NAlbaranAnt & "'", Tran)

        ' Amounts come from display labels in Spanish format. Dots are removed first, then the
        ' comma becomes a point: "1.234,56" gives "1234,56" and then "1234.56". Unvalued notes get
        ' 0 for every amount and null for payment code and form. CPago receives the code from
        ' FormasPago, while FPago receives the combo's selected index.
        If Error1 = "" Then Error1 = EjecutaSQLTransaccion("INSERT INTO AlbaranesEntrada (NAlbaran,AlbaranProveedor,NProveedor,NOperario,NOrden,NProceso,Fecha," & _
         "Observaciones,Valorado,IvaXLinea, Archivado,BaseImponible,TipoIva,ImporteIva,Total,CPago,FPago,Importe,Descuento,DtoPPago,TipoRetencion," & _
         "ImporteRetencion,ImporteRecargo) VALUES ('" & cbSerie.Text & lbCodigo.Text & "','" & Replace(txtNPedidoCliente.Text, "'", "''") & "','" & Replace(txtNProveedor.Text, "'", "''") & "','" & _
         Operario & "','" & lbOrden.Tag & "','" & lbProceso.Tag & "','" & dtFecha.Text & "','" & Replace(txtObservaciones.Text, "'", "''") & "','" & IIf(chValorado.Checked, "True", "False") & _
         "','" & IIf(chIvaXLinea.Checked, 1, 0) & _
         "','False','" & IIf(Valorado = True, Replace(Replace(lbBase2.Text, ".", ""), ",", "."), "0") & "'," & TipoIva & _
         ",'" & IIf(Valorado = True, Replace(Replace(lbImporteIVA.Text, ".", ""), ",", "."), "0") & "','" & IIf(Valorado = True, Replace(Replace(lbTotal.Text, ".", ""), ",", "."), "0") + "'," & _
         "" & IIf(Valorado = True, Fpago, "null") & "," & IIf(Valorado = True, "'" & cbFormaPago.SelectedIndex & "'", "null") & ",'" & IIf(Valorado = True, Replace(ImporteTotal, ",", "."), "0") & "','" & _
         IIf(chDescuento.Checked = True, 1, 0) & "','" & IIf(Valorado = True, Replace(Replace(txtDtoPPago.Text, ".", ""), ",", "."), "0") & "'," & TipoRetencion & ",'" & _
         IIf(Valorado = True, Replace(Replace(lbImporteRetencion.Text, ".", ""), ",", "."), "0") & "','" & IIf(Valorado = True, Replace(Replace(lbImporteRecargo.Text, ".", ""), ",", "."), "0") & "')", Tran)
        For Each RowOB In dgVencimientos.Rows
            If RowOB.IsNewRow <> True Then
                ' The due-date class text is mapped to 0–4. Conta is not reset between rows, so an
                ' unrecognised class reuses the previous row's value, or 0 for the first row.
                Select Case RowOB.Cells(cClase.Name).Value
                    Case "Talón" : Conta = 0
                    Case "Pagaré" : Conta = 1
                    Case "Remesa" : Conta = 2
                    Case "Contado" : Conta = 3
                    Case "Transferencia" : Conta = 4
                End Select
                If Error1 = "" Then Error1 = EjecutaSQLTransaccion("INSERT INTO VencimientosAlbaranesEntrada (NAlbaran,Numero,Fecha,Clase,Total) VALUES ('" & cbSerie.Text & lbCodigo.Text & "'," & "'" & TextoSQL(Replace(RowOB.Cells(cNumero.Name).Value, ",", ".")) & "','" & _
                TextoSQL(RowOB.Cells(cFecha.Name).Value) & "','" & Conta & "','" & _
                TextoSQL(Replace(RowOB.Cells(cTotal.Name).Value, ",", ".")) & "')", Tran)
                ' The first failing due date ends the loop. Error1 then skips all remaining
                ' inserts.
                If Error1 <> "" Then Exit For
            End If
        Next

        For Each RowOB In dgConceptos.Rows
            If RowOB.IsNewRow <> True Then
                ' Empty numeric cells are written as SQL NULL. Other values are quoted, with the
                ' decimal comma turned into a point, e.g. "2,5" is written as '2.5'.
                If CStr(RowOB.Cells(cCantidad.Name).Value) = "" Then
                    Cantidad = "NULL"
                Else
                    Cantidad = "'" & TextoSQL(Replace(RowOB.Cells(cCantidad.Name).Value, ",", ".")) & "'"
                End If
                ' A missing order or outgoing note number is stored as an empty string, not NULL.
                ' These columns are later read back with DISTINCT to update served quantities.
                If RowOB.Cells(cNPedido.Name).Value Is Nothing Then
                    Pedido = ""
                Else
                    Pedido = RowOB.Cells(cNPedido.Name).Value
                End If
                If RowOB.Cells(cNAlbaranSalidaP.Name).Value Is Nothing Then
                    AlbaranSalidaP = ""
                Else
                    AlbaranSalidaP = RowOB.Cells(cNAlbaranSalidaP.Name).Value
                End If
                ' The row Tag holds the article or material number. TextoNumerico falls back to
                ' "0", and a row without a Tag also gets "0".
                If RowOB.Tag Is Nothing Then
                    NArticulo = "0"
                Else
                    NArticulo = TextoNumerico(RowOB.Tag, "0", -1, False)
                End If

                ' In Visual Basic, Nothing compared with "" is equal, so both a missing and an
                ' empty colour or size become NULL.
                If RowOB.Cells(cColor.Name).Value = "" Then
                    Color = "NULL"
                Else
                    Color = "'" & TextoSQL(RowOB.Cells(cColor.Name).Value) & "'"
                End If
                If RowOB.Cells(cTalla.Name).Value = "" Then
                    Talla = "NULL"
                Else
                    Talla = "'" & TextoSQL(RowOB.Cells(cTalla.Name).Value) & "'"
                End If

                If CStr(RowOB.Cells(cPrecio.Name).Value) = "" Then
                    Precio = "NULL"
                Else
                    Precio = "'" & TextoSQL(Replace(RowOB.Cells(cPrecio.Name).Value, ",", ".")) & "'"
                End If

                If CStr(RowOB.Cells(cDto.Name).Value) = "" Then
                    Descuento = "NULL"
                Else
                    Descuento = "'" & TextoSQL(Replace(RowOB.Cells(cDto.Name).Value, ",", ".")) & "'"
                End If

                If CStr(RowOB.Cells(cImporte.Name).Value) = "" Then
                    importe = "NULL"
                Else
                    importe = "'" & TextoSQL(Replace(RowOB.Cells(cImporte.Name).Value, ",", ".")) & "'"
                End If
                ' A VAT name not found in the keyed table leaves NIva empty, and the line is
                ' stored with an empty TipoIva.
                Key(0) = RowOB.Cells(cTipoIva.Name).Value
                Row = albar.Tables(0).Rows.Find(Key)
                NIva = ""
                If Not Row Is Nothing Then NIva = ExtraeCampo(Row.Item("NIva"), 0)
                If Error1 = "" Then
                    ' An empty origin cell takes the default origin combo text. "Mat. Prima" is
                    ' stored as 2 and "Semielab." as 3. Anything else, including "Artículo", is
                    ' stored as 1.
                    Select Case ExtraeCampo(RowOB.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text)
                        Case "Mat. Prima" : i = 2
                        Case "Semielab." : i = 3
                        Case Else : i = 1
                    End Select
                    ' NConcepto is the row's grid Index, counting from 0. The location rows
                    ' written after the commit use the same Index, which ties them to the line. An
                    ' empty measure quantity is stored as 1.
                    Error1 = EjecutaSQLTransaccion("INSERT INTO DetalleAlbaranEntrada (NAlbaran,NConcepto,NPedido,NAlbaranSalidaP,Origen,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,Cantidad,NMedida,CantidadMedida,NLote,Precio,Dto,TipoIva,Importe,CompraVenta) VALUES ('" & cbSerie.Text & lbCodigo.Text & "','" & RowOB.Index & "','" & TextoSQL(Pedido) & _
                    "','" & TextoSQL(AlbaranSalidaP) & "','" & i & _
                    "','" & TextoSQL(RowOB.Cells(cReferencia.Name).Value) & "','" & TextoSQL(RowOB.Cells(cCodBarras.Name).Value) & "','" & TextoSQL(RowOB.Cells(cCodBarras2.Name).Value) & "','" & TextoSQL(RowOB.Cells(cReferenciaCliente.Name).Value) & "','" & _
                     TextoSQL(RowOB.Cells(cCodBarrasCliente.Name).Value) & "','" & TextoSQL(RowOB.Cells(cReferenciaProveedor.Name).Value) & "','" & _
                     TextoSQL(RowOB.Cells(cCodBarrasProveedor.Name).Value) & "','" & TextoSQL(NArticulo) & "','" & TextoSQL(RowOB.Cells(cArticulo.Name).Value) & "'," & Color & "," & _
                    Talla & "," & Cantidad & ",'" & _
                    TextoSQL(RowOB.Cells(CMedida.Name).Value) & "','" & TextoSQL(Replace(ExtraeCampo(RowOB.Cells(cCantidadMedida.Name).Value, "1", "dd/MM/yy"), ",", ".")) & "','" & _
                    TextoSQL(ExtraeCampo(RowOB.Cells(cNLote.Name).Value, "", "dd/MM/yy")) & "'," & Precio & "," & Descuento & ",'" & TextoSQL(NIva) & "'," & importe & ",'True')", Tran)
                End If
                If Error1 <> "" Then Exit For
            End If
        Next
        RowE = New DataGridViewRow
        ' Each VAT summary row supplies type, base, VAT amount, surcharge and total from cells 0,
        ' 1, 3, 4 and 5. Cell 2 is not stored.
        For Each RowE In lstIva.Rows
            If Error1 = "" Then Error1 = EjecutaSQLTransaccion("INSERT INTO IvaAlbaranEntrada (NAlbaran,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & cbSerie.Text & lbCodigo.Text & "','" & TextoSQL(RowE.Cells(0).Value) & _
            "','" & TextoSQL(Replace(RowE.Cells(1).Value, ",", ".")) & "','" & TextoSQL(Replace(RowE.Cells(3).Value, ",", ".")) & "','" & _
            TextoSQL(Replace(RowE.Cells(4).Value, ",", ".")) & "','" & TextoSQL(Replace(RowE.Cells(5).Value, ",", ".")) & "')", Tran)
        Next

        ' Only an empty Error1 reaches Commit.
        If Error1 = "" Then
            Tran.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            ' The old note stays, so the stock taken out above is put back.
            clsAlbaranEntrada.ExtraerStockAlbaran(NAlbaranAnt, clsDatosArticulo.OperacionesStock.Sumar)
            MsgBox("Error creando el albarán. No se ha realizado ningún cambio en la base de datos" & vbNewLine & "Detalle del error: " & Error1, MsgBoxStyle.Information)
            Exit Sub
        End If
        Finally
            Conexion.Close()
        End Try

        ' Everything from here on runs after the commit and outside the transaction. Only lines
        ' whose Tag is numeric take part.
        For Each RowOB In dgConceptos.Rows
            If RowOB.IsNewRow <> True Then
                If IsNumeric(RowOB.Tag) Then
                    ' For raw-material lines that carry a supplier reference or barcode, the
                    ' supplier's data for that material is overwritten with this purchase's
                    ' reference, barcode, description and price.
                    If ExtraeCampo(RowOB.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text) = "Mat. Prima" Then
                        If ExtraeCampo(RowOB.Cells(cReferenciaProveedor.Name).Value, "") <> "" Or _
                            ExtraeCampo(RowOB.Cells(cCodBarrasProveedor.Name).Value, "") <> "" Then
                            'Actualizo los datos del proveedor de la materia prima con los nuevos introducidos del proveedor para esta compra
                            clsMateriasPrimas.ActualizarDatosProveedorMateriaPrima(txtNProveedor.Text, RowOB.Tag, ExtraeCampo(RowOB.Cells(cColor.Name).Value, ""), ExtraeCampo(RowOB.Cells(cReferenciaProveedor.Name).Value, ""), ExtraeCampo(RowOB.Cells(cCodBarrasProveedor.Name).Value, ""), ExtraeCampo(RowOB.Cells(cArticulo.Name).Value, ""), TextoNumerico(ExtraeCampo(RowOB.Cells(cPrecio.Name).Value, ""), "0", -1, False))
                        End If
                    End If
                End If
                ' The location cell's Tag holds an array of locations. Each entry adds Cantidad ×
                ' CantidadMedida at its place, e.g. 4 packs of 12 add 48 units. The location row
                ' stores only Cantidad (4), with i as its index. The origin mapping reuses i as
                ' the loop counter here.
                If RowOB.Cells(cUbicacionesStock.Name).Tag IsNot Nothing And IsNumeric(RowOB.Tag) Then
                    Ubicaciones = RowOB.Cells(cUbicacionesStock.Name).Tag
                    For i = 0 To Ubicaciones.GetLength(0) - 1
                        If ExtraeCampo(RowOB.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text) = "Mat. Prima" Then
                            clsMateriasPrimas.OperacionStock(RowOB.Tag, RowOB.Cells(cColor.Name).Value, Ubicaciones(i).NAlmacen, Ubicaciones(i).Pasillo, Ubicaciones(i).Hilera, Ubicaciones(i).Altura, Ubicaciones(i).Cantidad * Ubicaciones(i).CantidadMedida, _
                      clsMateriasPrimas.OperacionesStock.Sumar, clsMateriasPrimas.TiposDocumentos.AlbaranProveedor, cbSerie.Text & lbCodigo.Text, RowOB.Index, CDate(dtFecha.Text), _
                      NOperarioActual, True, ExtraeCampo(RowOB.Cells(cNLote.Name).Value, ""), Nothing)
                            ' The location rows go through EjecutaSQL, outside the committed
                            ' transaction.
                            EjecutaSQL("INSERT INTO DetalleAlbaranEntradaUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & cbSerie.Text & lbCodigo.Text & "','" & RowOB.Index & "','" & i & "','" & _
                                                Ubicaciones(i).NAlmacen & "','" & Ubicaciones(i).Pasillo & "','" & Ubicaciones(i).Hilera & "','" & Ubicaciones(i).Altura & "','" & Replace(Ubicaciones(i).Cantidad, ",", ".") & "')", True, Nothing, Nothing)
                        Else
                            ' Among origins other than "Mat. Prima", only "Artículo" books stock
                            ' and writes location rows. Lines of any other origin, such as
                            ' "Semielab.", get neither.
                            If ExtraeCampo(RowOB.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text) = "Artículo" Then
                                Dim DatosArticulo As New clsDatosArticulo
                                Dim Consumo As Boolean
                                DatosArticulo.CargarDatosDesdeColumna(RowOB.Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                                Consumo = DatosArticulo.Descomponer
                                ' When the article has Descomponer set, the article is first
                                ' added, then each component from CompArticulo is added, then the
                                ' article is taken away again. The net effect is that only the
                                ' components gain stock. For example, 2 units with a component
                                ' quantity of 3 and a measure quantity of 1 add 6 of that
                                ' component.
                                If Consumo = True Then
                                    clsDatosArticulo.OperacionStock(RowOB.Tag, RowOB.Cells(cTalla.Name).Value, RowOB.Cells(cColor.Name).Value, Ubicaciones(i).NAlmacen, Ubicaciones(i).Pasillo, Ubicaciones(i).Hilera, Ubicaciones(i).Altura, Ubicaciones(i).Cantidad * Ubicaciones(i).CantidadMedida, _
                                                clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AlbaranProveedor, cbSerie.Text & lbCodigo.Text, RowOB.Index, CDate(dtFecha.Text), _
                                                NOperarioActual, True, Nothing, ExtraeCampo(RowOB.Cells(cNLote.Name).Value, ""))
                                    Tabla = New DataTable
                                    ConsultaSQL("SELECT CompArticulo.NArticuloC, CompArticulo.Talla, CompArticulo.Color, CompArticulo.Cantidad, MedidasArticulos.Cantidad AS CantidadMedida  " & _
                                                        "FROM CompArticulo INNER JOIN  MedidasArticulos ON CompArticulo.NArticulo = MedidasArticulos.NArticulo AND CompArticulo.Talla = MedidasArticulos.Talla AND  " & _
                                                        "CompArticulo.Color = MedidasArticulos.Color AND CompArticulo.NMedida = MedidasArticulos.NMedida where CompArticulo.NArticulo='" & RowOB.Tag & "'", Tabla, -1)
                                    For Each Row In Tabla.Rows
                                        clsDatosArticulo.OperacionStock(Row.Item("NArticuloC"), Row.Item("Talla"), Row.Item("Color"), Ubicaciones(i).NAlmacen, Ubicaciones(i).Pasillo, Ubicaciones(i).Hilera, Ubicaciones(i).Altura, Ubicaciones(i).Cantidad * Row.Item("Cantidad") * Row.Item("CantidadMedida"), _
                                                    clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AlbaranProveedor, cbSerie.Text & lbCodigo.Text, RowOB.Index, CDate(dtFecha.Text), _
                                                    NOperarioActual, True, Nothing, ExtraeCampo(RowOB.Cells(cNLote.Name).Value, ""))
                                    Next
                                    clsDatosArticulo.OperacionStock(RowOB.Tag, RowOB.Cells(cTalla.Name).Value, RowOB.Cells(cColor.Name).Value, Ubicaciones(i).NAlmacen, Ubicaciones(i).Pasillo, Ubicaciones(i).Hilera, Ubicaciones(i).Altura, Ubicaciones(i).Cantidad * Ubicaciones(i).CantidadMedida, _
                                 clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.AlbaranProveedor, cbSerie.Text & lbCodigo.Text, RowOB.Index, CDate(dtFecha.Text), _
                                 NOperarioActual, True, Nothing, ExtraeCampo(RowOB.Cells(cNLote.Name).Value, ""))
                                Else
                                    ' Articles without Descomponer simply add their own stock at
                                    ' the location.
                                    clsDatosArticulo.OperacionStock(RowOB.Tag, RowOB.Cells(cTalla.Name).Value, RowOB.Cells(cColor.Name).Value, Ubicaciones(i).NAlmacen, Ubicaciones(i).Pasillo, Ubicaciones(i).Hilera, Ubicaciones(i).Altura, Ubicaciones(i).Cantidad * Ubicaciones(i).CantidadMedida, _
                                                    clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AlbaranProveedor, cbSerie.Text & lbCodigo.Text, RowOB.Index, CDate(dtFecha.Text), _
                                                    NOperarioActual, True, Nothing, ExtraeCampo(RowOB.Cells(cNLote.Name).Value, ""))
                                End If
                                EjecutaSQL("INSERT INTO DetalleAlbaranEntradaUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & cbSerie.Text & lbCodigo.Text & "','" & RowOB.Index & "','" & i & "','" & _
                                                        Ubicaciones(i).NAlmacen & "','" & Ubicaciones(i).Pasillo & "','" & Ubicaciones(i).Hilera & "','" & Ubicaciones(i).Altura & "','" & Replace(Ubicaciones(i).Cantidad, ",", ".") & "')", True, Nothing, Nothing)
                            End If
                        End If

                    Next
                End If
            End If
        Next
        If Error1 = "" Then
            Tabl = New DataTable
            ' The orders are collected from the lines as just saved, including the empty order
            ' number stored for lines without one, and their served quantities are recalculated.
            ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaranEntrada WHERE NAlbaran='" & cbSerie.Text & lbCodigo.Text & "'", Tabl, -1)
            clsAlbaranEntrada.ActualizarCantidadesServidasPedidos(Tabl)

            'Recalculamos la cantidad servida de la linea del albarán del proveedor (la linea de entrada aparecerá servida
            'cuando la cantidad de todas sus líneas asociadas de entrada sea la misma que la de la línea de salida)


            Tabl = New DataTable
            ' The outgoing-note numbers are renamed to NAlbaran in the table that is passed on.
            ConsultaSQL("SELECT DISTINCT d.NAlbaranSalidaP as NAlbaran FROM DetalleAlbaranEntrada d WHERE d.NAlbaran='" & cbSerie.Text & lbCodigo.Text & "'", Tabl, -1)
            clsAlbaranEntrada.ActualizarCantidadesServidasAlbaranesSalidaProveedor(Tabl)
        End If

        ' From here on the form refers to the note under its new key. That key is what the next
        ' save deletes as the previous number.
        NAlbaran = cbSerie.Text & lbCodigo.Text
        Habilitar(False)
        Bloquear(False)
    End Sub

    ''' <summary>
    ''' Nothing and DBNull both give an empty string. Otherwise single quotes are doubled, e.g.
    ''' O'Neil becomes O''Neil. The result is not wrapped in quotes, so callers add them.
    ''' </summary>
    Private Shared Function TextoSQL(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Replace(CStr(Valor), "'", "''")
    End Function

End Class
