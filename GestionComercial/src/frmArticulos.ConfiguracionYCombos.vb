' Sets up the articles form: it builds the family tree, fills its lookup combos and grids, shows
' or hides tabs and controls according to the ModuloComun module flags, and adds tax rows chosen
' through a search dialog. Each loader reads rows through ConsultaSQL into a DataTable or DataSet
' and writes field values into controls through ExtraeCampo. CargarCombos calls the combo loaders
' in a fixed sequence. The template and escandallo loaders filter by Me.TipoProducto, so it must
' be set before they run. In ConfiguracionVersionModulos, later flag blocks overwrite visibility
' set by earlier ones, so the order of its blocks matters.
Imports GestionComercial.ModuloComun

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region "Carga Familias"

    ''' <summary>
    ''' Reads all families, subfamilies and categories in three queries, then finds each parent's
    ''' children with an in-memory DataView instead of querying once per node. Every family is added
    ''' at the top level beside the "INICIO" node, not under it.
    ''' </summary>
    Private Sub CargaArbolFamilias()
        Dim TablaFamilias As New DataTable
        Dim TablaSubFamilias As New DataTable
        Dim TablaCategorias As New DataTable

        ConsultaSQL("Select * from Familias Order By NFamilia", TablaFamilias, -1)
        ConsultaSQL("Select * from SubFamilias Order By NFamilia,NSubfamilia", TablaSubFamilias, -1)
        ' Categories are sorted by their own code first, so within a subfamily node they appear in
        ' category-code order.
        ConsultaSQL("Select * from Categorias Order By NCategoria,NSubfamilia", TablaCategorias, -1)

        Dim Elemento As TreeNode
        ' The root gets the Integer 0 as its Tag, while the family, subfamily and category nodes
        ' get whatever ExtraeCampo returns for their code column.
        Elemento = Me.ArbolFamilias.Nodes.Add("0", "INICIO")
        Elemento.Tag = 0
        For Each FilaF As DataRow In TablaFamilias.Rows
            Dim NodoPadre As TreeNode
            ' The family code is used both as the node key and as the Tag, so the node can be
            ' found by Nodes(code) and its code read back from Tag.
            NodoPadre = Me.ArbolFamilias.Nodes.Add(ExtraeCampo(FilaF("NFamilia"), "", "dd/MM/yy"), ExtraeCampo(FilaF("Nombre"), "", "dd/MM/yy"))
            NodoPadre.Tag = ExtraeCampo(FilaF("NFamilia"), "", "dd/MM/yy")

            'Filtramos las subfamilias de esa familia
            Dim VistaSubFamilia As New DataView(TablaSubFamilias, "NFamilia='" & ExtraeCampo(FilaF("NFamilia"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
            ' The filter quotes the code and compares it as text. For example, family 3 gives
            ' "NFamilia='3'", which keeps only the subfamily rows of that family.
            For Each FilaSF As DataRow In VistaSubFamilia.ToTable.Rows
                Dim NodoHijo As TreeNode
                NodoHijo = NodoPadre.Nodes.Add(ExtraeCampo(FilaSF("NSubFamilia"), "", "dd/MM/yy"), ExtraeCampo(FilaSF("Nombre"), "", "dd/MM/yy"))
                ' A third level is added only when ModuloComun.CategoriaComoNivel3 is set.
                ' Otherwise subfamilies are leaf nodes.
                NodoHijo.Tag = ExtraeCampo(FilaSF("NSubFamilia"), "", "dd/MM/yy")
                'Si hay categorias mostramos las categorias
                If ModuloComun.CategoriaComoNivel3 Then
                    'Filtramos las Categorias de esa subfamilia
                    Dim VistaCategorias As New DataView(TablaCategorias, "NSubfamilia='" & ExtraeCampo(FilaSF("NSubFamilia"), "", "dd/MM/yy") & "'", "", DataViewRowState.CurrentRows)
                    ' Categories are matched on NSubfamilia alone. A subfamily code that repeats
                    ' under two families therefore shows the same categories under both nodes.
                    For Each FilaCat As DataRow In VistaCategorias.ToTable.Rows
                        Dim NodoNieto As TreeNode
                        NodoNieto = NodoHijo.Nodes.Add(ExtraeCampo(FilaCat("NCategoria"), "", "dd/MM/yy"), ExtraeCampo(FilaCat("Nombre"), "", "dd/MM/yy"))
                        NodoNieto.Tag = ExtraeCampo(FilaCat("NCategoria"), "", "dd/MM/yy")
                    Next
                End If

            Next
        Next

    End Sub

#End Region
    ''' <summary>
    ''' Opens the search dialog in Tasas mode and appends the chosen tax to dgConceptos. If the
    ''' dialog returns no code, nothing happens. A code already present in the grid is ignored
    ''' without a message.
    ''' </summary>
    Private Sub btnAñadirAdjunto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirAdjunto.Click
        Dim frmBuscador As New dlgBuscador
        frmBuscador.Owner = Me
        frmBuscador.TipoBuscador = dlgBuscador.Buscadores.Tasas
        frmBuscador.ShowDialog()
        If frmBuscador.Codigo <> "" Then
            Dim YaExisteN As Boolean

            ' A row counts as the same tax when its cTasa cell Tag holds the code. The Tag keeps
            ' the code and the Value shows the name, as set further down.
            For Each FilaADJ As DataGridViewRow In dgConceptos.Rows
                If CStr(FilaADJ.Cells(Me.cTasa.Name).Tag) = frmBuscador.Codigo Then
                    YaExisteN = True
                    Exit For
                End If
            Next

            If Not YaExisteN Then
                Dim DS As DataSet

                ' Single quotes in the code are doubled so they stay inside the SQL literal. For
                ' example, A'B becomes 'A''B'.
                ConsultaSQL("Select Tasas.* from Tasas Where NTasa='" & Replace(frmBuscador.Codigo, "'", "''") & "' Order By NTasa", DS)

                ' The row count is used as a Boolean: any nonzero count is True. Only the first
                ' returned row is copied into the grid.
                If DS.Tables(0).Rows.Count Then
                    ' The new row is the last one, so each of the following lines addresses it
                    ' with Rows.Count - 1.
                    dgConceptos.Rows.Add()
                    dgConceptos.Rows.Item(dgConceptos.Rows.Count - 1).Cells(Me.cTasa.Name).Tag = ExtraeCampo(DS.Tables(0).Rows(0).Item("NTasa"), "", "dd/MM/yy")
                    dgConceptos.Rows.Item(dgConceptos.Rows.Count - 1).Cells(Me.cTasa.Name).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    ' The price defaults to 0, not to an empty string, so the price cell receives
                    ' a numeric fallback when Precio is missing.
                    dgConceptos.Rows.Item(dgConceptos.Rows.Count - 1).Cells(Me.cPrecioTasa.Name).Value = ExtraeCampo(DS.Tables(0).Rows(0).Item("Precio"), 0, "dd/MM/yy")
                End If
            End If


        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its Codigo has been read.
        frmBuscador.Dispose()
    End Sub
    ''' <summary>
    ''' Applies one block per edition flag in sequence. A control touched by several blocks ends
    ''' with the value set by the last block that runs.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()

        'VERSION AUTONOMOS
        If ModuloComun.VersionAutonomos Then
            ' The autonomos edition collapses Panel1 of scPrecios and removes the measures, FT and
            ' taxes tabs.
            scPrecios.Panel1Collapsed = True
            MostrarOcultarTabPage(Me.TabControl1, tpMedidas, False)
            MostrarOcultarTabPage(Me.TabControl1, tpFT, False)
            MostrarOcultarTabPage(Me.TabControl1, tpTasas, False)
        End If

        'VERSION TPV Exportamos e Importamos
        If ModuloComun.moduloTPV Then
            ' Both branches set the export, import and barcode buttons, so the TPV flag alone
            ' decides their state at this point. The representatives block may still hide them
            ' later.
            btnExportar.Visible = True
            btnImportar.Visible = True
            btnImpCBarras.Visible = True
        Else
            btnExportar.Visible = False
            btnImportar.Visible = False
            btnImpCBarras.Visible = False
        End If

        'Versiones Sin Tallas y Colores
        If ModuloComun.moduloSinTallaColor Then

            MostrarOcultarTabPage(Me.TabControl1, tpTallasColores, False)

            lbTalla.Visible = False
            lbTalla2.Visible = False
            lbColor.Visible = False
            lbColor2.Visible = False
            chTallasColores.Visible = False
            chTallasColores2.Visible = False
            ' Both boxes are unchecked as well as hidden, so the size/colour option cannot stay
            ' active while its controls are invisible.
            chTallasColores.Checked = False
            chTallasColores2.Checked = False

            ' A width of 0 hides columns 3 and 4 of both article grids without removing them. The
            ' Else branch restores them to 80.
            TablaArt.Columns(3).Width = 0
            TablaArt.Columns(4).Width = 0
            TablaArt2.Columns(3).Width = 0
            TablaArt2.Columns(4).Width = 0
            cbColores.Visible = False
            cbColores2.Visible = False
            cbTallas.Visible = False
            cbTallas2.Visible = False

            PanelModuloTallasColores.Visible = False

            lbEtiq.Visible = True
            btnImprimirEtiq.Visible = True
            txtNumEtiq.Visible = True

            btnActualizaPrecioCoste.Visible = True

            cTallaCompuesto.Visible = False
            cColorCompuesto.Visible = False

            Me.rbPrecioUnico.Visible = False
            Me.rbPrecioTallaColor.Visible = False
            Me.rbMateriasPrimasUnicas.Visible = False
            Me.rbMateriasPrimasTallaColor.Visible = False
            Me.rbMedidasUnicas.Visible = False
            Me.rbMedidasTallaColor.Visible = False

        Else

            TablaArt.Columns(3).Width = 80
            TablaArt.Columns(4).Width = 80
            TablaArt2.Columns(3).Width = 80
            TablaArt2.Columns(4).Width = 80

            lbEtiq.Visible = False
            ' btnImprimirEtiq is made visible in both branches. Only the label and the quantity
            ' box depend on the flag.
            btnImprimirEtiq.Visible = True
            txtNumEtiq.Visible = False

            btnActualizaPrecioCoste.Visible = False

        End If

        'VERSION REPRESENTANTES
        If ModuloComun.VersionRepresentantes Then

            MostrarOcultarTabPage(Me.TabControl1, tpStock, False)
            MostrarOcultarTabPage(Me.TabControl1, tpEntradas, False)
            MostrarOcultarTabPage(Me.TabControl1, tpSalidas, False)
            MostrarOcultarTabPage(Me.TabControl1, tpPrecios, False)

            ' Removing new, edit, save, cancel and delete leaves the representatives edition with
            ' no editing commands on the toolbar.
            btnModificar.Visible = False
            btnCancelar.Visible = False
            btnNuevo.Visible = False
            btnGuardar.Visible = False
            btnEliminar.Visible = False
            ToolStripSeparator2.Visible = False

            btnDuplicar.Visible = False
            btnImprimir.Visible = False
            ' This overrides the TPV block above, so import and export stay hidden for
            ' representatives even when moduloTPV is set.
            btnImportar.Visible = False
            btnExportar.Visible = False

            btnActualizaPrecioCoste.Visible = False
            btnImpCBarras.Visible = False

            lbEtiq.Visible = False
            txtNumEtiq.Visible = False
            btnImprimirEtiq.Visible = False

        End If

        'VERSION PRODUCCION
        If ModuloComun.moduloProduccion Then

            ' tpCalidad is only ever shown here. The Else branch leaves it as it was.
            MostrarOcultarTabPage(Me.TabControl1, tpProduccion, True)
            MostrarOcultarTabPage(Me.TabControl1, tpCalidad, True)

            lbMedidaProduccion.Visible = True
            cbMedidaProduccion.Visible = True
            pMedidaDefectoProduccion.Visible = True
        Else

            MostrarOcultarTabPage(Me.TabControl1, tpProduccion, False)

            lbMedidaProduccion.Visible = False
            cbMedidaProduccion.Visible = False
            pMedidaDefectoProduccion.Visible = False

        End If

        'VERSION Articulos relacionados por WEB
        If ModuloComun.VersionArticulosWeb Then

            ' This block runs after the production block, so tpProduccion and the production
            ' measure controls stay hidden in the web edition even with moduloProduccion set.
            MostrarOcultarTabPage(Me.TabControl1, tpProduccion, False)
            MostrarOcultarTabPage(Me.TabControl1, tpEntradas, False)
            MostrarOcultarTabPage(Me.TabControl1, tpSalidas, False)
            MostrarOcultarTabPage(Me.TabControl1, tpMedidas, False)
            MostrarOcultarTabPage(Me.TabControl1, tpStock, False)
            MostrarOcultarTabPage(Me.TabControl1, tpTasas, False)
            MostrarOcultarTabPage(Me.TabControl1, tpComposicion, False)
            MostrarOcultarTabPage(Me.TabControl1, tpDocumentos, False)
            MostrarOcultarTabPage(Me.TabControl1, tpEtiquetado, False)

            Me.TableLayoutPanel2.Visible = False
            Me.gbCosteEscandallo.Visible = False
            Me.cCampoImpresion.Visible = False
            Me.cPedir.Visible = False
            Me.GroupBox4.Visible = False
            Me.Label29.Visible = False
            txtSubventas.Visible = False
            Me.gbEscandallo.Visible = False
            Me.pCategoria.Visible = False
            Me.pCalidad.Visible = False
            Me.pTemporada.Visible = False
            Me.pTCode.Visible = False
            Me.gbPlantillaEscandallo.Visible = False
            btnImprimirEtiq.Visible = False
            Me.lbMedidaProduccion.Visible = False
            Me.cbMedidaProduccion.Visible = False
            pMedidaDefectoProduccion.Visible = False

            Me.btnExportarWeb.Visible = True

        Else
            ' Outside the web edition, moduloWeb alone decides whether the web export button, the
            ' related-articles tab, the export checkbox and the sales flag are visible.
            Me.btnExportarWeb.Visible = ModuloComun.moduloWeb
            MostrarOcultarTabPage(Me.TabControl1, tpRelacionados, moduloWeb)
            Me.ckExportarAWEB.Visible = moduloWeb
            Me.chEnRebajas.Visible = moduloWeb
        End If

        'Producto Intrastat
        Me.PanelIntrastat.Visible = ModuloComun.ModuloIntrastat And ModuloComun.ValidarPermiso("MODULO INTRASTAT", "", False)

        'Con control de lotes
        Me.ckControlLotes.Visible = ModuloComun.ModuloControlLotes And ModuloComun.ValidarPermiso("MODULO CONTROL LOTES", "", False)

    End Sub
    ''' <summary>
    ''' Runs each combo loader once. The template and escandallo loaders get 0, so each selects its
    ''' first row.
    ''' </summary>
    Private Sub CargarCombos()
        Me.CargarComboIVA()
        Me.CargaComboTCodes()
        Me.CargarComboAlmacenes()
        Me.CargarComboMedidas()
        Me.CargarComboPlantillas(0)
        Me.CargarComboEscandallos(0)
        Me.CargarComboPlantillasProduccion()
        Me.CargarComboNivelesSaldo()
        Me.CargarComboDiseñosEtiquetasProduccion()
        Me.CargarClientesEtiquetas()
    End Sub
    ''' <summary>
    ''' The unit combo is bound to the type "1" table. The three packaging combos are bound to one
    ''' shared type "3" table. Within the form's BindingContext, combos bound to the same table
    ''' share one currency position, so a selection in one packaging combo also moves the other two.
    ''' </summary>
    Private Sub CargarComboDiseñosEtiquetasProduccion()
        Dim DatosLocales As New clsDatosLocales

        'Documentos tipo 1 = Unidad de producto
        Dim Documentos As New clsDiseñosEtiquetas("1")

        ' ValueMember and DisplayMember are set before DataSource, so binding happens with the
        ' members already chosen.
        cDiseñoEtiquetaUnidad.ValueMember = "Nombre"
        cDiseñoEtiquetaUnidad.DisplayMember = "Nombre"
        cDiseñoEtiquetaUnidad.DataSource = Documentos.TablaDocumentos

        'Documentos tipo 3 = Embalaje
        Documentos = New clsDiseñosEtiquetas("3")

        cDiseñoEtiquetaEnvasado1.ValueMember = "Nombre"
        cDiseñoEtiquetaEnvasado1.DisplayMember = "Nombre"
        cDiseñoEtiquetaEnvasado1.DataSource = Documentos.TablaDocumentos

        cDiseñoEtiquetaEnvasado2.ValueMember = "Nombre"
        cDiseñoEtiquetaEnvasado2.DisplayMember = "Nombre"
        cDiseñoEtiquetaEnvasado2.DataSource = Documentos.TablaDocumentos

        cDiseñoEtiquetaEnvasado3.ValueMember = "Nombre"
        cDiseñoEtiquetaEnvasado3.DisplayMember = "Nombre"
        cDiseñoEtiquetaEnvasado3.DataSource = Documentos.TablaDocumentos

    End Sub
    Private Sub CargarClientesEtiquetas()
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT '' AS NCliente, '<TODOS>' AS Nombre UNION SELECT NCliente,Nombre FROM Clientes ORDER BY Nombre", Tabla, -1)

        cClienteEtiqueta.ValueMember = "NCliente"
        cClienteEtiqueta.DisplayMember = "Nombre"
        cClienteEtiqueta.DataSource = Tabla
    End Sub
    ''' <summary>
    ''' Adds a "NINGUNA" row with codigo "0" to the templates of the current TipoProducto, then
    ''' re-sorts everything by codigo. The final order follows the codes, not the names from the
    ''' query.
    ''' </summary>
    Private Sub CargarComboPlantillas(Optional ByVal ValorInicial As Integer = 0)
        Dim Tabla As New DataTable
        Dim Vista As DataView

        ConsultaSQL("SELECT nombre,codigo FROM GruposCaracteristicas where TipoProducto='" & Replace(Me.TipoProducto, "'", "''") & "' ORDER BY Nombre ", Tabla, -1)
        ' The array matches the column order of the query: nombre first, then codigo.
        Tabla.Rows.Add({"NINGUNA", "0"})
        Vista = New DataView(Tabla, "", "codigo asc", DataViewRowState.CurrentRows)
        Tabla = Vista.ToTable
        cbPlantillas.DataSource = Tabla
        cbPlantillas.DisplayMember = "nombre"
        cbPlantillas.ValueMember = "codigo"
        ' ValorInicial is used as a position in the code-sorted list, not as a template code. For
        ' example, 2 selects the third row. An index out of range is swallowed by the empty Catch,
        ' which leaves the default selection.
        If ValorInicial <> 0 Then
            Try
                cbPlantillas.SelectedIndex = ValorInicial
            Catch
            End Try
        Else
            If cbPlantillas.Items.Count > 0 Then cbPlantillas.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Nombre serves as both the value and the display, so the selected value is the level's name.
    ''' </summary>
    Private Sub CargarComboNivelesSaldo()
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT Nombre FROM NivelesSaldo ORDER BY Nombre", Tabla, -1)

        cNivelSaldo.ValueMember = "Nombre"
        cNivelSaldo.DisplayMember = "Nombre"
        cNivelSaldo.DataSource = Tabla
    End Sub
    Private Sub CargarComboPlantillasProduccion()

        Dim Tabla As New DataTable
        ' Code 0 with "NINGUNA" is merged into the templates and ordered by Codigo, so it comes
        ' first unless a template has a negative code.
        ConsultaSQL("SELECT 0 AS Codigo, 'NINGUNA' AS Nombre UNION SELECT Codigo,Nombre FROM GruposProduccion ORDER BY Codigo", Tabla, -1)
        cbPlantillaProduccion.ValueMember = "Codigo"
        cbPlantillaProduccion.DisplayMember = "Nombre"
        cbPlantillaProduccion.DataSource = Tabla

    End Sub

    ''' <summary>
    ''' Works like CargarComboPlantillas, but reads GruposEscandallos and uses "NINGUNO" with codigo
    ''' "0" as the empty option.
    ''' </summary>
    Private Sub CargarComboEscandallos(Optional ByVal ValorInicial As Integer = 0)
        Dim Tabla As New DataTable
        Dim Vista As DataView

        ConsultaSQL("SELECT nombre,codigo FROM GruposEscandallos where TipoProducto='" & Replace(Me.TipoProducto, "'", "''") & "' ORDER BY Nombre ", Tabla, -1)
        Tabla.Rows.Add({"NINGUNO", "0"})
        Vista = New DataView(Tabla, "", "codigo asc", DataViewRowState.CurrentRows)
        Tabla = Vista.ToTable
        cbEscandallo.DataSource = Tabla
        cbEscandallo.DisplayMember = "nombre"
        cbEscandallo.ValueMember = "codigo"
        If ValorInicial <> 0 Then
            Try
                ' An invalid index is ignored by the empty Catch, as in the templates combo.
                cbEscandallo.SelectedIndex = ValorInicial
            Catch
            End Try
        Else
            If cbEscandallo.Items.Count > 0 Then cbEscandallo.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Puts "&lt;NINGUNO&gt;" at index 0. The IVA types are sorted by Predefinido DESC, so the
    ''' predefined type lands at index 1.
    ''' </summary>
    Private Sub CargarComboIVA()
        Dim DS As New DataSet

        cbTipoIVA.Items.Clear()
        cbTipoIVA.Items.Add("<NINGUNO>")

        ConsultaSQL("SELECT Nombre FROM TiposIVA order by Predefinido DESC", DS)

        For Each filaImp As DataRow In DS.Tables(0).Rows
            cbTipoIVA.Items.Add(ExtraeCampo(filaImp.Item("Nombre"), "", "dd/MM/yy"))
        Next

        ' With at least one IVA type, index 1 selects the first type returned, which is the
        ' predefined one. With none, the placeholder stays selected.
        If cbTipoIVA.Items.Count > 1 Then
            cbTipoIVA.SelectedIndex = 1
        Else
            cbTipoIVA.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills both size combos from one table read for article NArt, so both list the same sizes
    ''' after the "&lt; TODAS &gt;" entry.
    ''' </summary>
    Private Sub CargaComboTallas(ByVal NArt As String)
        'Rellena los Combos de Las Tallas

        '1.- Vaciar los comboBox
        cbTallas.Items.Clear()
        cbTallas2.Items.Clear()

        '2.- Insertar una linea por cada Talla
        cbTallas.Items.Add("< TODAS >")
        cbTallas2.Items.Add("< TODAS >")
        Dim DS As DataTable = clsDatosArticulo.CargarTablaTallas(NArt)

        For Each filaTal As DataRow In DS.Rows
            cbTallas.Items.Add(ExtraeCampo(filaTal.Item("Talla"), "", "dd/MM/yy"))
            cbTallas2.Items.Add(ExtraeCampo(filaTal.Item("Talla"), "", "dd/MM/yy"))
        Next

        ' Both combos start on "< TODAS >". With no sizes, index 0 is still valid because the
        ' placeholder was added first.
        cbTallas.SelectedIndex = 0
        cbTallas2.SelectedIndex = 0

    End Sub
    Private Sub CargaComboColores(ByVal NArt As String)
        'Rellena los Combos de Los Colores

        '1.- Vaciar los comboBox
        cbColores.Items.Clear()
        cbColores2.Items.Clear()

        '2.- Insertar una linea por cada Color
        cbColores.Items.Add("< TODOS >")
        cbColores2.Items.Add("< TODOS >")

        Dim DS As DataTable = clsDatosArticulo.CargarTablaColores(NArt)


        For Each filaTal As DataRow In DS.Rows
            cbColores.Items.Add(ExtraeCampo(filaTal.Item("Color"), "", "dd/MM/yy"))
            cbColores2.Items.Add(ExtraeCampo(filaTal.Item("Color"), "", "dd/MM/yy"))
        Next

        cbColores.SelectedIndex = 0
        cbColores2.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' tpComposicion is always hidden here. The materials and related-articles tabs follow
    ''' moduloProduccion and moduloWeb. btnExportar can only be hidden here, never shown.
    ''' </summary>
    Private Sub CargaConfiguracion()

        MostrarOcultarTabPage(Me.TabControl1, Me.tpMateriasPrimas, ModuloComun.moduloProduccion)

        MostrarOcultarTabPage(Me.TabControl1, Me.tpComposicion, False)

        MostrarOcultarTabPage(Me.TabControl1, Me.tpRelacionados, ModuloComun.moduloWeb)

        If Not ModuloComun.moduloTPV Then btnExportar.Visible = False

    End Sub
    Private Sub CargaComboTCodes()

        'Rellena los Combos de Los TCodes

        Dim DS As New DataSet

        ' The query has no ORDER BY, so the codes appear in whatever order the database returns
        ' them.
        ConsultaSQL("Select * from TCodes", DS)
        cbTCodes.Items.Clear()
        cbTCodes.Items.Add(" - Ninguno - ")

        For Each Fila As DataRow In DS.Tables(0).Rows
            cbTCodes.Items.Add(ExtraeCampo(Fila.Item("TCode"), "", "dd/MM/yy"))
        Next
        ' Index 0 selects " - Ninguno - ", which is always present, even when TCodes is empty.
        cbTCodes.SelectedIndex = 0

    End Sub
    Private Sub CargarComboMedidas()
        'tarifasCargadas evita que se sobreescriban los datos de la Tabla de Medidas al cargarse los combos
        tarifasCargadas = False

        Dim DS As New DataTable

        cNMedida.Items.Clear()

        ' Defecto DESC puts the default units first. No item is selected after filling.
        ConsultaSQL("Select NMedida from UnidadesMedida Order by Defecto DESC, NMedida", DS, -1)

        If DS.Rows.Count > 0 Then
            For Each Fila As DataRow In DS.Rows
                cNMedida.Items.Add(ExtraeCampo(Fila.Item("NMedida"), "", "dd/MM/yy"))
            Next
        End If

        tarifasCargadas = True

    End Sub
    ''' <summary>
    ''' Rebuilds the stock grid with one row per warehouse, in NAlmacen order. Current and minimum
    ''' stock are set to empty strings.
    ''' </summary>
    Private Sub GeneraTablaAlmacenes()

        Dim DS As New DataSet
        dgStockAlmacenes.Rows.Clear()
        ConsultaSQL("Select * from Almacenes Order by NAlmacen", DS)
        For Each Fila As DataRow In DS.Tables(0).Rows
            Dim NuevaF As New DataGridViewRow
            ' CreateCells gives the new row one cell per grid column, so the cells can be
            ' addressed by each column's Index.
            NuevaF.CreateCells(dgStockAlmacenes)
            NuevaF.Cells(cNAlmacenStock.Index).Value = ExtraeCampo(Fila.Item("NAlmacen"), "", "dd/MM/yy")
            NuevaF.Cells(cNomAlmacenStock.Index).Value = ExtraeCampo(Fila.Item("Nombre"), "", "dd/MM/yy")
            NuevaF.Cells(cStockActual.Index).Value = ""
            NuevaF.Cells(cStockMinimo.Index).Value = ""

            dgStockAlmacenes.Rows.Add(NuevaF)
        Next
    End Sub


End Class
