' Handles the article form's edit mode, its reset to an empty record and the creation of a new
' article. Nuevo checks the demo limit and the accounting setup, then shows dlgNuevoArticulo. If
' the dialog returns OK, Nuevo calls Habilitar(True) and Limpiar, asks AsignarCodigo for the next
' code, and copies the dialog's choices into the form. Limpiar empties every tab and rebuilds the
' warehouse and tariff grids through GeneraTablaAlmacenes and GeneraTablaTarifas. txtCodigo.Tag is
' the shared marker: Limpiar and Nuevo clear it for an unsaved article, and Habilitar enables
' record actions only when it holds a number.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Imaging
Imports System.Math
Imports MySql.Data.MySqlClient
Imports TextBoxConFormatoVB.Moneda
Imports System.ComponentModel
Imports Controld.CTextBox
Imports System.Drawing.Printing
Imports GestionComercial.clsDatosArticulo
Imports GestionComercial.ModuloComun

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the tariff grid and the tariff combo from the active tariffs. Each tariff becomes
    ''' one grid row with prices at "0" and no active offer, plus one combo item shown as
    ''' "Referencia - Nombre". tarifasCargadas is False while both are being refilled and is set to
    ''' True only after the loop finishes.
    ''' </summary>
    Private Sub GeneraTablaTarifas()
        Dim dt As New DataSet
        Dim dr As DataRow
        Dim drw As DataGridViewRow

        tarifasCargadas = False

        dgTarifas.Rows.Clear()
        cbTarifasPrecios.Items.Clear()

        ' A tariff counts as active when Desactivada is NULL or '0'. Sorting ISNULL(Defecto,'0')
        ' descending puts tariffs with Defecto set ahead of the rest, then orders by Referencia.
        ConsultaSQL("Select * from Tarifas WHERE ISNULL(Desactivada,'0')='0' Order by ISNULL(Defecto,'0') DESC, Referencia", dt)

        For Each dr In dt.Tables(0).Rows
            drw = New DataGridViewRow

            ' CreateCells gives the new row the grid's column layout, so its cells can be
            ' addressed by each column's Index before the row is added.
            drw.CreateCells(dgTarifas)

            drw.Cells(cNTarifa.Index).Value = ExtraeCampo(dr("NTarifa"))
            drw.Cells(cReferenciaTarifa.Index).Value = ExtraeCampo(dr("Referencia"))
            drw.Cells(cNomTarifa.Index).Value = ExtraeCampo(dr("Nombre"))
            drw.Cells(cPrecioTarifa.Index).Value = "0"
            drw.Cells(cPrecioOfertaTarifa.Index).Value = "0"
            drw.Cells(cOfertaActivaTarifa.Index).Value = False

            dgTarifas.Rows.Add(drw)

           cbTarifasPrecios.Items.Add(ExtraeCampo(dr("Referencia")) & " - " & ExtraeCampo(dr("Nombre")))
        Next

     ' When the query returns no tariffs, the combo stays without a selection. Otherwise it
     ' selects the first item, which follows the query's ordering.
     If cbTarifasPrecios.Items.Count > 0 Then cbTarifasPrecios.SelectedIndex = 0
     tarifasCargadas = True
    End Sub

    ''' <summary>
    ''' Habilit True puts the form in edit mode: navigation, new, search and close are disabled, and
    ''' save and cancel are enabled. False reverses every one of these.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)

        btnAnterior.Enabled = Not Habilit
        btnSiguiente.Enabled = Not Habilit
        btnNuevo.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnBuscar.Enabled = Not Habilit
        btnCerrar.Enabled = Not Habilit

        HabilitarControlesForm(gbDatosGenerales, Habilit)
        HabilitarControlesForm(gbComposicionArticulo, Habilit)
        HabilitarControlesForm(tpRelacionados, Habilit)
        ' The code box is read-only in both modes because its value comes from AsignarCodigo.
        txtCodigo.ReadOnly = True

        'Precios
        'Si no se maneja el calculo del PVP, no hace falta. El usuario lo fija manualmente.
        If scPrecios.Panel1Collapsed Then
            txtPrecioCoste.Enabled = Habilit
            txtPrecioCoste.BackColor = System.Drawing.Color.White
            txtPrecioCoste.ReadOnly = False
        Else ' Si no, el precio de coste lo estableceremos en las composiciones (Escandallos, etc...)
            txtPrecioCoste.BackColor = System.Drawing.Color.LightYellow
            txtPrecioCoste.ReadOnly = True
        End If

        'Botones de accion
        If IsNumeric(txtCodigo.Tag) Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
            btnDuplicar.Enabled = Not Habilit
            btnImprimir.Enabled = Not Habilit
            mnuCopiarPreciosCombinacion.Enabled = Habilit
            mnuCopiarMateriasPrimasCombinacion.Enabled = Habilit
            mnuCopiarMedidasCombinacion.Enabled = Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnDuplicar.Enabled = False
            btnImprimir.Enabled = False
            mnuCopiarPreciosCombinacion.Enabled = False
            mnuCopiarMateriasPrimasCombinacion.Enabled = False
            mnuCopiarMedidasCombinacion.Enabled = False
        End If

        'Seccion Tallas/Colores
        Dim CodGrupoColoresP As String = IIf(chColores.Checked, lbGrupoColores.Tag, "0")
        Dim CodGrupoTallasP As String = IIf(chTallas.Checked, Strings.Right(lbGrupoTallas.Text, 2), "00")

        If CodGrupoColoresP <> "0" Then gbColores.Enabled = Habilit
        If CodGrupoTallasP <> "00" Then gbTallas.Enabled = Habilit

        HabilitarControlesForm(tpTallasColores, Habilit)

        cTallaTallas.ReadOnly = Not Habilit
        dgTallas.AllowUserToDeleteRows = Habilit

        cColorColores.ReadOnly = Not Habilit
        dgColores.AllowUserToDeleteRows = Habilit

        'Seccion Composición
        dgComposicion.ReadOnly = Not Habilit
        cCosteCompuesto.ReadOnly = True
        dgComposicion.AllowUserToDeleteRows = Habilit

        dgReferenciasClientes.ReadOnly = Not Habilit
        dgReferenciasProveedores.ReadOnly = Not Habilit

        'Seccion Stock
        HabilitarControlesForm(gbCodBarrasArticuloStock, Habilit)

        ' With moduloAlmacen on, current stock is never editable here and the locations button is
        ' shown. Otherwise, editing current stock depends only on the user's permission, not on
        ' Habilit.
        If moduloAlmacen Then
            cStockActual.ReadOnly = True
            btnUbicacionesStock.Visible = True
        Else
            If ValidarPermiso("ARTICULOS", "MODIFICAR STOCK ACTUAL", False) Then
                cStockActual.ReadOnly = False
            Else
                cStockActual.ReadOnly = True
            End If
            btnUbicacionesStock.Visible = False
        End If

        cStockMinimo.ReadOnly = Not Habilit
        ' The stock locations button needs both a saved article and edit mode.
        If IsNumeric(txtCodigo.Tag) Then
            btnUbicacionesStock.Enabled = Habilit
        Else
            btnUbicacionesStock.Enabled = False
        End If

        'Precios
        gbDatosGeneralesPrecios.Enabled = Habilit

        gbPrecioCosteUnicoPrecios.Enabled = Habilit
        txtPrecioCoste.ReadOnly = Not Habilit

        gbCosteEscandallo.Enabled = Habilit
        cBeneficioDivisaTarifa.ReadOnly = Not Habilit
        cBeneficioPorcTarifa.ReadOnly = Not Habilit
        cPrecioTarifa.ReadOnly = Not Habilit
        cPrecioOfertaTarifa.ReadOnly = Not Habilit
        cOfertaActivaTarifa.ReadOnly = Not Habilit
        cPrecioConIvaTarifa.ReadOnly = Not Habilit
        cFijarPrecio.ReadOnly = Not Habilit
        gbPlantillaEscandallo.Enabled = Habilit

        'Materias primas
        gbDatosGeneralesMateriasPrimas.Enabled = Habilit

        HabilitarControlesForm(gbMateriasPrimasUnicas, Habilit)

        dgMateriasPrimas.ReadOnly = Not Habilit
        dgMateriasPrimas.AllowUserToDeleteRows = Habilit
        cCosteMatPrima.ReadOnly = True

        'Trabajos y Tarifas
        HabilitarControlesForm(tpFT, Habilit)
        dgListaColumnas.Enabled = Habilit
        dgCombinacionesFT.Enabled = Habilit
        dgEscandallo.Enabled = Habilit
        dgCombinacionesEscandallo.Enabled = Habilit

        'Medidas
        gbDatosGeneralesMedidas.Enabled = Habilit

        HabilitarControlesForm(gbMedidasDefectoMedidas, Habilit)

        dgMedidas.ReadOnly = Not Habilit
        dgMedidas.AllowUserToDeleteRows = Habilit
        Panel37.Enabled = Habilit

        '    ''UNIDADES SECUNDARIAS
        dgUnidades.ReadOnly = Not Habilit
        ' Edit mode uses row-header selection so single cells can be selected and edited, and view
        ' mode selects whole rows. Adding and deleting unit rows follow the same flag.
        If Habilit Then
            dgUnidades.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgUnidades.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        If Habilit Then
            dgUnidades.AllowUserToAddRows = True
        Else
            dgUnidades.AllowUserToAddRows = False
        End If
        If Habilit Then
            dgUnidades.AllowUserToDeleteRows = True
        Else
            dgUnidades.AllowUserToDeleteRows = False
        End If

        '    ''VALORES DE ENVASADO
        dgEnvasado1.ReadOnly = Not Habilit
        If Habilit Then
            dgEnvasado1.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgEnvasado1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        If Habilit Then
            dgEnvasado1.AllowUserToAddRows = True
        Else
            dgEnvasado1.AllowUserToAddRows = False
        End If

        dgEnvasado2.ReadOnly = Not Habilit
        If Habilit Then
            dgEnvasado2.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgEnvasado2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        If Habilit Then
            dgEnvasado2.AllowUserToAddRows = True
        Else
            dgEnvasado2.AllowUserToAddRows = False
        End If

        dgEnvasado3.ReadOnly = Not Habilit
        If Habilit Then
            dgEnvasado3.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgEnvasado3.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        If Habilit Then
            dgEnvasado3.AllowUserToAddRows = True
        Else
            dgEnvasado3.AllowUserToAddRows = False
        End If

        Panel45.Enabled = Habilit
        GroupBox12.Enabled = Habilit
        GroupBox13.Enabled = Habilit
        GroupBox16.Enabled = Habilit

        'Pestaña de unidades y envasdo del detalle (datos generales)
        Panel41.Enabled = Habilit

        'Menu de copiado y pegado
        mnuPegarPreciosCombinacion.Enabled = False
        mnuPegarMateriasPrimasCombinacion.Enabled = False
        mnuPegarMedidasCombinacion.Enabled = False

        'Check Talla-Color
        ckTallaColor.Enabled = False

        chTallas.Enabled = False
        chColores.Enabled = False

        rbPrecioUnico.Enabled = Habilit
        rbPrecioTallaColor.Enabled = Habilit
        rbMateriasPrimasUnicas.Enabled = Habilit
        rbMateriasPrimasTallaColor.Enabled = Habilit
        rbMedidasUnicas.Enabled = Habilit
        rbMedidasTallaColor.Enabled = Habilit
        rbFTUnica.Enabled = Habilit
        rbFTCombinacion.Enabled = Habilit

        'Imágenes del articulo
        HabilitarControlesForm(tpImagenes, Habilit)
        ' The image list is enabled again after the tab-wide call, so it can still be used in view
        ' mode.
        listaImagenes.Enabled = True

        'Pestaña documentos
        HabilitarControlesForm(tpDocumentos, Habilit)
        ' The documents table and the view-document button also stay usable in view mode.
        TablaDocumentacion.Enabled = True
        btnVerDocumento.Enabled = True

        ckEscandalloVarios.Enabled = Habilit
        pEscandalloVarios.Enabled = Habilit
        txtCantidadVariosEscandallo.Enabled = Habilit

        pDescomponer.Enabled = Habilit

    End Sub

    ''' <summary>
    ''' Returns every tab to the empty state of an unsaved article. Clearing the tags makes the
    ''' IsNumeric test in Habilitar fail, and clearing the reference tags removes the family,
    ''' subfamily, category, brand, quality and season links.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Tag = ""
        lbFechaBaja.Tag = ""

        lbRefFamilia.Tag = ""
        lbRefSubFamilia.Tag = ""
        lbRefCategoria.Tag = ""
        lbRefMarca.Tag = ""
        lbRefCalidad.Tag = ""
        lbRefTemporada.Tag = ""

        txtUrlAmigable.Text = ""

        InicializarControles(PanelArticuloActual)

        'Datos generales
        InicializarControles(gbDatosGenerales)
        InicializarControles(gbComposicionArticulo)

        'Tallas y Colores
        InicializarControles(tpTallasColores)

        'Stock
        InicializarControles(tpStock)

        'Precios
        InicializarControles(tpPrecios)

        'Composición
        InicializarControles(tpComposicion)

        'MAteriasPrimas
        InicializarControles(tpMateriasPrimas)

        'Medidas
        InicializarControles(tpMedidas)

        'Etiquetado
        InicializarControles(tpEtiquetado)

        'Produccion
        InicializarControles(tpProduccion)

        'Combinaciones
        LimpiaTablaCombinacion(dgCombinacionesStock)
        ' The combination grids lose both their rows and their columns, because the columns depend
        ' on the article's sizes and colours.
        LimpiaTablaCombinacion(dgCombinacionesPrecios)
        LimpiaTablaCombinacion(dgCombinacionesMatPrimas)
        LimpiaTablaCombinacion(dgCombinacionesMedidas)
        LimpiaTablaCombinacion(dgCombinacionesFT)
        LimpiaTablaCombinacion(dgCombinacionesEscandallo)
        LimpiaTablaCombinacion(dgCombinacionesNivelesSaldo)

        'Radiobuttons de Clases de Precio/Coste Escandallos, composición Divisa
        rbPrecioUnico.Checked = True
        rbMateriasPrimasUnicas.Checked = True
        rbMedidasUnicas.Checked = True
        rbFTUnica.Checked = True
        rbNivelesSaldoUnica.Checked = True


        If cbPlantillas.Items.Count > 0 Then cbPlantillas.SelectedIndex = 0

        '    'Seleccion de escandallo
        If cbEscandallo.Items.Count > 0 Then cbEscandallo.SelectedIndex = 0

        'Relacionados
        dgRelacionados.Rows.Clear()

        'Pestaña materias primas
        txtPrecioCosteEscandallo.Text = ""

        'Limpiamos la Tabla de Medidas
        dtMedidasArticulo = New dsAplicacion.MedidasArticuloDataTable

        ' The warehouse and tariff grids are rebuilt, so the empty article starts with one row per
        ' warehouse and per active tariff.
        GeneraTablaAlmacenes()
        GeneraTablaTarifas()

        'Y ponemos todo sin compuestos
        chCompuesto.Checked = False
        dgComposicion.Rows.Clear()
        txtCosteTotalMateriasPrimas.Text = ""

        ' Selects the second VAT type when there are at least two. With one item it selects index
        ' 0, and with none Min(1, -1) gives -1, which leaves nothing selected.
        cbTipoIVA.SelectedIndex = Math.Min(1, cbTipoIVA.Items.Count - 1)

        ' Clears the size, colour and article data kept for copying combination prices, so nothing
        ' is carried over from the previous article.
        CombinacionPreciosNArticuloCopia = ""
        CombinacionPreciosColorCopia = ""
        txtSubventas.Text = ""
        CombinacionPreciosTallaCopia = ""

        ckModificarPlantilla.Checked = False

        'Limpiamos el arbol de familias
        For Each familiaNode As TreeNode In ArbolFamilias.Nodes
            familiaNode.Checked = False
            For Each subnodo As TreeNode In familiaNode.Nodes
                subnodo.Checked = False
                For Each categoriaNode As TreeNode In subnodo.Nodes
                    categoriaNode.Checked = False
                Next
            Next
        Next

        'Inicializamos las unidades y las unidades de medida
        cbMedidaArticulo.Items.Clear()
        cbMedidaCompras.Items.Clear()
        cbMedidaVentas.Items.Clear()
        cbMedidaProduccion.Items.Clear()

        'Pestaña imágenes
        listaImagenes.Items.Clear()

        'Pestaña de metadatos
        txtMetaTitulo.Text = ""
        txtMetaDescripcion.Text = ""
        txtUrlAmigable.Text = ""
        txtMetaKeywords.Text = ""

        ' Inclusion in Intrastat starts checked, while lot control, web export, sales and
        ' discontinued start unchecked.
        ckIncluirEnIntrasat.Checked = True
        ckControlLotes.Checked = False

        ckExportarAWEB.Checked = False

        chEnRebajas.Checked = False
        ckDescatalogado.Checked = False

        txtDescripcionLargaWEB.Rtf = ""

        dgConceptos.Rows.Clear()

        limpiarDocumentacion()

    End Sub

    ''' <summary>
    ''' Clears the document being entered and the list of attached documents. The path box's Tag is
    ''' cleared together with its text.
    ''' </summary>
    Private Sub limpiarDocumentacion()
        txtPathDocumento.Tag = ""
        txtPathDocumento.Text = ""
        txtDescripcionDocumento.Text = ""
        TablaDocumentacion.Items.Clear()
    End Sub

    ''' <summary>
    ''' Removing rows before columns leaves the grid with no layout at all, ready for new columns to
    ''' be built. An already empty grid is left untouched.
    ''' </summary>
    Private Sub LimpiaTablaCombinacion(ByRef dg As DataGridView)
        If dg.Rows.Count > 0 Then
            dg.Rows.Clear()
        End If
        If dg.Columns.Count > 0 Then
            dg.Columns.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Next article code is MAX(NArticulo) + 1. On an empty table MAX is NULL, ExtraeCampo turns it
    ''' into 0, and the result is "1". With a maximum of 41 the result is 42. The value is read
    ''' again at each call, so every call runs the query.
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim dt As New DataSet

        ConsultaSQL("SELECT MAX(NArticulo) as Maximo FROM Articulos", dt)
        If ExtraeCampo(dt.Tables(0).Rows(0).Item(0), 0) <= 0 Then
            Return "1"
        Else
            Return ExtraeCampo(dt.Tables(0).Rows(0).Item(0), 0) + 1
        End If
    End Function

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
       Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    ''' <summary>
    ''' Runs the whole new-article flow. Nothing on the form changes unless the dialog returns OK.
    ''' </summary>
    Private Sub Nuevo()
        Dim dlgNA As dlgNuevoArticulo
        Dim msError As String
        Dim mscontable As String
        Dim dt As DataSet
        Dim dtConfig As DataSet
        Dim drw As DataRow
        Dim Fila As Integer
        Dim rowActual As Integer
        Dim dlgContabConf As dlgConfigContabilidad
        Dim dtTallas As DataTable
        Dim dtColores As DataTable

        ' In the demo version, creation stops once the table already holds five articles.
        If ModuloComun.versionDemo Then
            dt = New DataSet
            ConsultaSQL("Select Count(*) From Articulos", dt)
            If dt.Tables(0).Rows.Count > 0 Then
                If ModuloComun.ExtraeCampo(dt.Tables(0).Rows(0).Item(0), 0) >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco articulos.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        msError = ""
        mscontable = ""

        ' The accounting check is skipped in the web-articles version. If the check reports an
        ' error, the user can open the configuration dialog, and the flow then continues without
        ' checking again. Declining stops the flow. mscontable is later written to txtSubventas.
        If Not ModuloComun.VersionArticulosWeb Then
            CompruebaConfigContabilidad(True, True, msError, mscontable)

            If msError <> "" Then
                If MsgBox(msError + ". ¿Desea configurarlo ahora?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    dlgContabConf = New dlgConfigContabilidad
                    dlgContabConf.Owner = Me
                    dlgContabConf.ShowDialog()
                Else
                    Exit Sub
                End If
            End If
        End If

    dlgNA = New dlgNuevoArticulo
    dlgNA.Owner = Me

        ' Without the size/colour module, the dialog opens with size/colour turned off, its group
        ' hidden and the window made shorter.
        If ModuloComun.moduloSinTallaColor Then
            dlgNA.ckTallaColor.Checked = False
            dlgNA.gbTallasColores.Visible = False
            dlgNA.Height = 159
        End If

        If dlgNA.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The Tag is cleared before Habilitar runs, so record actions are disabled from the
            ' start.
            txtCodigo.Tag = ""
            Habilitar(True)
            Limpiar()

            ' AsignarCodigo is called twice, and each call runs its own query, to fill both the
            ' code box and the number label.
            txtCodigo.Text = AsignarCodigo()
            lbNArticulo.Text = AsignarCodigo()
            lbNArticulo.Enabled = True

            chCompuesto.Checked = dlgNA.chCompuesto.Checked
            chCompraVenta.Checked = dlgNA.chCompraVenta.Checked
            chImportacion.Checked = dlgNA.chImportacion.Checked

            ckTallaColor.Checked = dlgNA.ckTallaColor.Checked

            chTallas.Checked = dlgNA.chTallas.Checked
            lbGrupoTallas.Text = dlgNA.lbGrupoTallas.Text

            chColores.Checked = dlgNA.chColores.Checked
            lbGrupoColores.Text = dlgNA.lbGrupoColores.Text
            lbGrupoColores.Tag = dlgNA.lbGrupoColores.Tag

            txtSubventas.Text = mscontable

            ' Uses the same group derivation as Habilitar, with "00" and "0" standing for no
            ' group.
            dtTallas = CargarTablaTallasGrupo(IIf(chTallas.Checked, Strings.Right(lbGrupoTallas.Text, 2), "00"), "")
            dtColores = CargarTablaColoresGrupo(IIf(chColores.Checked, dlgNA.lbGrupoColores.Tag, "0"), "")

            ' A group with exactly one size or colour gets it added automatically. With zero or
            ' several, the grid is left empty for the user to fill.
            If dtTallas.Rows.Count = 1 Then
                Fila = dgTallas.Rows.Add
                dgTallas.Rows(Fila).Cells(cTallaTallas.Name).Value = dtTallas.Rows(0).Item("Talla")
                dgTallas.Rows(Fila).Cells(cTallaInglesTallas.Name).Value = dtTallas.Rows(0).Item("TallaIngles")
            End If

            If dtColores.Rows.Count = 1 Then
                Fila = dgColores.Rows.Add
                dgColores.Rows(Fila).Cells(cColorColores.Name).Value = dtColores.Rows(0).Item("Color")
                dgColores.Rows(Fila).Cells(cColorInglesColores.Name).Value = dtColores.Rows(0).Item("ColorIngles")
            End If

            rbPrecioUnico.Checked = dlgNA.rbPrecioUnico.Checked
            rbPrecioTallaColor.Checked = dlgNA.rbPrecioTallaColor.Checked

            rbMateriasPrimasUnicas.Checked = dlgNA.rbMateriasPrimasUnicas.Checked
            rbMateriasPrimasTallaColor.Checked = dlgNA.rbMateriasPrimasTallaColor.Checked

            rbMedidasUnicas.Checked = dlgNA.rbMedidasUnicas.Checked
            rbMedidasTallaColor.Checked = dlgNA.rbMedidasTallaColor.Checked

            ' With single measures, the units marked as default are loaded with a quantity of 1,
            ' one reader unit and zero dimensions and weight. Each one becomes a measures row and
            ' an item in the four unit combos.
            If rbMedidasUnicas.Checked Then
                dtMedidasArticulo = New dsAplicacion.MedidasArticuloDataTable

                ConsultaSQL("Select NMedida, 1 AS Cantidad, 1 as UnidadesLector, 0 as Alto, 0 as Ancho, 0 as Profundo, 0 as Peso from UnidadesMedida Where Defecto='1'", dtMedidasArticulo, -1)

                'DATOS GENERALES DE MEDIDAS ARTICULO
                If dtMedidasArticulo.Rows.Count > 0 Then
                    For Each drw In dtMedidasArticulo.Rows
                        rowActual = dgMedidas.Rows.Add
                        dgMedidas.Rows(rowActual).Cells(cNMedida.Name).Value = ExtraeCampo(drw("NMedida"))
                        dgMedidas.Rows(rowActual).Cells(cCantidadUnidadMedida.Name).Value = ExtraeCampo(drw("Cantidad"), 0)
                        dgMedidas.Rows(rowActual).Cells(cUnidadesLector.Name).Value = ExtraeCampo(drw("UnidadesLector"), 1)
                        dgMedidas.Rows(rowActual).Cells(cAltoCubicaje.Name).Value = ExtraeCampo(drw("Alto"), 0)
                        dgMedidas.Rows(rowActual).Cells(cAnchoCubicaje.Name).Value = ExtraeCampo(drw("Ancho"), 0)
                        dgMedidas.Rows(rowActual).Cells(cProfundoCUbicaje.Name).Value = ExtraeCampo(drw("Profundo"), 0)
                        dgMedidas.Rows(rowActual).Cells(cPeso.Name).Value = ExtraeCampo(drw("Peso"), 0)
                        cbMedidaArticulo.Items.Add(ExtraeCampo(drw("NMedida"), ""))
                        cbMedidaCompras.Items.Add(ExtraeCampo(drw("NMedida"), ""))
                        cbMedidaVentas.Items.Add(ExtraeCampo(drw("NMedida"), ""))
                        cbMedidaProduccion.Items.Add(ExtraeCampo(drw("NMedida"), ""))
                        ' Setting index 0 inside the loop keeps the first added unit selected in
                        ' every combo, because later adds do not move the selection.
                        cbMedidaArticulo.SelectedIndex = 0
                        cbMedidaCompras.SelectedIndex = 0
                        cbMedidaVentas.SelectedIndex = 0
                        cbMedidaProduccion.SelectedIndex = 0
                    Next

                End If

            End If

            ' Seleccion del tipo de beneficio
            ConsultaSQL("Select * from ConfiguracionGeneral", dtConfig)
            If dtConfig.Tables(0).Rows.Count > 0 Then
                rbBeneficioPrecio.Checked = IIf(ExtraeCampo(dtConfig.Tables(0).Rows(0)("TipoCalculoBeneficio"), 0) = 0, True, False)
                rbBeneficioCoste.Checked = Not rbBeneficioPrecio.Checked
            End If

            HabilitarTallasColores(ckTallaColor.Checked)

            ' Modificado is cleared after all the defaults are filled in, so the values set by
            ' code do not leave the form marked as changed.
            Modificado = False
            txtReferencia.Focus()
        End If

    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

End Class
