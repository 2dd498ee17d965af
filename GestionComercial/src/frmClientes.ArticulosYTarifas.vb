' Shows a client's purchase history and edits the client's price list and tariff. Two methods fill
' list views with the client's invoiced lines and ordered lines within a date range, optionally
' for one article reference, and show the summed amount. TablaTarifas takes articles picked in a
' search dialog: one row per article when it has unique prices, otherwise one row per colour and
' size combination found in stock, skipping rows already present. Editing column index 5 hooks a
' TextChanged handler on the grid's editing control, which a cell content click removes. Other
' handlers assign or clear the tariff, export clients to the tpv and format input boxes.
Imports GestionComercial.ModuloComun
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the grid editing control while editingControlNum_TextChanged is attached, so the
    ''' handler can be detached from the same instance later.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl

    Friend WithEvents TablaArticulos As System.Windows.Forms.ListView
    Friend WithEvents lbArticulosTotal As System.Windows.Forms.Label
    Friend WithEvents dtArticulosFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtArticulosInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbRefTarifa As System.Windows.Forms.Label
    Friend WithEvents lbTarifa As System.Windows.Forms.Label

    ''' <summary>
    ''' Rebuilds TablaArticulos from scratch on each call. The WHERE clause is assembled as text:
    ''' the client code and the optional reference have single quotes doubled before concatenation,
    ''' and the dates are sent as dd/MM/yyyy literals, so the database must read them day first.
    ''' </summary>
    Private Sub GeneraTablaArticulos()
        Dim SQL As String = ""
        Dim sSerie As String = ""
        Dim total As Double = 0
        ' BETWEEN includes both ends, so invoices dated on the start or end day are listed.
        SQL = SQL & " AND (Facturas.Fecha BETWEEN '" & dtArticulosInicio.Value.ToString("dd/MM/yyyy") & "' AND '" & dtArticulosFin.Value.ToString("dd/MM/yyyy") & "')"
        If Not Aplicacion.MostrarSeriesOcultas Then
            ' isnull makes an invoice whose series has no SeriesFacturas row count as visible. The
            ' series is the first character of the invoice number, joined in the query below.
            sSerie = " AND isnull(SeriesFacturas.OcultarSerie,0)=0"
        End If

        If ckArticulo.Checked Then
            SQL = SQL & " AND DetalleFactura.Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "' "
        End If
        Dim ds As New DataSet
        Dim oRow As DataRow
        Dim Item As ListViewItem
        total = 0
        TablaArticulos.BeginUpdate()
        TablaArticulos.Items.Clear()
        ' Lines with an empty NArticulo are excluded. Ordering by invoice and concept number keeps
        ' each invoice's lines together in entry order.
        ConsultaSQL("SELECT DetalleFactura.*,Facturas.Fecha,Articulos.Referencia2 FROM DetalleFactura " & _
                        "LEFT OUTER JOIN Articulos ON Articulos.NArticulo=DetalleFactura.NArticulo " & _
                        "INNER JOIN Facturas ON DetalleFactura.NFactura=Facturas.NFactura " & _
                        "LEFT OUTER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(Facturas.NFactura,1,1) " & _
                        "WHERE Facturas.NCliente='" & Replace(txtCodigo.Text, "'", "''") & "' AND DetalleFactura.NArticulo<>'' " & SQL & sSerie & " ORDER BY DetalleFactura.NFactura,DetalleFactura.NConcepto", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            For Each oRow In ds.Tables(0).Rows
                ' Sub-items must be added in the same order as the list view's columns: reference,
                ' concept, size, colour, quantity, price, discount, second discount (left
                ' unformatted), amount, date, invoice number, Referencia2.
                Item = TablaArticulos.Items.Add(ExtraeCampo(oRow("Referencia"), ""))
                Item.SubItems.Add(ExtraeCampo(oRow("Concepto"), ""))
                Item.SubItems.Add(ExtraeCampo(oRow("Talla"), ""))
                Item.SubItems.Add(ExtraeCampo(oRow("Color"), ""))
                Item.SubItems.Add(ExtraeCampo(oRow("Cantidad"), ""))
                Item.SubItems.Add(Format(ExtraeCampo(oRow("Precio"), 0), "0.00"))
                Item.SubItems.Add(Format(ExtraeCampo(oRow("Dto"), 0), "0.00"))
                Item.SubItems.Add(ExtraeCampo(oRow("Dto2"), 0))
                Item.SubItems.Add(Format(ExtraeCampo(oRow("Importe"), 0), "0.00"))
                Item.SubItems.Add(ExtraeCampo(oRow("Fecha")))
                Item.SubItems.Add(ExtraeCampo(oRow("NFactura")))
                Item.SubItems.Add(ExtraeCampo(oRow("Referencia2"), ""))
                Item = Nothing
                ' Sums the raw Importe rather than the formatted text, with null counted as 0. For
                ' example, 10.5 and 4.25 give a label of 14.75.
                total = total + ExtraeCampo(oRow("Importe"), 0)
            Next
        End If
        lbArticulosTotal.Text = total.ToString("0.00")
        TablaArticulos.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same as GeneraTablaArticulos for orders: it uses the order date range, the ckArticulo2
    ''' reference filter and the SeriesPedidos hidden flag, and fills tablaArticulosPedidos and
    ''' lbTotalPedidos.
    ''' </summary>
    Private Sub GeneraTablaArticulosPedidos()
        Dim SQL As String = ""
        Dim sSerie As String = ""
        Dim total As Double = 0
        SQL = SQL & " AND (Pedidos.FechaPedido BETWEEN '" & dtDesdePedido.Value.ToString("dd/MM/yyyy") & "' AND '" & dtHastaPedido.Value.ToString("dd/MM/yyyy") & "')"
        If Not Aplicacion.MostrarSeriesOcultas Then
            sSerie = " AND isnull(SeriesPedidos.OcultarSerie,0)=0"
        End If

        If ckArticulo2.Checked Then
            SQL = SQL & " AND ArticulosPedidos.Referencia='" & Replace(txtRefArticuloP.Text, "'", "''") & "' "

        End If
        Dim ds As New DataSet
        Dim oRow As DataRow
        Dim Item As ListViewItem
        total = 0
        tablaArticulosPedidos.BeginUpdate()
        tablaArticulosPedidos.Items.Clear()
        ConsultaSQL("SELECT ArticulosPedidos.*,Pedidos.FechaPedido,Articulos.Referencia2 FROM ArticulosPedidos " & _
                    " LEFT OUTER JOIN Articulos ON Articulos.NArticulo=ArticulosPedidos.NArticulo " & _
                    " INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido" & _
                    " LEFT OUTER JOIN SeriesPedidos ON SeriesPedidos.Serie=Substring(Pedidos.NPedido,1,1)" & _
                    " WHERE Pedidos.NCliente='" & Replace(txtCodigo.Text, "'", "''") & "' AND  ArticulosPedidos.NArticulo<>'' " & SQL & sSerie & " ORDER BY ArticulosPedidos.NPedido,ArticulosPedidos.NConcepto", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            For Each oRow In ds.Tables(0).Rows
                Item = tablaArticulosPedidos.Items.Add(ExtraeCampo(oRow("Referencia"), ""))

                Item.SubItems.Add(ExtraeCampo(oRow("Concepto"), ""))
                Item.SubItems.Add(ExtraeCampo(oRow("Talla"), ""))
                Item.SubItems.Add(ExtraeCampo(oRow("Color"), ""))
                Item.SubItems.Add(ExtraeCampo(oRow("Cantidad"), ""))
                Item.SubItems.Add(Format(ExtraeCampo(oRow("Precio"), 0), "0.00"))
                Item.SubItems.Add(Format(ExtraeCampo(oRow("Dto"), 0), "0.00"))
                Item.SubItems.Add(ExtraeCampo(oRow("Dto2"), 0))
                Item.SubItems.Add(Format(ExtraeCampo(oRow("Importe"), 0), "0.00"))
                Item.SubItems.Add(ExtraeCampo(oRow("FechaPedido")))
                Item.SubItems.Add(ExtraeCampo(oRow("NPedido")))
                Item.SubItems.Add(ExtraeCampo(oRow("Referencia2"), ""))
                Item = Nothing
                total = total + ExtraeCampo(oRow("Importe"), 0)
            Next
        End If
        lbTotalPedidos.Text = total.ToString("0.00")
        tablaArticulosPedidos.EndUpdate()

    End Sub
    ''' <summary>
    ''' An empty Codigo after the dialog closes means nothing was picked. The query pairs the
    ''' article with each distinct colour and size in StockArticulos, so an article with no stock
    ''' rows returns nothing and adds no row.
    ''' </summary>
    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Dim f As New dlgBuscadorArticulos
        f.Owner = Me
        f.ShowDialog()

        If f.Codigo <> "" Then
            Dim dt As New DataTable
            ConsultaSQL("Select T1.Talla,T1.Color,Articulos.* from Articulos INNER JOIN ( SELECT NArticulo,Talla,Color FROM StockArticulos GROUP BY NArticulo,Talla,Color ) AS T1 ON Articulos.NArticulo=T1.NArticulo WHERE Articulos.NArticulo='" & Replace(f.Codigo, "'", "''") & "'", dt, -1)
            If dt.Rows.Count > 0 Then
                Dim fila As DataRow = dt.Rows(0)

                ' PreciosUnicos is read from the first row, and a null value counts as True. In
                ' that case one row with blank colour and size and a zero price is added.
                If ExtraeCampo(fila("PreciosUnicos"), True, "dd/MM/yy") = True Then
                    Dim existe As Boolean
                    Dim row As DataGridViewRow
                    For Each row In TablaTarifas.Rows
                        ' For unique-price articles, duplicates are detected by article number
                        ' alone, in cell 0.
                        If CStr(row.Cells(0).Value) = CStr(ExtraeCampo(fila("NArticulo"))) Then
                            existe = True
                            Exit For
                        End If
                    Next

                    If existe = False Then
                        Dim n As Integer = TablaTarifas.Rows.Add()
                        TablaTarifas.Rows(n).Cells(Me.cNArticulo.Name).Value = ExtraeCampo(fila("NArticulo"))
                        TablaTarifas.Rows(n).Cells(Me.cReferencia.Name).Value = ExtraeCampo(fila("Referencia"))
                        TablaTarifas.Rows(n).Cells(Me.cArticulo.Name).Value = ExtraeCampo(fila("Nombre"))
                        TablaTarifas.Rows(n).Cells(Me.cColor.Name).Value = ""
                        TablaTarifas.Rows(n).Cells(Me.cTalla.Name).Value = ""
                        TablaTarifas.Rows(n).Cells(Me.cPrecio.Name).Value = 0
                        TablaTarifas.Rows(n).Cells(Me.cPrecioUnico.Name).Value = True
                    End If
                    existe = False
                Else
                    For Each fila In dt.Rows
                        Dim existe As Boolean
                        Dim row As DataGridViewRow
                        For Each row In TablaTarifas.Rows
                            ' Rows are written by column name but read back here by index, so
                            ' cells 3 and 4 must be the colour and size columns for this duplicate
                            ' check to match.
                            If CStr(row.Cells(0).Value) = ExtraeCampo(fila("NArticulo")) And CStr(row.Cells(3).Value) = ExtraeCampo(fila("Color")) And CStr(row.Cells(4).Value) = ExtraeCampo(fila("Talla")) Then
                                existe = True
                                Exit For
                            End If
                        Next

                        If existe = False Then
                            Dim n As Integer = TablaTarifas.Rows.Add()
                            TablaTarifas.Rows(n).Cells(Me.cNArticulo.Name).Value = ExtraeCampo(fila("NArticulo"))
                            TablaTarifas.Rows(n).Cells(Me.cReferencia.Name).Value = ExtraeCampo(fila("Referencia"))
                            TablaTarifas.Rows(n).Cells(Me.cArticulo.Name).Value = ExtraeCampo(fila("Nombre"))
                            TablaTarifas.Rows(n).Cells(Me.cColor.Name).Value = ExtraeCampo(fila("Color"))
                            TablaTarifas.Rows(n).Cells(Me.cTalla.Name).Value = ExtraeCampo(fila("Talla"))
                            TablaTarifas.Rows(n).Cells(Me.cPrecio.Name).Value = 0
                            TablaTarifas.Rows(n).Cells(Me.cPrecioUnico.Name).Value = False
                        End If
                        ' A variable declared inside a loop without an initializer keeps its value
                        ' between iterations in VB. Without this reset, one match would block
                        ' every later combination.
                        existe = False
                    Next
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Detaches the TextChanged handler from the last captured editing control.
    ''' </summary>
    Private Sub TablaTarifas_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaTarifas.CellContentClick
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' Only attaches when the first selected cell is in column index 5. A handler is added each
    ''' time editing starts there.
    ''' </summary>
    Private Sub TablaTarifas_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles TablaTarifas.EditingControlShowing
        If TablaTarifas.SelectedCells.Count > 0 Then
            If TablaTarifas.SelectedCells(0).ColumnIndex = 5 Then
                EditingControlNum = e.Control

                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub


    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes the editing control to FormatoTextBox with the same argument that txtDto uses.
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnEliminarTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarTarifa.Click
        ' Always removes the first selected row, because the SelectedRows collection shrinks after
        ' each removal. The loop ends when no row is selected.
        Do Until TablaTarifas.SelectedRows.Count = 0
            TablaTarifas.Rows.Remove(TablaTarifas.SelectedRows(0))
        Loop

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click

        ' Answering No aborts before any dialog opens.
        If MsgBox("Se van a exportar los clientes al tpv, se borrarán todos los existentes. ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim f As New dlgTipoEnvioTPV
        f.Owner = Me
        f.tipo = 1
        ' Type 1 is passed to the send-type dialog, and the progress dialog opens only if that
        ' dialog sets ok.
        f.ShowDialog()

        If f.ok Then
            Dim t As New dlgBarraProg
            t.tipoEnvio = 1 ' clientes (0 is articles, frmArticulos)
            t.tipo = 1
            t.Owner = Me
            t.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The Tarifas query runs even if the search is cancelled. When no tariff matches f.Codigo, the
    ''' labels keep their previous values. Tag stores the tariff code and Text shows its reference;
    ''' a null currency name is shown as EURO.
    ''' </summary>
    Private Sub btnBuscarTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTarifa.Click
        Dim f As New dlgBuscador
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Tarifas
        f.ShowDialog()

        Dim dt As New DataTable
        ConsultaSQL("SELECT Divisas.Nombre AS Divisa FROM Tarifas LEFT OUTER JOIN Divisas ON Tarifas.NDivisa = Divisas.NDivisa  WHERE NTarifa='" & Replace(f.Codigo, "'", "''") & "'", dt, -1)
        If dt.Rows.Count > 0 Then
            Me.lbDivisaTarifa.Text = ExtraeCampo(dt.Rows(0)("Divisa"), "EURO")
            Me.lbRefTarifa.Tag = f.Codigo
            Me.lbRefTarifa.Text = f.Referencia
            Me.lbTarifa.Text = f.Nombre
        End If

    End Sub

    Private Sub btnQuitarTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarTarifa.Click
        ' An empty Tag marks the client as having no tariff, and the label shows <NINGUNA>.
        lbRefTarifa.Tag = ""
        lbRefTarifa.Text = ""
        lbDivisaTarifa.Text = ""
        Me.lbTarifa.Text = "<NINGUNA>"
    End Sub

    Private Sub txtNombreComercial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombreComercial.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDto.TextChanged
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtCodigo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.LostFocus
        ' Left-pads the code with zeros to six characters, so "42" becomes "000042". Longer codes
        ' are left unchanged.
        txtCodigo.Text = txtCodigo.Text.PadLeft(6, "0"c)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ' Formats the code box through FormatoTextBox with argument 1 on every keystroke. Padding
        ' happens only when focus leaves the box.
        FormatoTextBox(sender, 1)
    End Sub
End Class
