' Loads one article into the form and moves the form between its modify and cancel states.
' Modificar calls Habilitar(True), records the article's current colour and size groups in
' GrupoColoresAnt and GrupoTallasAnt, and sets Modificado. Cancelar calls Habilitar(False) and
' then either reloads the article from the database or clears the form. CargarArticulo runs one
' joined query, copies the row into the controls, builds the dependent size, colour, stock, price
' and other tables in a fixed order, and finishes with Habilitar(False). The key shared state is
' txtCodigo.Tag, which holds the loaded article code, and lbGrupoColores.Tag, which holds the
' colour group number.
Imports GestionComercial.ModuloComun
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form


#Region "Modificar"

    ''' <summary>
    ''' Records the article's colour and size groups before editing starts, so they can later be
    ''' compared with whatever the user picks.
    ''' </summary>
    Private Sub Modificar()


        Habilitar(True)

        ' The labels use the form "Name - Number" (set in CargarArticulo), so a length over 2
        ' means a group is shown; otherwise the neutral values "0" and "00" are stored.
        If (chColores.Checked And lbGrupoColores.Text.Length > 2) Then
            GrupoColoresAnt = IIf(Me.chColores.Checked, Me.lbGrupoColores.Tag, "0")
        Else
            GrupoColoresAnt = "0"
        End If
        If (chTallas.Checked And lbGrupoTallas.Text.Length > 2) Then
            ' The size group number is taken from the last two characters of the label text. For
            ' example, "Adult - 05" gives "05". The colour group instead comes from the label's
            ' Tag, which holds the number directly.
            GrupoTallasAnt = IIf(Me.chTallas.Checked, Strings.Right(Me.lbGrupoTallas.Text, 2), "00")
        Else
            GrupoTallasAnt = "00"
        End If


        ' The Modificado flag is raised, and lbNArticulo is disabled, for as long as the article
        ' is being edited.
        Modificado = True

        Me.lbNArticulo.Enabled = False

    End Sub

#End Region


#Region "Cancelar"

    ''' <summary>
    ''' Discards edits. If the form holds an article that was loaded from the database, it is read
    ''' again so every control returns to its stored values; otherwise the form is emptied.
    ''' </summary>
    Private Sub Cancelar()

        Habilitar(False)

        ' txtCodigo.Tag is only given the article code by CargarArticulo, so a numeric Tag means
        ' an existing article is on screen. For a new, unsaved article, Limpiar runs instead.
        If IsNumeric(txtCodigo.Tag) Then
            CargarArticulo(txtCodigo.Text)
        Else
            Limpiar()
        End If


    End Sub

#End Region


#Region "Cargar Articulo"

    ''' <summary>
    ''' Fills the whole form from the Articulos row whose NArticulo equals the given code. Nothing
    ''' happens if no row matches: the controls keep their previous values and Habilitar is not
    ''' called.
    ''' </summary>
    Private Sub CargarArticulo(ByVal NArticulo As String)
        ' The query uses LEFT OUTER JOINs so the article is still returned when a lookup row
        ' (brand, season, IVA type and so on) is missing; those joined columns then come back
        ' null. Subfamilias is matched on both subfamily and family numbers. Single quotes in the
        ' code are doubled so it stays a valid SQL literal.
        Dim Resultado As New DataTable

        '*** Carga el Articulo
        Consultasql("SELECT Articulos.*,ModelosEtiquetas.Nombre AS NombreEtiq," & _
                    "Categorias.Referencia AS RefCategoria,Categorias.Nombre AS Categoria," & _
                    "Familias.Referencia AS RefFamilia,Familias.Nombre AS Familia," & _
                    "SubFamilias.Referencia AS RefSubFamilia,SubFamilias.Nombre AS SubFamilia," & _
                    "Temporadas.Referencia as RefTemporada, Temporadas.Nombre as Temporada," & _
                    "Marcas.Referencia as RefMarca,Marcas.Marca," & _
                    "Calidades.Referencia as RefCalidad,Calidades.CAlidad, " & _
                    "GruposColores.Nombre As GrupoColor,GruposTallas.Nombre As GrupoTalla, " & _
                    "TiposIVA.Nombre AS IVAVenta  " & _
                    "FROM  Articulos " & _
                    "LEFT OUTER JOIN Temporadas ON Articulos.NTemporada = Temporadas.NTemporada  " & _
                    "LEFT OUTER JOIN GruposColores ON Articulos.NGrupoColores = GruposColores.NGrupoColores  " & _
                    "LEFT OUTER JOIN Marcas ON Articulos.NMarca = Marcas.NMArca  " & _
                    "LEFT OUTER JOIN Calidades ON Articulos.NCalidad = Calidades.NCalidad  " & _
                    "LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia  " & _
                    "LEFT OUTER JOIN Subfamilias ON Articulos.NSubfamilia = Subfamilias.NSubfamilia AND Articulos.NFamilia = Subfamilias.NFamilia  " & _
                    "LEFT OUTER JOIN Categorias ON Articulos.NCategoria = Categorias.NCategoria  " & _
                    "LEFT OUTER JOIN TiposIVA ON Articulos.NIva = TiposIVA.NIVA  " & _
                    "LEFT OUTER JOIN  ModelosEtiquetas ON Articulos.NModelo = ModelosEtiquetas.NModelo   " & _
                    "LEFT OUTER JOIN GruposTallas ON Articulos.NGrupoTallas = GruposTallas.NGrupoTallas  " & _
                                        "Where NArticulo='" & Replace(NArticulo, "'", "''") & "'", Resultado, -1)

        ' Each column is read through ExtraeCampo with a second argument that matches the control
        ' it feeds: "" for text, False for check boxes, 0 for numeric keys.
        If Resultado.Rows.Count > 0 Then

            'Datos Generales
            ckTallaColor.Checked = ExtraeCampo(Resultado.Rows(0).Item("UsarTallasColores"), False, "dd/MM/yy")

            Me.txtCodigo.Text = ExtraeCampo(Resultado.Rows(0).Item("NArticulo"), 0, "dd/MM/yy")
            ' The Tag keeps the loaded code separately from the editable Text, and Cancelar tests
            ' it.
            Me.txtCodigo.Tag = ExtraeCampo(Resultado.Rows(0).Item("NArticulo"), 0, "dd/MM/yy")
            Me.lbFechaCreacion.Text = ExtraeCampo(Resultado.Rows(0).Item("FechaCreacion"), "", "dd/MM/yy")
            Me.txtNombre.Text = ExtraeCampo(Resultado.Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Me.lbNombre.Text = ExtraeCampo(Resultado.Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Me.txtReferencia.Text = ExtraeCampo(Resultado.Rows(0).Item("Referencia"), "", "dd/MM/yy")
            Me.txtReferencia2.Text = ExtraeCampo(Resultado.Rows(0).Item("Referencia2"), "", "dd/MM/yy")
            Me.txtNombreIng.Text = ExtraeCampo(Resultado.Rows(0).Item("NombreIngles"), "", "dd/MM/yy")
            ckAsignarCodigosEANAuto.Checked = ExtraeCampo(Resultado.Rows(0).Item("CodigosEANAuto"), False, "dd/MM/yy")
            ckAExtinguir.Checked = ExtraeCampo(Resultado.Rows(0).Item("AExtinguir"), False, "dd/MM/yy")
            ckDescatalogado.Checked = ExtraeCampo(Resultado.Rows(0).Item("Descatalogado"), False, "dd/MM/yy")
            Me.lbFechaBaja.Text = ExtraeCampo(Resultado.Rows(0).Item("FechaBaja"), "", "dd/MM/yy")
            Me.lbFechaBaja.Tag = ExtraeCampo(Resultado.Rows(0).Item("FechaBaja"), "", "dd/MM/yy")
            Me.lbRefCategoria.Tag = CStr(ExtraeCampo(Resultado.Rows(0).Item("NCategoria"), "", "dd/MM/yy"))
            Me.lbRefCategoria.Text = ExtraeCampo(Resultado.Rows(0).Item("RefCategoria"), "", "dd/MM/yy")
            Me.lbCategoria.Text = ExtraeCampo(Resultado.Rows(0).Item("Categoria"), "", "dd/MM/yy")
            Me.lbRefFamilia.Tag = CStr(ExtraeCampo(Resultado.Rows(0).Item("NFamilia"), "", "dd/MM/yy"))
            Me.lbRefFamilia.Text = ExtraeCampo(Resultado.Rows(0).Item("RefFamilia"), "", "dd/MM/yy")
            Me.lbFamilia.Text = ExtraeCampo(Resultado.Rows(0).Item("Familia"), "", "dd/MM/yy")
            ' A subfamily number of 0 is stored as an empty Tag. For example, NSubFamilia 0 gives
            ' "", and 7 gives "7".
            Me.lbRefSubFamilia.Tag = IIf(CStr(ExtraeCampo(Resultado.Rows(0).Item("NSubFamilia"), "", "dd/MM/yy")) = "0", "", CStr(ExtraeCampo(Resultado.Rows(0).Item("NSubFamilia"), "", "dd/MM/yy")))
            Me.lbRefSubFamilia.Text = ExtraeCampo(Resultado.Rows(0).Item("RefSubFamilia"), "", "dd/MM/yy")
            Me.lbSubFamilia.Text = ExtraeCampo(Resultado.Rows(0).Item("SubFamilia"), "", "dd/MM/yy")

            Me.lbRefTemporada.Tag = CStr(ExtraeCampo(Resultado.Rows(0).Item("NTemporada"), "", "dd/MM/yy"))
            Me.lbRefTemporada.Text = ExtraeCampo(Resultado.Rows(0).Item("RefTemporada"), "", "dd/MM/yy")
            Me.lbTemporada.Text = ExtraeCampo(Resultado.Rows(0).Item("Temporada"), "", "dd/MM/yy")

            Me.lbRefMarca.Tag = CStr(ExtraeCampo(Resultado.Rows(0).Item("NMarca"), "", "dd/MM/yy"))
            Me.lbRefMarca.Text = ExtraeCampo(Resultado.Rows(0).Item("RefMarca"), "", "dd/MM/yy")
            Me.lbMarca.Text = ExtraeCampo(Resultado.Rows(0).Item("Marca"), "", "dd/MM/yy")

            Me.lbRefCalidad.Tag = CStr(ExtraeCampo(Resultado.Rows(0).Item("NCalidad"), "", "dd/MM/yy"))
            Me.lbRefCalidad.Text = ExtraeCampo(Resultado.Rows(0).Item("RefCalidad"), "", "dd/MM/yy")
            Me.lbCalidad.Text = ExtraeCampo(Resultado.Rows(0).Item("Calidad"), "", "dd/MM/yy")

            Me.txtSubventas.Text = ExtraeCampo(Resultado.Rows(0).Item("SubcuentaVentas"), "", "dd/MM/yy")

            Me.cbPlantillas.SelectedValue = ExtraeCampo(Resultado.Rows(0).Item("nPlantilla"), 0, "dd/MM/yy")
            Me.cbEscandallo.SelectedValue = ExtraeCampo(Resultado.Rows(0).Item("nEscandallo"), 0, "dd/MM/yy")
            Me.cbPlantillaProduccion.SelectedValue = ExtraeCampo(Resultado.Rows(0).Item("nPlantillaProduccion"), 0, "dd/MM/yy")

            Me.txtCodigoIntrastat.Text = (ExtraeCampo(Resultado.Rows(0).Item("CodigoIntrastat"), "", "dd/MM/yy"))
            Me.ckIncluirEnIntrasat.Checked = (ExtraeCampo(Resultado.Rows(0).Item("IncluirEnIntrastat"), True, "dd/MM/yy"))

            Me.ckControlLotes.Checked = (ExtraeCampo(Resultado.Rows(0).Item("ControlLotes"), False, "dd/MM/yy"))

            Me.ckExportarAWEB.Checked = (ExtraeCampo(Resultado.Rows(0).Item("ExportarAWEB"), False, "dd/MM/yy"))
            Me.chEnRebajas.Checked = (ExtraeCampo(Resultado.Rows(0).Item("EnRebajas"), False, "dd/MM/yy"))

            ' Setting Rtf raises an exception when the stored text is not valid RTF. Plain
            ' descriptions therefore fall back to the Text property.
            Try
                txtDescripcionLargaWEB.Rtf = (ExtraeCampo(Resultado.Rows(0).Item("DescripcionLargaWEB"), "", "dd/MM/yy"))
            Catch
                txtDescripcionLargaWEB.Text = (ExtraeCampo(Resultado.Rows(0).Item("DescripcionLargaWEB"), "", "dd/MM/yy"))
            End Try


            Me.ckDescomponer.Checked = ExtraeCampo(Resultado.Rows(0).Item("Descomponer"), False, "dd/MM/yy")

            Me.txtMetaDescripcion.Text = ExtraeCampo(Resultado.Rows(0).Item("MetaDescripcion"), "", "dd/MM/yy")
            Me.txtMetaKeywords.Text = ExtraeCampo(Resultado.Rows(0).Item("MetaKeywords"), "", "dd/MM/yy")
            Me.txtMetaTitulo.Text = ExtraeCampo(Resultado.Rows(0).Item("MetaTitulo"), "", "dd/MM/yy")

            Me.txtUrlAmigable.Text = ExtraeCampo(Resultado.Rows(0).Item("UrlAmigable"), "", "dd/MM/yy")

            ' When the article has no TCode, the first entry of cbTCodes is selected, so the combo
            ' must already contain at least one item.
            If ExtraeCampo(Resultado.Rows(0).Item("TCode"), "", "dd/MM/yy") <> "" Then
                Me.cbTCodes.Text = ExtraeCampo(Resultado.Rows(0).Item("TCode"), "", "dd/MM/yy")
            Else
                Me.cbTCodes.SelectedIndex = 0
            End If

            Me.chCompraVenta.Checked = ExtraeCampo(Resultado.Rows(0).Item("CompraVenta"), False, "dd/MM/yy")

            Me.chTallas.Checked = ExtraeCampo(Resultado.Rows(0).Item("Tallas"), False, "dd/MM/yy")
            ' The size group label is only filled when the Tallas flag is set and a group number
            ' exists. Group "00" disables gbTallas. Nothing in this method turns gbTallas back on.
            If ExtraeCampo(Resultado.Rows(0).Item("Tallas"), False, "dd/MM/yy") Then
                If ExtraeCampo(Resultado.Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy") <> "" Then
                    lbGrupoTallas.Text = ExtraeCampo(Resultado.Rows(0).Item("GrupoTalla"), "", "dd/MM/yy") & " - " & ExtraeCampo(Resultado.Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy")
                    If ExtraeCampo(Resultado.Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy") = "00" Then gbTallas.Enabled = False
                Else
                    lbGrupoTallas.Text = ""
                End If
            Else
                lbGrupoTallas.Text = ""
            End If

            ' Colour use is inferred from a nonzero NGrupoColores, not from a separate flag. The
            ' label gets "Name - Number" and the Tag gets the number itself, which Modificar reads
            ' later.
            If ExtraeCampo(Resultado.Rows(0).Item("NGrupoColores"), 0, "dd/MM/yy") <> 0 Then
                chColores.Checked = True
                lbGrupoColores.Text = ExtraeCampo(Resultado.Rows(0).Item("GrupoColor"), "", "dd/MM/yy") & " - " & ExtraeCampo(Resultado.Rows(0).Item("NGrupoColores"), "", "dd/MM/yy")
                lbGrupoColores.Tag = ExtraeCampo(Resultado.Rows(0).Item("NGrupoColores"), 0, "dd/MM/yy")
                If ExtraeCampo(Resultado.Rows(0).Item("NGrupoColores"), "", "dd/MM/yy") = "0" Then gbColores.Enabled = False
            Else
                chColores.Checked = False
                lbGrupoColores.Text = ""
                lbGrupoColores.Tag = 0
            End If

            Me.txtObservaciones.Text = ExtraeCampo(Resultado.Rows(0).Item("Observaciones"), "", "dd/MM/yy")

            Me.chCompuesto.Checked = ExtraeCampo(Resultado.Rows(0).Item("Compuesto"), False, "dd/MM/yy")

            ' The stock locations button is only made visible when ModuloAlmacen is set. It is
            ' never hidden here.
            If ModuloAlmacen Then Me.btnUbicacionesStock.Visible = True

            Me.chImportacion.Checked = ExtraeCampo(Resultado.Rows(0).Item("Importacion"), False, "dd/MM/yy")

            ' The IVA combo is set by name, looked up from the NIVA number through
            ' ExtraeNombreIVA.
            Me.cbTipoIVA.Text = ExtraeNombreIVA(ExtraeCampo(Resultado.Rows(0).Item("NIVA"), "", "dd/MM/yy"))

            ' The composition is only loaded for articles marked as compound.
            If Me.chCompuesto.Checked Then CargaComposicion(NArticulo)

            ' The following five pairs of radio buttons share a pattern. The "single" option is
            ' chosen when its flag is true. The per-size/colour option is chosen only when
            ' ckTallaColor is checked. If the flag is false and ckTallaColor is unchecked, neither
            ' radio is set here, and the previous selection stays. Note that FichaUnica and
            ' NivelesSaldoUnicos default to True when null, whereas the others default to False.
            If ExtraeCampo(Resultado.Rows(0).Item("PreciosUnicos"), False, "dd/MM/yy") Then
                rbPrecioUnico.Checked = True
            Else
                If ckTallaColor.Checked Then rbPrecioTallaColor.Checked = True
            End If

            If ExtraeCampo(Resultado.Rows(0).Item("MateriasPrimasUnicas"), False, "dd/MM/yy") Then
                rbMateriasPrimasUnicas.Checked = True
            Else
                If ckTallaColor.Checked Then rbMateriasPrimasTallaColor.Checked = True
            End If

            If ExtraeCampo(Resultado.Rows(0).Item("MedidasUnicas"), False, "dd/MM/yy") Then
                rbMedidasUnicas.Checked = True
            Else
                If ckTallaColor.Checked Then rbMedidasTallaColor.Checked = True
            End If

            If ExtraeCampo(Resultado.Rows(0).Item("FichaUnica"), True, "dd/MM/yy") Then
                rbFTUnica.Checked = True
            Else
                If ckTallaColor.Checked Then rbFTCombinacion.Checked = True
            End If

            If ExtraeCampo(Resultado.Rows(0).Item("NivelesSaldoUnicos"), True, "dd/MM/yy") Then
                rbNivelesSaldoUnica.Checked = True
            Else
                If ckTallaColor.Checked Then rbNivelesSaldoCombinacion.Checked = True
            End If

            ' The size and colour tables are loaded before any combination table is generated.
            ' GeneraTablasCombinaciones receives the Tallas flag, and the stock, scandal, price
            ' and later tables are built after it.
            CargarTablaTallas()
            CargarTablaColores()
            GeneraTablasCombinaciones(NArticulo, ExtraeCampo(Resultado.Rows(0).Item("Tallas"), False, "dd/MM/yy"))
            GeneraTablaCombinacionesStock()
            ' Single-value stock data is only loaded for articles without size/colour
            ' combinations. Single-value prices are loaded in every case.
            If Not ckTallaColor.Checked Then CargaDatosStockUnico()
            GeneraTablaCombinacionesEscandallo()
            GeneraTablaCombinacionesPrecios()
            CargaDatosPreciosUnicos()

            ' Raw material and balance-level tables are only built when ModuloProduccion is set.
            If ModuloProduccion Then
                GeneraTablaCombinacionesMateriasPrimas()
                CargaDatosMateriasPrimasUnicas()
                CargaDatosNivelesSaldoUnicas()
                GeneraTablaCombinacionesNivelesSaldo()
            End If

            CargaEtiquetadoProduccion()

            GeneraTablaCombinacionesMedidas()

            CargaDatosMedidasUnicas()

            GeneraTablaCombinacionesFT()

            ' TipoCalculoBeneficio 0 selects the price-based option, and any other value selects
            ' the cost-based one. For example, 1 gives rbBeneficioCoste checked and
            ' rbBeneficioPrecio unchecked.
            rbBeneficioPrecio.Checked = IIf(ExtraeCampo(Resultado.Rows(0).Item("TipoCalculoBeneficio"), 0, "dd/MM/yy") = 0, True, False)
            rbBeneficioCoste.Checked = Not rbBeneficioPrecio.Checked

            ' The size and colour combos, images, related articles, documentation, column layouts,
            ' rates and web families are each reloaded for the same article code.
            CargaComboTallas(NArticulo)
            CargaComboColores(NArticulo)

            CargaImagenes()

            CargaRelacionados(NArticulo)

            CargarDocumentacion(NArticulo)

            CargarColumnasFT()
            CargarColumnasEscandallo()
            CargarColumnasEscandalloVarios()

            CargaTasas(NArticulo)

            CargaFamiliasWeb(NArticulo)

            ' Habilitar(False) is called last, the same call Cancelar makes, after every control
            ' and table has been filled from the new article.
            Habilitar(False)

        End If

    End Sub

#End Region


End Class
