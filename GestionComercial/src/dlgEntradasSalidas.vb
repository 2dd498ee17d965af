''' <summary>
''' Shows the incoming (supplier) and outgoing (customer) delivery notes for one article, size and
''' colour, in two list views on separate tabs, each with quantity and amount totals below it. The
''' caller must set NArticulo, Articulo, Talla and Color before the form loads, because the load
''' handler reads them to fill the header labels and run both queries. CargaConfiguracion sizes the
''' size and colour columns from moduloSinTallaColor, and each filter method picks its SQL from the
''' same flag. The refresh button refills only the current tab's list, and the other button opens
''' the selected note in its own detail form through Principal.AbrirForm.
''' </summary>
Public Class dlgEntradasSalidas
    ''' <summary>
    ''' Article key matched against Articulos.NArticulo in both queries, with single quotes doubled
    ''' before it goes into the SQL text.
    ''' </summary>
    Public NArticulo As String
    ''' <summary>
    ''' Only shown in lbNombre and never used in a query.
    ''' </summary>
    Public Articulo As String
    ''' <summary>
    ''' Shown in lbTalla and always added to the WHERE clause as an equality, even when
    ''' moduloSinTallaColor is set.
    ''' </summary>
    Public Talla As String
    ''' <summary>
    ''' Shown in lbColor and always added to the WHERE clause as an equality, as Talla is.
    ''' </summary>
    Public Color As String

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only toggles visibility and does not requery; the filters read chFecha the next time they
    ''' run.
    ''' </summary>
    Private Sub chFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked Then
            Label43.Visible = True
            Label42.Visible = True
            dtDesde.Visible = True
            dtHasta.Visible = True
        Else
            Label43.Visible = False
            Label42.Visible = False
            dtDesde.Visible = False
            dtHasta.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Tab 0 holds the incoming notes and tab 1 the outgoing ones. Any other index does nothing.
    ''' </summary>
    Private Sub btnVerPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerPedido.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                FiltrarEntradas()
            Case 1
                FiltrarSalidas()
        End Select
    End Sub
    ''' <summary>
    ''' Fills TablaArt2 from DetalleAlbaran joined to Albaranes, Articulos and Clientes, one row per
    ''' note and price group, and writes the running totals to lbTotalCant2 and lbTotalImp2.
    ''' </summary>
    Private Sub FiltrarSalidas()
        Dim BS As New DataSet
        Dim BaseImp As New DataSet
        Dim strFiltro As String
        Dim strFecha As String
        Dim TotalImp As Double
        Dim TotalCant As Double
        ' Doubling quotes keeps a value such as O'Neil inside its literal, as O''Neil.
        strFiltro = " AND Articulos.NArticulo='" & Replace(NArticulo, "'", "''") & "'" & _
                    " AND DetalleAlbaran.Talla='" & Replace(Talla, "'", "''") & "'" & _
                    " and DetalleAlbaran.Color='" & Replace(Color, "'", "''") & "'"
        ' BETWEEN includes both end dates. When the box is unchecked strFecha stays Nothing, and
        ' VB concatenates that as an empty string, so the query runs without a date limit.
        If chFecha.Checked Then
            strFecha = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & _
            "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        End If
        ' Clearing first stops repeated refreshes from appending duplicate rows.
        TablaArt2.Items.Clear()
        ' With sizes and colours enabled, Talla and Color are selected and grouped on, so each
        ' combination in a note gets its own row.
        If Not moduloSinTallaColor Then
            ' Cant is Cantidad times CantidadMedida, with a null CantidadMedida counting as 1, and
            ' Pre is Precio per unit of measure, or 0 when CantidadMedida is 0. For example,
            ' Cantidad 3, CantidadMedida 2 and Precio 10 give Cant 6 and Pre 5. Grouping on Precio
            ' and CantidadMedida means one note with two prices yields two rows. Newest note
            ' numbers come first.
            ConsultaSQL(" SELECT Clientes.Nombre,Albaranes.Nalbaran,Albaranes.Fecha, " & _
                        " DetalleAlbaran.Talla,DetalleAlbaran.Color, " & _
                        " SUM(ISNULL(DetalleAlbaran.Importe, 0)) AS Imp, Case When DetalleAlbaran.CantidadMedida=0 then 0 else isNUll(DetalleAlbaran.Precio,0)/DetalleAlbaran.CantidadMedida End AS Pre, " & _
                        " SUM(isNUll(DetalleAlbaran.Cantidad,0)*isNUll(DetalleAlbaran.CantidadMedida,1))  AS Cant " & _
                        " FROM DetalleAlbaran LEFT OUTER JOIN " & _
                        " Albaranes ON DetalleAlbaran.NAlbaran = Albaranes.NAlbaran LEFT OUTER JOIN " & _
                        " Articulos ON DetalleAlbaran.NArticulo = Articulos.NArticulo  " & _
                        " LEFT OUTER JOIN " & _
                        " Clientes ON Albaranes.NCliente = Clientes.NCliente " & _
                        " WHERE " & _
                        " 1=1 " & _
                        strFiltro & strFecha & _
                        " GROUP BY Clientes.Nombre,Albaranes.Nalbaran,Albaranes.Fecha,DetalleAlbaran.Talla,DetalleAlbaran.Color,DetalleAlbaran.CantidadMedida,DetalleAlbaran.Precio Order By Albaranes.NAlbaran DESC", BS)
            ' An empty result leaves the list empty and both totals at 0.
            If BS.Tables(0).Rows.Count > 0 Then
                Dim D As New DataSetImp
                For Each DR As DataRow In BS.Tables(0).Rows
                    ' Each value goes through ExtraeCampo with a fallback of "" for text or 0 for
                    ' numbers. Subitems are added in column order: note number, date, name, size,
                    ' colour, quantity, price, amount, then the note number again.
                    TablaArt2.Items.Add(ExtraeCampo(DR.Item("NAlbaran"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Fecha"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Nombre"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Talla"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Color"), "", "dd/MM/yy"))
                    ' "#,##0.00" gives two decimals and a thousands separator, so 1234.5 shows as
                    ' 1,234.50 under the current culture's separators.
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Pre"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("NAlbaran"), "", "dd/MM/yy"))
                    ' Totals add up the unformatted values, so the two-decimal display rounding
                    ' does not build up across rows.
                    TotalCant += ExtraeCampo(DR.Item("Cant"), 0, "dd/MM/yy")
                    TotalImp += ExtraeCampo(DR.Item("Imp"), 0, "dd/MM/yy")
                Next
            End If
        Else
            ' Without sizes and colours, Talla and Color are neither selected nor grouped on, so a
            ' note's lines with the same price and measure merge into one row. strFecha and
            ' strFiltro are both AND terms, so their order here does not matter.
            ConsultaSQL(" SELECT Clientes.Nombre,Albaranes.Nalbaran,Albaranes.Fecha," & _
                        " SUM(ISNULL(DetalleAlbaran.Importe, 0)) AS Imp, SUM(ISNULL(DetalleAlbaran.Importe, 0)) AS Imp, Case When DetalleAlbaran.CantidadMedida=0 then 0 else isNUll(DetalleAlbaran.Precio,0)/DetalleAlbaran.CantidadMedida End AS Pre," & _
                        " SUM(isNUll(DetalleAlbaran.Cantidad,0)*isNUll(DetalleAlbaran.CantidadMedida,1))   AS Cant " & _
                        " FROM DetalleAlbaran LEFT OUTER JOIN " & _
                        " Albaranes ON DetalleAlbaran.NAlbaran = Albaranes.NAlbaran LEFT OUTER JOIN  " & _
                        " Articulos ON DetalleAlbaran.NArticulo = Articulos.NArticulo LEFT OUTER JOIN  " & _
                        " Clientes ON Albaranes.NCliente = Clientes.NCliente " & _
                        " WHERE 1=1 " & strFecha & strFiltro & _
                        " GROUP BY Clientes.Nombre,Albaranes.Fecha,Albaranes.Nalbaran,DetalleAlbaran.CantidadMedida,DetalleAlbaran.Precio Order By Albaranes.NAlbaran DESC", BS)
            If BS.Tables(0).Rows.Count > 0 Then
                Dim D As New DataSetImp
                For Each DR As DataRow In BS.Tables(0).Rows
                    TablaArt2.Items.Add(ExtraeCampo(DR.Item("NAlbaran"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Fecha"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Nombre"), "", "dd/MM/yy"))
                    ' Blank subitems keep quantity, price and amount under columns 5 to 7. Columns
                    ' 3 and 4 are collapsed by CargaConfiguracion.
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add("")
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add("")
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Pre"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("NAlbaran"), "", "dd/MM/yy"))
                    TotalCant += ExtraeCampo(DR.Item("Cant"), 0, "dd/MM/yy")
                    TotalImp += ExtraeCampo(DR.Item("Imp"), 0, "dd/MM/yy")
                Next
            End If
        End If

        ' Written even with no rows, so the labels then read 0.00.
        lbTotalCant2.Text = Format(TotalCant, "#,##0.00")
        lbTotalImp2.Text = Format(TotalImp, "#,##0.00")
    End Sub
    ''' <summary>
    ''' Fills TablaArt from DetalleAlbaranEntrada joined to AlbaranesEntrada, Articulos and
    ''' Proveedores, counting only lines whose CompraVenta is 'True', oldest note number first.
    ''' Totals go to lbTotalCant and lbTotalImp.
    ''' </summary>
    Private Sub FiltrarEntradas()
        Dim BS As New DataSet
        Dim BaseImp As New DataSet
        Dim strFiltro As String
        Dim strFecha As String
        Dim TotalImp As Double
        Dim TotalCant As Double
        strFiltro = " AND Articulos.NArticulo='" & Replace(NArticulo, "'", "''") & "'" & _
                    " AND DetalleAlbaranEntrada.Talla='" & Replace(Talla, "'", "''") & "'" & _
                    " and DetalleAlbaranEntrada.Color='" & Replace(Color, "'", "''") & "'"
        If chFecha.Checked Then
            strFecha = " AND AlbaranesEntrada.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & _
            "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        End If
        TablaArt.Items.Clear()
        If Not moduloSinTallaColor Then
            ' Unlike the outgoing query, Pre is the raw Precio, not divided by CantidadMedida, and
            ' CantidadMedida is not a grouping key. Imp wraps the whole SUM in ISNULL, so a group
            ' whose amounts are all null shows 0.
            ConsultaSQL(" SELECT Proveedores.Nombre,AlbaranesEntrada.Fecha,AlbaranesEntrada.NAlbaran," & _
                        " DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Color, " & _
                        " ISNULL(SUM(DetalleAlbaranEntrada.Importe), 0) AS Imp,isNUll(DetalleAlbaranEntrada.Precio,0) AS Pre," & _
                        " SUM(isNUll(DetalleAlbaranEntrada.Cantidad,0)*isNUll(DetalleAlbaranEntrada.CantidadMedida,1))  AS Cant " & _
                        " FROM DetalleAlbaranEntrada LEFT OUTER JOIN  " & _
                        " AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran = AlbaranesEntrada.NAlbaran LEFT OUTER JOIN  " & _
                        " Articulos ON DetalleAlbaranEntrada.NArticulo = Articulos.NArticulo LEFT OUTER JOIN  " & _
                        " Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor " & _
                        " WHERE " & _
                        " DetalleAlbaranEntrada.CompraVenta='True'  " & _
                        strFiltro & strFecha & _
                        " GROUP BY  Proveedores.Nombre,AlbaranesEntrada.NAlbaran,AlbaranesEntrada.Fecha," & _
                        " DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Precio" & _
                        " Order By AlbaranesEntrada.NAlbaran", BS)
            If BS.Tables(0).Rows.Count > 0 Then
                Dim D As New DataSetImp
                For Each DR As DataRow In BS.Tables(0).Rows
                    ' This list has eight columns, without the trailing repeat of the note number
                    ' that TablaArt2 gets.
                    TablaArt.Items.Add(ExtraeCampo(DR.Item("NAlbaran"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Fecha"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Nombre"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Talla"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Color"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Pre"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    TotalCant += ExtraeCampo(DR.Item("Cant"), 0, "dd/MM/yy")
                    TotalImp += ExtraeCampo(DR.Item("Imp"), 0, "dd/MM/yy")
                Next
            End If
        Else
            ' Articulos is joined with INNER JOIN here, but the Articulos.NArticulo equality in
            ' strFiltro already drops unmatched lines in both branches.
            ConsultaSQL(" SELECT Proveedores.Nombre,AlbaranesEntrada.Fecha,AlbaranesEntrada.NAlbaran," & _
                        " ISNULL(SUM(DetalleAlbaranEntrada.Importe), 0) AS Imp,isNUll(DetalleAlbaranEntrada.Precio,0) AS Pre," & _
                        " SUM(isNUll(DetalleAlbaranEntrada.Cantidad,0)*isNUll(DetalleAlbaranEntrada.CantidadMedida,1))  AS Cant " & _
                        " FROM DetalleAlbaranEntrada LEFT OUTER JOIN " & _
                        " AlbaranesEntrada ON DetalleAlbaranEntrada.NAlbaran = AlbaranesEntrada.NAlbaran INNER JOIN " & _
                        " Articulos ON DetalleAlbaranEntrada.NArticulo = Articulos.NArticulo LEFT OUTER JOIN  " & _
                        " Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor " & _
                        " WHERE DetalleAlbaranEntrada.CompraVenta='True' " & strFecha & strFiltro & _
                        " GROUP BY  Proveedores.Nombre,AlbaranesEntrada.NAlbaran,AlbaranesEntrada.Fecha,DetalleAlbaranEntrada.Precio Order By AlbaranesEntrada.NAlbaran", BS)
            If BS.Tables(0).Rows.Count > 0 Then
                Dim D As New DataSetImp
                For Each DR As DataRow In BS.Tables(0).Rows
                    TablaArt.Items.Add(ExtraeCampo(DR.Item("NAlbaran"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Fecha"), "", "dd/MM/yy"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(ExtraeCampo(DR.Item("Nombre"), "", "dd/MM/yy"))
                    ' Placeholders for the collapsed size and colour columns, as in the outgoing
                    ' list.
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add("")
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add("")
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Pre"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt.Items(TablaArt.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(DR.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    TotalCant += ExtraeCampo(DR.Item("Cant"), 0, "dd/MM/yy")
                    TotalImp += ExtraeCampo(DR.Item("Imp"), 0, "dd/MM/yy")
                Next
            End If
        End If

        lbTotalCant.Text = Format(TotalCant, "#,##0.00")
        lbTotalImp.Text = Format(TotalImp, "#,##0.00")

    End Sub
    ''' <summary>
    ''' Column widths are set before the lists are filled, and both lists load at once, so each tab
    ''' is ready without pressing refresh.
    ''' </summary>
    Private Sub dlgEntradasSalidas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargaConfiguracion()
        lbNombre.Text = Articulo
        lbTalla.Text = Talla
        lbColor.Text = Color
        FiltrarEntradas()
        FiltrarSalidas()
    End Sub
    ''' <summary>
    ''' Columns 3 and 4 hold size and colour in both lists. Width 80 shows them and width 0 hides
    ''' them, keeping the column indexes the filters rely on.
    ''' </summary>
    Private Sub CargaConfiguracion()
        If Not moduloSinTallaColor Then
            TablaArt.Columns.Item(3).Width = 80
            TablaArt.Columns.Item(4).Width = 80
            TablaArt2.Columns.Item(3).Width = 80
            TablaArt2.Columns.Item(4).Width = 80
        Else
            TablaArt.Columns.Item(3).Width = 0
            TablaArt.Columns.Item(4).Width = 0
            TablaArt2.Columns.Item(3).Width = 0
            TablaArt2.Columns.Item(4).Width = 0
        End If
    End Sub
    ''' <summary>
    ''' The first column's text is the note number, which is passed to the detail form. Nothing
    ''' happens when no row is selected.
    ''' </summary>
    Private Sub btnVerAlbaran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaran.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                Dim DSAlb As New DataSet
                If TablaArt.SelectedItems.Count > 0 Then
                    Dim Entrada As New dlgDetalleAlbaranEntrada
                    Entrada.NAlbaran = TablaArt.SelectedItems.Item(0).Text
                    ' The header lookup only supplies the Archivado and Facturado flags. If no
                    ' header row matches, they are left unset and the form still opens.
                    ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" & Replace(TablaArt.SelectedItems.Item(0).Text, "'", "''") & "'", DSAlb)
                    If DSAlb.Tables(0).Rows.Count > 0 Then
                        Entrada.Archivado = ExtraeCampo(DSAlb.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy")
                        ' A note counts as invoiced when its NFactura is non-empty.
                        Entrada.Facturado = IIf(ExtraeCampo(DSAlb.Tables(0).Rows(0).Item("NFactura"), "", "dd/MM/yy") = "", False, True)
                    End If
                    ' The tab title is "Alb. Ent. " followed by the note number.
                    Principal.AbrirForm(Entrada, "Alb. Ent. " & Entrada.NAlbaran)
                End If
            ' The outgoing note form gets only the number and loads the rest itself. No header
            ' lookup is done on this side.
            Case 1
                Dim DSAlb As New DataSet
                If TablaArt2.SelectedItems.Count > 0 Then
                    Dim Alb As New frmDetalleAlbaran
                    Alb.NAlbaranCargar = TablaArt2.SelectedItems.Item(0).Text
                    Principal.AbrirForm(Alb, "Albarán " & Alb.NAlbaranCargar)
                End If
        End Select
    End Sub

End Class
