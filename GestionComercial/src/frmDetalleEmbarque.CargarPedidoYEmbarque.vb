' Loads data into the shipment form in two ways. CargarPedido builds a new shipment from one or
' more purchase orders, listing for each order only the lines still pending after what
' DetalleAlbaranEntrada already holds. CargarEmbarque shows a stored clsEmbarque. Both clear
' dgConceptos, fill it, call CalculaImporte for totals, and then set the form's mode through
' Habilitar and Bloquear, which are called together with the same flag so the editing controls and
' toolbar buttons agree. CargarDatosProveedor resolves a typed supplier code, fills the supplier,
' VAT, retention and payment fields, and then calls GenerarVencimientos.
Imports System.Data.OleDb
Imports GestionComercial.ModuloInterfaz

Partial Public Class frmDetalleEmbarque
    Inherits Form

    ''' <summary>
    ''' Builds a new shipment from the orders in Pedidos. Header fields come from one order, and
    ''' each order adds a heading row, its pending lines and a blank separator row to the grid. The
    ''' form ends in edit mode with a freshly assigned code, because lbCodigo is overwritten at the
    ''' end.
    ''' </summary>
    Private Sub CargarPedido()
        Dim rs As New DataSet
        Dim rs1 As New DataSet
        Dim rs2 As New DataSet
        Dim Cantidad As Double
        Dim i, FilaNueva As Integer
        Dim PedidosCadena As String = ""
        Dim Inicio As Integer = 0
        Dim R As DataRow
        Dim ServidoDto As Double
        Dim Existe As Boolean

        ' Builds the quoted list for the IN clause and doubles single quotes. For orders A1 and B2
        ' the loop gives 'A1','B2', and the trailing comma is cut off afterwards. With NPedidos at
        ' 0 the string stays empty and Mid gets a length of -1, which raises an error, so at least
        ' one order is needed.
        For i = Inicio To NPedidos - 1
            PedidosCadena = PedidosCadena & "'" & Replace(CStr(Pedidos(i)), "'", "''") & "',"
        Next
        PedidosCadena = Mid(PedidosCadena, 1, PedidosCadena.Length - 1) & ""

        If Pedidos.Length = 1 Then
            Existe = True
        End If
        dgConceptos.Rows.Clear()
        ' Header fields are read from a single order, the one at index Pedidos.Length - 2, while
        ' the lines below cover every order in PedidosCadena. The join to Proveedores is INNER, so
        ' an order whose supplier row is missing returns no header row and no lines are loaded.
        ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor,Operarios.Nombre As Operario, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , PedidosEntrada.* FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN Operarios ON PedidosEntrada.NOperario=Operarios.NOperario  LEFT OUTER JOIN TiposRetencion ON PedidosEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON PedidosEntrada.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON PedidosEntrada.TipoIVA = TiposIVA.NIVA   WHERE NPedido IN ('" + Replace(CStr(Pedidos(Pedidos.Length - 2)), "'", "''") + "') ORDER BY FechaPedido,NPedido", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            ' The order number holds the series in its first character and the code in the next
            ' seven: "A0001234" gives series "A" and code "0001234".
            cbSerie.Text = Mid(ExtraeCampo(rs.Tables(0).Rows(0).Item("NPedido")), 1, 1)
            lbCodigo.Text = Mid(ExtraeCampo(rs.Tables(0).Rows(0).Item("NPedido")), 2, 7)
            txtNProveedor.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("NProveedor"))
            lblNombre.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Proveedor"))
            chIvaXLinea.Checked = ExtraeCampo(rs.Tables(0).Rows(0).Item("IvaXLinea"), False)
            IvaXLineaCompras = ExtraeCampo(rs.Tables(0).Rows(0).Item("IvaXLinea"), False)
            txtObservaciones.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Observaciones"))
            chValorado.Checked = ExtraeCampo(rs.Tables(0).Rows(0).Item("Valorado"), True)
            Archivado = IIf(ExtraeCampo(rs.Tables(0).Rows(0).Item("Archivado"), False) = True, True, False)
            chDescuento.Checked = ExtraeCampo(rs.Tables(0).Rows(0).Item("Descuento"), False)
            cbTipoIVA.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>")
            cbTipoRetencion.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(rs.Tables(0).Rows(0).Item("Importe"), 0)
            txtDtoPPago.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("DtoPPago"), 0)
            lbBase.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0).Item("BaseImponible"), 0), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0).Item("ImporteIVA"), 0), "0.00")
            lbTotal.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0).Item("Total"), 0), "0.00")
            lbNFPago.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("CPago"))
            lbFPago.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("FormaPago"))
            cbFormaPago.SelectedIndex = ExtraeCampo(rs.Tables(0).Rows(0).Item("FPago"), 0)
            lbImporteRetencion.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0).Item("ImporteRetencion"), 0), "0.00")
            lbImporteRecargo.Text = Format(ExtraeCampo(rs.Tables(0).Rows(0).Item("ImporteRecargo"), 0), "0.00")

            ' With several orders, today's date is used. A single order takes its FechaEntrega, or
            ' today's date when that field is empty.
            If variosPedidos = False Then dtFecha.Value = ExtraeCampo(rs.Tables(0).Rows(0).Item("FechaEntrega"), Now()) Else dtFecha.Value = Now()
            ' rs2 keeps the list of orders, while rs is reused for each order's lines and rs1 for
            ' each served total, so rs no longer holds the header row inside this loop.
            ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NPedido IN (" + PedidosCadena + ") ORDER BY FechaPedido,NPedido", rs2)
            For i = 0 To rs2.Tables(0).Rows.Count - 1
                ' Heading row for the order: only the article and origin cells carry text, naming
                ' the order and its date.
                FilaNueva = dgConceptos.Rows.Add
                dgConceptos.Rows(FilaNueva).Cells(0).Value = ""
                dgConceptos.Rows(FilaNueva).Cells(cArticulo.Name).Value = "PEDIDO DE ENTRADA Nº " + rs2.Tables(0).Rows(i).Item("NPedido") + " ** Fecha: " + rs2.Tables(0).Rows(i).Item("FechaPedido")
                dgConceptos.Rows(FilaNueva).Cells(cOrigen.Name).Value = "Artículo"
                ConsultaSQL("SELECT DetallePedidoEntrada.*,TiposIva.Nombre as NomIva " + _
                " FROM DetallePedidoEntrada LEFT OUTER JOIN TiposIva ON DetallePedidoEntrada.TipoIva=TiposIva.NIva " + _
                " WHERE DetallePedidoEntrada.NPedido='" + Replace(CStr(rs2.Tables(0).Rows(i).Item("NPedido")), "'", "''") + _
                "' ORDER BY DetallePedidoEntrada.NConcepto", rs)
                For Each R In rs.Tables(0).Rows
                    ' Sums the quantities already entered in DetalleAlbaranEntrada for the same
                    ' order, origin, article, size, colour and measure. ISNULL makes a null size,
                    ' colour or measure in that table match an empty value on the order line.
                    ConsultaSQL("SELECT SUM(DetalleAlbaranEntrada.Cantidad) AS Servido" & _
                    " FROM DetalleAlbaranEntrada " & _
                    " WHERE DetalleAlbaranEntrada.NPedido = '" & Replace(CStr(R.Item("NPedido")), "'", "''") & "' AND DetalleAlbaranEntrada.Origen = '" & Replace(CStr(ExtraeCampo(R.Item("Origen"), 0)), "'", "''") & "' AND DetalleAlbaranEntrada.NArticulo = '" & Replace(CStr(R.Item("NArticulo")), "'", "''") & "' AND ISNULL(DetalleAlbaranEntrada.Talla,'')='" & Replace(CStr(ExtraeCampo(R.Item("Talla"))), "'", "''") + "' AND ISNULL(DetalleAlbaranEntrada.Color,'')='" & Replace(CStr(ExtraeCampo(R.Item("Color"))), "'", "''") & "' AND isnull(DetalleAlbaranEntrada.NMedida,'')='" & Replace(CStr(ExtraeCampo(R.Item("NMedida"))), "'", "''") & "'", rs1)
                    ' An empty result counts as nothing served.
                    If rs1.Tables(0).Rows.Count > 0 Then ServidoDto = ExtraeCampo(rs1.Tables(0).Rows(0).Item("Servido"), 0) Else ServidoDto = 0.0
                    Cantidad = ExtraeCampo(R.Item("Cantidad"), 0)
                    ' A line is shown when something is still pending or when its ordered quantity
                    ' is negative. Ordered 10 with 4 served shows 6, and 10 with 10 served is
                    ' skipped. -3 with nothing served shows -3, but -3 with -5 served shows the
                    ' positive difference 2.
                    If Cantidad - ServidoDto > 0 Or Cantidad < 0 Then
                        FilaNueva = dgConceptos.Rows.Add
                        dgConceptos.Rows(FilaNueva).Cells(cOrigen.Name).Value = IIf(ExtraeCampo(R.Item("Origen"), 1) = 2, "Mat. Prima", "Artículo")
                        dgConceptos.Rows(FilaNueva).Cells(cNPedido.Name).Value = ExtraeCampo(R.Item("NPedido"))
                        dgConceptos.Rows(FilaNueva).Cells(cReferencia.Name).Value = ExtraeCampo(R.Item("Referencia"))
                        dgConceptos.Rows(FilaNueva).Cells(cCodBarras.Name).Value = ExtraeCampo(R.Item("CodBarras"))
                        dgConceptos.Rows(FilaNueva).Cells(cCodBarras2.Name).Value = ExtraeCampo(R.Item("CodBarras2"))
                        dgConceptos.Rows(FilaNueva).Cells(cReferenciaCliente.Name).Value = ExtraeCampo(R.Item("ReferenciaCliente"))
                        dgConceptos.Rows(FilaNueva).Cells(cCodBarrasCliente.Name).Value = ExtraeCampo(R.Item("CodBarrasCliente"))
                        dgConceptos.Rows(FilaNueva).Cells(cReferenciaProveedor.Name).Value = ExtraeCampo(R.Item("ReferenciaProveedor"))
                        dgConceptos.Rows(FilaNueva).Cells(cCodBarrasProveedor.Name).Value = ExtraeCampo(R.Item("CodBarrasProveedor"))
                        dgConceptos.Rows(FilaNueva).Cells(CMedida.Name).Value = ExtraeCampo(R.Item("NMedida"))
                        dgConceptos.Rows(FilaNueva).Cells(cCantidadMedida.Name).Value = CStr(ExtraeCampo(R.Item("CantidadMedida"), 1))
                        dgConceptos.Rows(FilaNueva).Cells(cArticulo.Name).Value = ExtraeCampo(R.Item("Concepto"))
                        dgConceptos.Rows(FilaNueva).Cells(cColor.Name).Value = ExtraeCampo(R.Item("Color"))
                        dgConceptos.Rows(FilaNueva).Cells(cTalla.Name).Value = ExtraeCampo(R.Item("Talla"))
                        dgConceptos.Rows(FilaNueva).Cells(cPrecio.Name).Value = Format(ExtraeCampo(R.Item("Precio")), Aplicacion.Decimales.DecimCompra)
                        dgConceptos.Rows(FilaNueva).Cells(cDto.Name).Value = ExtraeCampo(R.Item("Dto"))
                        dgConceptos.Rows(FilaNueva).Cells(cImporte.Name).Value = Format(ExtraeCampo(R.Item("Importe"), 0), Aplicacion.Decimales.DecimCompra)
                        ' Raw-material lines (origin 2) keep their article number padded to four
                        ' digits in the row Tag, so "7" becomes "0007". Other lines keep the
                        ' number as stored.
                        dgConceptos.Rows(FilaNueva).Tag = IIf(ExtraeCampo(R.Item("Origen"), 1) = 2, CStr(ExtraeCampo(R.Item("NArticulo"))).PadLeft(4, "0"), ExtraeCampo(R.Item("NArticulo")))
                        ' Lines with no VAT type get the first entry of the cTipoIva column list.
                        If ExtraeCampo(R.Item("NomIva")) <> "" Then
                            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cTipoIva.Name).Value = ExtraeCampo(R.Item("NomIva"))
                        Else
                            dgConceptos.Rows(dgConceptos.Rows.Count - 1).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
                        End If
                        If Cantidad - ServidoDto > 0 Then
                            dgConceptos.Rows(FilaNueva).Cells(cCantidad.Name).Value = Cantidad - ServidoDto
                        ElseIf Cantidad < 0 Then
                            dgConceptos.Rows(FilaNueva).Cells(cCantidad.Name).Value = Cantidad
                        End If
                    End If
                Next

                ' Blank separator row between orders, with its visible cells set to empty text.
                FilaNueva = dgConceptos.Rows.Add
                dgConceptos.Rows(FilaNueva).Cells(cCantidad.Name).Value = ""
                dgConceptos.Rows(FilaNueva).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(FilaNueva).Cells(cArticulo.Name).Value = ""
                dgConceptos.Rows(FilaNueva).Cells(cColor.Name).Value = ""
                dgConceptos.Rows(FilaNueva).Cells(cTalla.Name).Value = ""
                dgConceptos.Rows(FilaNueva).Cells(cPrecio.Name).Value = ""
                dgConceptos.Rows(FilaNueva).Cells(cDto.Name).Value = ""
                dgConceptos.Rows(FilaNueva).Cells(cImporte.Name).Value = ""
            Next

            ' Totals are computed once all orders are listed, and only then is TablaCargada set.
            CalculaImporte()
            TablaCargada = True
        End If

        ' This runs whether or not the header order was found, so the form always ends in edit
        ' mode with only Save and Cancel among the toolbar buttons enabled.
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        ' The new code replaces the order's code, is copied to NAlbaran, and NuevoAlbaran is set.
        lbCodigo.Text = AsignarCodigoPedido()
        NAlbaran = lbCodigo.Text
        NuevoAlbaran = True
    End Sub

    ''' <summary>
    ''' Shows the shipment (loaded by its code NAlbaran unless the caller gave one) and its lines.
    ''' A shipment not saved yet opens ready to be saved.
    ''' </summary>
    Private Sub CargarEmbarque()
        If Embarque Is Nothing Then Embarque = New clsEmbarque(NAlbaran)
        lbCodigo.Text = Embarque.NEmbarque
        dtFecha.Value = Embarque.FechaEmbarque
        txtObservaciones.Text = Embarque.Observaciones
        dgConceptos.Rows.Clear()
        ' Each line is copied field by field. The row Tag takes NArticulo without the four-digit
        ' padding that CargarPedido gives raw materials.
        For Each Linea As DataRow In Embarque.dtDetalleEmbarque.Rows
            Dim FilaNueva As Integer = dgConceptos.Rows.Add
            ' The grid's columns are named "c" and the line's field.
            For Each Campo As String In {"NPedido", "Referencia", "Color", "Talla", "Cantidad", "Precio", "Dto", "Importe"}
                dgConceptos.Rows(FilaNueva).Cells("c" & Campo).Value = ExtraeCampo(Linea(Campo))
            Next
            ' Origen is compared as text here, with "2" meaning raw material, whereas CargarPedido
            ' compares it as a number.
            dgConceptos.Rows(FilaNueva).Cells(cOrigen.Name).Value = IIf(ExtraeCampo(Linea("Origen")) = "2", "Mat. Prima", "Artículo")
            dgConceptos.Rows(FilaNueva).Cells(cArticulo.Name).Value = ExtraeCampo(Linea("Concepto"))
            dgConceptos.Rows(FilaNueva).Cells(CMedida.Name).Value = ExtraeCampo(Linea("NMedida"))
            dgConceptos.Rows(FilaNueva).Tag = ExtraeCampo(Linea("NArticulo"))
        Next
        CalculaImporte()
        ' A non-empty NEmbarqueModificando leaves the form in browse mode: the grid is read-only
        ' and New, Modify, Print and Close are enabled.
        Habilitar(Embarque.NEmbarqueModificando = "")
        Bloquear(Embarque.NEmbarqueModificando = "")
    End Sub


    Private Sub CargarDatosProveedor()
        Dim rs As New DataSet

        If txtNProveedor.Text <> "" Then
            ' An exact code is tried first, then the code padded with zeros to six digits ("12" is
            ' "000012"). Otherwise LIKE '%text' matches any code ending with the typed text, so "12"
            ' finds "0112" or "112", and a supplier is taken only when a single one matches.
            Dim SQLProveedor As String = "SELECT NProveedor as Codigo, Proveedores.Nombre, TiposIVA.Nombre AS NombreIVA, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Proveedores.FPago  FROM Proveedores LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON Proveedores.NIVA = TiposIVA.NIVA  WHERE NProveedor "
            Dim CodigoBuscado As String = Replace(Trim(txtNProveedor.Text), "'", "''")
            ' The same rs is passed on each try, and a later try runs only when the previous one
            ' returned no rows.
            ConsultaSQL(SQLProveedor + "= '" + CodigoBuscado + "'", rs)
            If rs.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor + "= '" + CodigoBuscado.PadLeft(6, "0"c) + "'", rs)
            If rs.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor + "LIKE '%" + CodigoBuscado + "'", rs)
            ' Zero matches and several matches are handled alike: the name is cleared and focus
            ' goes back to the code box.
            If rs.Tables(0).Rows.Count = 1 Then
                txtNProveedor.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Codigo"))
                lblNombre.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"))
                cbTipoIVA.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>")
                cbFormaPago.SelectedIndex = ExtraeCampo(rs.Tables(0).Rows(0).Item("FPago"), 0)
                ' Index 1 of cbFormaPago shows the payment-form code, its description and their
                ' buttons, and fills them from the supplier. Any other index hides them without
                ' clearing their text.
                If cbFormaPago.SelectedIndex = 1 Then
                    Me.lbNFPago.Visible = True
                    Me.lbFPago.Visible = True
                    Me.btnBuscarFPago.Visible = True
                    Me.btnFPago.Visible = True
                    lbNFPago.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("CPago"))
                    lbFPago.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("FormaPago"))
                Else
                    Me.lbNFPago.Visible = False
                    Me.lbFPago.Visible = False
                    Me.btnBuscarFPago.Visible = False
                    Me.btnFPago.Visible = False
                End If

                If cbTipoIVA.Items.Count > 0 Then
                    ' When the VAT type is at the first entry, the type flagged Predefinido=1 in
                    ' TiposIVA is used instead, and the first entry is kept when none is flagged.
                    ' From here on rs is reused, so supplier fields can no longer be read from it.
                    If cbTipoIVA.SelectedIndex = 0 Then
                        ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", rs)
                        If rs.Tables(0).Rows.Count > 0 Then
                            cbTipoIVA.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "<NINGUNO>")
                        Else
                            cbTipoIVA.SelectedIndex = 0
                        End If
                    End If
                End If

                If cbTipoRetencion.Items.Count > 0 Then
                    ' The same default rule applies to the retention type, using TiposRetencion.
                    If cbTipoRetencion.SelectedIndex = 0 Then
                        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", rs)
                        If rs.Tables(0).Rows.Count > 0 Then
                            cbTipoRetencion.Text = ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "<NINGUNO>")
                        Else
                            cbTipoRetencion.SelectedIndex = 0
                        End If
                    End If
                End If

                ' Called only after the payment form, VAT and retention fields have been set.
                GenerarVencimientos()

                cbSerie.Focus()
            Else
                lblNombre.Text = ""
                txtNProveedor.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True puts the toolbar in editing state, with Save and Cancel enabled and the other buttons
    ''' off. False enables New, Modify, Print and Close and disables Save and Cancel.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Enables or disables all editing controls together and sets editando to the same value. In
    ''' editing mode the grid uses RowHeaderSelect and is writable; otherwise it selects whole rows
    ''' and is read-only.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)

        If activo = True Then
            dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        GroupBox2.Enabled = activo
        gbGeneral.Enabled = activo
        GroupBox4.Enabled = activo

        editando = activo
        dgConceptos.ReadOnly = Not activo
        btnAñadirArticulo.Enabled = activo
        btnEliminarArticulo.Enabled = activo
        btnBuscarArticulo.Enabled = activo
        btnBuscarMateriaPrima.Enabled = activo
        dgVencimientos.Enabled = activo
        cbTipoIVA.Enabled = activo
        frFormaPago.Enabled = activo
        frVencimientos.Enabled = activo
        frResumen.Enabled = activo
    End Sub

End Class
