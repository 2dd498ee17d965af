Imports System.Data.SqlClient
Imports System.Math

Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the form and then rewrites the whole invoice. Every check that fails shows a message
    ''' and exits before anything is written. Once all checks pass, the rows stored under
    ''' NFacturaAnt are deleted from the four invoice tables. The header, due dates, lines and VAT
    ''' summary are then inserted under cbSerie plus lbNFactura. Finally the linked delivery notes,
    ''' commission invoices, shipments and raw-material supplier data are updated.
    ''' </summary>
    Private Sub Guardar(sender As System.Object, e As System.EventArgs)
        ' Each lookup below is passed n, and each check reads only the row count of its first
        ' table.
        Dim n As New DataSet
        Dim col() As DataColumn
        'Comprobamos que se ha introducido un proveedor
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" + txtNProveedor.Text.Replace("'", "''") + "'", n)
        ' The supplier code is matched exactly, with single quotes doubled. An unknown code stops
        ' the save and puts focus back on the supplier field.
        If n.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe seleccionar un proveedor para la factura", MsgBoxStyle.Exclamation)
            txtNProveedor.Focus()
            Exit Sub
        End If
        ' Pending cell edits in both grids are committed and child validation runs here, so the
        ' ErrorText read by the loops below reflects the values now on screen.
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()
        ValidateChildren()
        'Buscamos errores en las filas del detalle
        Dim r As New DataGridViewRow
        ' Any row with error text blocks the save. The grid's new-row placeholder is skipped.
        For Each r In dgConceptos.Rows
            If Not r.IsNewRow Then
                If r.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle de la factura. Revise las filas marcadas con un asterisco rojo.", 64)
                    Exit Sub
                End If
            End If
        Next
        ' oper starts as "0", but the save continues only after oper has been set to
        ' NOperarioActual, so that is the value inserted.
        Dim oper As String = "0"

        'Guardamos el operario que realiza la factura
        '-----------------------------------------------
        ConsultaSQLPrincipal("Select * from  " + BasePrincipal + "..Operarios where NOperario='" + NOperarioActual + "'", n)

        ' The operator is looked up in the Operarios table of the BasePrincipal database, not in
        ' the current one.
        If n.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe indicar un operario válido para poder guardar", 64)
            Exit Sub
        Else
            oper = NOperarioActual
        End If

        '-----------------------------------------------

        Vencim.AcceptChanges()
        If txtNProveedor.Text = "" Then
            MsgBox("Debe introducir el proveedor de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A payment form is required only when combo index 1 is selected. Other indices save with
        ' an empty lbFPago.
        If cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
            MsgBox("Debe introducir la forma de pago de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' For a new invoice whose series plus number already exists, the number is replaced by
        ' AsignarCodigoFactura and the series is kept.
        If NuevaFactura Then
            'Comprobamos que no se repita el codigo de factura
            ConsultaSQL("SELECT * FROM FacturasEntrada WHERE NFactura='" + cbSerie.Text + lbNFactura.Text + "'", n)
            If n.Tables(0).Rows.Count > 0 Then lbNFactura.Text = AsignarCodigoFactura()
        End If

        'Comprobamos que se ha introducido un tipo de Iva
        Dim TipoIva As String
        ' With VAT per line, the header TipoIva is stored empty and each line's rate is resolved
        ' from its own cell further down. Otherwise the combo name must match a TiposIVA row, and
        ' that row's NIVA is stored.
        If chIvaXLinea.Checked Then
            TipoIva = ""
        Else
            ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" + ComillasSQL(cbTipoIVA.Text) + "'", n)
            If n.Tables(0).Rows.Count > 0 Then
                TipoIva = ExtraeCampo(n.Tables(0).Rows(0)("NIVA"), 0, "dd/MM/yy")
            Else
                MsgBox("Debe introducir el tipo de IVA de la factura.", MsgBoxStyle.Exclamation)
                cbTipoIVA.Focus()
                Return
            End If
        End If

        Dim TipoRet As String
        'Comprobamos que se ha introducido un tipo de retencion
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" + ComillasSQL(cbTipoRetencion.Text) + "'", n)
        ' TipoRet already carries its own quotes, so the header INSERT concatenates it without
        ' adding any.
        If n.Tables(0).Rows.Count > 0 Then
            Dim t As Object = ExtraeCampo(n.Tables(0).Rows(0)("NRetencion"), 0, "dd/MM/yy")
            TipoRet = "'" & t & "'"
        Else
            MsgBox("Debe introducir el tipo de retención de la factura", MsgBoxStyle.Exclamation)
            cbTipoRetencion.Focus()
            Return
        End If

        'Comprobamos que se ha introducido un tipo de gasto
        If chkGastoPorLinea.Checked = False Then
            ' The expense-type name is checked only when the expense is set for the whole invoice.
            ' Per-line expense names are resolved later, and an unknown name there is stored as an
            ' empty code.
            ConsultaSQL("SELECT * FROM TiposGastos WHERE Nombre='" + ComillasSQL(cbTipoGasto.Text) + "'", n)
            If n.Tables(0).Rows.Count <= 0 Then
                MsgBox("Debe introducir el tipo de gasto de la factura", MsgBoxStyle.Exclamation)
                cbTipoGasto.Focus()
                Return
            End If
        End If
        Dim r2 As New DataGridViewRow
        For Each r2 In dgVencimientos.Rows
            If Not r2.IsNewRow Then
                If r2.ErrorText <> "" Then
                    MsgBox("Atención: Algún vencimiento no está indicado correctamente." & vbCrLf & "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
        Next

        ' Both labels are converted with CDbl under the current culture and must match exactly.
        ' For example, a due-date sum of 99,99 against a total of 100,00 blocks the save.
        If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
            MsgBox("Atención: La suma de vencimientos no coincide con el total de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Editing rewrites rather than updates: every row under the previous number is deleted
        ' first and all of them are inserted again from the form.
        EjecutaSQL("DELETE FROM FacturasEntrada WHERE NFactura='" + NFacturaAnt + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM DetalleFacturaEntrada WHERE NFactura='" + NFacturaAnt + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM VencimientosFacturasEntrada WHERE NFactura='" + NFacturaAnt + "'", True, Nothing, Nothing)
        EjecutaSQL("DELETE FROM IvaFacturaEntrada WHERE NFactura='" + NFacturaAnt + "'", True, Nothing, Nothing)

        ' Delivery notes that pointed at the previous number are moved to the current series plus
        ' number, which differs from it when the series or number changed.
        If NFacturaAnt <> "" Then
            'Actualizar facturas de los albaranes que estuvieran asociados a la factura editada
            EjecutaSQL("Update AlbaranesEntrada set NFactura='" + cbSerie.Text + lbNFactura.Text + "' WHERE NFactura='" + NFacturaAnt + "'", True, Nothing, Nothing)
            EjecutaSQL("UPDATE AlbaranesMaterialEntrada set NFactura='" + cbSerie.Text + lbNFactura.Text + "' WHERE NFactura='" + NFacturaAnt + "'", True, Nothing, Nothing)
        End If

        ' The amount labels use "." for thousands and "," for decimals, so removing dots and
        ' turning the comma into a dot makes "1.234,56" into 1234.56. ImporteTotal only has its
        ' commas swapped. Check boxes are stored as 1 or 0, FPago stores the combo index, and
        ' NCuenta stores the first two characters of the account, or empty for <NINGUNO>.
        EjecutaSQL("INSERT INTO FacturasEntrada (NFactura,Fecha,NOperario,NProveedor,NGasto,NTipoOperacion,FacturaProveedor,AlbaranMaterial,Observaciones,ImprimirObservaciones,Importe,Descuento,Descuento2,BaseImponible,IvaXLinea,TipoIVA,ImporteIVA,TipoRetencion,ImporteRetencion,ImporteRecargo,Total,FPago,CPago,NCuenta,GastosPorLinea) VALUES ('" + cbSerie.Text + lbNFactura.Text + "'," + "'" + dpFecha.Value + "','" + oper + "','" + txtNProveedor.Text.Replace("'", "''") + "'," + "'" + ExtraeCodigoGasto(cbTipoGasto.Text) + "'," + "'" & ExtraeCampo(cbTipoOperacion.SelectedValue, "", "dd/MM/yy") & "','" + txtCodFacProveedor.Text.Replace("'", "''") + "'," + "'" + "False" + "'," + "'" + txtObservaciones.Text.Replace("'", "''") + "'," + "'" & IIf(chObservaciones.Checked, 1, 0) & "','" & ImporteTotal.ToString.Replace(",", ".") & "','" & IIf(chDescuento.Checked, 1, 0) & "','" + txtDtoPPago.Text.Replace(".", "").Replace(",", ".") + "','" + lbBase.Text.Replace(".", "").Replace(",", ".") + "','" & IIf(chIvaXLinea.Checked, 1, 0) & "'," + "'" + TipoIva + "'," + "'" + lbImporteIVA.Text.Replace(".", "").Replace(",", ".") + "'," + TipoRet + "," + "'" + lbImporteRetencion.Text.Replace(".", "").Replace(",", ".") + "','" + lbImporteRecargo.Text.Replace(".", "").Replace(",", ".") + "','" + lbTotal.Text.Replace(".", "").Replace(",", ".") & "'," + "'" & cbFormaPago.SelectedIndex & "','" & lbNFPago.Text & "'," & "'" & IIf(cbCuentas.Text = "<NINGUNO>", "", Mid(cbCuentas.Text, 1, 2)) & "'," & "'" & SqlBooleano(chkGastoPorLinea.Checked) & "')", True, Nothing, Nothing)

        'Guardamos los vencimientos
        Dim NClase As Integer

        ' Clase is stored as a code from 0 to 4 for Talón, Pagaré, Remesa, Contado and
        ' Transferencia. NClase is declared outside the loop, so text outside this list keeps the
        ' previous row's code, or 0 on the first row. Cobrado and CantidadCobrada always start at
        ' 0.
        For Each r2 In dgVencimientos.Rows
            If Not r2.IsNewRow Then
                Select Case r2.Cells(cClase.Name).Value
                    Case "Talón"
                        NClase = 0
                    Case "Pagaré"
                        NClase = 1
                    Case "Remesa"
                        NClase = 2
                    Case "Contado"
                        NClase = 3
                    Case "Transferencia"
                        NClase = 4
                End Select
                ' Numero and Total get only a comma-to-dot swap. The date cell is concatenated as
                ' its string form.
                EjecutaSQL("INSERT INTO VencimientosFacturasEntrada (NFactura,Numero,Fecha,Clase,Total,Cobrado,CantidadCobrada) VALUES ('" + cbSerie.Text + lbNFactura.Text + "'," + "'" + Replace(r2.Cells(cNumero.Name).Value, ",", ".") + "','" & r2.Cells(cFecha.Name).Value & "','" & NClase & "','" + Replace(r2.Cells(cTotal.Name).Value, ",", ".") + "','0','0')", True, Nothing, Nothing)
            End If
        Next

        ' TiposIva is loaded once with Nombre as its primary key, so Rows.Find can turn each
        ' line's displayed rate name into its NIva code.
        Dim n1 As New DataSet
        'Obtenemos las claves de la tabla TiposIva
        ConsultaSQL("SELECT NIva,Nombre FROM TiposIva", n1)
        ReDim col(1)
        col(0) = n1.Tables(0).Columns("Nombre")
        n1.Tables(0).PrimaryKey = col
        Dim KeysIva(0) As Object
        Dim dr1 As DataRow = Nothing

        ' TiposGastos is keyed by Nombre in the same way, to map expense names to their Codigo.
        Dim n2 As New DataSet
        'Obtenemos las claves de la tabla TiposGastos
        ConsultaSQL("SELECT Codigo,Nombre FROM TiposGastos", n2)
        ReDim col(1)
        col(0) = n2.Tables(0).Columns("Nombre")
        n2.Tables(0).PrimaryKey = col
        Dim KeysGasto(0) As Object
        Dim dr2 As DataRow = Nothing
        For Each r In dgConceptos.Rows
            Dim Cantidad As String
            Dim Precio As String
            Dim Dto As String
            Dim Importe As String

            If Not r.IsNewRow Then

                ' An empty quantity, price, discount or amount is written as SQL NULL. Any other
                ' value is quoted with the comma turned into a dot, so "2,5" becomes '2.5'.
                If CStr(r.Cells(cCantidad.Name).Value) = "" Then
                    Cantidad = "NULL"
                Else
                    Cantidad = "'" & ComillasSQL(Replace(r.Cells(cCantidad.Name).Value, ",", ".")) & "'"
                End If

                If CStr(r.Cells(cPrecio.Name).Value) = "" Then
                    Precio = "NULL"
                Else
                    Precio = "'" & ComillasSQL(Replace(r.Cells(cPrecio.Name).Value, ",", ".")) & "'"
                End If

                If CStr(r.Cells(cDto.Name).Value) = "" Then
                    Dto = "NULL"
                Else
                    Dto = "'" & ComillasSQL(Replace(r.Cells(cDto.Name).Value, ",", ".")) & "'"
                End If

                If CStr(r.Cells(cImporte.Name).Value) = "" Then
                    Importe = "NULL"
                Else
                    Importe = "'" & ComillasSQL(Replace(r.Cells(cImporte.Name).Value, ",", ".")) & "'"
                End If
                Dim NAlbaran As String
                Dim NArticulo As String
                ' The row Tag holds the article or material number, and an empty string is stored
                ' when there is none.
                If r.Tag Is Nothing Then
                    NArticulo = ""
                Else
                    NArticulo = r.Tag
                End If
                If r.Cells(cNAlbaran.Name).Value Is Nothing Then
                    NAlbaran = ""
                Else
                    NAlbaran = r.Cells(cNAlbaran.Name).Value
                End If

                ' A rate name not found in TiposIva leaves the line's TipoIva empty.
                KeysIva(0) = r.Cells(cTipoIva.Name).Value
                dr1 = n1.Tables(0).Rows.Find(KeysIva)
                Dim tipoIvaN As String = ""
                If dr1 IsNot Nothing Then tipoIvaN = ExtraeCampo(dr1("NIva"), 0, "dd/MM/yy")
                Dim tipoGasto As String = ""
                ' With per-line expenses, the line's cell is used, falling back to the column's
                ' NullValue when it has none. Otherwise every line takes the invoice combo's
                ' expense type.
                If chkGastoPorLinea.Checked Then
                    KeysGasto(0) = ExtraeCampo(r.Cells(cTipoGasto.Name).Value, cTipoGasto.DefaultCellStyle.NullValue, "dd/MM/yy")
                    dr2 = n2.Tables(0).Rows.Find(KeysGasto)
                    If dr2 IsNot Nothing Then tipoGasto = ExtraeCampo(dr2("Codigo"), 0, "dd/MM/yy")
                Else
                    KeysGasto(0) = cbTipoGasto.Text
                    dr2 = n2.Tables(0).Rows.Find(KeysGasto)
                    If dr2 IsNot Nothing Then tipoGasto = ExtraeCampo(dr2("Codigo"), 0, "dd/MM/yy")
                End If

                ' NConcepto is the grid row index, so printing in NConcepto order follows the grid
                ' order. Origen is 2 for "Mat. Prima" and 1 otherwise, with cbOrigenDefecto used
                ' when the cell is empty. A blank size or colour is stored as null, CompraVenta is
                ' always 'True', and CantidadMedida defaults to 1.
                EjecutaSQL("INSERT INTO DetalleFacturaEntrada (NFactura,NConcepto,NAlbaran,Origen,NArticulo,Concepto,Talla,Color,CompraVenta,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,Cantidad,NMedida,CantidadMedida,TipoIva,Precio,Dto,Importe,TipoGasto) VALUES ('" & cbSerie.Text + lbNFactura.Text & "'," & "'" & r.Index & "'," & "'" & ComillasSQL(NAlbaran) & "'," & "'" & IIf(ExtraeCampo(r.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima", "2", "1") & "','" & ComillasSQL(NArticulo) & "'," & "'" & ComillasSQL(r.Cells(cArticulo.Name).Value) & "'," & "" & IIf(CStr(ExtraeCampo(r.Cells(cTalla.Name).Value, "", "dd/MM/yy")).Trim = "", "null", "'" & ComillasSQL(ExtraeCampo(r.Cells(cTalla.Name).Value, "", "dd/MM/yy")) & "'") & "," & IIf(CStr(ExtraeCampo(r.Cells(cColor.Name).Value, "", "dd/MM/yy")).Trim = "", "null", "'" & ComillasSQL(ExtraeCampo(r.Cells(cColor.Name).Value, "", "dd/MM/yy")) & "'") & ",'True'," & "'" & ComillasSQL(r.Cells(cReferencia.Name).Value) & "'," + "'" & ComillasSQL(r.Cells(cCodBarras.Name).Value) & "'," + "'" & ComillasSQL(r.Cells(cCodBarras2.Name).Value) & "'," + "'" & ComillasSQL(r.Cells(cReferenciaCliente.Name).Value) & "'," + "'" & ComillasSQL(r.Cells(cCodBarrasCliente.Name).Value) & "'," + "'" & ComillasSQL(r.Cells(cReferenciaProveedor.Name).Value) & "'," + "'" & ComillasSQL(r.Cells(cCodBarrasProveedor.Name).Value) & "'," + Cantidad & "," + "'" & ComillasSQL(r.Cells(CMedida.Name).Value) & "'," + "'" & ComillasSQL(CStr(ExtraeCampo(r.Cells(cCantidadMedida.Name).Value, "1", "dd/MM/yy")).Replace(",", ".")) & "','" & tipoIvaN & "'," + Precio + "," + Dto + "," + Importe + ", '" & tipoGasto & "')", True, Nothing, Nothing)

                ' ActualizarEscandalloArticulo runs only for article lines that have an article
                ' number and only while albaranesCosteMedio is positive. Raw-material lines are
                ' left out.
                If NArticulo <> "" And albaranesCosteMedio > 0 And ExtraeCampo(r.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") <> "Mat. Prima" Then
                    clsDatosArticulo.ActualizarEscandalloArticulo(NArticulo, -1)
                End If
            End If
        Next


        Dim sFila3 As New DataGridViewRow
        ' One row is inserted per VAT summary row. Cells 0, 1, 3, 4 and 5 become the type, base,
        ' tax, surcharge and total, and cell 2 is not stored.
        For Each sFila3 In lstIva.Rows
            EjecutaSQL("INSERT INTO IvaFacturaEntrada (NFactura,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" + cbSerie.Text + lbNFactura.Text + "'," + "'" + CStr(sFila3.Cells(0).Value) + "'," + "'" + Replace(CStr(sFila3.Cells(1).Value), ",", ".") + "'," + "'" + Replace(CStr(sFila3.Cells(3).Value), ",", ".") + "'," + "'" + Replace(CStr(sFila3.Cells(4).Value), ",", ".") + "'," + "'" + Replace(CStr(sFila3.Cells(5).Value), ",", ".") + "')", True, Nothing, Nothing)
        Next
        If ProcedenteAlbaran = True Then
            ' Only the first NAlbaranes entries of Albaranes receive the invoice number.
            For i As Integer = 0 To NAlbaranes - 1
                EjecutaSQL("UPDATE AlbaranesEntrada SET NFactura ='" + cbSerie.Text + lbNFactura.Text + "'" & " WHERE NAlbaran='" & Albaranes(i) & "'", True, Nothing, Nothing)
            Next
        End If
        If facturaComisiones Then
            ' Each sales invoice listed in facturasCom is marked as having its commissions
            ' settled.
            For i As Integer = 0 To facturasCom.Length - 1
                EjecutaSQL("UPDATE Facturas SET ComisionesLiquidadas ='1'" & " WHERE NFactura='" & facturasCom(i) & "'", True, Nothing, Nothing)
            Next
        End If
        If FacturaTransportista Then
            ' This loop covers the whole length of Albaranes, not the NAlbaranes count used above.
            For i As Integer = 0 To Albaranes.Length - 1
                EjecutaSQL("UPDATE Envios SET NFacturaEnt ='" + cbSerie.Text + lbNFactura.Text + "'" & " WHERE NAlbaran='" & Albaranes(i) & "'", True, Nothing, Nothing)
            Next
        End If
        For Each sFila3 In dgConceptos.Rows
            If Not sFila3.IsNewRow Then
                ' Supplier data is pushed only for raw-material lines with a numeric Tag and a
                ' supplier reference or barcode. The price is sent through TextoNumerico with "0"
                ' as its fallback.
                If IsNumeric(sFila3.Tag) Then
                    If ExtraeCampo(sFila3.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                        If ExtraeCampo(sFila3.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy") <> "" Or ExtraeCampo(sFila3.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy") <> "" Then
                            clsMateriasPrimas.ActualizarDatosProveedorMateriaPrima(txtNProveedor.Text, sFila3.Tag, ExtraeCampo(sFila3.Cells(cColor.Name).Value, "", "dd/MM/yy"), ExtraeCampo(sFila3.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy"), ExtraeCampo(sFila3.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy"), ExtraeCampo(sFila3.Cells(cArticulo.Name).Value, "", "dd/MM/yy"), TextoNumerico(ExtraeCampo(sFila3.Cells(cPrecio.Name).Value, "", "dd/MM/yy"), "0", -1, False))
                        End If
                    End If
                End If
            End If
        Next
        ' NFactura holds the saved series plus number once every insert has run.
        NFactura = cbSerie.Text & lbNFactura.Text
        Habilitar(False)
        Bloquear(False)
    End Sub

    ''' <summary>
    ''' Null or DBNull becomes an empty string. Any other value is converted to text with each
    ''' single quote doubled, so a'b becomes a''b for use inside a SQL literal.
    ''' </summary>
    Private Shared Function ComillasSQL(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("'", "''")
    End Function
End Class
