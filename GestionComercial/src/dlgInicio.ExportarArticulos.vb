Partial Public Class dlgInicio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pushes the articles, categories, brands, taxes, sizes, colours and related items to the web
    ''' shop's MySQL tables. Reference tables are emptied and rebuilt in full on every run. Only
    ''' articles modified since the last export date are deleted and re-inserted. All reads from the
    ''' local SQL database happen first. All MySQL writes run while MSConexion is open. The export
    ''' date is stored only after the writes finish without an exception.
    ''' </summary>
    Private Sub ExportarArticulos()

        ' Nothing is read or written unless the user answers Yes; answering No leaves both
        ' databases and the stored export date untouched.
        If MsgBox("Se van a traspasar los artículos a la web (Prestashop), se actualizarán los modificados desde el último traspaso, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim dmConsultas As DataSet = Nothing
            Dim mArticulos As DataSet = Nothing
            Dim dmProductAttribute As DataSet = Nothing
            Dim mCategorias As DataSet = Nothing
            Dim mColores As DataSet = Nothing
            Dim mFamilias As DataSet = Nothing
            Dim mGruposColores As DataSet = Nothing
            Dim mGruposTallas As DataSet = Nothing
            Dim dmMarcas As DataSet = Nothing
            Dim dmArticulosRelacionados As DataSet = Nothing
            Dim mSubFamilias As DataSet = Nothing
            Dim mTallas As DataSet = Nothing
            Dim dmTiposIva As DataSet = Nothing
            Dim dmResultadoConsultas As DataSet = Nothing
            Dim dtCombinaciones As New DataTable
            Dim dtStockAlmacen As New DataTable
            Dim dtTarifasWeb As New DataTable
            Dim dtFamiliasWeb As New DataTable
            ' NFamilia is shifted by one in every query that carries it (families, subfamilies,
            ' categories, articles and web families). Category ids built from different tables
            ' therefore still match each other, and id 1 stays free for the root category inserted
            ' later.
            ConsultaSQL("Select  [NFamilia]+1 AS NFamilia,[Nombre],[ManoObra],[Observaciones] ,[Referencia],[MetaDescripcion] ,[MetaKeywords],[MetaTitulo]  from Familias", mFamilias)
            ConsultaSQL("Select  [NFamilia]+1 AS NFamilia,[NSubfamilia],[Nombre],[ManoObra],[Observaciones] ,[Referencia],[MetaDescripcion] ,[MetaKeywords],[MetaTitulo] from Subfamilias", mSubFamilias)
            ' The family number of a level-3 category comes from its subfamily through the join. A
            ' category whose subfamily is missing gets a null NFamilia, so the later NFamilia
            ' filter never selects it.
            ConsultaSQL("Select  Subfamilias.[NFamilia]+1 AS NFamilia,Categorias.[NSubfamilia],Categorias.NCategoria,Categorias.[Nombre],Categorias.[Referencia],Categorias.[MetaDescripcion] ,Categorias.[MetaKeywords],Categorias.[MetaTitulo] from Categorias LEFT OUTER JOIN Subfamilias ON Subfamilias.NSubfamilia=Categorias.NSubfamilia ", mCategorias)
            ' Selects only articles changed on or after FechaUltimaExp that are flagged for export
            ' and not discontinued. A null modification date is replaced by a fixed early date, so
            ' such rows are picked up only when that date is not before FechaUltimaExp. The ORDER
            ' BY keeps the export and the progress count in article order.
            ConsultaSQL("Select Articulos.NArticulo,Articulos.EnRebajas,Articulos.Nombre,Articulos.NSubfamilia,Articulos.FechaCreacion,Articulos.Referencia,NIva,NMarca,NFamilia+1 As NFamilia,Articulos.NCategoria,Articulos.UsarTallasColores,Articulos.NGrupoTallas,Articulos.NGrupoColores,Articulos.MetaDescripcion,Articulos.MetaKeywords,Articulos.MetaTitulo,Articulos.UrlAmigable,Articulos.DescripcionLargaWeb from Articulos Where  isNull(Articulos.FechaModificacion,'20110101')>='" & SqlFecha(FechaUltimaExp, True) & "' AND ISNULL(Articulos.ExportarAWEB,'0')='1' and isNull(Articulos.Descatalogado,'False')='False' ORDER BY Narticulo ", mArticulos)
            ConsultaSQL("Select * from Marcas", dmMarcas)
            ConsultaSQL("Select * from ArticulosRelacionados", dmArticulosRelacionados)
            ' Only tax types with a zero surcharge value are exported. They serve both as the web
            ' tax tables and as the lookup for an article's VAT percentage further down.
            ConsultaSQL("Select * from TiposIva Where ValorRecargo=0", dmTiposIva)
            ' Group '00' is excluded from the size and colour groups and from their members. Such
            ' sizes and colours get no web attribute, so combinations using them get no matching
            ' attribute row.
            ConsultaSQL("Select * from GruposTallas Where NGrupoTallas<>'00'", mGruposTallas)
            ConsultaSQL("Select * from GruposColores  Where NGrupoColores<>'00'", mGruposColores)
            ConsultaSQL("Select * from Tallas  Where NGrupoTallas<>'00'", mTallas)
            ConsultaSQL("Select * from Colores Where NGrupoColores<>'00'", mColores)
            ' Web prices are kept per article, size and colour. Simple articles use the row with
            ' Talla 'NINGUNA' and Color 'NINGUNO', and combination articles use the row for each
            ' pair.
            ConsultaSQL("Select * from TarifasArticulos LEFT OUTER JOIN Tarifas ON Tarifas.NTarifa=TarifasArticulos.NTarifa WHere Tarifas.TarifaWeb='True' ", dtTarifasWeb, -1)
            ConsultaSQL("Select NArticulo,NSubfamilia,NCategoria,NFamilia+1 As NFamilia from FamiliasArticulosWeb", dtFamiliasWeb, -1)
            ' Stock is summed over all locations of warehouse '01', giving one quantity per
            ' article, colour and size. That is the figure exported as web quantity.
            ConsultaSQL("Select NArticulo,Color,Talla,Sum(Cantidad) As Cantidad from StockUbicacion Where NAlmacen='01' Group By  NArticulo,Color,Talla", dtStockAlmacen, -1)
            ' Every distinct size and colour pair seen in StockArticulos becomes a web combination
            ' for articles that use sizes and colours, even when its stock is zero.
            ConsultaSQL("Select DISTINCT NArticulo,Color,Talla  from StockArticulos    ", dtCombinaciones, -1)
            ' This snapshot of the web combinations is taken before anything is deleted. Later,
            ' for each re-exported article, it gives the id_product_attribute values whose
            ' combination rows must be removed.
            ConsultaMySQL("Select * from " & PrefijoTablas & "_product_attribute ", dmProductAttribute)
            ' New combination ids continue after the highest existing one, so they do not collide
            ' with rows kept for articles that are not re-exported. With an empty table the query
            ' still returns one row, so the ExtraeCampo default decides the start.
            Dim IdProductoAtributo As Integer = 1
            ConsultaMySQL("Select max(id_product_attribute) from " & PrefijoTablas & "_product_attribute", dmResultadoConsultas)
            If dmResultadoConsultas.Tables(0).Rows.Count > 0 Then
                ' Example: if the current maximum id_product_attribute is 57, the first
                ' combination written in this run gets id 58.
                IdProductoAtributo = ExtraeCampo(dmResultadoConsultas.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") + 1
            End If
            ' The MySQL connection is opened once for the whole write phase. The Finally block
            ' closes it even if an insert throws.
            MSConexion.Open()
            Try
            Me.lbEstado.Text = "Borrando datos de la web."
            System.Windows.Forms.Application.DoEvents()
            Dim DRArticulos As DataRow
            ' Articles modified since the last export that are now excluded (export flag off or
            ' discontinued) are removed from the web. Unlike the selection above, a null
            ' FechaModificacion here makes the comparison unknown, so such rows are not selected.
            ConsultaSQL("Select Articulos.NArticulo From Articulos Where (isNUll(ExportarAWeb,'0')='0' or isNull(Articulos.Descatalogado,'False')<>'False') and Articulos.FechaModificacion>='" & SqlFecha(FechaUltimaExp, True) & "'", dmConsultas)
            For Each DRArticulos In dmConsultas.Tables(0).Rows
                ' Each excluded article loses its product row, language row, category links,
                ' images, combinations and specific prices. Their combination rows in
                ' _product_attribute_combination are not touched by this loop.
                EjecutaMySQL("Delete from " & PrefijoTablas & "_product Where id_product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_product_lang Where id_product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_category_product Where id_product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_image Where id_product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_product_attribute Where ID_Product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_specific_price Where ID_Product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
            Next
            ' These reference tables are emptied completely and rebuilt from the local data below.
            ' Their ids are therefore reassigned on every run, while product rows for unmodified
            ' articles are left in place.
            EjecutaMySQL("Delete from " & PrefijoTablas & "_category", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_accessory", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_category_group", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_category_lang", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_manufacturer", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_manufacturer_lang", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_tax_rules_group", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_tax_rule", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_tax_lang", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_tax", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_attribute_group", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_attribute_group_lang", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_attribute", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_attribute_impact", False)
            EjecutaMySQL("Delete from " & PrefijoTablas & "_attribute_lang", False)
            ' This in-memory dataset maps each local size or colour name, within its group, to the
            ' web attribute id just assigned. The article loop reads it to link combinations, so
            ' it must be filled before any article is exported.
            Dim DrTallasColores As New dsTallasColores
            BarraProg.Value = 0
            BarraProg.Maximum = mGruposTallas.Tables(0).Rows.Count
            ' A single counter numbers both size and colour attributes, so sizes take ids 1..n and
            ' colours continue from n+1. It can restart at 1 because the attribute tables were
            ' just emptied.
            Dim IdAtributo As Integer = 1
            Dim DrGruposTallas As DataRow
            For Each DrGruposTallas In mGruposTallas.Tables(0).Rows
                ' Size group ids are "1" followed by the group number padded to three digits, e.g.
                ' group "02" becomes 1002. Colour groups use the prefix "2", so the two kinds
                ' never share an id.
                EjecutaMySQL("Insert into " & PrefijoTablas & "_attribute_group (id_attribute_group, is_color_group) values ('1" & CInt(ExtraeCampo(DrGruposTallas.Item("NGrupoTallas"), "", "dd/MM/yy")).ToString("000") & "','0')", False)
                EjecutaMySQL("Insert into " & PrefijoTablas & "_attribute_group_lang (id_attribute_group, id_lang, name, public_name) values ('" & "1" & CInt(ExtraeCampo(DrGruposTallas.Item("NGrupoTallas"), "", "dd/MM/yy")).ToString("000") & "','" & "3" & "','" & TextoMySQL(ExtraeCampo(DrGruposTallas.Item("Nombre"), "", "dd/MM/yy")) & "','" & TextoMySQL(ExtraeCampo(DrGruposTallas.Item("Nombre"), "", "dd/MM/yy")) & "')", False)
                ' The filter compares against the raw group code, so only sizes whose NGrupoTallas
                ' text matches the group row exactly are attached to it.
                Dim VistaTallas As New DataView(mTallas.Tables(0), "NGrupoTallas='" & ExtraeCampo(DrGruposTallas.Item("NGrupoTallas"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                Dim DrTallas As DataRow
                For Each DrTallas In VistaTallas.ToTable.Rows
                    ' A null colour marks a size attribute; colour attributes below insert 1 in
                    ' this column.
                    EjecutaMySQL("Insert into " & PrefijoTablas & "_attribute (id_attribute, id_attribute_group, color) values ('" & IdAtributo & "','1" & CInt(ExtraeCampo(DrGruposTallas.Item("NGrupoTallas"), "", "dd/MM/yy")).ToString("000") & "',null)", False)
                    ' Attribute names and group names are all written with language id 3, the same
                    ' id used for every language row in this export.
                    EjecutaMySQL("Insert into " & PrefijoTablas & "_attribute_lang (id_attribute, id_lang, name) values ('" & IdAtributo & "','" & "3" & "','" & SqlStr(ExtraeCampo(DrTallas.Item("Talla"), "", "dd/MM/yy")) & "')", False)
                    ' The row stores the size name, its new attribute id, the web group id and the
                    ' local group code. Later lookups filter on the local group code plus the
                    ' name.
                    DrTallasColores.tALLAS.AddtALLASRow(ExtraeCampo(DrTallas.Item("Talla"), "", "dd/MM/yy"), IdAtributo, "1" & CInt(ExtraeCampo(DrGruposTallas.Item("NGrupoTallas"), "", "dd/MM/yy")).ToString("000"), ExtraeCampo(DrGruposTallas.Item("NGrupoTallas"), "", "dd/MM/yy"))
                    IdAtributo += 1

                Next
                BarraProg.Value += 1

                System.Windows.Forms.Application.DoEvents()
            Next

            BarraProg.Value = 0
            BarraProg.Maximum = mGruposColores.Tables(0).Rows.Count
            Dim DrGruposColores As DataRow
            For Each DrGruposColores In mGruposColores.Tables(0).Rows
                ' Colour groups are also written with is_color_group '0'; the colour flag is only
                ' set on the individual attributes.
                EjecutaMySQL("Insert into " & PrefijoTablas & "_attribute_group (id_attribute_group, is_color_group) values ('" & "2" & CInt(ExtraeCampo(DrGruposColores.Item("NGrupoColores"), "", "dd/MM/yy")).ToString("000") & "','0')", False)
                EjecutaMySQL("Insert into " & PrefijoTablas & "_attribute_group_lang (id_attribute_group, id_lang, name, public_name) values ('" & "2" & CInt(ExtraeCampo(DrGruposColores.Item("NGrupoColores"), "", "dd/MM/yy")).ToString("000") & "','" & "3" & "','" & TextoMySQL(ExtraeCampo(DrGruposColores.Item("Nombre"), "", "dd/MM/yy")) & "','" & TextoMySQL(ExtraeCampo(DrGruposColores.Item("Nombre"), "", "dd/MM/yy")) & "')", False)
                Dim DrColores As DataRow
                Dim VistaColores As New DataView(mColores.Tables(0), "NGrupoColores='" & ExtraeCampo(DrGruposColores.Item("NGrupoColores"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                For Each DrColores In VistaColores.ToTable.Rows
                    EjecutaMySQL("Insert into " & PrefijoTablas & "_attribute (id_attribute, id_attribute_group, color) values ('" & IdAtributo & "','2" & CInt(ExtraeCampo(DrGruposColores.Item("NGrupoColores"), "", "dd/MM/yy")).ToString("000") & "',1)", False)
                    EjecutaMySQL("Insert into " & PrefijoTablas & "_attribute_lang (id_attribute, id_lang, name) values ('" & IdAtributo & "','" & "3" & "','" & TextoMySQL(ExtraeCampo(DrColores.Item("Color"), "", "dd/MM/yy")) & "')", False)
                    ' Colours are recorded the same way as sizes so that a combination's Color
                    ' value can be turned into its attribute id later.
                    DrTallasColores.Colores.AddColoresRow(ExtraeCampo(DrColores.Item("Color"), "", "dd/MM/yy"), IdAtributo, "2" & CInt(ExtraeCampo(DrGruposColores.Item("NGrupoColores"), "", "dd/MM/yy")).ToString("000"), ExtraeCampo(DrGruposColores.Item("NGrupoColores"), "", "dd/MM/yy"))
                    IdAtributo += 1
                Next
                BarraProg.Value += 1

                System.Windows.Forms.Application.DoEvents()
            Next
            BarraProg.Value = 0
            BarraProg.Maximum = dmTiposIva.Tables(0).Rows.Count
            ' Tax rule ids are numbered 1, 2, 3… in the order of the tax type rows. The tax and
            ' the rules group reuse NIva as their id.
            Dim IdAtributoIva As Integer = 1
            Dim DrTiposIva As DataRow

            lbEstado.Text = "Insertando tablas de impuestos."
            System.Windows.Forms.Application.DoEvents()
            For Each DrTiposIva In dmTiposIva.Tables(0).Rows
                ' The same NIva value is the id of the tax rules group and of the tax, and
                ' articles refer to it through id_tax_rules_group in their product row.
                EjecutaMySQL("Insert into " & PrefijoTablas & "_tax_rules_group (id_tax_rules_group, name, active) values ('" & CInt(ExtraeCampo(DrTiposIva.Item("NIva"), "", "dd/MM/yy")) & "','" & TextoMySQL(ExtraeCampo(DrTiposIva.Item("Nombre"), "", "dd/MM/yy")) & "','" & "1" & "')", False)
                ' CStr uses the current culture, so a decimal comma is turned into a dot for
                ' MySQL, e.g. 10,5 becomes 10.5.
                EjecutaMySQL("Insert into " & PrefijoTablas & "_tax (id_tax, rate, active) values ('" & CInt(ExtraeCampo(DrTiposIva.Item("NIva"), "", "dd/MM/yy")) & "','" & CStr(ExtraeCampo(DrTiposIva.Item("Valor"), "", "dd/MM/yy")).Replace(",", ".") & "','" & "1" & "')", False)
                EjecutaMySQL("Insert into " & PrefijoTablas & "_tax_lang (id_tax, id_lang, name) values ('" & CInt(ExtraeCampo(DrTiposIva.Item("NIva"), "", "dd/MM/yy")) & "','" & "3" & "','" & TextoMySQL(ExtraeCampo(DrTiposIva.Item("Nombre"), "", "dd/MM/yy")) & "')", False)
                ' Each rules group gets exactly one rule linking it to its own tax. The country id
                ' and the zero state and county fields are fixed for every rule.
                EjecutaMySQL("Insert into " & PrefijoTablas & "_tax_rule (id_tax_rule, id_tax_rules_group, id_country, id_state, id_county, id_tax, state_behavior, county_behavior) " & _
                             "values ('" & IdAtributoIva & "','" & CInt(ExtraeCampo(DrTiposIva.Item("NIva"), "", "dd/MM/yy")) & "','" & "6" & "','" & "0" & "','" & "0" & "','" & CInt(ExtraeCampo(DrTiposIva.Item("NIva"), "", "dd/MM/yy")) & "','" & "0" & "','" & "0" & "')", False)

                IdAtributoIva += 1
                BarraProg.Value += 1
                Me.lbEstado.Text = "Insertando impuesto " & CStr(BarraProg.Value) & " de " & CStr(dmTiposIva.Tables(0).Rows.Count)
                System.Windows.Forms.Application.DoEvents()

            Next
            Me.lbEstado.Text = "Insertando tablas de categorias"
            System.Windows.Forms.Application.DoEvents()
            BarraProg.Value = 0
            BarraProg.Maximum = mFamilias.Tables(0).Rows.Count
            ' The root category gets id 1, depth 0 and nleft 1. Its nright of 10 is only a
            ' starting value; once the whole tree is numbered it is overwritten with the final
            ' counter.
            EjecutaMySQL("Insert into " & PrefijoTablas & "_category (id_category, id_parent, level_depth, nleft, nright, active, date_add, date_upd, position) values ('" & "1" & "','" & "0" & "','" & "0" & "','" & "1" & "','" & "10" & "','" & "1" & "','" & FechaHoraMySQL(Now) & "','" & FechaHoraMySQL(Now) & "','" & "0" & "')", False)

            EjecutaMySQL("Insert into " & PrefijoTablas & "_category_lang (id_category, id_lang, name, description, link_rewrite, meta_title, meta_keywords, meta_description) values ('" & "1" & "','" & "3" & "','" & "Inicio" & "','" & "Inicio" & "','" & "Home" & "','" & "" & "','" & "" & "','" & "" & "')", False)
            EjecutaMySQL("Insert into " & PrefijoTablas & "_category_group (id_category, id_group) values ('" & "1" & "','" & "1" & "')", False)
            ' Position of each family among the root's children, counting from 0 in query order.
            Dim ValorPosicion As Integer = 0
            ' idCategoria is the running nested-set counter: each node takes the current value as
            ' nleft, and its nright is fixed once all its children are numbered.
            Dim idCategoria As Integer = 2
            Dim DrCategorias As DataRow
            For Each DrCategorias In mFamilias.Tables(0).Rows
                ' A family's category id is its shifted NFamilia. The nright written here
                ' (nleft+1) is provisional and replaced after its subfamilies are inserted.
                EjecutaMySQL("Insert into " & PrefijoTablas & "_category (id_category, id_parent, level_depth, nleft, nright, active, date_add, date_upd, position) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & "','" & "1" & "','" & "1" & "','" & idCategoria & "','" & idCategoria + 1 & "','" & "1" & "','" & FechaHoraMySQL(Now) & "','" & FechaHoraMySQL(Now) & "','" & ValorPosicion & "')", False)
                EjecutaMySQL("Insert into " & PrefijoTablas & "_category_lang (id_category, id_lang, name, description, link_rewrite, meta_title, meta_keywords, meta_description) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & "','" & "3" & "','" & ExtraeCampo(DrCategorias.Item("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrCategorias.Item("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & CadenaFormatoUrl(CStr(ExtraeCampo(DrCategorias.Item("Nombre"), "", "dd/MM/yy")).Replace(" ", "-").Replace("'", "''").Replace(".", "")) & "','" & ExtraeCampo(DrCategorias.Item("MetaTitulo"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrCategorias.Item("MetaKeywords"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrCategorias.Item("MetaDescripcion"), "", "dd/MM/yy").Replace("'", "''") & "')", False)
                EjecutaMySQL("Insert into " & PrefijoTablas & "_category_group (id_category, id_group) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & "','" & "1" & "')", False)
                idCategoria += 1
                ' Both the subfamily rows and the family rows carry the +1 shift, so this filter
                ' pairs each subfamily with the family just inserted.
                Dim VistaSubFamilias As New DataView(mSubFamilias.Tables(0), "NFamilia='" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                Dim ValorPosicionSf As Integer = 0
                Dim DrSubCategorias As DataRow
                For Each DrSubCategorias In VistaSubFamilias.ToTable.Rows
                    ' Subfamily ids append the subfamily number padded to three digits, e.g.
                    ' family 5 with subfamily 7 gives 5007. The parent is the family id and the
                    ' depth is 2.
                    EjecutaMySQL("Insert into " & PrefijoTablas & "_category (id_category, id_parent, level_depth, nleft, nright, active, date_add, date_upd, position) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & "','" & "2" & "','" & idCategoria & "','" & idCategoria + 1 & "','" & "1" & "','" & FechaHoraMySQL(Now) & "','" & FechaHoraMySQL(Now) & "','" & ValorPosicionSf & "')", False)
                    ' Subfamily language rows reuse the parent family's meta title, keywords and
                    ' description; only the name and link come from the subfamily itself.
                    EjecutaMySQL("Insert into " & PrefijoTablas & "_category_lang (id_category, id_lang, name, description, link_rewrite, meta_title, meta_keywords, meta_description) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & "3" & "','" & ExtraeCampo(DrSubCategorias.Item("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrSubCategorias.Item("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & CadenaFormatoUrl(CStr(ExtraeCampo(DrSubCategorias.Item("Nombre"), "", "dd/MM/yy")).Replace(" ", "-").Replace("'", "''").Replace(".", "")) & "','" & ExtraeCampo(DrCategorias.Item("MetaTitulo"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrCategorias.Item("MetaKeywords"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrCategorias.Item("MetaDescripcion"), "", "dd/MM/yy").Replace("'", "''") & "')", False)

                    idCategoria += 1
                    ValorPosicionSf += 1
                    EjecutaMySQL("Insert into " & PrefijoTablas & "_category_group (id_category, id_group) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & "1" & "')", False)
                    ' With CategoriaComoNivel3 set, local categories become a third level under
                    ' their subfamily. Otherwise the tree stops at subfamilies, and articles are
                    ' also assigned only down to that level.
                    If CategoriaComoNivel3 Then
                        Dim VistaCategorias As New DataView(mCategorias.Tables(0), "NFamilia='" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & "' and NSubfamilia='" & ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                        Dim ValorPosicionCt As Integer = 0
                        Dim dr As DataRow
                        For Each dr In VistaCategorias.ToTable.Rows
                            ' Level-3 ids append the category number padded to three digits, e.g.
                            ' 5007 plus category 12 gives 5007012.
                            EjecutaMySQL("Insert into " & PrefijoTablas & "_category (id_category, id_parent, level_depth, nleft, nright, active, date_add, date_upd, position) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & CStr(ExtraeCampo(dr.Item("NCategoria"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & "3" & "','" & idCategoria & "','" & idCategoria + 1 & "','" & "1" & "','" & FechaHoraMySQL(Now) & "','" & FechaHoraMySQL(Now) & "','" & ValorPosicionCt & "')", False)
                            EjecutaMySQL("Insert into " & PrefijoTablas & "_category_lang (id_category, id_lang, name, description, link_rewrite, meta_title, meta_keywords, meta_description) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & CStr(ExtraeCampo(dr.Item("NCategoria"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & "3" & "','" & ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy").Replace("'", "''") & "','" & CadenaFormatoUrl(CStr(ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy")).Replace(" ", "-").Replace("'", "''").Replace(".", "")) & "','" & ExtraeCampo(dr.Item("MetaTitulo"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(dr.Item("MetaKeywords"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(dr.Item("MetaDescripcion"), "", "dd/MM/yy").Replace("'", "''") & "')", False)
                            EjecutaMySQL("Insert into " & PrefijoTablas & "_category_group (id_category, id_group) values ('" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & CStr(ExtraeCampo(dr.Item("NCategoria"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "','" & "1" & "')", False)

                            ' A leaf uses two counter values, its nleft and its nright, so the
                            ' counter moves on by two.
                            idCategoria += 2
                            ValorPosicionCt += 1

                        Next
                    End If
                    ' Closes the subfamily's interval. Example with one level-3 child: family
                    ' nleft 2, subfamily nleft 3, category 4..5, subfamily nright 6 and family
                    ' nright 7, so the root ends with nright 8.
                    EjecutaMySQL("Update " & PrefijoTablas & "_category set nright='" & idCategoria & "' Where id_category='" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & "'", False)
                    idCategoria += 1
                Next
                ' After all its subfamilies, the family's nright becomes the current counter. A
                ' family without subfamilies ends as nleft n, nright n+1.
                EjecutaMySQL("Update " & PrefijoTablas & "_category set nright='" & idCategoria & "' Where id_category='" & ExtraeCampo(DrCategorias.Item("NFamilia"), "", "dd/MM/yy") & "'", False)
                idCategoria += 1
                ValorPosicion += 1
                BarraProg.Value += 1
                Me.lbEstado.Text = "Insertando tabla de categorias " & CStr(BarraProg.Value) & " de " & CStr(mFamilias.Tables(0).Rows.Count)
                System.Windows.Forms.Application.DoEvents()
            Next
            ' The root's placeholder nright is replaced so that its interval encloses every
            ' family.
            EjecutaMySQL("Update " & PrefijoTablas & "_category set nright='" & idCategoria & "' Where id_category='1'", False)
            BarraProg.Value = 0
            BarraProg.Maximum = dmMarcas.Tables(0).Rows.Count
            Me.lbEstado.Text = "Insertando tablas de marcas"
            System.Windows.Forms.Application.DoEvents()
            Dim DrMarcas As DataRow
            For Each DrMarcas In dmMarcas.Tables(0).Rows
                ' Manufacturer ids are taken directly from NMarca, which is also written as
                ' id_manufacturer in each product row.
                EjecutaMySQL("Insert into " & PrefijoTablas & "_manufacturer (id_manufacturer, name, date_add, date_upd, active) values ('" & ExtraeCampo(DrMarcas.Item("NMarca"), "", "dd/MM/yy") & "','" & ExtraeCampo(DrMarcas.Item("Marca"), "", "dd/MM/yy").Replace("'", "''") & "','" & FechaHoraMySQL(Now) & "','" & FechaHoraMySQL(Now) & "','" & "1" & "')", False)
                EjecutaMySQL("Insert into " & PrefijoTablas & "_manufacturer_lang (id_manufacturer, id_lang, description, short_description, meta_title, meta_keywords, meta_description) values ('" & ExtraeCampo(DrMarcas.Item("NMarca"), "", "dd/MM/yy") & "','" & "3" & "','" & ExtraeCampo(DrMarcas.Item("Marca"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrMarcas.Item("Marca"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrMarcas.Item("MetaTitulo"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrMarcas.Item("MetaKeywords"), "", "dd/MM/yy").Replace("'", "''") & "','" & ExtraeCampo(DrMarcas.Item("MetaDescripcion"), "", "dd/MM/yy").Replace("'", "''") & "')", False)
                BarraProg.Value += 1
                Me.lbEstado.Text = "Insertando tabla de marcas " & CStr(BarraProg.Value) & " de " & CStr(dmMarcas.Tables(0).Rows.Count)
                System.Windows.Forms.Application.DoEvents()
            Next
            BarraProg.Value = 0
            BarraProg.Maximum = dmArticulosRelacionados.Tables(0).Rows.Count
            Me.lbEstado.Text = "Insertando tablas de relacionados"
            System.Windows.Forms.Application.DoEvents()
            Dim DrArticulosRelacionados As DataRow
            For Each DrArticulosRelacionados In dmArticulosRelacionados.Tables(0).Rows
                ' Every related-article pair is written, whether or not either article is exported
                ' or was modified in this run.
                EjecutaMySQL("Insert into " & PrefijoTablas & "_accessory (id_product_1, id_product_2) values ('" & ExtraeCampo(DrArticulosRelacionados.Item("NArticulo"), "", "dd/MM/yy") & "','" & ExtraeCampo(DrArticulosRelacionados.Item("NArticuloR"), "", "dd/MM/yy") & "')", False)
                BarraProg.Value += 1
                Me.lbEstado.Text = "Insertando tabla de relacionados " & CStr(BarraProg.Value) & " de " & CStr(dmArticulosRelacionados.Tables(0).Rows.Count)
                System.Windows.Forms.Application.DoEvents()
            Next
            Dim dtFichas As New DataTable
            ' Technical-sheet characteristics for all articles are loaded once.
            ' CargaCampoFichaTecnica then picks each article's rows from this table when building
            ' its description.
            ConsultaSQL("SELECT  NArticulo,T1.Indice,CaracteristicasGrupos.Grupo, isnull(t1.NumImpresion,CaracteristicasGrupos.NumImpresion) as NumImpresion,CaracteristicasEspeciales.Codigo AS NCaracteristica, T1.Valor, CaracteristicasEspeciales.Nombre, CaracteristicasEspeciales.TipoDato,  T1.NArticulo FROM CaracteristicasGrupos RIGHT OUTER JOIN  CaracteristicasEspeciales ON CaracteristicasGrupos.NCaracteristica = CaracteristicasEspeciales.Codigo LEFT OUTER JOIN  (SELECT DISTINCT NArticulo, Indice, NCaracteristica,NumImpresion, Valor,NomGrupo,PedirAlImprimir  FROM CaracteristicasArticulosCompraVenta) AS T1 ON CaracteristicasEspeciales.Codigo = T1.NCaracteristica and T1.NomGrupo = CaracteristicasGrupos.Grupo  WHERE 1=1 and caracteristicasespeciales.tipoproducto='1' group by   T1.Indice, CaracteristicasGrupos.Grupo, T1.NumImpresion, CaracteristicasEspeciales.Codigo, T1.Valor,  CaracteristicasEspeciales.Nombre, CaracteristicasEspeciales.TipoDato, T1.NArticulo,CaracteristicasGrupos.indice,CaracteristicasGrupos.NumImpresion order by CaracteristicasGrupos.Grupo,isnull(t1.indice,CaracteristicasGrupos.indice)", dtFichas, -1)

            BarraProg.Maximum = mArticulos.Tables(0).Rows.Count
            BarraProg.Value = 0
            System.Windows.Forms.Application.DoEvents()
            Me.lbEstado.Text = "Insertando tablas de articulos"
            System.Windows.Forms.Application.DoEvents()
            ' Each modified exportable article is fully rebuilt: its existing web rows are deleted
            ' and new ones are inserted. Running the export twice gives the same result instead of
            ' duplicate rows.
            For Each DRArticulos In mArticulos.Tables(0).Rows
                EjecutaMySQL("Delete from " & PrefijoTablas & "_product Where id_product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_product_lang Where id_product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_category_product Where id_product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_search_index Where id_product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                ' Search words are keyed as the article number plus a two-digit counter, so
                ' stripping the last two characters gives back the article number; e.g. word id
                ' 12303 belongs to article 123.
                EjecutaMySQL("Delete from " & PrefijoTablas & "_search_word Where Substring(id_word,1,length(id_Word)-2)='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                EjecutaMySQL("Delete from " & PrefijoTablas & "_specific_price Where ID_Product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                ' Uses the snapshot taken before the deletes to find this article's old
                ' combination ids. The combination table has no product column to delete by.
                Dim VistaAtributosProducto As New DataView(dmProductAttribute.Tables(0), "ID_Product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                Dim Dr As DataRow
                For Each Dr In VistaAtributosProducto.ToTable.Rows
                    EjecutaMySQL("Delete from " & PrefijoTablas & "_product_attribute_combination Where id_product_attribute='" & ExtraeCampo(Dr.Item("id_product_attribute"), "", "dd/MM/yy") & "'", False)
                Next
                EjecutaMySQL("Delete from " & PrefijoTablas & "_product_attribute Where ID_Product='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", False)
                ' The default category id is built with the same padding scheme as the category
                ' tree, so it points at a node inserted above.
                Dim CategoriaGlobal As String = ""
                If CategoriaComoNivel3 Then
                    ' With a third level, an article with family 5, subfamily 7 and category 12
                    ' defaults to 5007012. Without a category it defaults to 5007. With subfamily
                    ' empty or 0 it defaults to family 5.
                    If CType(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy"), String) <> "0" And CType(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy"), String) <> "" And CType(ExtraeCampo(DRArticulos.Item("NCategoria"), "", "dd/MM/yy"), String) <> "" Then
                        CategoriaGlobal = CType(ExtraeCampo(DRArticulos.Item("NFamilia"), "", "dd/MM/yy"), String) & CStr(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & CStr(ExtraeCampo(DRArticulos.Item("NCategoria"), "", "dd/MM/yy")).PadLeft(3, "0"c)
                    ElseIf CType(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy"), String) <> "0" And CType(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy"), String) <> "" Then
                        CategoriaGlobal = CType(ExtraeCampo(DRArticulos.Item("NFamilia"), "", "dd/MM/yy"), String) & CStr(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c)
                    Else
                        CategoriaGlobal = CType(ExtraeCampo(DRArticulos.Item("NFamilia"), "", "dd/MM/yy"), String)
                    End If
                Else
                    If CType(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy"), String) <> "0" And CType(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy"), String) <> "" Then
                        CategoriaGlobal = CType(ExtraeCampo(DRArticulos.Item("NFamilia"), "", "dd/MM/yy"), String) & CStr(ExtraeCampo(DRArticulos.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c)
                    Else
                        CategoriaGlobal = CType(ExtraeCampo(DRArticulos.Item("NFamilia"), "", "dd/MM/yy"), String)
                    End If
                End If
                ''''PARA PONER EL IVA
                Dim IdIva As Integer = 0
                Dim PorcIva As Double = 0
                ' An article without a VAT code gets tax group 0, which matches none of the
                ' inserted groups, so PorcIva stays 0.
                If CType(ExtraeCampo(DRArticulos.Item("NIva"), "", "dd/MM/yy"), String).Trim <> "" Then IdIva = ExtraeCampo(DRArticulos.Item("NIva"), 0, "dd/MM/yy")
                ' The tax type codes are compared as two-digit text, so IdIva 4 is looked up as
                ' '04'.
                Dim VistaIva As New DataView(dmTiposIva.Tables(0), "NIva='" & IdIva.ToString("00") & "'", "", DataViewRowState.CurrentRows)
                If VistaIva.ToTable.Rows.Count > 0 Then PorcIva = ExtraeCampo(VistaIva.ToTable.Rows(0).Item("Valor"), 0, "dd/MM/yy")
                Dim PriAcc As Double = 0
                Dim SalAcc As Double = 0
                Dim SalAccTarifa As Double = 0
                ' Simple articles carry their price and stock on the product row. Articles with
                ' sizes and colours keep 0 there, and prices and quantities go on each
                ' combination.
                If Not ExtraeCampo(DRArticulos.Item("UsarTallasColores"), False, "dd/MM/yy") Then
                    Dim vista As New DataView(dtTarifasWeb, "NArticulo='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "' and Talla='NINGUNA' and Color='NINGUNO'", "", DataViewRowState.CurrentRows)
                    If vista.ToTable.Rows.Count > 0 Then
                        PriAcc = ExtraeCampo(vista.ToTable.Rows(0).Item("Precio"), 0, "dd/MM/yy")
                        ' With an active offer the discount is the difference between the
                        ' VAT-inclusive price and the VAT-inclusive offer price. Example: price
                        ' 100, VAT 21 and offer 80 give 121 - 96.8 = 24.2.
                        If ExtraeCampo(vista.ToTable.Rows(0).Item("OfertaActiva"), 0, "dd/MM/yy") Then SalAccTarifa = PriAcc * (1 + (PorcIva / 100)) - (ExtraeCampo(vista.ToTable.Rows(0).Item("PrecioOferta"), 0, "dd/MM/yy") * (1 + (PorcIva / 100)))
                    End If
                    ' Stock comes from the per-warehouse totals built earlier; with no matching
                    ' row the quantity stays 0.
                    Dim vistaS As New DataView(dtStockAlmacen, "NArticulo='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "' and Talla='NINGUNA' and Color='NINGUNO'", "", DataViewRowState.CurrentRows)
                    If vistaS.ToTable.Rows.Count > 0 Then
                        SalAcc = ExtraeCampo(vistaS.ToTable.Rows(0).Item("Cantidad"), 0, "dd/MM/yy")
                    End If

                End If
                ' id_product is the local article number, so the deletes above and the category,
                ' language and search rows all key on it. The price is the tariff price without
                ' VAT, since the tax group adds VAT separately.
                EjecutaMySQL( _
                            "Insert into " & PrefijoTablas & "_product (id_product,id_supplier,id_manufacturer,id_tax_rules_group,id_category_default,id_color_default,on_sale," & _
                "online_only,ean13,  " & _
                "quantity,minimal_quantity,price,wholesale_price,unit_price_ratio,additional_shipping_cost,reference,width,height,out_of_stock,quantity_discount,customizable," & _
                "  uploadable_files,text_fields,active,available_for_order,`condition`,show_price,indexed,cache_is_pack,cache_has_attachments,`date_add`,date_upd) values ('" _
                            & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "','" & "1" & "','" _
                            & ExtraeCampo(DRArticulos.Item("NMarca"), "", "dd/MM/yy") & "','" _
                            & IdIva & "','" & CategoriaGlobal & "','" & "0" & "','" & IIf(ExtraeCampo(DRArticulos.Item("EnRebajas"), False, "dd/MM/yy"), "1", "0") & "','" & "0" & "','" & "" & "','" & CStr(SalAcc).Replace(",", ".") & "','" & "1" & "','" _
                        & CStr(PriAcc).Replace(",", ".") & "','" & "0" & "','" & "0" & "','" & "0" & "','" _
                            & TextoMySQL(ExtraeCampo(DRArticulos.Item("Referencia"), "", "dd/MM/yy")) & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "1" & "','" & "1" & "','" & "new" & "','" & "1" & "','" & "1" & "','" & "0" & "','" & "0" & "','" & FechaHoraMySQL(ExtraeCampo(DRArticulos.Item("FechaCreacion"), Now, "dd/MM/yy")) & "','" & FechaHoraMySQL(Now) & "')", False)

                ' Combinations are created for every distinct size and colour pair recorded for
                ' the article, each with its own new id_product_attribute.
                If ExtraeCampo(DRArticulos.Item("UsarTallasColores"), False, "dd/MM/yy") Then
                    Dim VistaCombinaciones As New DataView(dtCombinaciones, "NArticulo='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                    Dim DrCombinaciones As DataRow
                    For Each DrCombinaciones In VistaCombinaciones.ToTable.Rows
                        ' The size is matched by the article's own size group and the size name.
                        ' If no attribute was created for it, this combination simply gets no size
                        ' link.
                        Dim VistaTallas As New DataView(DrTallasColores.tALLAS, "NGrupoTallas='" & ExtraeCampo(DRArticulos.Item("NGrupoTallas"), "", "dd/MM/yy") & "' and Talla='" & SqlStr(ExtraeCampo(DrCombinaciones.Item("Talla"), "", "dd/MM/yy")) & "'", "", DataViewRowState.CurrentRows)
                        If VistaTallas.ToTable.Rows.Count > 0 Then EjecutaMySQL("Insert into " & PrefijoTablas & "_product_attribute_combination (ID_Attribute,ID_Product_Attribute) values ( '" & ExtraeCampo(VistaTallas.ToTable.Rows(0).Item("IDAtributo"), "", "dd/MM/yy") & "','" & IdProductoAtributo & "')", False)
                        Dim VistaAtributos As New DataView(DrTallasColores.Colores, "NGrupoColores='" & ExtraeCampo(DRArticulos.Item("NGrupoColores"), "", "dd/MM/yy") & "' and Color='" & SqlStr(ExtraeCampo(DrCombinaciones.Item("Color"), "", "dd/MM/yy")) & "'", "", DataViewRowState.CurrentRows)
                        If VistaAtributos.ToTable.Rows.Count > 0 Then EjecutaMySQL("Insert into " & PrefijoTablas & "_product_attribute_combination (ID_Attribute,ID_Product_Attribute) values ( '" & ExtraeCampo(VistaAtributos.ToTable.Rows(0).Item("IDAtributo"), "", "dd/MM/yy") & "','" & IdProductoAtributo & "')", False)
                        ' Price and stock are reset so that a pair with no tariff or stock row is
                        ' exported with 0 instead of the previous pair's values.
                        PriAcc = 0
                        SalAcc = 0
                        Dim vista As New DataView(dtTarifasWeb, "NArticulo='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "' and Talla='" + SqlStr(ExtraeCampo(DrCombinaciones.Item("Talla"), "", "dd/MM/yy")) + "' and Color='" + SqlStr(ExtraeCampo(DrCombinaciones.Item("Color"), "", "dd/MM/yy")) + "'", "", DataViewRowState.CurrentRows)
                        If vista.ToTable.Rows.Count > 0 Then
                            PriAcc = ExtraeCampo(vista.ToTable.Rows(0).Item("Precio"), 0, "dd/MM/yy")
                            ' Only a combination with an active offer updates the discount, and
                            ' each new one overwrites the previous value. The single specific
                            ' price written below uses the last of them.
                            If ExtraeCampo(vista.ToTable.Rows(0).Item("OfertaActiva"), 0, "dd/MM/yy") Then SalAccTarifa = PriAcc * (1 + (PorcIva / 100)) - (ExtraeCampo(vista.ToTable.Rows(0).Item("PrecioOferta"), 0, "dd/MM/yy") * (1 + (PorcIva / 100)))
                        End If
                        Dim vistaS As New DataView(dtStockAlmacen, "NArticulo='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "' and Talla='" + SqlStr(ExtraeCampo(DrCombinaciones.Item("Talla"), "", "dd/MM/yy")) + "' and Color='" + SqlStr(ExtraeCampo(DrCombinaciones.Item("Color"), "", "dd/MM/yy")) + "'", "", DataViewRowState.CurrentRows)
                        If vistaS.ToTable.Rows.Count > 0 Then SalAcc = ExtraeCampo(vistaS.ToTable.Rows(0).Item("Cantidad"), 0, "dd/MM/yy")
                        ' The combination row carries the article's reference, the combination's
                        ' net price and its stock.
                        EjecutaMySQL( _
                                      "Insert into " & PrefijoTablas & "_product_attribute (ID_Product_Attribute,ID_Product,Reference,Price,Quantity) values ( '" & _
                                                IdProductoAtributo & "','" & _
                                                ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "','" & _
                                                TextoMySQL(ExtraeCampo(DRArticulos.Item("Referencia"), "", "dd/MM/yy")) & "','" & _
                                                CStr(PriAcc).Replace(",", ".") & "','" & _
                                                CStr(SalAcc).Replace(",", ".") & "')", False)
                        ' The id is shared across all articles of this run, so combinations keep
                        ' unique ids in the order they are written.
                        IdProductoAtributo += 1
                    Next
                End If
                ' A specific price is written only when a non-zero discount was computed, as a
                ' fixed amount starting from quantity 1.
                If SalAccTarifa <> 0 Then

                    EjecutaMySQL( _
                   "Insert into " & PrefijoTablas & "_specific_price (Id_product,from_quantity,reduction,reduction_type)  values ('" _
                    & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "','" & "1" & "','" & CStr(SalAccTarifa).Replace(",", ".") & "','" & "amount" & "')", False)
                End If

                'Exportación de la descripcion larga Web

                Dim Descripcion As String
                ' The long description is stored as RTF. If the conversion throws, the raw stored
                ' text is exported instead.
                Dim rtfHtml1 As New RTFtoHTML
                Try
                    rtfHtml1.rtf = ExtraeCampo(DRArticulos.Item("DescripcionLargaWeb"), "", "dd/MM/yy")


                    Descripcion = rtfHtml1.html ' HTML that you can use to put it on a webpage

                Catch

                    Descripcion = ExtraeCampo(DRArticulos.Item("DescripcionLargaWeb"), "", "dd/MM/yy")

                End Try


                ' Two line breaks separate the description from the technical sheet text appended
                ' after it.
                Dim DescripcionWeb As String = Descripcion & "<BR><BR>"
                DescripcionWeb = DescripcionWeb & CargaCampoFichaTecnica(dtFichas, ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy"))
                ' When both the description and the sheet are empty, the article name with spaces
                ' replaced by hyphens is used as the description.
                If DescripcionWeb = "<BR><BR>" Then
                    DescripcionWeb = CStr(ExtraeCampo(DRArticulos.Item("Nombre"), "", "dd/MM/yy")).Replace(" ", "-")
                End If

                ' The short description and the name both come from Nombre. The link is built from
                ' UrlAmigable with spaces turned into hyphens and dots removed. Keywords have
                ' spaces turned into commas.
                EjecutaMySQL( _
                        "Insert into " & PrefijoTablas & "_product_lang (id_product, id_lang, description, description_short, link_rewrite, meta_description, meta_keywords, meta_title, name, available_now, available_later) values ('" & _
                            ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "','" & "3" & "','" & _
                            TextoMySQL(DescripcionWeb) & "','" & _
                            CStr(ExtraeCampo(DRArticulos.Item("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "','" & _
                            CadenaFormatoUrl(CStr(ExtraeCampo(DRArticulos.Item("urlamigable"), "", "dd/MM/yy"))).Replace(" ", "-").Replace("'", "''").Replace(".", "") & "','" & _
                            CStr(ExtraeCampo(DRArticulos.Item("MetaDescripcion"), "", "dd/MM/yy")).Replace("'", "''") & "','" & _
                            CStr(ExtraeCampo(DRArticulos.Item("MetaKeywords"), "", "dd/MM/yy")).Replace(" ", ",").Replace("'", "''") & "','" & _
                            CStr(ExtraeCampo(DRArticulos.Item("MetaTitulo"), "", "dd/MM/yy")).Replace("'", "''") & "','" & _
                            CStr(ExtraeCampo(DRArticulos.Item("Nombre"), "", "dd/MM/yy")).Replace("'", "''") & "','" & _
                            "Disponible" & "','" & _
                            "" & "')", False)
                Dim Ip As Integer = 0
                ' The default category is remembered so that the extra web categories below can
                ' skip a second link to it.
                Dim CategoriaGlobalAnt As String = CategoriaGlobal

                ' The default category is always linked at position 0; extra categories follow at
                ' positions 1, 2….
                EjecutaMySQL( _
                    "Insert into " & PrefijoTablas & "_category_product (id_category, id_product, position) values ('" _
                                             & CategoriaGlobal & "','" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "','" & Ip & "')", False)
                Ip += 1
                Dim VistaFamiliasWeb As New DataView(dtFamiliasWeb, "NArticulo='" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                Dim DrSubCategorias As DataRow
                For Each DrSubCategorias In VistaFamiliasWeb.ToTable.Rows
                    ' A row with family, subfamily and category all non-zero maps to a three-level
                    ' id. A row with only family and subfamily maps to a two-level id. Otherwise
                    ' the row maps to the family alone.
                    If CType(ExtraeCampo(DrSubCategorias.Item("NFamilia"), "", "dd/MM/yy"), String) <> "0" And CType(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), 0, "dd/MM/yy"), String) <> "0" And CType(ExtraeCampo(DrSubCategorias.Item("NCategoria"), 0, "dd/MM/yy"), String) <> "0" Then
                        CategoriaGlobal = CType(ExtraeCampo(DrSubCategorias.Item("NFamilia"), "", "dd/MM/yy"), String) & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c) & CStr(ExtraeCampo(DrSubCategorias.Item("NCategoria"), "", "dd/MM/yy")).PadLeft(3, "0"c)
                    Else
                        If CType(ExtraeCampo(DrSubCategorias.Item("NFamilia"), "", "dd/MM/yy"), String) <> "0" And CType(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), 0, "dd/MM/yy"), String) <> "0" Then
                            CategoriaGlobal = CType(ExtraeCampo(DrSubCategorias.Item("NFamilia"), "", "dd/MM/yy"), String) & CStr(ExtraeCampo(DrSubCategorias.Item("NSubFamilia"), "", "dd/MM/yy")).PadLeft(3, "0"c)
                        Else
                            CategoriaGlobal = CType(ExtraeCampo(DrSubCategorias.Item("NFamilia"), "", "dd/MM/yy"), String)
                        End If
                    End If
                    ' Only a category equal to the default is skipped. Two extra rows giving the
                    ' same category id are both inserted.
                    If CategoriaGlobal <> CategoriaGlobalAnt Then
                        EjecutaMySQL( _
                            "Insert into " & PrefijoTablas & "_category_product (id_category, id_product, position) values ('" _
                                                     & CategoriaGlobal & "','" & ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "','" & Ip & "')", False)
                        Ip += 1
                    End If
                Next


                ' p numbers this article's search words: 1 is the reference and 2 onwards are the
                ' words of the name.
                Dim p As Integer = 1
                Try
                    EjecutaMySQL( _
                    "Insert into " & PrefijoTablas & "_search_index (id_product, id_word, weight) values ('" & _
                                ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "','" & _
                                ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & _
                                p.ToString("00") & "','" & _
                                p & "')", False)
                    ' Example for article 123: the reference is stored as word 12301, then the
                    ' name "Camisa azul" adds 12302 and 12303, each with weight equal to its p.
                    EjecutaMySQL( _
                    "Insert into " & PrefijoTablas & "_search_word (id_word, id_lang, word) values ('" & _
                                ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & _
                                p.ToString("00") & "','" & _
                                "3" & "','" & _
                                TextoMySQL(ExtraeCampo(DRArticulos.Item("Referencia"), "", "dd/MM/yy")) & "')", False)
                    p += 1
                Catch ex As Exception

                End Try
                ' The name is split on single spaces, so consecutive spaces produce empty words,
                ' which are inserted as well. Each word has its own Try: a failing insert skips
                ' that word without ending the article, and p only moves on after both inserts
                ' succeed.
                For s As Integer = 0 To CStr(ExtraeCampo(DRArticulos.Item("Nombre"), "", "dd/MM/yy")).Split(" "c).Length() - 1
                    Try
                        EjecutaMySQL( _
                                        "Insert into " & PrefijoTablas & "_search_index (id_product, id_word, weight) values ('" & _
                                                    ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & "','" & _
                                                    ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & _
                                                    p.ToString("00") & "','" & _
                                                    p & "')", False)
                        EjecutaMySQL( _
                                                "Insert into " & PrefijoTablas & "_search_word (id_word, id_lang, word) values ('" & _
                                                            ExtraeCampo(DRArticulos.Item("Narticulo"), "", "dd/MM/yy") & _
                                                            p.ToString("00") & "','" & _
                                                            "3" & "','" & _
                                                            TextoMySQL(CStr(ExtraeCampo(DRArticulos.Item("Nombre"), "", "dd/MM/yy")).Split(" "c)(s)) & "')", False)
                        p += 1
                    Catch ex As Exception
                    End Try
                Next
                BarraProg.Value += 1
                Me.lbEstado.Text = "Insertando tabla de articulos " & CStr(BarraProg.Value) & " de " & CStr(mArticulos.Tables(0).Rows.Count)
                System.Windows.Forms.Application.DoEvents()
            Next
            Finally
            ' Closing in Finally releases the connection on any exception. That exception still
            ' propagates, so the export date below is not updated and the next run selects the
            ' same articles again.
            MSConexion.Close()
            End Try
            ' Image export runs only after the data export has succeeded.
            CargaFechaUltimoTraspaso()
            ExportarImagenesArticulos()

            System.Windows.Forms.Application.DoEvents()
            ' ActualizacionWeb keeps a single row: the old date is removed and the current time is
            ' stored. The next run uses it as its modification cutoff, and
            ' CargaFechaUltimoTraspaso reloads it afterwards.
            EjecutaSQL("Delete ActualizacionWeb", True, Nothing, Nothing)
            EjecutaSQL("Insert into ActualizacionWeb (Fecha) Values ('" & SqlFecha(Now, True) & "')", True, Nothing, Nothing)
            CargaFechaUltimoTraspaso()
            Me.lbEstado.Text = "Articulos exportados correctamente."
            BarraProg.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Converts the value to text with CStr and escapes it with the MySQL client's EscapeString, so
    ''' it can be placed between the single quotes of the hand-built statements above.
    ''' </summary>
    Private Function TextoMySQL(ByVal valor As Object) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(valor))
    End Function
End Class
