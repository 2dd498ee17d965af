Imports System.Data.SqlClient

Partial Public Class dlgDetalleAlbaranSalidaP
  Inherits System.Windows.Forms.Form

#Region "Métodos Privados"


  ''' <summary>
  ''' Saves the note in a fixed order. It checks the supplier, row errors and operator, and for
  ''' priced notes also the VAT rate, payment method and due dates. In one transaction it deletes
  ''' everything stored under NAlbaranAnt and inserts the header, due dates, lines and VAT breakdown
  ''' again under the current code. After the commit it takes stock out per location and updates
  ''' served quantities. Each failed check shows a message and returns before anything is written.
  ''' </summary>
  Private Sub Guardar()
    Dim ds As New DataSet
    ' The typed supplier number must match a row in Proveedores, otherwise the save stops and
    ' focus goes back to that box.
    ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", ds)

    If ds.Tables(0).Rows.Count = 0 Then
      MsgBox("Debe elegir un proveedor para este pedido", MsgBoxStyle.Exclamation)
      txtNProveedor.Focus()
      Exit Sub
    End If

    Dim Cantidad As String
    Dim CantidadServida As String

    ' Pending cell edits in both grids are committed first, so a value still being typed is
    ' validated and saved instead of lost.
    dgConceptos.EndEdit()
    dgVencimientos.EndEdit()

    ' Validation handlers run here, before the check below, so any error text they set on rows is
    ' already in place when it is read.
    ValidateChildren()

    Dim Vencimiento As DataGridViewRow
    Dim Concepto As DataGridViewRow = New DataGridViewRow
    Dim Importe As String
    Dim Talla As String
    Dim Color As String
    Dim Precio As String
    Dim Dto As String
    Dim NPedido As String
    Dim NArticulo As String
    Dim Operario As String = "0"


    ' One non-new row with error text is enough to stop the save. At this point nothing has been
    ' written.
    For Each Concepto In dgConceptos.Rows
      If Not Concepto.IsNewRow Then
        If Concepto.ErrorText <> "" Then
          MsgBox("Hay errores en alguna de las filas del detalle del albarán. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
          Exit Sub
        End If
      End If
    Next

    ' This runs before the note number is built from cbSerie.Text and lbCodigo.Text for the
    ' inserts further down.
    ActualizarCodigoAlbaran()


    ' The current operator is looked up in the main database's Operarios table. If no row comes
    ' back, nothing is saved.
    ConsultaSQLPrincipal("Select * from  " + BasePrincipal + "..Operarios where NOperario='" + NOperarioActual + "'", ds)

    If ds.Tables(0).Rows.Count <= 0 Then
      MsgBox("Debe indicar un operario válido para poder guardar", MsgBoxStyle.Information)
      Exit Sub
    End If

    Operario = NOperarioActual
    Dim Valorado As Boolean = chValorado.Checked
    Dim TipoIVA As String
    Dim TipoRetencion As String
    Dim FPago As String
    If Valorado Then
      ' For a priced note, payment option index 1 needs a payment method in lbFPago.
      If cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
        MsgBox("Debe introducir la forma de pago del albarán", MsgBoxStyle.Exclamation)
        Exit Sub
      End If
    End If
    If Valorado Then

      ' TipoIVA ends up as the quoted NIVA of the header rate, ready to be pasted into the header
      ' insert. A priced note whose rate name is not found cannot be saved.
      ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & cbTipoIVA.Text & "'", ds)

      If ds.Tables(0).Rows.Count > 0 Then
        TipoIVA = "'" & ExtraeCampo(ds.Tables(0).Rows(0).Item("NIVA"), 0, "dd/MM/yy") & "'"
      Else
        MsgBox("Debe introducir el tipo de IVA del albarán", MsgBoxStyle.Exclamation)
        cbTipoIVA.Focus()
        Exit Sub
      End If
      ' Unlike VAT, an unknown withholding type does not stop the save: it is stored as SQL null.
      ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & cbTipoRetencion.Text & "'", ds)

      If ds.Tables(0).Rows.Count > 0 Then
        TipoRetencion = "'" & ExtraeCampo(ds.Tables(0).Rows(0).Item("NRetencion"), 0, "dd/MM/yy") & "'"
      Else
        TipoRetencion = "null"
      End If

      ' Due date rows are only checked for priced notes; any row with error text stops the save.
      For Each Vencimiento In dgVencimientos.Rows
        If Not Vencimiento.IsNewRow Then
          If Vencimiento.ErrorText <> "" Then
            MsgBox("Atención: Algún vencimiento no está indicado correctamente." + vbCrLf + "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
            Exit Sub
          End If
        End If
      Next

      ' The due dates must add up to the note total. With a total of 121.00 and due dates of 60.50
      ' and 60.00 (120.50), the save stops.
      If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
        MsgBox("Atención: La suma de vencimientos no coincide con el total del pedido", MsgBoxStyle.Exclamation)
        Exit Sub
      End If
    Else
      ' Unpriced notes store no VAT or withholding type.
      TipoIVA = "null"
      TipoRetencion = "null"

    End If


    ' FPago is the quoted payment code when lbNFPago.Text matches a FormasPago row, otherwise SQL
    ' null.
    ConsultaSQL("Select * from FormasPago Where CPago='" + lbNFPago.Text + "'", ds)
    If ds.Tables(0).Rows.Count > 0 Then
      FPago = "'" & lbNFPago.Text & "'"
    Else
      FPago = "null"
    End If


    Dim dsRetencion As New DataSet
    ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & cbTipoRetencion.Text & "'", dsRetencion)
    Dim dsIVA As New DataSet
    ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & cbTipoIVA.Text & "'", dsIVA)


    ' All VAT rates are loaded with Nombre as primary key, so each line's rate name can be mapped
    ' to its NIva with Rows.Find below.
    ConsultaSQL("SELECT NIva,Nombre FROM TiposIva", ds)
    Dim pk(1) As DataColumn
    pk(0) = ds.Tables(0).Columns("Nombre")
    ds.Tables(0).PrimaryKey = pk
    ' One-element key array, reused for every line's lookup.
    Dim drTipoIVA(0) As Object
    Dim dr As DataRow = Nothing

    ' The old note's stock is handed back before it is rewritten. If the save fails, it is taken
    ' out again in the error branch.
    clsAlbaranSalidaP.ExtraerStockAlbaran(NAlbaranAnt)
    ' The connection stays open for the whole transaction and is closed on both the success and
    ' the failure path.
    Conexion.Open()
    Dim Sql As String = ""
    Dim Trans As SqlTransaction
    Dim Linea As DataGridViewRow = New DataGridViewRow

    Try
    ' Sql holds the first error message returned. Each later statement runs only while it is still
    ' empty, so the first failure skips everything after it.
    IniciaTransaccion(Conexion, Trans)
    'Borrar el AlbaranSalidaP actual, para crear uno nuevo
    Sql = EjecutaSQLTransaccion("DELETE FROM AlbaranesSalidaP WHERE NAlbaran='" & NAlbaranAnt & "'", Trans)
    ' The old note is removed from all five tables and written again from scratch. An edit is
    ' therefore a delete plus an insert, and the new code can differ from NAlbaranAnt.
    If Sql = "" Then Sql = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranSalidaP WHERE NAlbaran='" & NAlbaranAnt & "'", Trans)
    If Sql = "" Then Sql = EjecutaSQLTransaccion("DELETE FROM VencimientosAlbaranesSalidaP WHERE NAlbaran='" & NAlbaranAnt & "'", Trans)
    If Sql = "" Then Sql = EjecutaSQLTransaccion("DELETE FROM IvaAlbaranSalidaP WHERE NAlbaran='" & NAlbaranAnt & "'", Trans)
    If Sql = "" Then Sql = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranSalidaPUbicaciones WHERE NAlbaran='" & NAlbaranAnt & "'", Trans)

    ' Amount labels lose their thousands dots and get a decimal point, so "1.234,56" becomes
    ' 1234.56. Unpriced notes store 0 amounts and null payment fields. The payment code goes to
    ' CPago and the payment option index to FPago. Archivado is always False, and Descuento
    ' follows chDescuento whether or not the note is priced.
    If Sql = "" Then Sql = EjecutaSQLTransaccion("INSERT INTO AlbaranesSalidaP " +
        "(NAlbaran,AlbaranProveedor,NProveedor,NOperario,Fecha,NOrden,NProceso,Observaciones,Valorado,IvaXLinea, " +
        "Archivado,BaseImponible,TipoIva,ImporteIva,Total,CPago,FPago,Importe,Descuento,DtoPPago,TipoRetencion," +
        "ImporteRetencion,ImporteRecargo,Estado) VALUES ('" & _
                                                                           cbSerie.Text & lbCodigo.Text & "','" & _
                                                                           Replace(txtNPedidoCliente.Text, "'", "''") & "','" & _
                                                                           Replace(txtNProveedor.Text, "'", "''") & "','" & _
                                                                           Operario & "','" & _
                                                                            dtFecha.Text & "','" & _
                                                                           lbOrden.Tag & "','" & _
                                                                           lbProceso.Tag & "','" & _
                                                                           Replace(txtObservaciones.Text, "'", "''") & "','" & _
                                                                           IIf(chValorado.Checked, "True", "False") & "','" & _
                                                                            IIf(chIvaXLinea.Checked, 1, 0) & "','" & _
                                                                              "False','" & _
                                                                            IIf(Valorado, Replace(Replace(lbBase2.Text, ".", ""), ",", "."), "0") & "'," & _
                                                                           "" & TipoIVA & ",'" & _
                                                                           IIf(Valorado, Replace(Replace(lbImporteIVA.Text, ".", ""), ",", "."), "0") & "','" & _
                                                                           IIf(Valorado, Replace(Replace(lbTotal.Text, ".", ""), ",", "."), "0") & "'," & "" & _
                                                                           IIf(Valorado, FPago, "null") & "," & _
                                                                           IIf(Valorado, "'" & cbFormaPago.SelectedIndex & "'", "null") & ",'" & _
                                                                           IIf(Valorado, Replace(CStr((ImporteTotal)), ",", "."), "0") & "','" & _
                                                                           IIf(chDescuento.Checked, 1, 0) & "','" & _
                                            IIf(Valorado, Replace(Replace(txtDtoPPago.Text, ".", ""), ",", "."), "0") & "'," & _
                                            "" & TipoRetencion & ",'" & _
                                            IIf(Valorado, Replace(Replace(lbImporteRetencion.Text, ".", ""), ",", "."), "0") & "','" & _
                                                            IIf(Valorado, Replace(Replace(lbImporteRecargo.Text, ".", ""), ",", "."), "0") & "','" & _
                                            lbEstado.Text & "')", Trans)

    ' Each due date class maps to a number from 0 to 4. A class not listed keeps TipoVenc from the
    ' previous row, or 0 on the first.
    Dim TipoVenc As Integer
    For Each Vencimiento In dgVencimientos.Rows
      If Not Vencimiento.IsNewRow Then
        Select Case Vencimiento.Cells(cClase.Name).Value
          Case "Talón"
            TipoVenc = 0
          Case "Pagaré"
            TipoVenc = 1
          Case "Remesa"
            TipoVenc = 2
          Case "Contado"
            TipoVenc = 3
          Case "Transferencia"
            TipoVenc = 4
        End Select

        ' Number and amount get their decimal comma turned into a point. The date cell goes in as
        ' its text.
        If Sql = "" Then Sql = EjecutaSQLTransaccion("INSERT INTO VencimientosAlbaranesSalidaP " +
            "(NAlbaran,Numero,Fecha,Clase,Total) VALUES ('" + cbSerie.Text + lbCodigo.Text + "'," & _
                                             "'" & Replace(Vencimiento.Cells(cNumero.Name).Value, ",", ".") & "','" & _
                                             "" & Vencimiento.Cells(cFecha.Name).Value & "','" & _
                                             "" & TipoVenc & "','" & _
                                             "" & Replace(Vencimiento.Cells(cTotal.Name).Value, ",", ".") & "')", Trans)

        ' The loop ends at the first failed insert; the check on Sql after the Try then sends the
        ' save down the failure path.
        If Sql <> "" Then Exit For
      End If

    Next


    ' Each line is stored with NConcepto equal to its grid index, so the saved line numbers follow
    ' the on-screen order.
    For Each Concepto In dgConceptos.Rows
      If Not Concepto.IsNewRow Then
        ' A blank cell becomes SQL NULL, while a filled one is quoted with a decimal point, so
        ' "2,5" becomes '2.5'.
        If CStr(Concepto.Cells(cCantidad.Name).Value) = "" Then
          Cantidad = "NULL"
        Else
          Cantidad = "'" & Replace(Concepto.Cells(cCantidad.Name).Value, ",", ".") & "'"
        End If
        If CStr(Concepto.Cells(cCantidadServida.Name).Value) = "" Then
          CantidadServida = "NULL"
        Else
          CantidadServida = "'" & Replace(Concepto.Cells(cCantidadServida.Name).Value, ",", ".") & "'"
        End If
        If Concepto.Cells(cNPedido.Name).Value Is Nothing Then
          NPedido = ""
        Else
          NPedido = Replace(Concepto.Cells(cNPedido.Name).Value, "'", "''")
        End If
        ' The row Tag holds the article or raw material number. A row without one is stored as 0.
        If Concepto.Tag Is Nothing Then
          NArticulo = "0"
        Else
          NArticulo = TextoNumerico(Concepto.Tag, "0", -1, False)
        End If

        ' In Visual Basic a Nothing cell value equals "", so empty and unset colour or size cells
        ' both become NULL.
        If Concepto.Cells(cColor.Name).Value = "" Then
          Color = "NULL"
        Else
          Color = "'" + Replace(Concepto.Cells(cColor.Name).Value, "'", "''") + "'"
        End If
        If Concepto.Cells(cTalla.Name).Value = "" Then
          Talla = "NULL"
        Else
          Talla = "'" + Replace(Concepto.Cells(cTalla.Name).Value, "'", "''") + "'"
        End If
        If CStr(Concepto.Cells(cPrecio.Name).Value) = "" Then
          Precio = "NULL"
        Else
          Precio = "'" & Replace(Concepto.Cells(cPrecio.Name).Value, ",", ".") & "'"
        End If
        If CStr(Concepto.Cells(cDto.Name).Value) = "" Then
          Dto = "NULL"
        Else
          Dto = "'" & Replace(Concepto.Cells(cDto.Name).Value, ",", ".") & "'"
        End If
        If CStr(Concepto.Cells(cImporte.Name).Value) = "" Then
          Importe = "NULL"
        Else
          Importe = "'" & Replace(Concepto.Cells(cImporte.Name).Value, ",", ".") & "'"
        End If

        ' The line's rate name is looked up by key. A name not in TiposIva leaves NIvaConcepto as
        ' empty text.
        drTipoIVA(0) = Concepto.Cells(cTipoIva.Name).Value
        dr = ds.Tables(0).Rows.Find(drTipoIVA)

        Dim NIvaConcepto As String = ""
        If dr IsNot Nothing Then
          NIvaConcepto = ExtraeCampo(dr.Item("NIva"), 0, "dd/MM/yy")
        End If

        If Sql = "" Then
          ' A blank origin falls back to the default origin text. Raw material maps to 2,
          ' semi-finished to 3, and anything else to 1.
          Dim Origen = ExtraeCampo(Concepto.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy")
          Dim TipoOrigen As Integer
          If Origen = "Mat. Prima" Then
            TipoOrigen = 2
          ElseIf Origen = "Semielab." Then
            TipoOrigen = 3
          Else
            TipoOrigen = 1
          End If
          ' The quantity per measure defaults to "1" when blank, and CompraVenta is always 'True'.
          Sql = EjecutaSQLTransaccion("INSERT INTO DetalleAlbaranSalidaP " +
            "(NAlbaran,NConcepto,NPedido,Origen,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,Cantidad,NMedida,CantidadMedida,NLote,Precio,Dto,TipoIva,Importe,CompraVenta,CantidadServida) " +
            "VALUES ('" & cbSerie.Text + lbCodigo.Text & "','" & Concepto.Index & "','" & NPedido & "','" & TipoOrigen & "','" & Replace(Concepto.Cells(cReferencia.Name).Value, "'", "''") & "','" & Replace(Concepto.Cells(cCodBarras.Name).Value, "'", "''") & "','" & Replace(Concepto.Cells(cCodBarras2.Name).Value, "'", "''") & "','" & Replace(Concepto.Cells(cReferenciaCliente.Name).Value, "'", "''") & "','" & Replace(Concepto.Cells(cCodBarrasCliente.Name).Value, "'", "''") & "','" & Replace(Concepto.Cells(cReferenciaProveedor.Name).Value, "'", "''") & "','" & Replace(Concepto.Cells(cCodBarrasProveedor.Name).Value, "'", "''") & "','" & NArticulo & "','" & Replace(Concepto.Cells(cArticulo.Name).Value, "'", "''") & "'," & Color & "," & _
                                                   "" & Talla & "," & _
                                                    "" & Cantidad & ",'" & _
                                                    Concepto.Cells(CMedida.Name).Value & "','" & _
                                                    Replace(ExtraeCampo(Concepto.Cells(cCantidadMedida.Name).Value, "1", "dd/MM/yy"), ",", ".") & "','" & _
                                                    Replace(ExtraeCampo(Concepto.Cells(cNLote.Name).Value, "", "dd/MM/yy"), "'", "''") & "'," & _
                                                    "" & Precio & "," & _
                                                    "" & Dto & ",'" & _
                                                    NIvaConcepto & "'," & _
                                                    "" & Importe & "," & _
                                                    "'True'," & _
                                                                            "" & CantidadServida & ")", Trans)
        End If


        If Sql <> "" Then Exit For
      End If
    Next


    ' One breakdown row per lstIva row. Cells 0, 1, 3, 4 and 5 go to type, base, VAT, surcharge
    ' and total; cell 2 is not stored.
    For Each Linea In lstIva.Rows
      If Sql = "" Then Sql = EjecutaSQLTransaccion("INSERT INTO IvaAlbaranSalidaP (NAlbaran,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " +
          "VALUES ('" & cbSerie.Text & lbCodigo.Text & "','" & Linea.Cells(0).Value & "','" & Replace(Linea.Cells(1).Value, ",", ".") & "','" & _
          Replace(Linea.Cells(3).Value, ",", ".") & "','" & Replace(Linea.Cells(4).Value, ",", ".") & "','" & _
          Replace(Linea.Cells(5).Value, ",", ".") & "')", Trans)
    Next
    Catch ex As Exception
      ' A thrown exception is turned into the error text, so it takes the same failure path as a
      ' failed statement.
      Sql = ex.Message
    End Try

    ' The commit happens only when every statement left Sql empty.
    If Sql = "" Then
      Trans.Commit()
      Conexion.Close()
    Else
      Conexion.Close()
      ' The old note stays, so the stock returned above is taken out again.
      clsAlbaranSalidaP.ExtraerStockAlbaran(NAlbaranAnt, clsDatosArticulo.OperacionesStock.Restar)
      MsgBox("Error creando el albarán. No se ha realizado ningún cambio en la base de datos" & vbCrLf + "Detalle del error: " + Sql, MsgBoxStyle.Information)
      Exit Sub
    End If


    ' Stock is moved only after a successful commit. Only lines with a location array in the stock
    ' locations cell Tag and a numeric row Tag are handled.
    For Each Linea In dgConceptos.Rows
      If Not Linea.IsNewRow Then
        If Linea.Cells(cUbicacionesStock.Name).Tag IsNot Nothing And IsNumeric(Linea.Tag) Then


          ' Each location takes out Cantidad times CantidadMedida units, so 4 packs of 12 remove
          ' 48. The location row stores only Cantidad.
          Dim UbicacionesStock() As clsAlbaranSalidaP.strUbicacionStock = Linea.Cells(cUbicacionesStock.Name).Tag
          For i As Integer = 0 To UbicacionesStock.GetLength(0) - 1
            ' The line's origin picks the stock class. Lines of any other origin, such as
            ' semi-finished, get no stock movement and no location row here.
            If ExtraeCampo(Linea.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then

              clsMateriasPrimas.OperacionStock(Linea.Tag, Linea.Cells(cColor.Name).Value, UbicacionesStock(i).NAlmacen, UbicacionesStock(i).Pasillo, UbicacionesStock(i).Hilera, UbicacionesStock(i).Altura, UbicacionesStock(i).Cantidad * UbicacionesStock(i).CantidadMedida, clsMateriasPrimas.OperacionesStock.Restar, clsMateriasPrimas.TiposDocumentos.AlbaranSalidaP, cbSerie.Text + lbCodigo.Text, Linea.Index, CDate(dtFecha.Text), CInt(NOperarioActual), True, ExtraeCampo(Linea.Cells(cNLote.Name).Value, "", "dd/MM/yy"), Nothing)
              EjecutaSQL("INSERT INTO DetalleAlbaranSalidaPUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & _
                          cbSerie.Text & lbCodigo.Text & "','" & Linea.Index & "','" & i & "','" & UbicacionesStock(i).NAlmacen & "','" & UbicacionesStock(i).Pasillo & "','" & _
                          UbicacionesStock(i).Hilera & "','" & UbicacionesStock(i).Altura & "','" & Replace(UbicacionesStock(i).Cantidad, ",", ".") & "')", True, Nothing, Nothing)
            ElseIf ExtraeCampo(Linea.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Artículo" Then
              clsDatosArticulo.OperacionStock(Linea.Tag, Linea.Cells(cTalla.Name).Value, Linea.Cells(cColor.Name).Value, UbicacionesStock(i).NAlmacen, UbicacionesStock(i).Pasillo, UbicacionesStock(i).Hilera, UbicacionesStock(i).Altura, UbicacionesStock(i).Cantidad * UbicacionesStock(i).CantidadMedida, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.AlbaranSalidaP, cbSerie.Text + lbCodigo.Text, Linea.Index, CDate(dtFecha.Text), CInt(NOperarioActual), True, Nothing, ExtraeCampo(Linea.Cells(cNLote.Name).Value, "", "dd/MM/yy"))
              EjecutaSQL("INSERT INTO DetalleAlbaranSalidaPUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & _
                          cbSerie.Text & lbCodigo.Text & "','" & Linea.Index & "','" & i & "','" & UbicacionesStock(i).NAlmacen & "','" & UbicacionesStock(i).Pasillo & "','" & _
                          UbicacionesStock(i).Hilera & "','" & UbicacionesStock(i).Altura & "','" & Replace(UbicacionesStock(i).Cantidad, ",", ".") & "')", True, Nothing, Nothing)
            End If
          Next
        End If
      End If

    Next


    Dim dt As New DataTable
    ' The saved note is read back by its new code and passed on to update served quantities.
    ConsultaSQL("SELECT NAlbaran FROM AlbaranesSalidaP WHERE NAlbaran='" & cbSerie.Text & lbCodigo.Text & "'", dt, -1)

    clsAlbaranEntrada.ActualizarCantidadesServidasAlbaranesSalidaProveedor(dt)

    ' NAlbaran now holds the code the note was just saved under.
    NAlbaran = cbSerie.Text & lbCodigo.Text


    ' Reached only after the lines and stock have been saved.
    Habilitar(False)
    Bloquear(False)


  End Sub
#End Region

End Class
