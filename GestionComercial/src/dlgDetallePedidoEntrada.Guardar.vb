Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Guardar checks the form first, then rewrites the whole order inside one transaction. It
    ''' deletes the header, lines, due dates and VAT rows stored under NPedidoAnt and inserts them
    ''' again under the series plus code. It then updates raw-material supplier data and served
    ''' quantities, and reloads the order.
    ''' </summary>
    Private Sub Guardar()
        Dim ds As New DataSet
        ' The supplier code must match a row in Proveedores. If it does not, focus returns to the
        ' supplier box and nothing is saved.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(txtNProveedor.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe elegir un proveedor para este pedido", MsgBoxStyle.Exclamation)
            txtNProveedor.Focus()
            Exit Sub
        End If
        ' Pending grid edits are committed and child validation runs before the rows are checked,
        ' so each ErrorText reflects the latest values.
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()
        ValidateChildren()
        ' Any detail row other than the placeholder that has error text stops the save before
        ' anything is written.
        For Each _Row As DataGridViewRow In dgConceptos.Rows
            If Not _Row.IsNewRow Then
                If _Row.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle del pedido. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next
        Dim CantPedida As String
        Dim CantServida As String
        Dim Color As String
        Dim Talla As String
        Dim CampoOperario As String
        Dim CampoTipoRetencion As String
        Dim CampoTipoIVA As String
        Dim CampoFormasPago As String
        ' ActualizarCodigoPedido runs before any statement is built. The series text plus lbCodigo
        ' then forms the order number used in every insert below.
        ActualizarCodigoPedido()
        CampoOperario = "0"
        ' The current operator is looked up in the main database's Operarios table. CampoOperario
        ' starts at "0", but saving continues only when the operator is found, so the stored value
        ' is always NOperarioActual.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & NOperarioActual & "'", ds)
        If ds.Tables(0).Rows.Count() > 0 Then
            CampoOperario = NOperarioActual
        Else
            MsgBox("Debe indicar un operario válido para poder guardar", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' The IVA, withholding, payment and due-date checks apply only to valued orders. An
        ' unvalued order stores null for both IVA type and withholding type.
        If chValorado.Checked Then
            ' Payment form index 1 requires a payment method name in lbFPago.
            If cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
                MsgBox("Debe introducir la forma de pago del pedido", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & Replace(cbTipoIVA.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The IVA number is wrapped in quotes here so it can go straight into the VALUES
                ' list, while "null" is used unquoted.
                CampoTipoIVA = "'" & ExtraeCampo(ds.Tables(0).Rows(0)("NIVA"), 0, "dd/MM/yy") & "'"
            Else
                MsgBox("Debe introducir el tipo de IVA del pedido", MsgBoxStyle.Exclamation)
                cbTipoIVA.Focus()
                Exit Sub
            End If

            ' A withholding name with no match, such as "<NINGUNO>", becomes SQL null rather than
            ' stopping the save.
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                CampoTipoRetencion = "'" & ExtraeCampo(ds.Tables(0).Rows(0)("NRetencion"), 0, "dd/MM/yy") & "'"
            Else
                CampoTipoRetencion = "null"
            End If

            For Each _Row As DataGridViewRow In dgVencimientos.Rows
                If Not _Row.IsNewRow Then
                    If _Row.ErrorText <> "" Then
                        MsgBox("Atención: Algún vencimiento no está indicado correctamente." & vbCrLf & "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            Next

            ' Both labels are parsed with CDbl, so the due dates must add up exactly to the order
            ' total. For example, 60 + 40 against a total of 100 passes, but 60 + 39,99 does not.
            If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
                MsgBox("Atención: La suma de vencimientos no coincide con el total del pedido", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Else
            CampoTipoIVA = "null"
            CampoTipoRetencion = "null"
        End If

        ' The payment code is kept only when it exists in FormasPago. Otherwise CPago is saved as
        ' null.
        ConsultaSQL("Select * from FormasPago Where CPago='" & lbNFPago.Text & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            CampoFormasPago = "'" & lbNFPago.Text & "'"
        Else
            CampoFormasPago = "null"
        End If

        Dim dsTRetencion As New DataSet
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(cbTipoRetencion.Text, "'", "''") & "'", dsTRetencion)
        Dim dsIVA As New DataSet
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & Replace(cbTipoIVA.Text, "'", "''") & "'", dsIVA)
        ' TiposIva is keyed by Nombre so each detail row's IVA name can be turned into its NIva
        ' with Rows.Find, without one query per row.
        ConsultaSQL("SELECT NIva,Nombre FROM TiposIva", ds)
        Dim pk(1) As DataColumn
        pk(0) = ds.Tables(0).Columns("Nombre")
        ds.Tables(0).PrimaryKey = pk
        Dim clave(0) As Object
        Dim dr As DataRow = Nothing

        Try
        Conexion.Open()
        Dim ConsultaSQLErrores As String = ""
        Dim trans As SqlTransaction
        ' Every statement below goes through trans. ConsultaSQLErrores holds the first error text,
        ' and each later step runs only while it is still empty.
        IniciaTransaccion(Conexion, trans)

        ' Old rows are removed by the previous order number before the current data is inserted,
        ' so saving replaces the stored order as a whole.
        ConsultaSQLErrores = EjecutaSQLTransaccion("DELETE FROM PedidosEntrada WHERE NPedido='" & NPedidoAnt & "'", trans)
        If ConsultaSQLErrores = "" Then
            ConsultaSQLErrores = EjecutaSQLTransaccion("DELETE FROM DetallePedidoEntrada WHERE NPedido='" & NPedidoAnt & "'", trans)
        End If
        If ConsultaSQLErrores = "" Then
            ConsultaSQLErrores = EjecutaSQLTransaccion("DELETE FROM VencimientosPedidosEntrada WHERE NPedido='" & NPedidoAnt & "'", trans)
        End If
        If ConsultaSQLErrores = "" Then
            ConsultaSQLErrores = EjecutaSQLTransaccion("DELETE FROM IvaPedidosEntrada WHERE NPedido='" & NPedidoAnt & "'", trans)
        End If
        ' When there was a previous number, delivery-note lines that point at it are re-pointed to
        ' the new number, so changing the series or code keeps them linked.
        If NPedidoAnt <> "" Then
            If ConsultaSQLErrores = "" Then
                ConsultaSQLErrores = EjecutaSQLTransaccion("Update DetalleAlbaranEntrada set NPedido='" & cbSerie.Text & lbCodigo.Text & "' WHERE NPedido='" & NPedidoAnt & "'", trans)
            End If
        End If
        If ConsultaSQLErrores = "" Then
            ' Amount labels use "." for thousands and "," for decimals. Removing the dots and then
            ' swapping the comma gives an SQL decimal, so "1.234,56" becomes "1234.56". Archivado
            ' is always written as False.
            ConsultaSQLErrores = EjecutaSQLTransaccion("INSERT INTO PedidosEntrada (NPedido,NPedidoProveedor,NProveedor,NOperario,FechaPedido,FechaEntrega,FechaEmbarque,Estado,Observaciones,Valorado,Archivado,BaseImponible,TipoIva,IvaXLinea,ImporteIva,Total,CPago,FPago,Importe,Descuento,DtoPPago,TipoRetencion,ImporteRetencion,ImporteRecargo) VALUES ('" & cbSerie.Text & lbCodigo.Text & "'," & "'" & Replace(txtNPedidoCliente.Text, "'", "''") & "','" & Replace(txtNProveedor.Text, "'", "''") & "','" & CampoOperario & "','" & dtFecha.Text & "','" & dtFechaEntrega.Text & "','" & dtFechaEmbarque.Text & "','" & lbEstado.Text & "','" & Replace(txtObservaciones.Text, "'", "''") & "'," & "'" & IIf(chValorado.Checked, "True", "False") & "'," & "'False'," & "'" & Replace(Replace(lbBase2.Text, ".", ""), ",", ".") & "'," & CampoTipoIVA & "," & "'" & IIf(chIvaXLinea.Checked, 1, 0) & "','" & Replace(Replace(lbImporteIVA.Text, ".", ""), ",", ".") & "','" & Replace(Replace(lbTotal.Text, ".", ""), ",", ".") & "'," & CampoFormasPago & ",'" & cbFormaPago.SelectedIndex & "'" & ",'" & Replace(ImporteTotal, ",", ".") & "','" & IIf(chDescuento.Checked, 1, 0) & "','" & Replace(Replace(txtDtoPPago.Text, ".", ""), ",", ".") & "'," & CampoTipoRetencion & "," & "'" & Replace(Replace(lbImporteRetencion.Text, ".", ""), ",", ".") & "','" & Replace(Replace(lbImporteRecargo.Text, ".", ""), ",", ".") & "')", trans)
        End If

        Dim NPago As Integer
        For Each _Row As DataGridViewRow In dgVencimientos.Rows
            If Not _Row.IsNewRow Then

                ' Payment class names map to codes 0 to 4. A name outside the list keeps the code
                ' of the previous row, or 0 for the first row, because NPago is declared outside
                ' the loop.
                Select Case _Row.Cells(cClase.Name).Value
                    Case "Talón"
                        NPago = 0
                    Case "Pagaré"
                        NPago = 1
                    Case "Remesa"
                        NPago = 2
                    Case "Contado"
                        NPago = 3
                    Case "Transferencia"
                        NPago = 4
                End Select
                ' Once an insert fails, the loop exits and no further due dates are attempted.
                If ConsultaSQLErrores = "" Then
                    ConsultaSQLErrores = EjecutaSQLTransaccion("INSERT INTO VencimientosPedidosEntrada (NPedido,Numero,Fecha,Clase,Total) VALUES ('" & cbSerie.Text & lbCodigo.Text & "'," & "'" & Replace(_Row.Cells(cNumero.Name).Value, ",", ".") & "','" & _Row.Cells(cFecha.Name).Value & "','" & NPago & "','" & Replace(_Row.Cells(cTotal.Name).Value, ",", ".") & "')", trans)
                    If ConsultaSQLErrores <> "" Then
                        Exit For
                    End If
                Else
                    Exit For
                End If
            End If
        Next

        For Each _Row As DataGridViewRow In dgConceptos.Rows
            If Not _Row.IsNewRow Then
                ' Empty cells are stored as SQL NULL. Filled numeric cells have their decimal
                ' comma turned into a point, so "2,5" becomes '2.5'.
                If CStr(_Row.Cells(cCantidad.Name).Value) = "" Then
                    CantPedida = "NULL"
                Else
                    CantPedida = "'" & Replace(_Row.Cells(cCantidad.Name).Value, ",", ".") & "'"
                End If
                If CStr(_Row.Cells(cCantidadServida.Name).Value) = "" Then
                    CantServida = "NULL"
                Else
                    CantServida = "'" & Replace(_Row.Cells(cCantidadServida.Name).Value, ",", ".") & "'"
                End If
                If _Row.Cells(cColor.Name).Value = "" Then
                    Color = "NULL"
                Else
                    Color = "'" + Replace(_Row.Cells(cColor.Name).Value & "", "'", "''") + "'"
                End If
                If _Row.Cells(cTalla.Name).Value = "" Then
                    Talla = "NULL"
                Else
                    Talla = "'" + Replace(_Row.Cells(cTalla.Name).Value & "", "'", "''") + "'"
                End If
                Dim Importe As String
                Dim Precio As String
                Dim Dto As String
                If CStr(_Row.Cells(cPrecio.Name).Value) = "" Then
                    Precio = "NULL"
                Else
                    Precio = "'" & Replace(_Row.Cells(cPrecio.Name).Value, ",", ".") & "'"
                End If

                If CStr(_Row.Cells(cDto.Name).Value) = "" Then
                    Dto = "NULL"
                Else
                    Dto = "'" & Replace(_Row.Cells(cDto.Name).Value, ",", ".") & "'"
                End If
                If CStr(_Row.Cells(cImporte.Name).Value) = "" Then
                    Importe = "NULL"
                Else
                    Importe = "'" & Replace(_Row.Cells(cImporte.Name).Value, ",", ".") & "'"
                End If
                ' The row's IVA name is looked up in the keyed table. A name that is not found
                ' leaves NIva empty, and an empty string is inserted as TipoIva.
                clave(0) = _Row.Cells(cTipoIva.Name).Value
                dr = ds.Tables(0).Rows.Find(clave)
                Dim NIva As String = ""
                If Not (dr Is Nothing) Then
                    NIva = ExtraeCampo(dr("NIva"), 0, "dd/MM/yy")
                End If
                If ConsultaSQLErrores = "" Then
                    ' NConcepto is the grid row index, so lines are saved, and later printed, in
                    ' grid order. Origin "Mat. Prima" is stored as 2 and anything else as 1; an
                    ' empty origin takes the default origin combo's text. NArticulo comes from the
                    ' row Tag through TextoNumerico.
                    ConsultaSQLErrores = EjecutaSQLTransaccion("INSERT INTO DetallePedidoEntrada (NPedido,NConcepto,Origen,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,Cantidad,CantidadServida,NMedida,CantidadMedida,Precio,Dto,TipoIva,Importe) VALUES ('" & cbSerie.Text & lbCodigo.Text & "','" & _Row.Index & "','" & IIf(ExtraeCampo(_Row.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima", "2", "1") & "','" & Replace(_Row.Cells(cReferencia.Name).Value & "", "'", "''") & "','" & Replace(_Row.Cells(cCodBarras.Name).Value & "", "'", "''") & "','" & Replace(_Row.Cells(cCodBarras2.Name).Value & "", "'", "''") & "','" & Replace(_Row.Cells(cReferenciaCliente.Name).Value & "", "'", "''") & "','" & Replace(_Row.Cells(cCodBarrasCliente.Name).Value & "", "'", "''") & "','" & Replace(_Row.Cells(cReferenciaProveedor.Name).Value & "", "'", "''") & "','" & Replace(_Row.Cells(cCodBarrasProveedor.Name).Value & "", "'", "''") & "'," & "'" & TextoNumerico(_Row.Tag, "0", -1, False) & "','" & Replace(_Row.Cells(cArticulo.Name).Value & "", "'", "''") & "'," & Color & "," & Talla & "," & CantPedida & "," & CantServida & ",'" & Replace(_Row.Cells(CMedida.Name).Value & "", "'", "''") & "','" & Replace(ExtraeCampo(_Row.Cells(cCantidadMedida.Name).Value, "1", "dd/MM/yy"), ",", ".") & "'," & Precio & "," & Dto & ",'" & NIva & "'," & Importe & ")", trans)
                    If ConsultaSQLErrores <> "" Then
                        Exit For
                    End If
                Else
                    Exit For
                End If

            End If
        Next
        Dim FilaIva As DataGridViewRow = New DataGridViewRow
        ' One VAT summary row is inserted per row of lstIva, reading cells 0, 1, 3, 4 and 5. Cell
        ' 2 is not saved.
        For Each FilaIva In Me.lstIva.Rows
            If ConsultaSQLErrores = "" Then
                ConsultaSQLErrores = EjecutaSQLTransaccion("INSERT INTO IvaPedidosEntrada (NPedido,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES (" & "'" & cbSerie.Text & lbCodigo.Text & "','" & CStr(FilaIva.Cells(0).Value) & "','" & Replace(FilaIva.Cells(1).Value, ",", ".") & "','" & Replace(FilaIva.Cells(3).Value, ",", ".") & "','" & Replace(FilaIva.Cells(4).Value, ",", ".") & "','" & Replace(FilaIva.Cells(5).Value, ",", ".") & "')", trans)
            End If
        Next

        ' The transaction is committed only when every statement succeeded. On error, the message
        ' reports that nothing changed and the method returns before the follow-up updates and the
        ' reload.
        If ConsultaSQLErrores = "" Then
            trans.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            MsgBox("Error creando el pedido. No se ha realizado ningún cambio en la base de datos" & vbNewLine & "Detalle del error: " & ConsultaSQLErrores, MsgBoxStyle.Information)
            Exit Sub
        End If
        Finally
            Conexion.Close()
        End Try

        ' This runs only after a successful commit. Raw-material lines whose Tag is numeric and
        ' that carry a supplier reference or barcode update that material's supplier data with
        ' colour, name and price.
        For Each _Row As DataGridViewRow In dgConceptos.Rows
            If Not _Row.IsNewRow Then
                If IsNumeric(_Row.Tag) Then
                    If ExtraeCampo(_Row.Cells(cOrigen.Name).Value, cbOrigenDefecto.Text, "dd/MM/yy") = "Mat. Prima" Then
                        If ExtraeCampo(_Row.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy") <> "" Or ExtraeCampo(_Row.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy") <> "" Then
                            clsMateriasPrimas.ActualizarDatosProveedorMateriaPrima(txtNProveedor.Text, _Row.Tag, ExtraeCampo(_Row.Cells(cColor.Name).Value, "", "dd/MM/yy"), ExtraeCampo(_Row.Cells(cReferenciaProveedor.Name).Value, "", "dd/MM/yy"), ExtraeCampo(_Row.Cells(cCodBarrasProveedor.Name).Value, "", "dd/MM/yy"), ExtraeCampo(_Row.Cells(cArticulo.Name).Value, "", "dd/MM/yy"), TextoNumerico(ExtraeCampo(_Row.Cells(cPrecio.Name).Value, "", "dd/MM/yy"), "0", -1, False))
                        End If
                    End If
                End If
            End If
        Next
        Dim dtPedidos As New DataTable
        ' The saved order number is read back into a table so ActualizarCantidadesServidasPedidos
        ' can recompute the served quantities for this order.
        ConsultaSQL("SELECT NPedido FROM PedidosEntrada WHERE NPedido='" & cbSerie.Text & lbCodigo.Text & "'", dtPedidos, -1)
        clsAlbaranEntrada.ActualizarCantidadesServidasPedidos(dtPedidos)

        ' NPedido takes the new number so that CargarPedido reloads the order just saved.
        NPedido = cbSerie.Text & lbCodigo.Text

        Habilitar(False)
        Bloquear(False)

        CargarPedido()
    End Sub
End Class
