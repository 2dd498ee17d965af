' Builds a filtered list of catalogue articles by size and colour and shows it in a report viewer.
' It has three modes: plain, valued at cost, or valued at a chosen tariff's sale price. Each
' filter checkbox shows its panel, and the search dialogs and lookup routines fill the labels,
' text boxes and Tag values that btnFiltrar_Click later reads. btnFiltrar_Click turns the checked
' filters into a SQL condition and a readable summary, runs the query and copies each row into the
' DataSetImp tables ListadoArticulos and FTArticulosEtiquetas, adding up to twenty printable
' characteristic values, then binds the matching report. The tariff combo is loaded once, when the
' form loads.
Imports Controld.Classes
Public Class frmListadoArticulos

    ''' <summary>
    ''' Showing the date panel and focusing dtDesde lets the user type the range at once. Hiding the
    ''' panel does not reset the dates, but btnFiltrar_Click reads them only while the box is
    ''' checked.
    ''' </summary>
    Private Sub ckFechaCreacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaCreacion.CheckedChanged
        If ckFechaCreacion.Checked Then
            PanelFecha.Visible = True
            dtDesde.Focus()
        Else
            PanelFecha.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enter on an empty box opens the article search dialog, and Enter with text typed looks the
    ''' reference up directly; either way CargarDatosArticulo then resolves the reference into a
    ''' name and an article number.
    ''' </summary>
    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim f As New dlgBuscadorArticulos
                f.Owner = Me
                f.ShowDialog()
                ' Only an accepted dialog copies its reference and code into the box; the dialog
                ' is disposed whichever way it closed.
                If f.OK Then
                    txtRefArticulo.Text = f.Referencia
                    txtRefArticulo.Tag = f.Codigo
                    CargarDatosArticulo()
                End If
                f.Dispose()
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub

    ''' <summary>
    ''' FormatoTextBox applies the Referencia format on every change. When the text becomes empty,
    ''' the Tag holding the article number is cleared too, so an old number does not outlive its
    ''' reference.
    ''' </summary>
    Private Sub txtRefArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, Formatos.Referencia)
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Looks up the typed reference in Articulos. On a match it stores NArticulo in the text box
    ''' Tag, rewrites the text with the stored Referencia and shows Nombre in lbNomArticulo. No
    ''' match or empty text clears both the name label and the Tag and leaves the typed text as it
    ''' is.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim ds As New DataSet
        If txtRefArticulo.Text <> "" Then
            ' Single quotes are doubled so that a reference such as O'Neil stays inside the SQL
            ' literal; the result is then read through ds.Tables(0).
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' If several rows share the reference, only the first one is used.
                txtRefArticulo.Tag = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub

    ''' <summary>
    ''' Same flow as pressing Enter on an empty reference box, but it works when the box is already
    ''' filled; the chosen reference replaces whatever was typed.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim f As New dlgBuscadorArticulos()
        Dim ds As New DataSet
        f.Owner = Me
        f.ShowDialog()
        If f.OK Then
            txtRefArticulo.Text = f.Referencia
            txtRefArticulo.Tag = f.Codigo
            CargarDatosArticulo()
        End If
    End Sub

    ''' <summary>
    ''' The article panel and its focus follow the checkbox, as with the date panel;
    ''' btnFiltrar_Click ignores the reference while the box is unchecked.
    ''' </summary>
    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the report in four stages: the filter text and SQL fragment, the article query for
    ''' the selected mode, the row-by-row copy into dsImp with label characteristics, and the choice
    ''' of report class. Condiciones2 collects one readable line per checked filter for the report,
    ''' and Cadena collects the matching " AND ..." clauses appended after each query's fixed WHERE.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Dim selrpt As Object
        Dim sql, Condiciones2 As String
        Dim dsImp As New DataSetImp
        Dim dtListadoArticulos As New DataTable
        Dim dtListadoArticulos2 As New DataTable
        Dim drCaracteristica As DataRow
        Dim Cadena As String = ""

        Condiciones2 = ""

        ' Each filter follows the same pattern. When its checkbox is on, a non-empty value adds a
        ' caption line and a clause. An empty value still adds a bare line break to the caption
        ' but no clause, so it filters nothing.
        If ckArticulo.Checked Then
            Condiciones2 = Condiciones2 & IIf(txtRefArticulo.Text <> "", "Artículo: " & txtRefArticulo.Text & " - " & lbNomArticulo.Text, "") & vbCrLf
            ' LIKE is used without adding wildcards, so the reference matches exactly unless the
            ' user typed % or _ in it.
            Cadena = Cadena & IIf(txtRefArticulo.Text <> "", " AND Articulos.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        If ckFechaCreacion.Checked Then
            Condiciones2 = Condiciones2 & " Creados Entre las Fechas: '" & dtDesde.Value.ToString("dd/MM/yyyy") & "' y '" & dtHasta.Value.ToString("dd/MM/yyyy") & "'" & vbCrLf
            ' The upper bound gets " 23:59:59" so that articles created at any time on the last
            ' day are included, rather than only those created at midnight at its start. The
            ' caption uses ToString and the SQL uses Format, both with the dd/MM/yyyy pattern.
            Cadena = Cadena & " AND Articulos.FechaCreacion BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & " 23:59:59' "
        End If


        ' The category, family, subfamily, brand, quality and season filters compare the Tag code
        ' set by their search dialog, while the emptiness test is made on the visible reference
        ' label.
        If ckCategoria.Checked Then
            Condiciones2 = Condiciones2 & IIf(lbRefCategoria.Text <> "", "Categoria: " & lbRefCategoria.Text & " - " & lbCategoria.Text, "") & vbCrLf
            Cadena = Cadena & IIf(lbRefCategoria.Text <> "", " AND Articulos.NCategoria='" & CStr(lbRefCategoria.Tag) & "'", "")
        End If

        If ckFamilia.Checked Then
            Condiciones2 = Condiciones2 & IIf(lbRefFamilia.Text <> "", "Familia: " & lbRefFamilia.Text & " - " & lbFamilia.Text, "") & vbCrLf
            Cadena = Cadena & IIf(lbRefFamilia.Text <> "", " AND Articulos.NFamilia='" & CStr(lbRefFamilia.Tag) & "'", "")
            ' Subfamily is checked only inside the family block, so checking Subfamilia without
            ' Familia adds neither a caption nor a clause.
            If ckSubfamilia.Checked Then
                Condiciones2 = Condiciones2 & IIf(lbRefSubfamilia.Text <> "", "Subfamilia: " & lbRefSubfamilia.Text & " - " & lbSubfamilia.Text, "") & vbCrLf
                Cadena = Cadena & IIf(lbRefSubfamilia.Text <> "", " AND Articulos.NSubfamilia='" & CStr(lbRefSubfamilia.Tag) & "'", "")
            End If
        End If

        If ckMarca.Checked Then
            Condiciones2 = Condiciones2 & IIf(lbRefMarca.Text <> "", "Marca: " & lbRefMarca.Text & " - " & lbMarca.Text, "") & vbCrLf
            Cadena = Cadena & IIf(lbRefMarca.Text <> "", " AND Articulos.NMarca='" & CStr(lbRefMarca.Tag) & "'", "")
        End If

        If ckCalidad.Checked Then
            Condiciones2 = Condiciones2 & IIf(lbRefCalidad.Text <> "", "Calidad: " & lbRefCalidad.Text & " - " & lbCalidad.Text, "") & vbCrLf
            Cadena = Cadena & IIf(lbRefCalidad.Text <> "", " AND Articulos.NCalidad='" & CStr(lbRefCalidad.Tag) & "'", "")
        End If

        If ckTemporada.Checked Then
            Condiciones2 = Condiciones2 & IIf(lbRefTemporada.Text <> "", "Temporada: " & lbRefTemporada.Text & " - " & lbTemporada.Text, "") & vbCrLf
            Cadena = Cadena & IIf(lbRefTemporada.Text <> "", " AND Articulos.NTemporada='" & CStr(lbRefTemporada.Tag) & "'", "")
        End If

        ' The client number is taken from the text box as typed, or as rewritten by
        ' CargarDatosCliente, with its quotes doubled.
        If ckCliente.Checked Then
            Condiciones2 = Condiciones2 & IIf(txtNCliente.Text <> "", "Cliente: " & txtNCliente.Text & " - " & lbCliente.Text, "") & vbCrLf
            Cadena = Cadena & IIf(txtNCliente.Text <> "", " AND NCliente = '" & Replace(txtNCliente.Text, "'", "''") & "'", "")
        End If


        ' Articulo, Talla and Color hold the current row's key. Articulo2, Talla2 and Color2 hold
        ' the previous row's key, which is used to avoid adding a second label row for the same
        ' key.
        Dim Articulo, Color, Talla As String
        Dim drListadoArticulos As DataRow
        Dim Articulo2, Color2, Talla2 As String


        ' The three modes share the same loop shape. They differ in the SQL columns and in which
        ' numeric slot of AddListadoArticulosRow receives a price.
        If rbNoValorado.Checked Then
            ' T1 groups StockArticulos by article, size, colour and barcodes, giving one row per
            ' distinct combination however many stock records exist. The LEFT JOIN to
            ' ReferenciasClientes keeps combinations that have no client reference (with null
            ' client columns) and yields one row per client reference when there are several.
            ' Discontinued articles are excluded, and a null Descatalogado counts as '0'.
            sql = "SELECT Articulos.NArticulo,Articulos.Referencia,Articulos.Nombre,T1.Talla,T1.Color,T1.CodBarras,T1.CodBarras2,ReferenciasClientes.CodBarras as CodBarrasCli,ReferenciasClientes.NCliente FROM Articulos INNER JOIN (SELECT NArticulo,Talla,Color,CodBarras,CodBarras2 FROM StockArticulos GROUP BY NArticulo,Talla,Color,CodBarras,CodBarras2) as T1 ON Articulos.NArticulo = T1.NArticulo LEFT OUTER JOIN ReferenciasClientes ON T1.NArticulo = ReferenciasClientes.NArticulo AND T1.Talla = ReferenciasClientes.Talla AND T1.Color = ReferenciasClientes.Color WHERE ISNULL(Articulos.Descatalogado,'0')='0' " & Cadena

            ConsultaSQL(sql, dtListadoArticulos2, -1)

            For Each drListadoArticulos In dtListadoArticulos2.Rows

                Articulo = ExtraeCampo(drListadoArticulos("NArticulo"), "", "dd/MM/yy")
                Talla = ExtraeCampo(drListadoArticulos("Talla"), "", "dd/MM/yy")
                Color = ExtraeCampo(drListadoArticulos("Color"), "", "dd/MM/yy")

                ' Plain mode passes zero in all nine numeric slots between CodBarras2 and
                ' CodBarrasCli.
                dsImp.ListadoArticulos.AddListadoArticulosRow(Articulo, ExtraeCampo(drListadoArticulos("Referencia"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Nombre"), "", "dd/MM/yy"), Talla, Color, ExtraeCampo(drListadoArticulos("CodBarras"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("CodBarras2"), "", "dd/MM/yy"), 0, 0, 0, 0, 0, 0, 0, 0, 0, ExtraeCampo(drListadoArticulos("CodBarrasCli"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("NCliente"), "", "dd/MM/yy"))

                ' Fetches the printable characteristics for this article, size and colour, ordered
                ' by NumImpresion, into dtListadoArticulos, which is reused for every row.
                ConsultaSQL("Select * from CaracteristicasArticulosCompraVenta where nArticulo='" & Replace(Articulo, "'", "''") & "' and talla='" & Replace(Talla, "'", "''") & "' and color='" & Replace(Color, "'", "''") & "' order by NumImpresion", dtListadoArticulos, -1)
                Dim valor1, valor2, valor3, valor4, valor5, valor6, valor7, valor8, valor9 As String
                Dim valor10, valor11, valor12, valor13, valor14, valor15, valor16, valor17, valor18, valor19, valor20 As String
                valor1 = ""
                valor2 = ""
                valor3 = ""
                valor4 = ""
                valor5 = ""
                valor6 = ""
                valor7 = ""
                valor8 = ""
                valor9 = ""
                valor10 = ""
                valor11 = ""
                valor12 = ""
                valor13 = ""
                valor14 = ""
                valor15 = ""
                valor16 = ""
                valor17 = ""
                valor18 = ""
                valor19 = ""
                valor20 = ""

                ' NumImpresion picks one of twenty slots. Values outside 1 to 20 are ignored and
                ' unused slots stay empty. If two characteristics share a number, the later row
                ' overwrites the earlier one.
                For Each drCaracteristica In dtListadoArticulos.Rows
                    Select Case ExtraeCampo(drCaracteristica("NumImpresion"), 0, "dd/MM/yy")
                        Case 1 : valor1 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 2 : valor2 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 3 : valor3 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 4 : valor4 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 5 : valor5 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 6 : valor6 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 7 : valor7 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 8 : valor8 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 9 : valor9 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 10 : valor10 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 11 : valor11 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 12 : valor12 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 13 : valor13 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 14 : valor14 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 15 : valor15 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 16 : valor16 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 17 : valor17 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 18 : valor18 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 19 : valor19 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 20 : valor20 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                    End Select
                Next

                ' Only the immediately preceding key is compared. Several client-reference rows
                ' for one combination that arrive one after another produce a single label row,
                ' while the listing row above is still added for each of them.
                If Articulo <> Articulo2 Or Color <> Color2 Or Talla <> Talla2 Then
                    dsImp.FTArticulosEtiquetas.AddFTArticulosEtiquetasRow(valor1, valor2, valor3, valor4, valor5, valor6, valor7, valor8, valor9, valor10, valor11, valor12, valor13, valor14, valor15, valor16, valor17, valor18, valor19, valor20, ExtraeCampo(drListadoArticulos("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Talla"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Color"), "", "dd/MM/yy"))
                End If

                ' The key is updated after the check, so the next iteration compares against this
                ' row.
                Articulo2 = Articulo
                Color2 = Color
                Talla2 = Talla

            Next
        ElseIf rbValoradoCoste.Checked Then
            ' Adds PreciosCosteArticulos, joined by article, size and colour. precioescandallado
            ' falls back to PrecioCoste when it is null, so both columns carry the cost when there
            ' is no escandallado price. The loop does not read the seven literal zeros in the
            ' select list.
            sql = "SELECT Articulos.NArticulo, Articulos.Referencia, Articulos.Nombre, T1.Talla, T1.Color, T1.CodBarras, T1.CodBarras2,0,0,0,0,0,0,0, PreciosCosteArticulos.PrecioCoste, isnull(PreciosCosteArticulos.precioEscandallado,PreciosCosteArticulos.PrecioCoste) as precioescandallado, ReferenciasClientes.CodBarras AS CodBarrasCli, ReferenciasClientes.NCliente FROM Articulos INNER JOIN (SELECT NArticulo, Talla, Color, CodBarras, CodBarras2 FROM StockArticulos GROUP BY NArticulo, Talla, Color, CodBarras, CodBarras2) AS T1 ON Articulos.NArticulo = T1.NArticulo LEFT OUTER JOIN PreciosCosteArticulos ON T1.NArticulo = PreciosCosteArticulos.NArticulo AND T1.Talla = PreciosCosteArticulos.Talla AND T1.Color = PreciosCosteArticulos.Color LEFT OUTER JOIN ReferenciasClientes ON T1.NArticulo = ReferenciasClientes.NArticulo AND T1.Talla = ReferenciasClientes.Talla AND T1.Color = ReferenciasClientes.Color WHERE ISNULL(Articulos.Descatalogado,'0')='0' " & Cadena

            ConsultaSQL(sql, dtListadoArticulos2, -1)

            For Each drListadoArticulos In dtListadoArticulos2.Rows

                Articulo = ExtraeCampo(drListadoArticulos("NArticulo"), "", "dd/MM/yy")
                Talla = ExtraeCampo(drListadoArticulos("Talla"), "", "dd/MM/yy")
                Color = ExtraeCampo(drListadoArticulos("Color"), "", "dd/MM/yy")

                ' Cost mode fills the last two numeric slots: seven zeros, then PrecioCoste and
                ' PrecioEscandallado. It passes 0 as the ExtraeCampo argument where the text
                ' fields pass "".
                dsImp.ListadoArticulos.AddListadoArticulosRow(Articulo, ExtraeCampo(drListadoArticulos("Referencia"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Nombre"), "", "dd/MM/yy"), Talla, Color, ExtraeCampo(drListadoArticulos("CodBarras"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("CodBarras2"), "", "dd/MM/yy"), 0, 0, 0, 0, 0, 0, 0, ExtraeCampo(drListadoArticulos("PrecioCoste"), 0, "dd/MM/yy"), ExtraeCampo(drListadoArticulos("PrecioEscandallado"), 0, "dd/MM/yy"), ExtraeCampo(drListadoArticulos("CodBarrasCli"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("NCliente"), "", "dd/MM/yy"))

                ' Label characteristics are built exactly as in plain mode.
                ConsultaSQL("Select * from CaracteristicasArticulosCompraVenta where nArticulo='" & Replace(Articulo, "'", "''") & "' and talla='" & Replace(Talla, "'", "''") & "' and color='" & Replace(Color, "'", "''") & "' order by NumImpresion", dtListadoArticulos, -1)
                Dim valor1, valor2, valor3, valor4, valor5, valor6, valor7, valor8, valor9 As String
                Dim valor10, valor11, valor12, valor13, valor14, valor15, valor16, valor17, valor18, valor19, valor20 As String
                valor1 = ""
                valor2 = ""
                valor3 = ""
                valor4 = ""
                valor5 = ""
                valor6 = ""
                valor7 = ""
                valor8 = ""
                valor9 = ""
                valor10 = ""
                valor11 = ""
                valor12 = ""
                valor13 = ""
                valor14 = ""
                valor15 = ""
                valor16 = ""
                valor17 = ""
                valor18 = ""
                valor19 = ""
                valor20 = ""

                For Each drCaracteristica In dtListadoArticulos.Rows
                    Select Case ExtraeCampo(drCaracteristica("NumImpresion"), 0, "dd/MM/yy")
                        Case 1 : valor1 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 2 : valor2 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 3 : valor3 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 4 : valor4 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 5 : valor5 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 6 : valor6 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 7 : valor7 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 8 : valor8 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 9 : valor9 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 10 : valor10 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 11 : valor11 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 12 : valor12 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 13 : valor13 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 14 : valor14 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 15 : valor15 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 16 : valor16 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 17 : valor17 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 18 : valor18 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 19 : valor19 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        Case 20 : valor20 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                    End Select
                Next

                If Articulo <> Articulo2 Or Color <> Color2 Or Talla <> Talla2 Then
                    dsImp.FTArticulosEtiquetas.AddFTArticulosEtiquetasRow(valor1, valor2, valor3, valor4, valor5, valor6, valor7, valor8, valor9, valor10, valor11, valor12, valor13, valor14, valor15, valor16, valor17, valor18, valor19, valor20, ExtraeCampo(drListadoArticulos("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Talla"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Color"), "", "dd/MM/yy"))
                End If

                Articulo2 = Articulo
                Color2 = Color
                Talla2 = Talla

            Next
        Else

            ' Sale-price mode. Without ckAgrupar, one row is produced per size and colour with its
            ' tariff price. With it, size and colour become the literals 'VARIAS' and 'VARIOS' and
            ' the result is grouped by article, price, barcodes and client reference, which merges
            ' sizes and colours that share them.
            If Not ckAgrupar.Checked Then
                ' The condition on TarifasArticulos.NTarifa in the WHERE clause drops the rows
                ' where the LEFT JOIN found no tariff row, so only combinations priced in the
                ' selected tariff appear. cbTarifa.SelectedValue is the NTarifa bound in
                ' CargarCombos.
                sql = "SELECT Articulos.NArticulo, Articulos.Referencia, Articulos.Nombre, T1.Talla, T1.Color, T1.CodBarras, T1.CodBarras2,0,0,0,0,0,0,TarifasArticulos.Precio, ReferenciasClientes.CodBarras AS CodBarrasCli,ReferenciasClientes.NCliente  FROM Articulos INNER JOIN (SELECT NArticulo, Talla, Color, CodBarras, CodBarras2 FROM StockArticulos GROUP BY NArticulo, Talla, Color, CodBarras, CodBarras2) AS T1 ON Articulos.NArticulo = T1.NArticulo LEFT OUTER JOIN TarifasArticulos ON T1.Talla = TarifasArticulos.Talla AND T1.Color = TarifasArticulos.Color AND T1.NArticulo = TarifasArticulos.NArticulo LEFT OUTER JOIN ReferenciasClientes ON T1.NArticulo = ReferenciasClientes.NArticulo AND T1.Talla = ReferenciasClientes.Talla AND T1.Color = ReferenciasClientes.Color WHERE TarifasArticulos.NTarifa='" & cbTarifa.SelectedValue & "' AND ISNULL(Articulos.Descatalogado,'0')='0' " & Cadena
            Else
                ' Cadena is inserted before GROUP BY, so the filters act on the rows before they
                ' are grouped. Rows of one article whose sizes have different prices or barcodes
                ' stay separate.
                sql = "SELECT Articulos.NArticulo, Articulos.Referencia, Articulos.Nombre,'VARIAS' as Talla,'VARIOS' as Color, T1.CodBarras, T1.CodBarras2,0,0,0,0,0,0,TarifasArticulos.Precio, ReferenciasClientes.CodBarras AS CodBarrasCli,ReferenciasClientes.NCliente  FROM Articulos INNER JOIN (SELECT NArticulo, Talla, Color, CodBarras, CodBarras2 FROM StockArticulos GROUP BY NArticulo, Talla, Color, CodBarras, CodBarras2) AS T1 ON Articulos.NArticulo = T1.NArticulo LEFT OUTER JOIN TarifasArticulos ON T1.Talla = TarifasArticulos.Talla AND T1.Color = TarifasArticulos.Color AND T1.NArticulo = TarifasArticulos.NArticulo LEFT OUTER JOIN ReferenciasClientes ON T1.NArticulo = ReferenciasClientes.NArticulo AND T1.Talla = ReferenciasClientes.Talla AND T1.Color = ReferenciasClientes.Color WHERE TarifasArticulos.NTarifa='" & cbTarifa.SelectedValue & "' AND ISNULL(Articulos.Descatalogado,'0')='0' " & Cadena & " GROUP BY Articulos.NArticulo, Articulos.Referencia, Articulos.Nombre,TarifasArticulos.Precio, T1.CodBarras, T1.CodBarras2,ReferenciasClientes.CodBarras,ReferenciasClientes.NCliente"

            End If

            ConsultaSQL(sql, dtListadoArticulos2, -1)

            For Each drListadoArticulos In dtListadoArticulos2.Rows
                Articulo = ExtraeCampo(drListadoArticulos("NArticulo"), "", "dd/MM/yy")
                Talla = ExtraeCampo(drListadoArticulos("Talla"), "", "dd/MM/yy")
                Color = ExtraeCampo(drListadoArticulos("Color"), "", "dd/MM/yy")

                ' Sale-price mode puts Precio in the seventh numeric slot, after six zeros, and
                ' passes zero in the two slots that cost mode uses.
                dsImp.ListadoArticulos.AddListadoArticulosRow(Articulo, ExtraeCampo(drListadoArticulos("Referencia"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Nombre"), "", "dd/MM/yy"), Talla, Color, ExtraeCampo(drListadoArticulos("CodBarras"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("CodBarras2"), "", "dd/MM/yy"), 0, 0, 0, 0, 0, 0, ExtraeCampo(drListadoArticulos("Precio"), 0, "dd/MM/yy"), 0, 0, ExtraeCampo(drListadoArticulos("CodBarrasCli"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("NCliente"), "", "dd/MM/yy"))


                ' Grouped rows carry no real size or colour, so no characteristics are looked up
                ' and FTArticulosEtiquetas stays empty when grouping.
                If Not ckAgrupar.Checked Then

                    ConsultaSQL("Select * from CaracteristicasArticulosCompraVenta where nArticulo='" & Replace(Articulo, "'", "''") & "' and talla='" & Replace(Talla, "'", "''") & "' and color='" & Replace(Color, "'", "''") & "' order by NumImpresion", dtListadoArticulos, -1)
                    Dim valor1, valor2, valor3, valor4, valor5, valor6, valor7, valor8, valor9 As String
                    Dim valor10, valor11, valor12, valor13, valor14, valor15, valor16, valor17, valor18, valor19, valor20 As String
                    valor1 = ""
                    valor2 = ""
                    valor3 = ""
                    valor4 = ""
                    valor5 = ""
                    valor6 = ""
                    valor7 = ""
                    valor8 = ""
                    valor9 = ""
                    valor10 = ""
                    valor11 = ""
                    valor12 = ""
                    valor13 = ""
                    valor14 = ""
                    valor15 = ""
                    valor16 = ""
                    valor17 = ""
                    valor18 = ""
                    valor19 = ""
                    valor20 = ""

                    For Each drCaracteristica In dtListadoArticulos.Rows
                        Select Case ExtraeCampo(drCaracteristica("NumImpresion"), 0, "dd/MM/yy")
                            Case 1 : valor1 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 2 : valor2 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 3 : valor3 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 4 : valor4 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 5 : valor5 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 6 : valor6 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 7 : valor7 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 8 : valor8 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 9 : valor9 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 10 : valor10 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 11 : valor11 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 12 : valor12 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 13 : valor13 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 14 : valor14 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 15 : valor15 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 16 : valor16 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 17 : valor17 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 18 : valor18 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 19 : valor19 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                            Case 20 : valor20 = ExtraeCampo(drCaracteristica("Valor"), "", "dd/MM/yy")
                        End Select
                    Next

                    If Articulo <> Articulo2 Or Color <> Color2 Or Talla <> Talla2 Then
                        dsImp.FTArticulosEtiquetas.AddFTArticulosEtiquetasRow(valor1, valor2, valor3, valor4, valor5, valor6, valor7, valor8, valor9, valor10, valor11, valor12, valor13, valor14, valor15, valor16, valor17, valor18, valor19, valor20, ExtraeCampo(drListadoArticulos("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Talla"), "", "dd/MM/yy"), ExtraeCampo(drListadoArticulos("Color"), "", "dd/MM/yy"))
                    End If

                    Articulo2 = Articulo
                    Color2 = Color
                    Talla2 = Talla

                End If

            Next
        End If


        ' Ponemos la Condicion
        dsImp.Condiciones2.AddCondiciones2Row(Condiciones2, "", "", "", "", "", "")


        ' The report class follows the same radio buttons as the query. The SinTallaColor variants
        ' are chosen when ModuloComun.moduloSinTallaColor is set, and each report receives the
        ' whole dsImp.
        If rbNoValorado.Checked Then

            If ModuloComun.moduloSinTallaColor Then
                selrpt = New rptListadoArticulosSinTallaColor
            Else
                selrpt = New rptListadoArticulos
            End If

        ElseIf rbValoradoCoste.Checked Then
            If ModuloComun.moduloSinTallaColor Then
                selrpt = New rptListadoArticulosValoradoCosteSinTallaColor
            Else
                selrpt = New rptListadoArticulosValoradoCoste
            End If

        ElseIf rbValoradoVenta.Checked Then

            If ModuloComun.moduloSinTallaColor Then
                selrpt = New rptListadoArticulosValoradoVentaSinTallaColor
            Else
                selrpt = New rptListadoArticulosValoradoVenta
            End If

        End If

        ' Setting ReportSource and calling Refresh shows the new report in the Impresora viewer.
        ' Each click builds a fresh dsImp, so earlier results are not carried over.
        selrpt.SetDataSource(dsImp)
        Me.Impresora.ReportSource = selrpt
        Me.Impresora.Refresh()


    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoArticulos_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PaddingChanged

    End Sub

    ''' <summary>
    ''' ControlBox is set to False on every resize, so the title-bar buttons stay hidden after any
    ''' change of size.
    ''' </summary>
    Private Sub frmListadoArticulos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Unlike the article and date panels, the category panel takes no focus when shown.
    ''' </summary>
    Private Sub ckCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoria.CheckedChanged
        If ckCategoria.Checked Then
            PanelCategoria.Visible = True
        Else
            PanelCategoria.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the shared dlgBuscador in category mode. A numeric Codigo is taken as a valid choice
    ''' and stored in the label Tag, which btnFiltrar_Click compares with Articulos.NCategoria;
    ''' otherwise the previous selection is kept.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Categorias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefCategoria.Tag = f.Codigo
            lbRefCategoria.Text = f.Referencia
            lbCategoria.Text = f.Nombre
        End If
    End Sub

    Private Sub ckFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamilia.CheckedChanged
        If ckFamilia.Checked Then
            PanelFamilia.Visible = True
        Else
            PanelFamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Family works like category, and its Tag also controls whether the subfamily search may open.
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Familias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefFamilia.Tag = f.Codigo
            lbRefFamilia.Text = f.Referencia
            lbFamilia.Text = f.Nombre
        End If
    End Sub

    Private Sub ckMarca_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarca.CheckedChanged
        If ckMarca.Checked Then
            PanelMarca.Visible = True
        Else
            PanelMarca.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The brand, quality and season searches repeat the category pattern, each with its own
    ''' dlgBuscador mode and labels.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Marcas
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefMarca.Tag = f.Codigo
            lbRefMarca.Text = f.Referencia
            lbMarca.Text = f.Nombre
        End If
    End Sub

    Private Sub ckCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidad.CheckedChanged
        If ckCalidad.Checked Then
            PanelCalidad.Visible = True
        Else
            PanelCalidad.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Calidades
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefCalidad.Tag = f.Codigo
            lbRefCalidad.Text = f.Referencia
            lbCalidad.Text = f.Nombre
        End If
    End Sub

    Private Sub ckTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTemporada.CheckedChanged
        If ckTemporada.Checked Then
            PanelTemporada.Visible = True
        Else
            PanelTemporada.Visible = False
        End If
    End Sub

    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim f As New dlgBuscador

        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefTemporada.Tag = f.Codigo
            lbRefTemporada.Text = f.Referencia
            lbTemporada.Text = f.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Load fills the tariff combo before the user can pick the sale-price mode.
    ''' </summary>
    Private Sub frmListadoArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarCombos()
    End Sub

    ''' <summary>
    ''' Reads every tariff, ordered by Referencia, and binds it to cbTarifa.
    ''' </summary>
    Private Sub CargarCombos()
        Dim dtComboNTarifa As New DataTable

        ConsultaSQL("SELECT * FROM Tarifas ORDER BY Referencia", dtComboNTarifa, -1)

        ' ValueMember and DisplayMember are set before DataSource, so the binding uses NTarifa and
        ' Referencia from the start: the user sees Referencia and btnFiltrar_Click gets NTarifa.
        cbTarifa.ValueMember = "NTarifa"
        cbTarifa.DisplayMember = "Referencia"
        cbTarifa.DataSource = dtComboNTarifa

    End Sub

    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Subfamilies are searched within a family, so the dialog receives the chosen family's code
    ''' through NFamilia. With no family selected, the user is told so and no dialog opens.
    ''' </summary>
    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim f As New dlgBuscador
        f.Owner = Me
        f.NFamilia = CStr(lbRefFamilia.Tag)
        f.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        f.ShowDialog()
        If IsNumeric(f.Codigo) Then
            lbRefSubfamilia.Tag = f.Codigo
            lbRefSubfamilia.Text = f.Referencia
            lbSubfamilia.Text = f.Nombre
        End If
    End Sub

    ''' <summary>
    ''' pValorado is visible only while the sale-price mode is selected; the handler runs on both
    ''' check and uncheck.
    ''' </summary>
    Private Sub rbValoradoVenta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbValoradoVenta.CheckedChanged
        pValorado.Visible = rbValoradoVenta.Checked
    End Sub

    ''' <summary>
    ''' The client panel works like the article panel and focuses txtNCliente when shown.
    ''' </summary>
    Private Sub ckCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCliente.CheckedChanged
        If ckCliente.Checked Then
            PanelCliente.Visible = True
            txtNCliente.Focus()
        Else
            PanelCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other dlgBuscador searches, any non-empty Codigo is accepted here. The code goes
    ''' into the text box, and CargarDatosCliente then pads it and reloads the name.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim f As New dlgBuscador

        f.TipoBuscador = dlgBuscador.Buscadores.Clientes
        f.Owner = Me
        f.ShowDialog()
        If f.Codigo <> "" Then
            txtNCliente.Text = f.Codigo
            lbCliente.Text = f.Nombre
            CargarDatosCliente()
        End If

    End Sub

    ''' <summary>
    ''' Enter works as in the article box: an empty box opens the client search, otherwise the typed
    ''' number is looked up.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text = "" Then
                Dim f As New dlgBuscador

                f.TipoBuscador = dlgBuscador.Buscadores.Clientes
                f.Owner = Me
                f.ShowDialog()
                If f.Codigo <> "" Then
                    txtNCliente.Text = f.Codigo
                    lbCliente.Text = f.Nombre
                    CargarDatosCliente()
                End If
            Else
                CargarDatosCliente()
            End If
        End If
    End Sub

    ''' <summary>
    ''' FormatoTextBox applies the Cuentas format on every change.
    ''' </summary>
    Private Sub txtNCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNCliente.TextChanged
        FormatoTextBox(sender, Formatos.Cuentas)
        If txtNCliente.Text = "" Then
            txtNCliente.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Pads the typed number to six digits and, on a match, rewrites the text box with the stored
    ''' NCliente and shows Nombre. With no match or empty text, the name label is cleared and the
    ''' text stays. For example, typing 42 searches for NCliente='000042'.
    ''' </summary>
    Private Sub CargarDatosCliente()
        Dim ds As New DataSet
        If txtNCliente.Text <> "" Then
            ' CInt needs text that converts to an integer; text that is not numeric, or too large,
            ' raises an error instead of giving an empty result.
            ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Format(CInt(txtNCliente.Text), "000000") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("NCliente"), "", "dd/MM/yy")
                lbCliente.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
            Else
                lbCliente.Text = ""
            End If
        Else
            lbCliente.Text = ""
        End If

    End Sub


End Class
