' Fills the incoming delivery-note dialog from one or more supplier purchase orders whose numbers
' are held in Pedidos. The header (supplier, VAT and withholding types, payment form, stored
' amounts and flags) is read from a single order. The grid dgConceptos receives, for each selected
' order in date order, a title row, one row per line still pending delivery, and a blank separator
' row. Pending quantities are the ordered amount minus what existing delivery-note lines already
' record for the same order and article variant. Once all rows are loaded, totals are
' recalculated, Habilitar and Bloquear are called, and a new note number is assigned with
' NuevoAlbaran set.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    Private Sub CargarPedido()
        Dim Datos As New DataSet
        Dim Datos2 As New DataSet
        Dim Datos3 As New DataSet
        Dim i, X, y As Integer
        Dim ListaPedidos As String
        Dim Lotes As Boolean
        Dim Dr As DataRow
        Dim CantidadPedida, CantidadServida As Double
        ListaPedidos = ""
        ' Builds a comma-separated SQL list of quoted numbers from the first NPedidos entries,
        ' doubling embedded single quotes; for example, A1 and B'2 become 'A1','B''2', once the
        ' trailing comma is removed below.
        For i = 0 To NPedidos - 1
            ListaPedidos = ListaPedidos & "'" & Replace(Pedidos(i), "'", "''") & "',"
        Next
        ' Mid keeps all but the last character, which drops the comma left by the final loop pass.
        ListaPedidos = Mid(ListaPedidos, 1, ListaPedidos.Length - 1)
        If (Pedidos.Length = 1) Then Lotes = True
        dgConceptos.Rows.Clear()


        ' Only the order at index Pedidos.Length - 2 supplies the header, not the whole list.
        ' Because Proveedores is joined with INNER JOIN, an order without a matching supplier row
        ' returns nothing and skips all grid loading. The LEFT joins keep orders that lack an
        ' operator, withholding, payment form or VAT type, with those names returned as null.
        ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor,Operarios.Nombre As Operario, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , PedidosEntrada.* FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN Operarios ON PedidosEntrada.NOperario=Operarios.NOperario  LEFT OUTER JOIN TiposRetencion ON PedidosEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON PedidosEntrada.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON PedidosEntrada.TipoIVA = TiposIVA.NIVA   WHERE NPedido IN ('" & Replace(Pedidos(Pedidos.Length - 2), "'", "''") & "') ORDER BY FechaPedido,NPedido", Datos)
        If Datos.Tables(0).Rows.Count > 0 Then
            ' The order number's first character is taken as the series and the next seven
            ' characters as the code; for example, "A0000123" gives "A" and "0000123".
            cbSerie.Text = Mid(ExtraeCampo(Datos.Tables(0).Rows(0)("NPedido")), 1, 1)
            lbCodigo.Text = Mid(ExtraeCampo(Datos.Tables(0).Rows(0)("NPedido")), 2, 7)
            txtNProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NProveedor"))
            lblNombre.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Proveedor"))
            chIvaXLinea.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("IvaXLinea"), False)
            Me.IvaXLineaCompras = ExtraeCampo(Datos.Tables(0).Rows(0)("IvaXLinea"), False)
            txtObservaciones.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Observaciones"))
            chValorado.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("Valorado"), True)
            ' IIf reduces the stored flag to a strict True or False.
            Archivado = IIf(ExtraeCampo(Datos.Tables(0).Rows(0)("Archivado"), False) = True, True, False)
            chDescuento.Checked = ExtraeCampo(Datos.Tables(0).Rows(0)("Descuento"), False)
            cbTipoIVA.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NombreIVA"), "<NINGUNO>")
            cbTipoRetencion.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(Datos.Tables(0).Rows(0)("Importe"), 0)
            txtDtoPPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("DtoPPago"), 0)
            lbBase.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("BaseImponible"), 0), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("ImporteIVA"), 0), "0.00")
            lbTotal.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("Total"), 0), "0.00")
            lbNFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("CPago"))
            lbFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("FormaPago"))
            cbFormaPago.SelectedIndex = ExtraeCampo(Datos.Tables(0).Rows(0)("FPago"), 0)
            lbImporteRetencion.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("ImporteRetencion"), 0), "0.00")
            lbImporteRecargo.Text = Format(ExtraeCampo(Datos.Tables(0).Rows(0)("ImporteRecargo"), 0), "0.00")
            ' For raw-material suppliers, the second entry of cbOrigenDefecto becomes the default
            ' origin. Its text is then copied to every title row and to each line whose own Origen
            ' isn't 2.
            If (clsProveedor.ProveedorMateriasPrimas(txtNProveedor.Text)) Then
                cbOrigenDefecto.SelectedIndex = 1
            Else
                cbOrigenDefecto.SelectedIndex = 0
            End If
            ' The note is dated now, not with the order's date.
            dtFecha.Value = Now()
            ' Datos2 holds every selected order sorted by date, then number, and that sort decides
            ' the order of the sections in the grid.
            ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido IN (" & ListaPedidos & ") ORDER BY FechaPedido,NPedido", Datos2)
            For y = 0 To Datos2.Tables(0).Rows.Count - 1
                X = dgConceptos.Rows.Add
                dgConceptos.Rows(X).Cells(0).Value = ""
                ' The title row shows the order number and date and carries no quantity, price or
                ' Tag.
                dgConceptos.Rows(X).Cells(cArticulo.Name).Value = "PEDIDO DE ENTRADA Nº " + Datos2.Tables(0).Rows(y)("NPedido") + " ** Fecha: " + Datos2.Tables.Item(0).Rows(y).Item("FechaPedido")

                dgConceptos.Rows(X).Cells(cOrigen.Name).Value = cbOrigenDefecto.Text
                ' Datos is reused for this order's lines, which is harmless because the header
                ' values were already copied into controls.
                ConsultaSQL("SELECT DetallePedidoEntrada.*,TiposIva.Nombre as NomIva " & _
                    " FROM DetallePedidoEntrada LEFT OUTER JOIN TiposIva ON DetallePedidoEntrada.TipoIva=TiposIva.NIva " & _
                    " WHERE DetallePedidoEntrada.NPedido='" + Replace(Datos2.Tables(0).Rows(y)("NPedido").ToString(), "'", "''") + "' ORDER BY DetallePedidoEntrada.NConcepto", Datos)
                For Each Dr In Datos.Tables(0).Rows
                    ' Adds up the quantity already received against this order line, matching
                    ' origin, article, size, colour and measure. ISNULL turns stored nulls into
                    ' empty strings, so a line without a size matches received rows whose Talla is
                    ' null.
                    ConsultaSQL("SELECT SUM(DetalleAlbaranEntrada.Cantidad) AS Servido " & _
                        "FROM DetalleAlbaranEntrada " & _
                        " WHERE DetalleAlbaranEntrada.NPedido = '" & Replace(Dr("NPedido").ToString(), "'", "''") & "' AND DetalleAlbaranEntrada.Origen = '" & CStr(ExtraeCampo(Dr("Origen"), 0)) & "' AND DetalleAlbaranEntrada.NArticulo = '" & Replace(CStr(Dr("NArticulo")), "'", "''") & "' AND ISNULL(DetalleAlbaranEntrada.Talla,'')='" & Replace(CStr(ExtraeCampo(Dr("Talla"))), "'", "''") + "' AND ISNULL(DetalleAlbaranEntrada.Color,'')='" & Replace(CStr(ExtraeCampo(Dr("Color"))), "'", "''") & "' AND isnull(DetalleAlbaranEntrada.NMedida,'')='" & Replace(CStr(ExtraeCampo(Dr("NMedida"))), "'", "''") & "'", Datos3)
                    ' An aggregate without GROUP BY returns one row even when nothing matches,
                    ' with Servido null in that case, so the Else branch is only a guard.
                    If Datos3.Tables(0).Rows.Count > 0 Then
                        CantidadServida = ExtraeCampo(Datos3.Tables(0).Rows(0)("Servido"), 0)
                    Else
                        CantidadServida = 0
                    End If
                    CantidadPedida = ExtraeCampo(Dr("Cantidad"), 0)
                    ' A row is added only when some quantity is still pending or the ordered
                    ' quantity is negative. For example, 10 ordered with 4 received gives a row of
                    ' 6; 10 with 10 received gives no row; and -3 gives a row of -3 whatever was
                    ' received.
                    If CantidadPedida - CantidadServida > 0 Or CantidadPedida < 0 Then
                        X = dgConceptos.Rows.Add

                        ' Origen 2 marks a raw-material line, and 1 is passed as the fallback when
                        ' the field is empty.
                        dgConceptos.Rows(X).Cells(cOrigen.Name).Value = IIf(ExtraeCampo(Dr("Origen"), 1) = 2, "Mat. Prima", cbOrigenDefecto.Text)
                        dgConceptos.Rows(X).Cells(cNPedido.Name).Value = ExtraeCampo(Dr("NPedido"))
                        dgConceptos.Rows(X).Cells(cNAlbaranSalidaP.Name).Value = ""
                        dgConceptos.Rows(X).Cells(cReferencia.Name).Value = ExtraeCampo(Dr("Referencia"))
                        dgConceptos.Rows(X).Cells(cCodBarras.Name).Value = ExtraeCampo(Dr("CodBarras"))
                        dgConceptos.Rows(X).Cells(cCodBarras2.Name).Value = ExtraeCampo(Dr("CodBarras2"))
                        dgConceptos.Rows(X).Cells(cReferenciaCliente.Name).Value = ExtraeCampo(Dr("ReferenciaCliente"))
                        dgConceptos.Rows(X).Cells(cCodBarrasCliente.Name).Value = ExtraeCampo(Dr("CodBarrasCliente"))
                        dgConceptos.Rows(X).Cells(cReferenciaProveedor.Name).Value = ExtraeCampo(Dr("ReferenciaProveedor"))
                        dgConceptos.Rows(X).Cells(cCodBarrasProveedor.Name).Value = ExtraeCampo(Dr("CodBarrasProveedor"))
                        dgConceptos.Rows(X).Cells(CMedida.Name).Value = ExtraeCampo(Dr("NMedida"))
                        dgConceptos.Rows(X).Cells(cCantidadMedida.Name).Value = CStr(ExtraeCampo(Dr("CantidadMedida"), 1))
                        dgConceptos.Rows(X).Cells(cArticulo.Name).Value = ExtraeCampo(Dr("Concepto"))
                        dgConceptos.Rows(X).Cells(cColor.Name).Value = ExtraeCampo(Dr("Color"))
                        dgConceptos.Rows(X).Cells(cTalla.Name).Value = ExtraeCampo(Dr("Talla"))
                        dgConceptos.Rows(X).Cells(cPrecio.Name).Value = Format(ExtraeCampo(Dr("Precio")), Aplicacion.Decimales.DecimCompra)
                        dgConceptos.Rows(X).Cells(cDto.Name).Value = ExtraeCampo(Dr("Dto"))
                        dgConceptos.Rows(X).Cells(cImporte.Name).Value = Format(ExtraeCampo(Dr("Importe"), 0), Aplicacion.Decimales.DecimCompra)
                        ' Tag keeps the article number; raw-material numbers are left-padded with
                        ' zeros to four characters, so 7 becomes "0007".
                        dgConceptos.Rows(X).Tag = IIf(ExtraeCampo(Dr("Origen"), 1) = 2, CStr(ExtraeCampo(Dr("NArticulo"))).PadLeft(4, "0"c), ExtraeCampo(Dr("NArticulo")))
                        If ExtraeCampo(Dr("NomIva")) <> "" Then
                            dgConceptos.Rows(X).Cells(cTipoIva.Name).Value = ExtraeCampo(Dr("NomIva"))
                        Else
                            ' When the join found no VAT name, the first entry of the column's
                            ' list is used.
                            dgConceptos.Rows(X).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
                        End If

                        ' The negative branch copies the ordered amount unchanged, without
                        ' subtracting anything received.
                        If CantidadPedida - CantidadServida > 0 Then
                            dgConceptos.Rows(X).Cells(cCantidad.Name).Value = CantidadPedida - CantidadServida
                        Else
                            If CantidadPedida < 0 Then
                                dgConceptos.Rows(X).Cells(cCantidad.Name).Value = CantidadPedida
                            End If
                        End If
                        ' These run for each added row only after its quantity cell is set, and
                        ' they receive the row index X.
                        Call ComprobarUbicacionesArticulo(X)
                        Call ValidarCantidadUbicacionesFila(X)
                    End If
                Next
                ' An empty row closes each order's section before the next title row.
                X = dgConceptos.Rows.Add
                dgConceptos.Rows(X).Cells(cCantidad.Name).Value = ""
                dgConceptos.Rows(X).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(X).Cells(cArticulo.Name).Value = ""
                dgConceptos.Rows(X).Cells(cColor.Name).Value = ""
                dgConceptos.Rows(X).Cells(cTalla.Name).Value = ""
                dgConceptos.Rows(X).Cells(cPrecio.Name).Value = ""
                dgConceptos.Rows(X).Cells(cDto.Name).Value = ""
                dgConceptos.Rows(X).Cells(cImporte.Name).Value = ""

            Next
            ' Line and note totals are computed once, after the rows of every order are in the
            ' grid.
            Call CalcularImporte()
            Call CalcularTotal()
            ' TablaCargada is set only when the header was found, whereas the steps below run in
            ' either case.
            TablaCargada = True
        End If
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        ActualizarCodigoAlbaran()
        ' NAlbaran is built after ActualizarCodigoAlbaran, so it uses the series and code those
        ' controls show at that point.
        NAlbaran = cbSerie.Text + lbCodigo.Text
        NuevoAlbaran = True
    End Sub

End Class
