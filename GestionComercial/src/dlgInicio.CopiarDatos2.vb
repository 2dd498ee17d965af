' Builds a MySQL script file that empties a web shop's catalogue tables, whose names start with
' PrefijoTablas, and refills them from the local database. Every source table is first loaded into
' memory with ConsultaSQL. Then, for each shop table in turn, the script gets a DELETE and one
' multi-row INSERT wrapped in versioned DISABLE/ENABLE KEYS statements, while the Conta counter
' and the progress bar are reset between sections. Some sections must agree on the ids they write:
' category ids, word ids, attribute ids and combination ids are each rebuilt in a later section by
' walking the same rows in the same order. After the file is closed, images can be exported, and
' the export time is stored in ActualizacionWeb.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Partial Public Class dlgInicio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole export on the UI thread. The article, family, brand, tax and size/colour sets
    ''' are each queried once, and the same in-memory tables are shared by every section that
    ''' follows.
    ''' </summary>
    Private Sub CopiarDatos2()

        ' If the save dialog is cancelled, nothing is queried or written and ActualizacionWeb is
        ' left untouched.
        If Guardar.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The append argument is False, so an existing file at that path is overwritten. Text
            ' is written in the system's default ANSI code page with a 10000-character buffer. The
            ' writer is closed in the Finally block below.
            Dim sw As New System.IO.StreamWriter(Guardar.FileName, False, System.Text.Encoding.Default, 10000)
            Try
            ' One row variable is reused by every section loop below, so it keeps pointing at the
            ' last row of the previous loop until a new loop assigns it.
            Dim DtRow As DataRow

            '--Carga de Familias
            Dim DtFamilias As DataSet

            ' Family numbers are shifted up by one in SQL here, in the article query and in the
            ' FamiliasArticulosWeb query. Category ids built anywhere below therefore use the same
            ' shifted number. Changing the +1 in only one of these queries would point products at
            ' the wrong categories.
            ConsultaSQL("Select  [NFamilia]+1 AS NFamilia,[Nombre],[ManoObra],[Observaciones] ,[Referencia],[MetaDescripcion] ,[MetaKeywords],[MetaTitulo]  from Familias", DtFamilias)
            '--Carga de Subfamilias
            Dim DtSubfamilias As DataSet
            ' A subcategory id is the shifted family number followed by the subfamily number as
            ' three-digit text, so with subfamilies up to 999 and families below 2000 it is never
            ' another family's or subfamily's id. Example: family 4 becomes 5, and with subfamily
            ' 12 the id is '5012'; family 1 with subfamily 1 gives '2001', apart from family 20's '21'.
            ConsultaSQL("Select  [NFamilia]+1 AS NFamilia,[NSubfamilia],[Nombre],[ManoObra],[Observaciones] ,[Referencia],[MetaDescripcion] ,[MetaKeywords],[MetaTitulo] from Subfamilias", DtSubfamilias)

            '--Carga de Artículos segun los que esten con exportar a tienda web
            Dim dtArticulos As DataSet
            ' Only articles marked ExportarAWEB='1' that are not discontinued are taken; a null
            ' Descatalogado counts as not discontinued. Rows come ordered by article number. This
            ' set drives the product, category-link, search, language, combination, specific-price
            ' and combination-attribute sections, so they all see the articles in the same order.
            ConsultaSQL("Select Articulos.NArticulo,Articulos.EnRebajas,Articulos.Nombre,Articulos.NSubfamilia,Articulos.FechaCreacion,Articulos.Referencia,NIva,NMarca,NFamilia+1 As NFamilia,Articulos.UsarTallasColores,Articulos.NGrupoTallas,Articulos.NGrupoColores,Articulos.MetaDescripcion,Articulos.MetaKeywords,Articulos.MetaTitulo,Articulos.UrlAmigable,Articulos.DescripcionLargaWeb from Articulos Where ISNULL(Articulos.ExportarAWEB,'0')='1' and isNull(Articulos.Descatalogado,'False')='False' ORDER BY Narticulo ", dtArticulos)

            '--Carga de Marcas
            Dim dtMarcas As DataSet
            ' All brands are exported, whether or not any exported article uses them; NMarca is
            ' the key that _product's id_manufacturer refers to.
            ConsultaSQL("Select * from Marcas", dtMarcas)

            '--Carga de Articulos Relacionados
            Dim DtArticulosRelacionados As DataSet
            ' Related-article pairs are taken without the web-export filter, so they can name
            ' articles absent from _product.
            ConsultaSQL("Select * from ArticulosRelacionados", DtArticulosRelacionados)
            Dim dtTiposIva As DataSet
            ' Only VAT types with ValorRecargo=0 are kept. They feed the tax tables and also the
            ' VAT percentage used for offer reductions in the specific-price section.
            ConsultaSQL("Select * from TiposIva Where ValorRecargo=0", dtTiposIva)

            ' Size groups are the outer loop of the size attribute sections; their rows are
            ' enumerated twice (ids and language rows) and must come back in the same order both
            ' times.
            Dim dtGruposTallas As DataSet
            ConsultaSQL("Select * from GruposTallas", dtGruposTallas)

            ' Colour groups play the same role for colours, and their attributes are numbered
            ' after every size attribute.
            Dim dtGruposColores As DataSet
            ConsultaSQL("Select * from GruposColores", dtGruposColores)

            ' Sizes are filtered per group with a DataView in two sections; the same table, filter
            ' and lack of sort give the same row order both times.
            Dim dtTallas As DataSet
            ConsultaSQL("Select * from Tallas", dtTallas)

            ' Colours are filtered per group in the same way, for both the attribute and the
            ' attribute-language sections.
            Dim dtColores As DataSet
            ConsultaSQL("Select * from Colores", dtColores)

            ' Filled a few lines below with the additional web categories of each article.
            Dim DtFamiliasArticulosWeb As New DataTable

            Dim dtPrecios As New DataTable
            ' Because the WHERE tests a Tarifas column, articles whose tariff is not marked as web
            ' drop out, as with an inner join. Lookups later take the first row that matches
            ' article, size and colour, and there is no ORDER BY to decide which web tariff that
            ' is if several match.
            ConsultaSQL("Select * from TarifasArticulos LEFT OUTER JOIN Tarifas ON Tarifas.NTarifa=TarifasArticulos.NTarifa WHere Tarifas.TarifaWeb='True' ", dtPrecios, -1)

            ' Each row gives one extra category for an article, with the family again shifted by
            ' one so it matches the ids written in _category.
            ConsultaSQL("Select NArticulo,NSubfamilia,NFamilia+1 As NFamilia from FamiliasArticulosWeb", DtFamiliasArticulosWeb, -1)

            Dim dtstock As New DataTable
            ' Stock is summed over every location of warehouse '01' only, one row per article,
            ' colour and size. Articles without sizes and colours are found under Talla 'NINGUNA'
            ' and Color 'NINGUNO'.
            ConsultaSQL("Select NArticulo,Color,Talla,Sum(Cantidad) As Cantidad from StockUbicacion Where NAlmacen='01' Group By  NArticulo,Color,Talla", dtstock, -1)

            Dim dtSotckArticulos As New DataTable
            ' The distinct size/colour pairs per article that become shop combinations. The
            ' combination loop and the combination-attribute loop both filter this table by
            ' article and walk the result in the same order, which keeps their two id counters in
            ' step.
            ConsultaSQL("Select DISTINCT NArticulo,Color,Talla  from StockArticulos", dtSotckArticulos, -1)

            Dim DtImagenes As DataSet
            ' Images are limited to section '1' and to articles not discontinued. There is no
            ' ExportarAWEB filter, so articles left out of _product can still appear here. One row
            ' per article: the shop's image id is the article number (see the _image section).
            ConsultaSQL("Select  Imagenes.NArticulo,Articulos.Nombre,Articulos.Referencia from Imagenes LEFT OUTER JOIN Articulos ON Articulos.NArticulo=Imagenes.NArticulo Where isNUll(Articulos.Descatalogado,'False')='False' and NSeccion='1' GROUP BY Imagenes.NArticulo,Articulos.NArticulo,Articulos.Nombre,Articulos.Referencia ORDER BY Articulos.Narticulo ", DtImagenes)

            Dim _DtCaracteristicas As New DataTable
            ' The outer joins keep every characteristic of product type '1', even one with no
            ' article value, with NArticulo then null. The table is passed whole to
            ' CargaCampoFichaTecnica for each article to build the technical-sheet part of the
            ' long description.
            ConsultaSQL("SELECT  NArticulo,T1.Indice,CaracteristicasGrupos.Grupo, isnull(t1.NumImpresion,CaracteristicasGrupos.NumImpresion) as NumImpresion,CaracteristicasEspeciales.Codigo AS NCaracteristica, T1.Valor, CaracteristicasEspeciales.Nombre, CaracteristicasEspeciales.TipoDato,  T1.NArticulo FROM CaracteristicasGrupos RIGHT OUTER JOIN  CaracteristicasEspeciales ON CaracteristicasGrupos.NCaracteristica = CaracteristicasEspeciales.Codigo LEFT OUTER JOIN  (SELECT DISTINCT NArticulo, Indice, NCaracteristica,NumImpresion, Valor,NomGrupo,PedirAlImprimir  FROM CaracteristicasArticulosCompraVenta) AS T1 ON CaracteristicasEspeciales.Codigo = T1.NCaracteristica and T1.NomGrupo = CaracteristicasGrupos.Grupo  WHERE 1=1 and caracteristicasespeciales.tipoproducto='1' group by   T1.Indice, CaracteristicasGrupos.Grupo, T1.NumImpresion, CaracteristicasEspeciales.Codigo, T1.Valor,  CaracteristicasEspeciales.Nombre, CaracteristicasEspeciales.TipoDato, T1.NArticulo,CaracteristicasGrupos.indice,CaracteristicasGrupos.NumImpresion order by CaracteristicasGrupos.Grupo,isnull(t1.indice,CaracteristicasGrupos.indice)", _DtCaracteristicas, -1)

            '---------------------------------------------------------------------------------------------------------

            Dim Tabla As Integer = 1

            ' Conta counts rows written in the current section. It feeds the progress bar and, in
            ' several sections, decides whether a row ends with ',' or with the final ';'. It is
            ' reset to 0 after each section.
            Dim Conta As Integer = 0
            BarraProg.Value = 0

            ' Selects the target schema, so every later unqualified table name is resolved there.
            sw.WriteLine("Use " & nombreBBDD & ";")
            sw.WriteLine("")
            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_product;")
            sw.WriteLine("")
            ' Lets the form repaint its label and progress bar; DoEvents is called after every row
            ' for the same reason.
            Application.DoEvents()
            '--Articulos
            lbEstado.Text = "Exportando Artículos..."
            Dim categoria As String
            ' Setting Maximum to the row count before the loop keeps Value, which is set to Conta
            ' after each row, within range.
            BarraProg.Maximum = dtArticulos.Tables(0).Rows.Count
            ' With no articles, only the DELETE is written, so the shop table is left empty.
            If dtArticulos.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_product` DISABLE KEYS */;")
                ' All articles go into this single INSERT. The column list here must match,
                ' position by position, the value list built for each row below.
                sw.WriteLine("Insert into " & PrefijoTablas & "_product (id_product,id_supplier,id_manufacturer,id_tax_rules_group,id_category_default,id_color_default,on_sale,online_only,ean13," & _
                "  quantity,minimal_quantity,price,wholesale_price,unit_price_ratio,additional_shipping_cost,reference,width,height,out_of_stock,quantity_discount,customizable," & _
                "  uploadable_files,text_fields,active,available_for_order,`condition`,show_price,indexed,cache_is_pack,cache_has_attachments,`date_add`,date_upd) values ")
                For Each DtRow In dtArticulos.Tables(0).Rows
                    categoria = ""
                    ' The default category is family+subfamily when the subfamily is neither empty
                    ' nor "0", otherwise the family alone. Example: shifted family 3 with
                    ' subfamily 7 gives '3007'.
                    If CStr(ExtraeCampo(DtRow("NSubFamilia"), "", "dd/MM/yy")) <> "0" And CStr(ExtraeCampo(DtRow("NSubFamilia"), "", "dd/MM/yy")) <> "" Then
                        categoria = ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DtRow("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c)
                    Else
                        categoria = ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy")
                    End If
                    ' Price and stock stay 0 for articles that use sizes and colours; their real
                    ' values are written per combination in _product_attribute.
                    Dim _Precio As Double = 0
                    Dim _Stock As Double = 0
                    If Not ExtraeCampo(DtRow("UsarTallasColores"), False, "dd/MM/yy") Then
                        ' An article without variants keeps its price under the marker pair Talla
                        ' 'NINGUNA' and Color 'NINGUNO'. The filter text is built by concatenating
                        ' the article number inside quotes.
                        Dim DV3 As New DataView(dtPrecios, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "' and Talla='NINGUNA' and Color='NINGUNO'", "", DataViewRowState.CurrentRows)
                        ' Only the first matching row is read, so the price comes from whichever
                        ' web tariff row the view returns first.
                        If DV3.ToTable.Rows.Count > 0 Then
                            _Precio = ExtraeCampo(DV3.ToTable.Rows(0).Item("Precio"), 0, "dd/MM/yy")
                        End If

                        ' Stock uses the same marker pair, against the warehouse '01' sums.
                        Dim DV4 As New DataView(dtstock, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "' and Talla='NINGUNA' and Color='NINGUNO'", "", DataViewRowState.CurrentRows)
                        If DV4.ToTable.Rows.Count > 0 Then
                            _Stock = ExtraeCampo(DV4.ToTable.Rows(0).Item("Cantidad"), 0, "dd/MM/yy")
                        End If
                    End If

                    ' Values in column order: product id is the article number, supplier 1,
                    ' manufacturer the brand (0 when null), tax group the VAT number as an
                    ' integer, default category as chosen above, then sale flag, stock, price
                    ' (also used as wholesale price), reference with quotes doubled, and fixed
                    ' flags. CStr uses the current culture, so a decimal comma is swapped for a
                    ' period: 12,5 becomes '12.5'. date_add is the creation date, or now when it
                    ' is null. The last row ends with ';' and the others with ','; with 3
                    ' articles, Conta 0 and 1 give ',' and Conta 2 gives ';'.
                    sw.WriteLine("(" & _
                    "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                    "'" & "1" & "'," & _
                    "'" & CStr(ExtraeCampo(DtRow("NMarca"), 0, "dd/MM/yy")) & "'," & _
                    "'" & CInt(TextoNumerico(ExtraeCampo(DtRow("NIva"), "0", "dd/MM/yy"), "0", -1, False)) & "'," & _
                    "'" & categoria & "'," & _
                    "'" & "0" & "'," & _
                    "'" & IIf(ExtraeCampo(DtRow("EnRebajas"), False, "dd/MM/yy"), "1", "0") & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "" & "'," & _
                    "'" & CStr(_Stock).Replace(",", ".") & "'," & _
                    "'" & "1" & "'," & _
                    "'" & CStr(_Precio).Replace(",", ".") & "'," & _
                    "'" & CStr(_Precio).Replace(",", ".") & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & CStr(ExtraeCampo(DtRow("Referencia"), "", "dd/MM/yy")).Replace("'", "''") & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "1" & "'," & _
                    "'" & "1" & "'," & _
                    "'" & "new" & "'," & _
                    "'" & "1" & "'," & _
                    "'" & "1" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & FechaHoraMySQL(ExtraeCampo(DtRow("FechaCreacion"), Now, "dd/MM/yy")) & "'," & _
                     "'" & FechaHoraMySQL(Now) & "'" & _
                    ")" & IIf(Conta < dtArticulos.Tables(0).Rows.Count - 1, ",", ";"))
                    ' Conta must rise after the row is written, because the terminator test above
                    ' compares it with Count - 1.
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                ' Closes the key-maintenance pause opened before the INSERT, so the server
                ' rebuilds the non-unique indexes once for the whole batch.
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_product` ENABLE KEYS */;")

            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_category_product;")
            ' The category links are rebuilt from scratch: each article's default category and its
            ' extra web categories.
            sw.WriteLine("")

            ' This section walks the same article set as _product, so every product written there
            ' gets at least one category link.
            BarraProg.Maximum = dtArticulos.Tables(0).Rows.Count
            '--Articulos-Relacionados con Familias/SubFamilias
            lbEstado.Text = "Exportando Familias..."
            If dtArticulos.Tables(0).Rows.Count > 0 Then
                ' In this section every value row ends with a comma. The closing row
                ' ('0','0','0'); written after the loop ends the statement, so the last article
                ' needs no special case.
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_category_product` DISABLE KEYS */;")
                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_category_product` (id_category, id_product, position) VALUES ")
                For Each DtRow In dtArticulos.Tables(0).Rows
                    categoria = ""
                    If CStr(ExtraeCampo(DtRow("NSubFamilia"), "", "dd/MM/yy")) <> "0" And CStr(ExtraeCampo(DtRow("NSubFamilia"), "", "dd/MM/yy")) <> "" Then
                        categoria = ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DtRow("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c)
                    Else
                        categoria = ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy")
                    End If
                    ' Ord is the link's position for this article. It restarts at 0 for each
                    ' article because the declaration has an initializer inside the loop.
                    Dim Ord As Integer = 0
                    ' The default category is always written first, at position 0, so every
                    ' exported article is linked to its default category.
                    sw.WriteLine("('" & categoria & "'," & "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & "'" & Ord & "'),")

                    ' Extra categories are compared only with the default category, so the default
                    ' is not linked a second time.
                    Dim FAnterior As String = categoria
                    Ord += 1

                    ' Finds this article's additional categories in FamiliasArticulosWeb.
                    Dim Fam As New DataView(DtFamiliasArticulosWeb, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                    For Each Dtr As DataRow In Fam.ToTable.Rows
                        ' Here a missing subfamily reads as 0 and is left out, as is a family of
                        ' "0". A row with shifted family 2 and subfamily 0 gives category '2';
                        ' with subfamily 15 it gives '2015'.
                        If CStr(ExtraeCampo(Dtr("NFamilia"), "", "dd/MM/yy")) <> "0" And CStr(ExtraeCampo(Dtr("NSubFamilia"), 0, "dd/MM/yy")) <> "0" Then
                            categoria = ExtraeCampo(Dtr("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(Dtr("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c)
                        Else
                            categoria = ExtraeCampo(Dtr("NFamilia"), "", "dd/MM/yy")
                        End If
                        ' Positions continue after the default, so extra categories get 1, 2 and
                        ' so on, in the order the view returns them.
                        If categoria <> FAnterior Then
                            sw.WriteLine("('" & categoria & "'," & "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & "'" & Ord & "'),")
                            Ord += 1
                        End If
                    Next

                    Conta += 1
                    BarraProg.Value = Conta
                    Ord += 1
                    Application.DoEvents()
                Next
                ' Closing row with id 0 that ends the INSERT started before the loop.
                sw.WriteLine("('0','0','0');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_category_product` ENABLE KEYS */;")
            End If

            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_search_word;")
            ' Search words are collected from each article's reference and from the words of its
            ' name.
            sw.WriteLine("")
            BarraProg.Maximum = dtArticulos.Tables(0).Rows.Count
            '--Palabras Clave
            lbEstado.Text = "Exportando Palabras Clave..."
            ' Palabras is an in-memory registry of words already written, each with the id it was
            ' given. It makes each distinct word get only one id, and the search-index section
            ' reads it later to find those ids, so that section must run after this one.
            Dim Palabras As New dsAplicacion.PalabrasClaveDataTable
            ' One view is reused for every lookup by changing its RowFilter, which avoids building
            ' a new view for each word.
            Dim dvPalabras As New DataView(Palabras)

            If dtArticulos.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_search_word` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_search_word` (id_word, id_lang, word) VALUES ")
                ' Numpalabra is declared outside the article loop, so it keeps rising across
                ' articles. A word id is the article number followed by Numpalabra formatted "00":
                ' article 15 with Numpalabra 3 gives '1503', and once Numpalabra passes 99 the
                ' suffix grows to three digits, for example '15100'.
                Dim Numpalabra As Integer = 1
                For Each DtRow In dtArticulos.Tables(0).Rows

                    '--Reference
                    dvPalabras.RowFilter = "Palabra='" & SqlStr(ExtraeCampo(DtRow("Referencia"), "", "dd/MM/yy")) & "'"
                    ' The reference is written only if that exact text is not registered yet. An
                    ' article whose reference was already seen adds no row and reuses the earlier
                    ' word's id in the index.
                    If dvPalabras.Count <= 0 Then
                        sw.WriteLine("(" & _
                                                "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & Numpalabra.ToString("00") & "'," & _
                                                "'" & "3" & "'," & _
                                                "'" & SqlStr(ExtraeCampo(DtRow("Referencia"), "", "dd/MM/yy")) & "'" & _
                                            ")" & ",")

                        ' The word is registered with the same id just written, so later lookups,
                        ' here and in the index section, return that id.
                        Palabras.AddPalabrasClaveRow(ExtraeCampo(DtRow("Referencia"), "", "dd/MM/yy"), ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & Numpalabra.ToString("00"))
                    End If

                    '--------------------------------
                    Dim masPalabras = CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Split(" ")


                    ' The name is split on single spaces, so two spaces in a row yield an empty
                    ' entry, which is looked up and registered like any other word.
                    For J As Integer = 0 To masPalabras.Length - 1
                        ' An exception for one word is swallowed and the loop moves to the next
                        ' word. The id number incremented just below is then lost.
                        Try
                            ' Numpalabra rises for every word, even ones already registered, so
                            ' ids skip numbers but are never reused within an article.
                            Numpalabra += 1
                            dvPalabras.RowFilter = "Palabra='" & SqlStr(masPalabras(J)) & "'"
                            If dvPalabras.Count <= 0 Then
                                sw.WriteLine("(" & _
                                                        "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & Numpalabra.ToString("00") & "'," & _
                                                        "'" & "3" & "'," & _
                                                        "'" & SqlStr(masPalabras(J)) & "'" & _
                                                    ")" & ",")
                                ' The name word is registered with the id just written, so the
                                ' index section can find it.
                                Palabras.AddPalabrasClaveRow(masPalabras(J), ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & Numpalabra.ToString("00"))
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                ' Closing row that ends the INSERT, since every row above ends with a comma.
                sw.WriteLine("('0','3','');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_search_word` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_search_index;")
            ' The index links each exported article to the word ids registered in the previous
            ' section.
            sw.WriteLine("")
            BarraProg.Maximum = dtArticulos.Tables(0).Rows.Count
            '--Indice de los articulos
            If dtArticulos.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_search_index` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_search_index` (id_product, id_word, weight) VALUES ")
                ' This counter is the weight written in each index row. It starts at 1 and is not
                ' reset between articles, so a word's weight is its running position over the
                ' whole export, not within its article.
                Dim Numpalabra As Integer = 1
                Dim masPalabras = CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Split(" ")
                For Each DtRow In dtArticulos.Tables(0).Rows
                    '--Reference
                    dvPalabras.RowFilter = "Palabra='" & SqlStr(ExtraeCampo(DtRow("Referencia"), "", "dd/MM/yy")) & "'"
                    ' Only registered words are indexed. A shared word gets the id of the first
                    ' article that registered it, so several products point to one word id.
                    If dvPalabras.Count > 0 Then
                        sw.WriteLine("(" & _
                                       "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                                       "'" & CStr(dvPalabras(0).Item("IDPalabra")) & "'," & _
                                       "'" & Numpalabra & "'" & _
                                   ")" & ",")
                    End If

                    '--Palabras del nombre
                    masPalabras = CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Split(" ")
                    ' Palajunt collects ",'word'" pieces for this article's name, so a word
                    ' repeated in one name is indexed once. With the quotes included the Contains
                    ' test only matches a whole word: ",'B'" is not found inside ",'AB'".
                    Dim Palajunt As String = ""
                    For J As Integer = 0 To masPalabras.Length - 1
                        Try
                            ' The weight rises before the duplicate check, so a skipped repeat
                            ' still uses up a weight value.
                            Numpalabra += 1
                            If Palajunt.Contains(",'" & masPalabras(J) & "'") = False Then
                                dvPalabras.RowFilter = "Palabra='" & SqlStr(masPalabras(J)) & "'"
                                If dvPalabras.Count > 0 Then
                                    sw.WriteLine("(" & _
                                                               "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                                                               "'" & CStr(dvPalabras(0).Item("IDPalabra")) & "'," & _
                                                               "'" & Numpalabra & "'" & _
                                                           ")" & ",")
                                    ' A word is marked as done only after it is written, so a word
                                    ' missing from Palabras is looked up again if it repeats.
                                    Palajunt += ",'" & masPalabras(J) & "'"
                                End If
                            End If
                        Catch ex As Exception

                        End Try
                    Next


                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                ' Closing row that ends the index INSERT.
                sw.WriteLine("('0','0','0');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_search_index` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_product_lang;")
            ' One language row is written per exported article, always with id_lang 3.
            sw.WriteLine("")
            BarraProg.Maximum = dtArticulos.Tables(0).Rows.Count
            '--Parametros Articulos segun idioma
            lbEstado.Text = "Exportando Parametros de Idioma del Artículos..."
            If dtArticulos.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_product_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_product_lang` (id_product, id_lang, description, description_short, link_rewrite, meta_description, meta_keywords, meta_title, name, available_now, available_later) VALUES ")
                For Each DtRow In dtArticulos.Tables(0).Rows
                    Dim DescripcionHTML As String
                    ' A new converter is created for each article, so no RTF state carries over
                    ' between descriptions.
                    Dim RTFHTML As New RTFtoHTML
                    ' If the RTF conversion throws, for example because the text is plain rather
                    ' than RTF, the raw text is used with CRLF line breaks turned into <BR>.
                    Try
                        RTFHTML.rtf = ExtraeCampo(DtRow("DescripcionLargaWeb"), "", "dd/MM/yy")
                        DescripcionHTML = RTFHTML.html
                    Catch
                        DescripcionHTML = CStr(ExtraeCampo(DtRow("DescripcionLargaWeb"), "", "dd/MM/yy")).Replace(vbCrLf, "<BR>")
                    End Try
                    ' Quotes in the description are doubled before the technical sheet is
                    ' appended. The sheet text is appended as CargaCampoFichaTecnica returns it.
                    Dim DescripcionLarga As String = DescripcionHTML.Replace("'", "''") & "<BR><BR>"
                    DescripcionLarga &= CargaCampoFichaTecnica(_DtCaracteristicas, ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy"))

                    ' "<BR><BR>" alone means both the description and the technical sheet came
                    ' back empty. In that case the name with spaces turned to hyphens is used, so
                    ' "Mesa roble" becomes "Mesa-roble".
                    If DescripcionLarga = "<BR><BR>" Then '-- si no tiene FIchatecnica la descrip larga
                        DescripcionLarga = CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace(" ", "-").Replace("'", "''")
                    Else
                        Tabla = 0
                    End If
                    ' Semicolons are stripped from the description, the short description, the
                    ' meta description and the meta keywords. link_rewrite is the friendly URL
                    ' passed through CadenaFormatoUrl, then spaces become hyphens, quotes are
                    ' doubled and periods are removed. In meta keywords spaces become commas, so
                    ' "silla madera" gives "silla,madera". The short description and the name are
                    ' both the article name. Rows end with ',' except the last, which gets ';'.
                    sw.WriteLine("(" & _
                        "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                        "'" & "3" & "'," & _
                        "'" & DescripcionLarga.Replace(";", "") & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''").Replace(";", "") & "'," & _
                        "'" & CadenaFormatoUrl(ExtraeCampo(DtRow("urlamigable"), "", "dd/MM/yy")).Replace(" ", "-").Replace("'", "''").Replace(".", "") & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("MetaDescripcion"), "", "dd/MM/yy")).Replace("'", "''").Replace(";", "") & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("MetaKeywords"), "", "dd/MM/yy")).Replace(" ", ",").Replace("'", "''").Replace(";", "") & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("MetaTitulo"), "", "dd/MM/yy")).Replace("'", "''") & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "'," & _
                        "'" & "Disponible" & "'," & _
                        "'" & "" & "'" & _
                    ")" & IIf(Conta < dtArticulos.Tables(0).Rows.Count - 1, ",", ";"))
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_product_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_image;")
            ' Each image gets one row here and one matching language row below.
            sw.WriteLine("")
            '--Imagenes de los articulos
            lbEstado.Text = "Generando Indice de Imagenes..."
            ' These two image sections loop over the image list, not the article list, so their
            ' row counts can differ from _product.
            BarraProg.Maximum = DtImagenes.Tables(0).Rows.Count
            If DtImagenes.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_image` DISABLE KEYS */;")
                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_image` (id_image, id_product, position, cover) VALUES ")

                ' The image id is the article number, so each article gets one image as position 1
                ' and cover; DtImagenes holds one row per article, as a second would repeat that id.
                For Each DtRow In DtImagenes.Tables(0).Rows
                    ' Id and product are both the article number, so the image id and its product
                    ' id are always equal.
                    sw.WriteLine("(" & _
                       "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                       "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                       "'" & "1" & "'," & _
                       "'" & "1" & "'" & _
                   ")" & IIf(Conta < DtImagenes.Tables(0).Rows.Count - 1, ",", ";"))
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_image` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_image_lang;")
            ' The DELETE is followed directly by the key pause, with no blank line; the emptied
            ' table is then refilled from the same image rows.
            BarraProg.Maximum = DtImagenes.Tables(0).Rows.Count
            '--Parametros de las imagenes segun idioma
            If DtImagenes.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_image_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_image_lang` (id_image, id_lang,legend) VALUES ")

                For Each DtRow In DtImagenes.Tables(0).Rows
                    ' The legend is "Ref.:" plus the reference, a space and the name, with quotes
                    ' doubled: reference A12 and name Silla give 'Ref.:A12 Silla'.
                    sw.WriteLine("(" & _
                       "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                       "'" & "3" & "'," & _
                       "'" & "Ref.:" & CStr(ExtraeCampo(DtRow("Referencia"), "", "dd/MM/yy")).Replace("'", "''") & " " & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "'" & _
                   ")" & IIf(Conta < DtImagenes.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_image_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_product_attribute;")
            sw.WriteLine("")
            ' Combi numbers combinations across all articles, starting at 1. The
            ' combination-attribute section counts with conom in the same order, so its rows refer
            ' to these same ids.
            Dim Combi As Integer = 1
            BarraProg.Maximum = dtArticulos.Tables(0).Rows.Count
            '--Atributos de productos Tallas y colores

            lbEstado.Text = "Exportando Atributos de Productos..."
            If dtArticulos.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_product_attribute` DISABLE KEYS */;")
                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_product_attribute` (ID_Product_Attribute,ID_Product,Reference,Price,Quantity,default_on) VALUES ")
                For Each DtRow In dtArticulos.Tables(0).Rows

                    ' Only size/colour articles produce combinations. Other articles add no rows
                    ' but still move the progress bar.
                    If ExtraeCampo(DtRow("UsarTallasColores"), False, "dd/MM/yy") Then
                        Dim DV As New DataView(dtSotckArticulos, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                        ' The first combination of each article is written with default_on 1 and
                        ' the rest with 0.
                        Dim PorDefecto As Boolean = True
                        For Each DtRowVT As DataRow In DV.ToTable.Rows
                            Dim _Precio As Double = 0
                            Dim _Stock As Double = 0

                            ' Price and stock are looked up by the exact size and colour of the
                            ' combination, with both values passed through SqlStr before going
                            ' into the filter; a missing row leaves the value at 0.
                            Dim DV3 As New DataView(dtPrecios, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "' and Talla='" + SqlStr(ExtraeCampo(DtRowVT("Talla"), "", "dd/MM/yy")) + "' and Color='" + SqlStr(ExtraeCampo(DtRowVT("Color"), "", "dd/MM/yy")) + "'", "", DataViewRowState.CurrentRows)
                            If DV3.ToTable.Rows.Count > 0 Then

                                _Precio = ExtraeCampo(DV3.ToTable.Rows(0).Item("Precio"), 0, "dd/MM/yy")
                            End If
                            Dim DV4 As New DataView(dtstock, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "' and Talla='" + SqlStr(ExtraeCampo(DtRowVT("Talla"), "", "dd/MM/yy")) + "' and Color='" + SqlStr(ExtraeCampo(DtRowVT("Color"), "", "dd/MM/yy")) + "'", "", DataViewRowState.CurrentRows)
                            If DV4.ToTable.Rows.Count > 0 Then
                                _Stock = ExtraeCampo(DV4.ToTable.Rows(0).Item("Cantidad"), 0, "dd/MM/yy")
                            End If


                            ' Every combination gets the parent article's reference, so all
                            ' combinations of an article share one reference.
                            sw.WriteLine("(" & _
                            "'" & Combi & "'," & _
                            "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                            "'" & CStr(ExtraeCampo(DtRow("Referencia"), "", "dd/MM/yy")).Replace("'", "''") & "'," & _
                            "'" & CStr(_Precio).Replace(",", ".") & "'," & _
                            "'" & CStr(_Stock).Replace(",", ".") & "'," & _
                            "'" & IIf(PorDefecto = True, "1", "0") & "'" & _
                        ")" & ",")


                            PorDefecto = False
                            Combi += 1
                        Next

                    End If
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next
                ' Closing row that ends the INSERT; it takes the next unused Combi number and
                ' product 0.
                sw.WriteLine("('" & Combi & "','0','','" & CStr(0).Replace(",", ".") & "','" & CStr(0).Replace(",", ".") & "','0');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_product_attribute` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_specific_price;")
            ' Only articles whose computed reduction is not zero get a row in this section.
            BarraProg.Maximum = dtArticulos.Tables(0).Rows.Count
            '--Precios
            lbEstado.Text = "Exportando Precios..."
            If dtArticulos.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_specific_price` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_specific_price` (Id_product,from_quantity,reduction,reduction_type) VALUES ")
                For Each DtRow In dtArticulos.Tables(0).Rows

                    '--IVA del producto
                    Dim NumIVA As Integer = 0
                    Dim PorIva As Double = 0
                    ' An empty VAT number is treated as 0. The rate is found by the number
                    ' formatted with two digits, so VAT 4 is looked up as '04'. If nothing
                    ' matches, PorIva stays 0 and the reduction is computed without VAT.
                    If CStr(ExtraeCampo(DtRow("NIva"), "", "dd/MM/yy")).Trim <> "" Then NumIVA = ExtraeCampo(DtRow("NIva"), 0, "dd/MM/yy")
                    Dim DvIva As New DataView(dtTiposIva.Tables(0), "NIva='" & NumIVA.ToString("00") & "'", "", DataViewRowState.CurrentRows)
                    If DvIva.ToTable.Rows.Count > 0 Then PorIva = ExtraeCampo(DvIva.ToTable.Rows(0).Item("Valor"), 0, "dd/MM/yy")

                    '--Precio
                    Dim Precio As Double = 0
                    Dim PrecioS As Double = 0
                    Dim PrecioTallaColor As Double = 0

                    ' Articles without variants read their price from the 'NINGUNA'/'NINGUNO'
                    ' marker row, as in _product.
                    If Not ExtraeCampo(DtRow("UsarTallasColores"), False, "dd/MM/yy") Then
                        Dim DV As New DataView(dtPrecios, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "' and Talla='NINGUNA' and Color='NINGUNO'", "", DataViewRowState.CurrentRows)
                        If DV.ToTable.Rows.Count > 0 Then
                            Precio = ExtraeCampo(DV.ToTable.Rows(0).Item("Precio"), 0, "dd/MM/yy")
                            ' The reduction is only set when the tariff row's OfertaActiva is
                            ' true; otherwise PrecioS stays 0 and no row is written for a plain
                            ' article.
                            If ExtraeCampo(DV.ToTable.Rows(0).Item("OfertaActiva"), 0, "dd/MM/yy") Then
                                ' The reduction is the difference between list price and offer
                                ' price, each with VAT added. Price 100 and offer 80 at 21% give
                                ' 121 − 96.8 = 24.2.
                                PrecioS = (Precio * (1 + (PorIva / 100))) - (ExtraeCampo(DV.ToTable.Rows(0).Item("PrecioOferta"), 0, "dd/MM/yy") * (1 + (PorIva / 100)))

                            End If
                        End If

                        Dim DV4 As New DataView(dtstock, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "' and Talla='NINGUNA' and Color='NINGUNO'", "", DataViewRowState.CurrentRows)
                        If DV4.ToTable.Rows.Count > 0 Then
                            PrecioTallaColor = ExtraeCampo(DV4.ToTable.Rows(0).Item("Cantidad"), 0, "dd/MM/yy")
                        End If

                    End If


                    '--Precio Tallas y colores
                    If ExtraeCampo(DtRow("UsarTallasColores"), False, "dd/MM/yy") Then
                        ' Size/colour articles are checked combination by combination. PrecioS is
                        ' not reset inside this loop, so the last combination with an active offer
                        ' sets the single reduction written for the article.
                        Dim DV As New DataView(dtSotckArticulos, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                        For Each DtRowVT As DataRow In DV.ToTable.Rows
                            Precio = 0
                            PrecioTallaColor = 0

                            Dim DV3 As New DataView(dtPrecios, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "' and Talla='" + SqlStr(ExtraeCampo(DtRowVT("Talla"), "", "dd/MM/yy")) + "' and Color='" + SqlStr(ExtraeCampo(DtRowVT("Color"), "", "dd/MM/yy")) + "'", "", DataViewRowState.CurrentRows)
                            If DV3.ToTable.Rows.Count > 0 Then
                                Precio = ExtraeCampo(DV3.ToTable.Rows(0).Item("Precio"), 0, "dd/MM/yy")
                                If ExtraeCampo(DV3.ToTable.Rows(0).Item("OfertaActiva"), 0, "dd/MM/yy") Then
                                    ' Same VAT-inclusive difference as for plain articles, using
                                    ' this combination's own price and offer price.
                                    PrecioS = (Precio * (1 + (PorIva / 100))) - (ExtraeCampo(DV3.ToTable.Rows(0).Item("PrecioOferta"), 0, "dd/MM/yy") * (1 + (PorIva / 100)))
                                End If

                            End If
                        Next
                    End If

                    ' Any non-zero amount is written, negative ones included, with from_quantity 1
                    ' and reduction type 'amount'.
                    If PrecioS <> 0 Then

                        sw.WriteLine("(" & _
                            "'" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'," & _
                            "'" & "1" & "'," & _
                            "'" & CStr(PrecioS).Replace(",", ".") & "'," & _
                            "'" & "amount" & "'" & _
                        ")" & ",", False)

                    End If

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                ' Closing row that ends the INSERT.
                sw.WriteLine("('0','1','0','amount');", False)
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_specific_price` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_category;")
            ' Categories are written as a nested set: families under a root with id 1, and
            ' subfamilies under their family.
            sw.WriteLine("")
            Dim NumTall As Integer = 0
            ' Tab is the next free nested-set number. It starts at 2 because the root takes nleft
            ' 1.
            Dim Tab As Integer = 2
            ' The bar counts families only; subfamilies are written inside each family's step.
            BarraProg.Maximum = DtFamilias.Tables(0).Rows.Count
            '--Familias/subfamilias
            lbEstado.Text = "Exportando Familias..."
            If DtFamilias.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_category` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_category` (id_category, id_parent, level_depth, nleft, nright, active, date_add, date_upd, position) VALUES ")
                ' The root category (id 1, nleft 1) is written after the families, once its
                ' nright is known.
                For Each DtRow In DtFamilias.Tables(0).Rows
                    ' Every family hangs from the root. nleft and nright come from Tab, and each
                    ' family's range encloses its subfamilies. Example: a first family with one
                    ' subfamily gets 2 and 5, and that subfamily gets 3 and 4.
                    sw.WriteLine("(" & _
                        "'" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & "','" & _
                        "1" & "','" & _
                        "1" & "','" & _
                        Tab & "','" & _
                         Tab + 1 + 2 * (New DataView(DtSubfamilias.Tables(0), "NFamilia='" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)).Count & "','" & _
                        "1" & "','" & _
                        FechaHoraMySQL(Now) & "','" & _
                        FechaHoraMySQL(Now) & "','" & _
                         NumTall & "'" & _
                    ")" & ",")

                    ' After the family's nleft, Tab moves on to its first subfamily's nleft.
                    Tab += 1

                    ' This filter is the same one used to count subfamilies for nright. The rows
                    ' enumerated must be those counted, or the ranges would stop nesting.
                    Dim DvFamilias As New DataView(DtSubfamilias.Tables(0), "NFamilia='" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                    ' The subfamily's position within its family, starting at 0.
                    Dim NumTÁ As Integer = 0
                    For Each DtrFam As DataRow In DvFamilias.ToTable.Rows
                        ' The subfamily id is built the same way as in the product and
                        ' category-link sections, so products point at these rows. Its parent is
                        ' the family id, and level_depth is written as 1 here too.
                        sw.WriteLine("(" & _
                             "'" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DtrFam("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & _
                             ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & "','" & _
                               "1" & "','" & _
                            Tab & "','" & _
                               Tab + 1 & "','" & _
                            "1" & "','" & _
                            FechaHoraMySQL(Now) & "','" & _
                            FechaHoraMySQL(Now) & "','" & _
                             NumTÁ & "'" & _
                         ")" & ",")
                        ' Each subfamily is a leaf and takes two numbers, nleft and nright.
                        Tab += 2
                        NumTÁ += 1
                    Next
                    ' The extra step covers the family's own nright. In the two-number example,
                    ' Tab ends at 6, ready for the next family's nleft.
                    Tab += 1
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                ' The root gets id 1, parent 0, depth 0, nleft 1, and nright the final Tab, which
                ' is one past the last family's nright. One family with one subfamily gives root
                ' 1–6, family 2–5, subfamily 3–4.
                sw.WriteLine("('1','0','0','1','" & Tab & "','1','" & FechaHoraMySQL(Now) & "','" & FechaHoraMySQL(Now) & "','0'),")
                ' Closing row with id 0 that ends the INSERT.
                sw.WriteLine("('0','0','1','0','0','1','" & FechaHoraMySQL(Now) & "','" & FechaHoraMySQL(Now) & "','0');")

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_category` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_accessory;")
            sw.WriteLine("")
            ' Accessories come straight from ArticulosRelacionados, one row per related pair.
            BarraProg.Maximum = DtArticulosRelacionados.Tables(0).Rows.Count
            '--Relaciones entre Articulos
            lbEstado.Text = "Exportando Relaciones entre Artículos..."
            If DtArticulosRelacionados.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_accessory` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_accessory` (id_product_1, id_product_2) VALUES ")
                For Each DtRow In DtArticulosRelacionados.Tables(0).Rows
                    ' Each pair is written as given, with NArticulo first and NArticuloR second;
                    ' no reverse row is added.
                    sw.WriteLine("(" & _
                        "'" & ExtraeCampo(DtRow("NArticulo"), "", "dd/MM/yy") & "'," & _
                        "'" & ExtraeCampo(DtRow("NArticuloR"), "", "dd/MM/yy") & "'" & _
                    ")" & IIf(Conta < DtArticulosRelacionados.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_accessory` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_category_group;")
            sw.WriteLine("")
            BarraProg.Maximum = DtFamilias.Tables(0).Rows.Count
            '--Grupos de Familias
            lbEstado.Text = "Exportando Familias..."
            If DtFamilias.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_category_group` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_category_group` (id_category, id_group) VALUES ")
                ' The root category is linked to group 1 first, followed by every family and
                ' subfamily, all with group 1.
                sw.WriteLine("('1','1'),")
                For Each DtRow In DtFamilias.Tables(0).Rows
                    sw.WriteLine("(" & _
                        "'" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & "'," & _
                        "'" & "1" & "'" & _
                    ")" & ",")

                    Dim TabSub As Integer = 0
                    Dim DvFamilias As New DataView(DtSubfamilias.Tables(0), "NFamilia='" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)

                    For Each DtrFam As DataRow In DvFamilias.ToTable.Rows
                        ' The subfamily id is built the same way as in _category, so these links
                        ' match the categories written there.
                        sw.WriteLine("(" & _
                            "'" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DtrFam("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & _
                            "1" & "'" & _
                        ")" & ",")

                        TabSub += 1

                    Next


                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                ' Closing row that ends the INSERT.
                sw.WriteLine("('0','0');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_category_group` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()


            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_category_lang;")
            sw.WriteLine("")
            BarraProg.Maximum = DtFamilias.Tables(0).Rows.Count
            '-- Idiomas segun las familias
            If DtFamilias.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_category_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_category_lang` (id_category, id_lang, name, description, link_rewrite, meta_title, meta_keywords, meta_description) VALUES ")
                ' The root is named 'Inicio' in language 3, with link 'Home'.
                sw.WriteLine("('1','3','Inicio','Inicio','Home','','',''),")
                For Each DtRow In DtFamilias.Tables(0).Rows
                    ' Name and description are both the family name. For link_rewrite, spaces
                    ' become hyphens, quotes are doubled, and periods and '+' are removed before
                    ' CadenaFormatoUrl runs: "Ropa + Calzado" reaches it as "Ropa--Calzado".
                    sw.WriteLine("(" & _
                        "'" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & "'," & _
                        "'" & "3" & "','" & ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & CadenaFormatoUrl(CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace(" ", "-").Replace("'", "''").Replace(".", "").Replace("+", "")) & "','" & ExtraeCampo(DtRow("MetaTitulo"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DtRow("MetaKeywords"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DtRow("MetaDescripcion"), "", "dd/MM/yy").Replace("'", "''") & "'" & _
                        ")" & ",")

                    Dim TabSub As Integer = 0
                    Dim DvFamilias As New DataView(DtSubfamilias.Tables(0), "NFamilia='" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)

                    For Each DtrFam As DataRow In DvFamilias.ToTable.Rows
                        ' Subfamilies get their names and meta fields from their own row, under
                        ' the same combined id as in _category.
                        sw.WriteLine("(" & _
                            "'" & ExtraeCampo(DtRow("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DtrFam("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & _
                            "3" & "','" & ExtraeCampo(DtrFam("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DtrFam("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & CadenaFormatoUrl(CStr(ExtraeCampo(DtrFam("Nombre"), "", "dd/MM/yy")).Replace(" ", "-").Replace("'", "''").Replace(".", "").Replace("+", "")) & "','" & ExtraeCampo(DtrFam("MetaTitulo"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DtrFam("MetaKeywords"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DtrFam("MetaDescripcion"), "", "dd/MM/yy").Replace("'", "''") & "'" & _
                        ")" & ",")

                        TabSub += 1

                    Next

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                ' Closing row that ends the INSERT.
                sw.WriteLine("('0','0','','','','','','');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_category_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '----------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_manufacturer;")
            sw.WriteLine("")
            ' Both brand sections loop over the full brand list, so _manufacturer and
            ' _manufacturer_lang have the same rows.
            BarraProg.Maximum = dtMarcas.Tables(0).Rows.Count
            '-- Marcas
            lbEstado.Text = "Exportando Marcas..."
            If dtMarcas.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_manufacturer` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_manufacturer` (id_manufacturer, name, date_add, date_upd, active) VALUES ")
                For Each DtRow In dtMarcas.Tables(0).Rows
                    ' The manufacturer id is NMarca, the value written as id_manufacturer in
                    ' _product.
                    sw.WriteLine("(" & _
                        "'" & ExtraeCampo(DtRow("NMarca"), "", "dd/MM/yy") & "'," & _
                        "'" & ExtraeCampo(DtRow("Marca"), "", "dd/MM/yy").Replace("'", "''") & "'," & _
                        "'" & FechaHoraMySQL(Now) & "'," & _
                        "'" & FechaHoraMySQL(Now) & "'," & _
                        "'" & "1" & "'" & _
                    ")" & IIf(Conta < dtMarcas.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_manufacturer` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '----------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_manufacturer_lang;")
            sw.WriteLine("")
            BarraProg.Maximum = dtMarcas.Tables(0).Rows.Count
            '--Idioma Marcas
            If dtMarcas.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_manufacturer_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_manufacturer_lang` (id_manufacturer, id_lang, description, short_description, meta_title, meta_keywords, meta_description) VALUES ")
                For Each DtRow In dtMarcas.Tables(0).Rows
                    ' Description and short description are both the brand name; the meta fields
                    ' come from the brand row, with quotes doubled.
                    sw.WriteLine("(" & _
                        "'" & ExtraeCampo(DtRow("NMarca"), "", "dd/MM/yy") & "'," & _
                        "'" & "3" & "'," & _
                        "'" & ExtraeCampo(DtRow("Marca"), "", "dd/MM/yy").Replace("'", "''") & "'," & _
                        "'" & ExtraeCampo(DtRow("Marca"), "", "dd/MM/yy").Replace("'", "''") & "'," & _
                        "'" & ExtraeCampo(DtRow("MetaTitulo"), "", "dd/MM/yy").Replace("'", "''") & "'," & _
                        "'" & ExtraeCampo(DtRow("MetaKeywords"), "", "dd/MM/yy").Replace("'", "''") & "'," & _
                        "'" & ExtraeCampo(DtRow("MetaDescripcion"), "", "dd/MM/yy").Replace("'", "''") & "'" & _
                    ")" & IIf(Conta < dtMarcas.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_manufacturer_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '-------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_tax_rules_group;")
            sw.WriteLine("")
            ' One tax rules group per VAT type. Its id is the VAT number as an integer, so '04'
            ' becomes 4, matching _product's id_tax_rules_group.
            BarraProg.Maximum = dtTiposIva.Tables(0).Rows.Count
            '--Tasas
            lbEstado.Text = "Exportando Tipos de Iva..."
            If dtTiposIva.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_tax_rules_group` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_tax_rules_group` (id_tax_rules_group, name, active) VALUES ")
                For Each DtRow In dtTiposIva.Tables(0).Rows
                    sw.WriteLine("(" & _
                        "'" & CInt(ExtraeCampo(DtRow("NIva"), "", "dd/MM/yy")) & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "'," & _
                        "'" & "1" & "'" & _
                    ")" & IIf(Conta < dtTiposIva.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_tax_rules_group` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '-------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_tax_rule;")
            sw.WriteLine("")
            ' Rule ids are numbered from 1 in the order of the VAT rows.
            Dim IdTAxRule As Integer = 1
            BarraProg.Maximum = dtTiposIva.Tables(0).Rows.Count
            '--Tasas
            If dtTiposIva.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_tax_rule` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_tax_rule` (`id_tax_rule`,`id_tax_rules_group`,`id_country`,`id_state`,`id_county`,`id_tax`,`state_behavior`,`county_behavior`) VALUES ")
                For Each DtRow In dtTiposIva.Tables(0).Rows
                    ' Each rule links group N to tax N for country id 6. Group and tax share the
                    ' VAT number, so every group applies exactly its own rate.
                    sw.WriteLine("(" & _
                    "'" & IdTAxRule & "'," & _
                    "'" & CInt(ExtraeCampo(DtRow("NIva"), "", "dd/MM/yy")) & "'," & _
                    "'" & "6" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & "0" & "'," & _
                    "'" & CInt(ExtraeCampo(DtRow("NIva"), "", "dd/MM/yy")) & "'," & _
                    "'" & "0" & "'," & _
                     "'" & "0" & "'" & _
                  ")" & IIf(Conta < dtTiposIva.Tables(0).Rows.Count - 1, ",", ";"))
                    IdTAxRule += 1
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_tax_rule` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '-------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_tax_lang;")
            sw.WriteLine("")
            BarraProg.Maximum = dtTiposIva.Tables(0).Rows.Count
            '--Tasas
            If dtTiposIva.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_tax_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_tax_lang` (id_tax, id_lang, name) VALUES ")
                For Each DtRow In dtTiposIva.Tables(0).Rows
                    ' The tax name in language 3 is the VAT type's name, with quotes doubled.
                    sw.WriteLine("(" & _
                    "'" & CInt(ExtraeCampo(DtRow("NIva"), "", "dd/MM/yy")) & "'," & _
                    "'" & "3" & "'," & _
                    "'" & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "'" & _
                  ")" & IIf(Conta < dtTiposIva.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_tax_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '-------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_tax;")
            sw.WriteLine("")
            BarraProg.Maximum = dtTiposIva.Tables(0).Rows.Count
            '--Tasas
            If dtTiposIva.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_tax` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_tax` (id_tax, rate, active) VALUES ")
                For Each DtRow In dtTiposIva.Tables(0).Rows
                    ' The rate is the VAT value with a decimal comma turned into a period, so 10,5
                    ' becomes '10.5'.
                    sw.WriteLine("(" & _
                    "'" & CInt(ExtraeCampo(DtRow("NIva"), "", "dd/MM/yy")) & "'," & _
                    "'" & CStr(ExtraeCampo(DtRow("Valor"), "", "dd/MM/yy")).Replace(",", ".") & "'," & _
                    "'" & "1" & "'" & _
                  ")" & IIf(Conta < dtTiposIva.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_tax` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '-------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_attribute_group;")
            sw.WriteLine("")
            lbEstado.Text = "Exportando Grupos de tallas..."
            ' Size groups come first, in their own INSERT; colour groups follow in a second INSERT
            ' into the same table.
            BarraProg.Maximum = dtGruposTallas.Tables(0).Rows.Count
            '--Grupos Tallas Articulos
            If dtGruposTallas.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_group` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_attribute_group` (id_attribute_group, is_color_group) VALUES ")
                For Each DtRow In dtGruposTallas.Tables(0).Rows
                    ' The group id is '1' followed by the three-digit group number, so size group
                    ' 5 becomes '1005'. Colour groups use '2' in front, so sizes and colours never
                    ' share an id while group numbers stay below 1000.
                    sw.WriteLine("(" & _
                        "'" & "1" & CInt(ExtraeCampo(DtRow("NGrupoTallas"), "", "dd/MM/yy")).ToString("000") & "'," & _
                        "'" & "0" & "'" & _
                    ")" & IIf(Conta = dtGruposTallas.Tables(0).Rows.Count - 1, ";", ","))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_group` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Maximum = dtGruposColores.Tables(0).Rows.Count
            '--Grupos de Colores
            BarraProg.Value = 0
            lbEstado.Text = "Exportando Grupos de Colores..."
            Application.DoEvents()
            ' Colour groups have their own DISABLE/ENABLE pair and INSERT. With no colour groups,
            ' none of this is written.
            If dtGruposColores.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_group` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_attribute_group` (id_attribute_group, is_color_group) VALUES ")
                For Each DtRow In dtGruposColores.Tables(0).Rows
                    sw.WriteLine("(" & _
                        "'" & "2" & CInt(ExtraeCampo(DtRow("NGrupoColores"), "", "dd/MM/yy")).ToString("000") & "'," & _
                        "'" & "0" & "'" & _
                    ")" & IIf(Conta = dtGruposColores.Tables(0).Rows.Count - 1, ";", ","))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_group` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_attribute_group_lang;")
            sw.WriteLine("")
            BarraProg.Maximum = dtGruposTallas.Tables(0).Rows.Count
            '--Idioma de los grupos de tallas
            If dtGruposTallas.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_group_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_attribute_group_lang` (id_attribute_group, id_lang, name, public_name) VALUES ")
                For Each DtRow In dtGruposTallas.Tables(0).Rows
                    ' The same '1'+three-digit id as in _attribute_group ties the size group's
                    ' name to it.
                    sw.WriteLine("(" & _
                        "'" & "1" & CInt(ExtraeCampo(DtRow("NGrupoTallas"), "", "dd/MM/yy")).ToString("000") & "'," & _
                        "'" & "3" & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "'" & _
                    ")" & IIf(Conta < dtGruposTallas.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_group_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            BarraProg.Maximum = dtGruposColores.Tables(0).Rows.Count
            '--Idioma de los grupos de colores
            lbEstado.Text = "Exportando Colores..."
            Application.DoEvents()
            If dtGruposColores.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_group_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_attribute_group_lang` (id_attribute_group, id_lang, name, public_name) VALUES ")
                For Each DtRow In dtGruposColores.Tables(0).Rows
                    ' The same '2'+three-digit id as in _attribute_group ties the colour group's
                    ' name to it.
                    sw.WriteLine("(" & _
                        "'" & "2" & CInt(ExtraeCampo(DtRow("NGrupoColores"), "", "dd/MM/yy")).ToString("000") & "'," & _
                        "'" & "3" & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "'," & _
                        "'" & CStr(ExtraeCampo(DtRow("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "'" & _
                    ")" & IIf(Conta < dtGruposColores.Tables(0).Rows.Count - 1, ",", ";"))

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next

                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_group_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")

            '---Tallas-------
            Dim DTTallasColores As New dsTallasColores

            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()


            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_attribute;")
            sw.WriteLine("")
            ' NumTallaColor1 numbers size attributes and then colour attributes in one series
            ' starting at 1. Each id is also stored in the in-memory DTTallasColores tables, from
            ' which the combination section finds the attribute id by group and name.
            Dim NumTallaColor1 As Integer = 1
            Dim NumTallaColorOrden As Integer = 0
            BarraProg.Maximum = dtGruposTallas.Tables(0).Rows.Count
            '--Tallas
            lbEstado.Text = "Exportando Tallas..."
            If dtGruposTallas.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_attribute` (id_attribute, id_attribute_group, color) VALUES ")
                For Each DtRow In dtGruposTallas.Tables(0).Rows
                    ' Sizes are taken group by group, in the order of the size groups, which the
                    ' language section repeats when it numbers the same rows.
                    Dim dvCaracVinculadas As New DataView(dtTallas.Tables(0), "NGrupoTallas='" & ExtraeCampo(DtRow("NGrupoTallas"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)

                    NumTallaColorOrden = 0
                    For Each DtRowTC As DataRow In dvCaracVinculadas.ToTable.Rows
                        ' Write is used instead of WriteLine so the separator can go before each
                        ' row: nothing before the first row, which has id 1, and a comma and line
                        ' break before every later one. A single ';' follows the loop.
                        sw.Write(CStr(IIf(NumTallaColor1 = 1, "", "," & vbCrLf)) & "(" & _
                        "'" & NumTallaColor1 & "'," & _
                        "'" & "1" & CInt(ExtraeCampo(DtRow("NGrupoTallas"), "", "dd/MM/yy")).ToString("000") & "'," & _
                        "'" & "null" & "'" & _
                    ")")
                        ' The size name is stored with its attribute id, the '1'+three-digit group
                        ' id and the group number, and the combination lookup filters on those
                        ' values.
                        DTTallasColores.tALLAS.AddtALLASRow(ExtraeCampo(DtRowTC("Talla"), "", "dd/MM/yy"), NumTallaColor1, "1" & CInt(ExtraeCampo(DtRow("NGrupoTallas"), "", "dd/MM/yy")).ToString("000"), ExtraeCampo(DtRow("NGrupoTallas"), "", "dd/MM/yy"))
                        NumTallaColor1 += 1
                        NumTallaColorOrden += 1
                    Next

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next
                sw.WriteLine(";")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            NumTallaColorOrden = 0
            ' PrimerColor is the id of the first colour, so the colour INSERT starts without a
            ' leading comma. With 4 sizes, colours start at 5.
            Dim PrimerColor As Integer = NumTallaColor1
            BarraProg.Maximum = dtGruposColores.Tables(0).Rows.Count
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '--Colores
            If dtGruposColores.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_attribute` (id_attribute, id_attribute_group, color) VALUES ")
                For Each DtRow In dtGruposColores.Tables(0).Rows
                    Dim dvCaracVinculadas As New DataView(dtColores.Tables(0), "NGrupoColores='" & ExtraeCampo(DtRow("NGrupoColores"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)

                    NumTallaColorOrden = 0
                    For Each DtRowTC As DataRow In dvCaracVinculadas.ToTable.Rows
                        ' Same separator scheme as for sizes, with the first colour id in place of
                        ' 1.
                        sw.Write(CStr(IIf(NumTallaColor1 = PrimerColor, "", "," & vbCrLf)) & "(" & _
                        "'" & NumTallaColor1 & "'," & _
                        "'" & "2" & CInt(ExtraeCampo(DtRow("NGrupoColores"), "", "dd/MM/yy")).ToString("000") & "'," & _
                        "'" & "null" & "'" & _
                    ")")

                        ' The colour is stored with its id and group, like sizes, for the
                        ' combination lookup.
                        DTTallasColores.Colores.AddColoresRow(ExtraeCampo(DtRowTC("Color"), "", "dd/MM/yy"), NumTallaColor1, "2" & CInt(ExtraeCampo(DtRow("NGrupoColores"), "", "dd/MM/yy")).ToString("000"), ExtraeCampo(DtRow("NGrupoColores"), "", "dd/MM/yy"))
                        NumTallaColor1 += 1
                        NumTallaColorOrden += 1
                    Next

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next
                sw.WriteLine(";")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '------------------------------
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_attribute_lang;")
            sw.WriteLine("")
            ' NumTallaColor restarts at 1 and walks size groups, then colour groups, in the same
            ' order as the attribute section, so each name lands on the id given to it there.
            Dim NumTallaColor As Integer = 1
            Dim NumTallaColorOrdenLang As Integer = 0
            BarraProg.Maximum = dtGruposTallas.Tables(0).Rows.Count
            '--Parametros de las tallas segun Idioma
            lbEstado.Text = "Exportando Idioma Tallas..."
            If dtGruposTallas.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_attribute_lang` (id_attribute, id_lang, name) VALUES ")
                For Each DtRow In dtGruposTallas.Tables(0).Rows
                    Dim dvCaracVinculadas As New DataView(dtTallas.Tables(0), "NGrupoTallas='" & ExtraeCampo(DtRow("NGrupoTallas"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)

                    For Each DtRowTC As DataRow In dvCaracVinculadas.ToTable.Rows
                        ' The size name goes through SqlStr here, while _attribute held only ids.
                        sw.WriteLine("(" & _
                        "'" & NumTallaColor & "'," & _
                        "'" & "3" & "'," & _
                        "'" & SqlStr(ExtraeCampo(DtRowTC("Talla"), "", "dd/MM/yy")) & "'" & _
                    ")" & ",")

                        NumTallaColor += 1
                    Next

                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next
                ' Closing row that ends the size-name INSERT.
                sw.WriteLine("('0','3','');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            NumTallaColorOrdenLang = 0
            BarraProg.Maximum = dtGruposColores.Tables(0).Rows.Count
            lbEstado.Text = "Exportando Idioma Colores..."
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()
            '--Parametros de los colores segun Idioma
            If dtGruposColores.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_lang` DISABLE KEYS */;")

                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_attribute_lang` (id_attribute, id_lang, name) VALUES ")
                For Each DtRow In dtGruposColores.Tables(0).Rows
                    Dim dvCaracVinculadas As New DataView(dtColores.Tables(0), "NGrupoColores='" & ExtraeCampo(DtRow("NGrupoColores"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)

                    For Each DtRowTC As DataRow In dvCaracVinculadas.ToTable.Rows
                        ' Colour names keep counting after the last size id, matching the colour
                        ' ids in _attribute.
                        sw.WriteLine("(" & _
                        "'" & NumTallaColor & "'," & _
                        "'" & "3" & "'," & _
                        "'" & SqlStr(ExtraeCampo(DtRowTC("Color"), "", "dd/MM/yy")) & "'" & _
                        ")" & ",")

                        NumTallaColor += 1
                    Next
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next
                ' Closing row that ends the colour-name INSERT.
                sw.WriteLine("('0','0','');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_attribute_lang` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            Conta = 0
            BarraProg.Value = 0
            Application.DoEvents()

            '--Carga combinaciones
            sw.WriteLine("DELETE FROM " & PrefijoTablas & "_product_attribute_combination;")
            sw.WriteLine("")
            ' conom follows the same sequence as Combi in the product-attribute section: same
            ' articles, same condition and same combination view, one step per combination.
            Dim conom As Integer = 1
            BarraProg.Maximum = dtArticulos.Tables(0).Rows.Count
            '--Combinaciones Tallas y Color
            lbEstado.Text = "Exportando Combinaciones..."
            If dtArticulos.Tables(0).Rows.Count > 0 Then
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_product_attribute_combination` DISABLE KEYS */;")
                sw.WriteLine("INSERT INTO `" & PrefijoTablas & "_product_attribute_combination` (id_attribute, id_product_attribute) VALUES ")
                For Each DtRow In dtArticulos.Tables(0).Rows

                    ' The same condition as in the product-attribute section, so exactly the same
                    ' combinations are counted here.
                    If ExtraeCampo(DtRow("UsarTallasColores"), False, "dd/MM/yy") Then
                        Dim DV2 As New DataView(dtSotckArticulos, "NArticulo='" & ExtraeCampo(DtRow("Narticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                        For Each DtRowVT As DataRow In DV2.ToTable.Rows

                            ' The size attribute is found by the article's size group and the
                            ' combination's size. If that group has no such size, no size row is
                            ' written, but the combination id still advances.
                            Dim DV1 As New DataView(DTTallasColores.tALLAS, "NGrupoTallas='" & ExtraeCampo(DtRow("NGrupoTallas"), "", "dd/MM/yy") & "' and Talla='" & SqlStr(ExtraeCampo(DtRowVT("Talla"), "", "dd/MM/yy")) & "'", "", DataViewRowState.CurrentRows)

                            If DV1.ToTable.Rows.Count > 0 Then

                                sw.WriteLine("(" & _
                                    "'" & ExtraeCampo(DV1.ToTable.Rows(0).Item("IDAtributo"), "", "dd/MM/yy") & "'," & _
                                    "'" & conom & "'" & _
                                ")" & ",")

                            End If

                            ' The colour attribute is found the same way, through the article's
                            ' colour group and the combination's colour, so each combination gets
                            ' up to two attribute rows.
                            Dim DV2C As New DataView(DTTallasColores.Colores, "NGrupoColores='" & ExtraeCampo(DtRow("NGrupoColores"), "", "dd/MM/yy") & "' and Color='" & SqlStr(ExtraeCampo(DtRowVT("Color"), "", "dd/MM/yy")) & "'", "", DataViewRowState.CurrentRows)

                            If DV2C.ToTable.Rows.Count > 0 Then

                                sw.WriteLine("(" & _
                                    "'" & ExtraeCampo(DV2C.ToTable.Rows(0).Item("IDAtributo"), "", "dd/MM/yy") & "'," & _
                                    "'" & conom & "'" & _
                                ")" & ",")

                            End If
                            ' conom rises once per combination, found attributes or not, keeping
                            ' it equal to the Combi value written for the same combination.
                            conom += 1

                        Next
                    End If
                    Conta += 1
                    BarraProg.Value = Conta
                    Application.DoEvents()
                Next
                ' Closing row that ends the INSERT.
                sw.WriteLine("('0','0');")
                sw.WriteLine("/*!40000 ALTER TABLE `" & PrefijoTablas & "_product_attribute_combination` ENABLE KEYS */;")
            End If
            sw.WriteLine("")
            '--fin de los inserts
            sw.Flush()
            Finally
                ' Close flushes and releases the file even when an exception occurs. The exception
                ' still leaves the method, so the steps after End Try only run when the whole
                ' script was written.
                sw.Close()
            End Try

            '-------------------------

            BarraProg.Value = 0
            Application.DoEvents()
            ' Image export runs only when the checkbox is ticked, after the script file is closed.
            If ckExportarImagenes.Checked Then ExportarImagenesArticulos2()
            Application.DoEvents()
            '----------Insertamos la fecha de actualizacion en ActualizacionWeb
            EjecutaSQL("Delete ActualizacionWeb", True, Nothing, Nothing)

            ' ActualizacionWeb is emptied just before this insert, so it ends up holding only the
            ' time of this export, formatted by SqlFecha.
            EjecutaSQL("Insert into ActualizacionWeb (Fecha) Values ('" & SqlFecha(Now, True) & "')", True, Nothing, Nothing)

            ' Refreshes the last-transfer date once the new row exists.
            CargaFechaUltimoTraspaso()
            ' The success text is set only after the file and the update table are done.
            lbEstado.Text = "Articulos exportados correctamente."

            BarraProg.Value = 0
        End If

    End Sub

End Class
