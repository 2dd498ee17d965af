' Loads article rows from a chosen file into the dgArticulos grid so they can be checked and
' imported. cbTipoArchivo picks the source: index 0 is a delimited text file, index 1 is an Excel
' workbook read through OLE DB, and index 2 is an XML product feed read into the typed dataset
' productos_xml_sin_dvd. For the text and Excel sources, the column positions come from the form's
' text boxes. For the XML source, fields are fixed, and prices and IVA types are worked out
' against TiposIVA. Every path that reaches the end hides the waiting label and calls
' ComprobarDatos on the filled grid.
Imports System.IO

Imports MySql.Data.MySqlClient
Imports System.Text
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Imports System.Data.OleDb


Partial Public Class dlgImpArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills dgArticulos from the file at txtRuta.Text, replacing any rows already there, and
    ''' drives the progress bar Barra while it reads. Invalid input ends the method early with a
    ''' message box; those exits skip ComprobarDatos. Each grid row is ticked in cMarcar. Every
    ''' other column is filled, using an empty string where the source has no value, so no cell is
    ''' left unset.
    ''' </summary>
    Private Sub MuestraDatos()

        ' For index 2 (XML) the existence check is skipped. A bad path then shows up through the
        ' Try around ReadXml, whose message covers a missing file. Because plain And evaluates
        ' both sides, File.Exists runs for every source type.
        If Not File.Exists(txtRuta.Text) And cbTipoArchivo.SelectedIndex <> 2 Then
            MsgBox("El fichero indicado no es valido, compruebe la ruta indicada.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The label is shown before any work starts, and DoEvents lets it paint before the long
        ' read blocks the UI thread.
        lbEspera.Text = "Leyendo Datos del Archivo Espere..."
        lbEspera.Visible = True
        Application.DoEvents()


        ' The XML branch needs two lookups from the database before reading the file: the size
        ' group name and the IVA types.
        If cbTipoArchivo.SelectedIndex = 2 Then
            Dim dtGruposTallas As New DataTable
            Dim dtIva As New DataTable
            ' The size group key is fixed at "01". "GENERAL" is the name used only when
            ' GruposTallas has no row with that key.
            Dim miNGrupoTallas As String = "01"
            Dim miGrupoTalla As String = "GENERAL"

            ' The key in the query is the constant above, not user input. The next line reads
            ' dtGruposTallas, so this call is expected to load the matching rows into it.
            ConsultaSQL("Select NGrupoTallas,Nombre from GruposTallas WHERE NGrupoTallas='" & miNGrupoTallas & "'", dtGruposTallas, -1)
            ' Only the first matching row is used. Its Nombre goes through ExtraeCampo and CStr to
            ' become the group name shown for sized articles.
            If dtGruposTallas.Rows.Count > 0 Then miGrupoTalla = CStr(ExtraeCampo(dtGruposTallas.Rows(0)("Nombre"), "", "dd/MM/yy"))

            ' All IVA types are loaded once, outside the article loop. Each article then filters
            ' this in-memory table instead of querying the database again.
            ConsultaSQL("Select NIVA, Nombre, Valor from TiposIVA", dtIva, -1)
            ' A single DataView is reused for every article, and its RowFilter is reassigned per
            ' row further down.
            Dim vistaIva As New DataView(dtIva)

            ' A typed dataset whose articulo table and null-check members (IsrefNull, IsnombreNull
            ' and so on) give the field access used in the loop.
            Dim dtProductos As New productos_xml_sin_dvd

            ' Old rows are cleared before ReadXml so that a failed read leaves the grid empty
            ' rather than mixed.
            dgArticulos.Rows.Clear()

            ' Any exception from ReadXml (a missing file, malformed XML, content that does not fit
            ' the typed schema) is shown with its message. The label is hidden before leaving.
            Try
                dtProductos.ReadXml(txtRuta.Text)
            Catch ex As Exception
                MsgBox("El archivo indicado no existe, no contiene datos válidos o esta dañado." & vbCrLf & "Detalle del error: " & ex.Message, MsgBoxStyle.Exclamation)
                lbEspera.Visible = False
                Exit Sub
            End Try

            ' The maximum is the count of all articulo rows, including those skipped below. This
            ' works because Barra.Value is incremented for every row, skipped or not, so it ends
            ' exactly at Maximum.
            Barra.Maximum = dtProductos.articulo.Count
            Barra.Value = 0
            ' Each iteration adds at most one grid row. Later steps address it as Rows.Count - 1,
            ' so nothing else may add rows inside the loop.
            For Each miFila As productos_xml_sin_dvd.articuloRow In dtProductos.articulo

                ' Articles lacking either ref or nombre produce no grid row. Because of this
                ' guard, the IsnombreNull branch further down never sees a null name.
                If Not miFila.IsrefNull And Not miFila.IsnombreNull Then
                    dgArticulos.Rows.Add()
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarcar.Name).Value = True

                    ' When asociado_talla is null or empty, the article stands alone: its own ref
                    ' becomes the reference and it gets no size group. When asociado_talla has
                    ' text, that text becomes the reference and the article is put in the fixed
                    ' size group.
                    If miFila.Isasociado_tallaNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = miFila.ref
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoTallas.Name).Value = ""
                    Else
                        If miFila.asociado_talla = "" Then
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = miFila.ref
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoTallas.Name).Value = ""
                        Else
                            ' Variants that share one asociado_talla value therefore get the same
                            ' cReferencia. Their own ref is still kept in cRefProveedor below. The
                            ' group key "01" is stored in Tag, while Value shows the group name.
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = miFila.asociado_talla
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoTallas.Name).Value = miGrupoTalla
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoTallas.Name).Tag = miNGrupoTallas
                        End If
                    End If

                    ' ref is always copied to the supplier-reference column, whichever value was
                    ' chosen for cReferencia above.
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cRefProveedor.Name).Value = miFila.ref

                    If miFila.IsnombreNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombre.Name).Value = ""
                    Else
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombre.Name).Value = miFila.nombre
                    End If
                    If miFila.IsmarcaNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarca.Name).Value = ""
                    Else
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarca.Name).Value = miFila.marca
                    End If
                    If miFila.Iscategoria_textoNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cFamilia.Name).Value = ""
                    Else
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cFamilia.Name).Value = miFila.categoria_texto
                    End If

                    If miFila.Issubcategoria_textoNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cSubfamilia.Name).Value = ""
                    Else
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cSubfamilia.Name).Value = miFila.subcategoria_texto
                    End If
                    ' The feed has no fields for these columns, so they are set to empty text
                    ' rather than left unset.
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTemporada.Name).Value = ""
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCategoria.Name).Value = ""
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombreIngles.Name).Value = ""

                    ' Collects up to eleven image fields into one semicolon-separated string:
                    ' imagen_or first, then imagen_grande_0 to imagen_grande_9 in order. Null
                    ' fields are skipped.
                    Dim miUrlImagen As String = ""
                    If Not miFila.Isimagen_orNull Then miUrlImagen = miFila.imagen_or
                    ' A ";" is added only when both the text so far and the new field are
                    ' non-empty. For example, imagen_or "a.jpg", imagen_grande_0 "" and
                    ' imagen_grande_1 "b.jpg" give "a.jpg;b.jpg". With imagen_or null and
                    ' imagen_grande_0 "c.jpg", the result is just "c.jpg".
                    If Not miFila.Isimagen_grande_0Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_0.Length > 0, ";" & miFila.imagen_grande_0, miFila.imagen_grande_0)
                    If Not miFila.Isimagen_grande_1Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_1.Length > 0, ";" & miFila.imagen_grande_1, miFila.imagen_grande_1)
                    If Not miFila.Isimagen_grande_2Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_2.Length > 0, ";" & miFila.imagen_grande_2, miFila.imagen_grande_2)
                    If Not miFila.Isimagen_grande_3Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_3.Length > 0, ";" & miFila.imagen_grande_3, miFila.imagen_grande_3)
                    If Not miFila.Isimagen_grande_4Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_4.Length > 0, ";" & miFila.imagen_grande_4, miFila.imagen_grande_4)
                    If Not miFila.Isimagen_grande_5Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_5.Length > 0, ";" & miFila.imagen_grande_5, miFila.imagen_grande_5)
                    If Not miFila.Isimagen_grande_6Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_6.Length > 0, ";" & miFila.imagen_grande_6, miFila.imagen_grande_6)
                    If Not miFila.Isimagen_grande_7Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_7.Length > 0, ";" & miFila.imagen_grande_7, miFila.imagen_grande_7)
                    If Not miFila.Isimagen_grande_8Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_8.Length > 0, ";" & miFila.imagen_grande_8, miFila.imagen_grande_8)
                    If Not miFila.Isimagen_grande_9Null Then miUrlImagen = miUrlImagen & IIf(miUrlImagen.Length > 0 And miFila.imagen_grande_9.Length > 0, ";" & miFila.imagen_grande_9, miFila.imagen_grande_9)

                    ' The whole list goes into the single URL column, in the same semicolon-joined
                    ' form the text and Excel paths would carry in one cell.
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cUrlImagen.Name).Value = miUrlImagen

                    ' Sale price is the feed price with IVA removed, rounded to two decimals with
                    ' MidpointRounding.AwayFromZero. The dot in precio is first turned into a
                    ' comma, since the text is then converted with CDec. In a culture where the
                    ' comma is the decimal mark, precio "12.10" with iva "21" gives 12.10 / 1.21 =
                    ' 10.00. A result of 4.125 rounds to 4.13, not 4.12. When either field is
                    ' null, the cell is left unset.
                    If Not miFila.IsprecioNull And Not miFila.IsivaNull Then dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioV.Name).Value = CStr(Math.Round(CDec(TextoNumerico(Replace(miFila.precio, ".", ","), "0", -1, False)) / (1 + CDec(TextoNumerico(miFila.iva, "0", -1, False)) / 100), 2, MidpointRounding.AwayFromZero))
                    ' The tariff price is copied as text, with only the dot replaced by a comma;
                    ' no IVA is removed from it.
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioC.Name).Value = Replace(miFila.precio_tarifa, ".", ",")
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCodBarras.Name).Value = miFila.ean
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cObservaciones.Name).Value = ""
                    If miFila.IsdescripcionNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cDescripcionLargaWeb.Name).Value = ""
                    Else
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cDescripcionLargaWeb.Name).Value = miFila.descripcion
                    End If
                    If miFila.Isstock_disponibleNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cStock.Name).Value = ""
                    Else
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cStock.Name).Value = miFila.stock_disponible
                    End If
                    If miFila.IstallaNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTalla.Name).Value = ""
                    Else
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTalla.Name).Value = miFila.talla
                    End If
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoColores.Name).Value = ""
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cColor.Name).Value = ""

                    ' The IVA percentage in the feed is matched against the Valor column of
                    ' TiposIVA. Null, non-numeric or unmatched values leave the cell empty.
                    If miFila.IsivaNull Then
                        dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Value = ""
                    Else
                        If IsNumeric(miFila.iva) Then
                            ' The filter compares Valor with the feed text quoted as a string. For
                            ' example, iva "21" selects rows where Valor equals "21". The first
                            ' match supplies the name shown in the cell.
                            vistaIva.RowFilter = "Valor='" & miFila.iva & "'"
                            If vistaIva.Count > 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Value = vistaIva.Item(0).Item("Nombre")
                                ' The NIVA key is kept in Tag, next to the displayed name, in the
                                ' same way the size group key is stored above.
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Tag = vistaIva.Item(0).Item("NIVA")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Value = ""
                            End If
                        Else
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Value = ""
                        End If
                    End If
                    dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPlantilla.Name).Value = ""
                End If
                ' Runs for every articulo row, including skipped ones, so the bar reaches its
                ' Maximum. DoEvents repaints the bar on each step.
                Barra.Value += 1
                Application.DoEvents()

            Next
        Else

            ' Each text box holds a 1-based column number. The value passed through TextoNumerico
            ' is converted with CInt, and subtracting 1 gives a 0-based index. A box that converts
            ' to 0 yields -1, and every later check treats a negative index as "column not
            ' mapped". For example, 3 in txtReferencia reads field index 2.
            Dim ref As Integer = CInt(TextoNumerico(txtReferencia.Text, "0", -1, False)) - 1
            Dim refProv As Integer = CInt(TextoNumerico(txtRefProv.Text, "0", -1, False)) - 1
            Dim nombre As Integer = CInt(TextoNumerico(txtNombre.Text, "0", -1, False)) - 1
            Dim familia As Integer = CInt(TextoNumerico(txtFamilia.Text, "0", -1, False)) - 1
            Dim subFamilia As Integer = CInt(TextoNumerico(txtSubfamilia.Text, "0", -1, False)) - 1
            Dim temporada As Integer = CInt(TextoNumerico(txtTemporada.Text, "0", -1, False)) - 1
            Dim categoria As Integer = CInt(TextoNumerico(txtCategoria.Text, "0", -1, False)) - 1
            Dim nombreIng As Integer = CInt(TextoNumerico(txtNombreIngles.Text, "0", -1, False)) - 1
            Dim urlImagen As Integer = CInt(TextoNumerico(txtUrl.Text, "0", -1, False)) - 1
            Dim precioV As Integer = CInt(TextoNumerico(txtPrecioV.Text, "0", -1, False)) - 1
            Dim precioC As Integer = CInt(TextoNumerico(txtPrecioC.Text, "0", -1, False)) - 1
            Dim marca As Integer = CInt(TextoNumerico(txtMarca.Text, "0", -1, False)) - 1
            Dim codBarras As Integer = CInt(TextoNumerico(txtCodBarras.Text, "0", -1, False)) - 1
            Dim observaciones As Integer = CInt(TextoNumerico(txtObservaciones.Text, "0", -1, False)) - 1
            Dim grupoTallas As Integer = CInt(TextoNumerico(txtGrupoTallas.Text, "0", -1, False)) - 1
            Dim talla As Integer = CInt(TextoNumerico(txtTalla.Text, "0", -1, False)) - 1
            Dim grupoColores As Integer = CInt(TextoNumerico(txtGrupoColores.Text, "0", -1, False)) - 1
            Dim color As Integer = CInt(TextoNumerico(txtColor.Text, "0", -1, False)) - 1
            Dim tipoIva As Integer = CInt(TextoNumerico(txtTipoIVA.Text, "0", -1, False)) - 1
            Dim plantilla As Integer = CInt(TextoNumerico(txtPlantilla.Text, "0", -1, False)) - 1
            Dim descripcion As Integer = CInt(TextoNumerico(txtDescripcionLargaWeb.Text, "0", -1, False)) - 1
            Dim stock As Integer = CInt(TextoNumerico(txtStock.Text, "0", -1, False)) - 1


            ' The grid is cleared here for both the text and the Excel sources. An early exit from
            ' either branch therefore leaves it empty.
            dgArticulos.Rows.Clear()

            ' Index 0 is a delimited text file and index 1 is an Excel workbook. No other index
            ' reaches this Select (index 2 was handled above), so any other value leaves the grid
            ' empty.
            Select Case cbTipoArchivo.SelectedIndex
                Case 0
                    ' Without a separator the lines cannot be split, so the method stops before
                    ' opening the file.
                    If txtSeparador.Text = "" Then
                        MsgBox("Indique el caracter separador del fichero", MsgBoxStyle.Exclamation)
                        lbEspera.Visible = False
                        Exit Sub
                    End If

                    ' The file is read twice, both times with Encoding.Default. The first pass
                    ' only counts data lines to size the progress bar, and the second pass builds
                    ' the rows.
                    Dim sr As StreamReader = New StreamReader(txtRuta.Text, System.Text.Encoding.Default)
                    Dim lineas As Integer = 0
                    Dim linea$ = ""

                    dgArticulos.Rows.Clear()

                    ' The header line is skipped in the counting pass as well, so the count
                    ' matches the lines read later. For example, a header plus 100 data lines
                    ' gives lineas = 100.
                    If chEncabezados.Checked Then linea = sr.ReadLine()

                    ' Each line read adds one to the count, including blank lines and lines later
                    ' rejected by the ref and nombre check, because the second loop also advances
                    ' the bar for those lines.
                    Do While Not sr.EndOfStream
                        linea = sr.ReadLine()
                        lineas += 1
                    Loop

                    sr.Close()

                    ' A fresh reader starts the second pass from the top of the file. The Finally
                    ' block below closes it however the loop ends.
                    sr = New StreamReader(txtRuta.Text, System.Text.Encoding.Default)
                    Try

                    ' The bar is sized from the first pass, and the loop below adds one per line
                    ' read, so it ends at lineas.
                    Barra.Maximum = lineas
                    Barra.Value = 0
                    ' The header is skipped again so that the same lines are seen as in the
                    ' counting pass.
                    If chEncabezados.Checked Then linea = sr.ReadLine()

                    Do While Not sr.EndOfStream
                        linea = sr.ReadLine()
                        ' The letter "T" in the separator box stands for a tab character; any
                        ' other separator text is used as typed. Fields are not unquoted, so a
                        ' separator inside a quoted value still splits it.
                        Dim aLinea() As String = linea.Split(IIf(txtSeparador.Text = "T", vbTab, txtSeparador.Text))

                        ' A row is added only when both the reference and name columns are mapped,
                        ' present in this line and non-empty. Lines failing this produce no grid
                        ' row but still advance the bar. Inside this block, the ref and nombre
                        ' checks below therefore always take their first branch.
                        If ref >= 0 AndAlso nombre >= 0 AndAlso aLinea.Length > ref AndAlso aLinea.Length > nombre AndAlso aLinea(ref) <> "" AndAlso aLinea(nombre) <> "" Then
                            dgArticulos.Rows.Add()
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarcar.Name).Value = True

                            ' The same pattern repeats for every column: the field is copied when
                            ' its index is mapped and within this line's field count, otherwise
                            ' the cell is set to "". For example, with stock = 7 and a line of
                            ' only 6 fields, cStock becomes "" instead of raising an index error.
                            If aLinea.Length - 1 >= ref And ref >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = aLinea(ref)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= refProv And refProv >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cRefProveedor.Name).Value = aLinea(refProv)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cRefProveedor.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= nombre And nombre >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombre.Name).Value = aLinea(nombre)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombre.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= marca And marca >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarca.Name).Value = aLinea(marca)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarca.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= familia And familia >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cFamilia.Name).Value = aLinea(familia)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cFamilia.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= subFamilia And subFamilia >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cSubfamilia.Name).Value = aLinea(subFamilia)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cSubfamilia.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= temporada And temporada >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTemporada.Name).Value = aLinea(temporada)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTemporada.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= categoria And categoria >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCategoria.Name).Value = aLinea(categoria)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCategoria.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= nombreIng And nombreIng >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombreIngles.Name).Value = aLinea(nombreIng)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombreIngles.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= urlImagen And urlImagen >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cUrlImagen.Name).Value = aLinea(urlImagen)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cUrlImagen.Name).Value = ""
                            End If
                            ' Prices, IVA type and the other values are copied as raw text; no
                            ' conversion or lookup is done for the text source.
                            If aLinea.Length - 1 >= precioV And precioV >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioV.Name).Value = aLinea(precioV)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioV.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= precioC And precioC >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioC.Name).Value = aLinea(precioC)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioC.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= codBarras And codBarras >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCodBarras.Name).Value = aLinea(codBarras)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCodBarras.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= observaciones And observaciones >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cObservaciones.Name).Value = aLinea(observaciones)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cObservaciones.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= grupoTallas And grupoTallas >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoTallas.Name).Value = aLinea(grupoTallas)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoTallas.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= talla And talla >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTalla.Name).Value = aLinea(talla)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTalla.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= grupoColores And grupoColores >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoColores.Name).Value = aLinea(grupoColores)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoColores.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= color And color >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cColor.Name).Value = aLinea(color)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cColor.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= tipoIva And tipoIva >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Value = aLinea(tipoIva)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= plantilla And plantilla >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPlantilla.Name).Value = aLinea(plantilla)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPlantilla.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= descripcion And descripcion >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cDescripcionLargaWeb.Name).Value = aLinea(descripcion)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cDescripcionLargaWeb.Name).Value = ""
                            End If
                            If aLinea.Length - 1 >= stock And stock >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cStock.Name).Value = aLinea(stock)
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cStock.Name).Value = ""
                            End If
                        End If
                        ' Counts every line read, whether or not it produced a row, in step with
                        ' the counting pass.
                        Barra.Value += 1
                        Application.DoEvents()
                    Loop

                    Finally
                        ' Closes the reader from the second pass even if building a row throws.
                        sr.Close()
                    End Try

                ' The workbook is opened once just to find the name of its first table, then
                ' opened again to read it.
                Case 1

                    Dim dtTablas As DataTable, miConn As OleDbConnection


                    Try
                        ' The ACE OLE DB 12.0 provider with Extended Properties "Excel 12.0" reads
                        ' the workbook as tables. A failure to open or to read the schema ends the
                        ' method with a message.
                        miConn = New OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0; data source='" & txtRuta.Text & " '; Extended Properties=""Excel 12.0"";")
                        miConn.Open()
                        ' Tables_Info lists the sheets and named ranges that the provider exposes
                        ' as tables. Only the first one listed is used below.
                        dtTablas = miConn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables_Info, Nothing)
                    Catch ex As Exception
                        MsgBox("Error consultando datos del archivo: " & ex.Message, MsgBoxStyle.Critical)
                        lbEspera.Visible = False
                        Exit Sub
                    End Try

                    Dim sNomTabla As String

                    ' With no tables found, the name stays empty and the grid is left with no
                    ' rows.
                    If dtTablas.Rows.Count > 0 Then
                        sNomTabla = dtTablas.Rows(0)("TABLE_NAME")
                    Else
                        sNomTabla = ""
                    End If
                    ' The schema connection is closed before the data adapter opens its own
                    ' connection to the same file.
                    miConn.Close()

                    ' Only when a table name was found is a second connection created and the rows
                    ' loaded.
                    If sNomTabla <> "" Then
                        miConn = New OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0; data source='" & txtRuta.Text & " '; Extended Properties=""Excel 12.0"";")
                        ' The table name is bracketed because sheet names can contain "$" and
                        ' spaces. The adapter opens and closes its connection itself during Fill.
                        Dim da As New OleDbDataAdapter("select * from [" & sNomTabla & "]", miConn)
                        ' Names the filled table "Tabla". The code below still reaches it as
                        ' Tables(0).
                        da.TableMappings.Add("Table", "Tabla")
                        Dim ds As New DataSet
                        da.Fill(ds)

                        ' Column indexes are checked against the table's column count rather than
                        ' a per-line length, because every Excel row has the same columns.
                        Dim iFila As Integer = 0, nCol As Integer = ds.Tables(0).Columns.Count
                        Barra.Maximum = ds.Tables(0).Rows.Count
                        Barra.Value = 0

                        ' Unlike the text path, every data row gets a grid row, including rows
                        ' whose reference or name is empty.
                        For Each mDtRow As DataRow In ds.Tables(0).Rows

                            dgArticulos.Rows.Add()
                            dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarcar.Name).Value = True

                            ' A negative index means the column is not mapped. An index past the
                            ' last column also gives "". For example, nCol = 5 with ref = 5 leaves
                            ' cReferencia empty.
                            If nCol - 1 >= ref And ref >= 0 Then
                                ' Each value goes through ExtraeCampo with "" and the "dd/MM/yy"
                                ' pattern, the same call the XML branch uses for the size group
                                ' name.
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = Convert.ToString(ExtraeCampo(mDtRow(ref), "", "dd/MM/yy"))
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = ""
                            End If
                            If nCol - 1 >= refProv And refProv >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cRefProveedor.Name).Value = ExtraeCampo(mDtRow(refProv), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cRefProveedor.Name).Value = ""
                            End If
                            If nCol - 1 >= nombre And nombre >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombre.Name).Value = ExtraeCampo(mDtRow(nombre), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombre.Name).Value = ""
                            End If
                            If nCol - 1 >= marca And marca >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarca.Name).Value = ExtraeCampo(mDtRow(marca), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cMarca.Name).Value = ""
                            End If
                            If nCol - 1 >= familia And familia >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cFamilia.Name).Value = ExtraeCampo(mDtRow(familia), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cFamilia.Name).Value = ""
                            End If
                            If nCol - 1 >= subFamilia And subFamilia >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cSubfamilia.Name).Value = ExtraeCampo(mDtRow(subFamilia), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cSubfamilia.Name).Value = ""
                            End If
                            If nCol - 1 >= temporada And temporada >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTemporada.Name).Value = ExtraeCampo(mDtRow(temporada), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTemporada.Name).Value = ""
                            End If
                            If nCol - 1 >= categoria And categoria >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCategoria.Name).Value = ExtraeCampo(mDtRow(categoria), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCategoria.Name).Value = ""
                            End If
                            If nCol - 1 >= nombreIng And nombreIng >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombreIngles.Name).Value = ExtraeCampo(mDtRow(nombreIng), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cNombreIngles.Name).Value = ""
                            End If
                            If nCol - 1 >= urlImagen And urlImagen >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cUrlImagen.Name).Value = ExtraeCampo(mDtRow(urlImagen), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cUrlImagen.Name).Value = ""
                            End If
                            If nCol - 1 >= precioV And precioV >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioV.Name).Value = ExtraeCampo(mDtRow(precioV), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioV.Name).Value = ""
                            End If
                            If nCol - 1 >= precioC And precioC >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioC.Name).Value = ExtraeCampo(mDtRow(precioC), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPrecioC.Name).Value = ""
                            End If
                            If nCol - 1 >= codBarras And codBarras >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCodBarras.Name).Value = ExtraeCampo(mDtRow(codBarras), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cCodBarras.Name).Value = ""
                            End If
                            If nCol - 1 >= observaciones And observaciones >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cObservaciones.Name).Value = ExtraeCampo(mDtRow(observaciones), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cObservaciones.Name).Value = ""
                            End If
                            If nCol - 1 >= grupoTallas And grupoTallas >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoTallas.Name).Value = ExtraeCampo(mDtRow(grupoTallas), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoTallas.Name).Value = ""
                            End If
                            If nCol - 1 >= talla And talla >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTalla.Name).Value = ExtraeCampo(mDtRow(talla), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTalla.Name).Value = ""
                            End If
                            If nCol - 1 >= grupoColores And grupoColores >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoColores.Name).Value = ExtraeCampo(mDtRow(grupoColores), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cGrupoColores.Name).Value = ""
                            End If
                            If nCol - 1 >= color And color >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cColor.Name).Value = ExtraeCampo(mDtRow(color), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cColor.Name).Value = ""
                            End If
                            If nCol - 1 >= tipoIva And tipoIva >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Value = ExtraeCampo(mDtRow(tipoIva), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cTipoIVA.Name).Value = ""
                            End If
                            If nCol - 1 >= plantilla And plantilla >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPlantilla.Name).Value = ExtraeCampo(mDtRow(plantilla), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cPlantilla.Name).Value = ""
                            End If
                            If nCol - 1 >= descripcion And descripcion >= 0 Then
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cDescripcionLargaWeb.Name).Value = ExtraeCampo(mDtRow(descripcion), "", "dd/MM/yy")
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cDescripcionLargaWeb.Name).Value = ""
                            End If
                            If nCol - 1 >= stock And stock >= 0 Then
                                ' The stock value is converted with CStr here, while most other
                                ' columns keep whatever ExtraeCampo returns.
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cStock.Name).Value = CStr(ExtraeCampo(mDtRow(stock), "", "dd/MM/yy"))
                            Else
                                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Cells(cStock.Name).Value = ""
                            End If

                            ' One step per table row, matching the Maximum set from the row count.
                            Barra.Value += 1
                            Application.DoEvents()
                        Next
                        miConn.Close()
                    End If
                    miConn.Close()
            End Select
        End If

        ' Reached by each branch that did not exit early, once the grid holds all rows read from
        ' the file.
        lbEspera.Visible = False

        ' Runs on the freshly filled grid for all three sources. It is not called on the
        ' early-exit paths above.
        ComprobarDatos()

    End Sub

End Class
