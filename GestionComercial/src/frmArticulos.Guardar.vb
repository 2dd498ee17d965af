Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports GestionComercial.ModuloComun
Imports GestionComercial.Module1
Imports GestionComercial.clsDatosArticulo
Imports System.IO


Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the whole article form and then writes it, either as an UPDATE of the loaded
    ''' article (when Modificado is set) or as an INSERT of a new one. It then creates or trims the
    ''' stock and measure rows for every size × colour × warehouse, hands out barcodes, and rewrites
    ''' the composition, related-article, web-family, image, label, tax and document tables. Every
    ''' check comes before the first write and leaves with Exit Sub, so a rejected save changes
    ''' nothing in the database.
    ''' </summary>
    Private Sub Guardar()
        ' Holds the digit count that CompruebaDigitosSubcuenta reports, and is later reused as the
        ' group counter of the image loop.
        Dim i As Integer
        ' Stays 0 unless the user accepts removing the old size or colour group. At 1 the edit
        ' branch rebuilds every stock combination from scratch instead of syncing only the
        ' differences.
        Dim Cuales As Integer
        Dim Cadena As String
        ' One DataSet is reused by several ConsultaSQL lookups below, and each check reads only
        ' Tables(0) right after its own query.
        Dim ds As New DataSet

        ' Commits any cell still being edited in each grid, so the values and the ErrorText flags
        ' read below match what is on screen. ValidateChildren then raises Validating on the
        ' form's controls before anything is checked.
        dgStockAlmacenes.EndEdit()
        dgReferenciasClientes.EndEdit()
        dgReferenciasProveedores.EndEdit()
        dgTarifas.EndEdit()
        dgMateriasPrimas.EndEdit()
        dgMedidas.EndEdit()
        dgTallas.EndEdit()
        dgColores.EndEdit()
        dgListaColumnas.EndEdit()
        dgCombinacionesFT.EndEdit()
        dgEscandallo.EndEdit()
        dgCombinacionesEscandallo.EndEdit()
        dgNivelesSaldo.EndEdit()
        dgUnidades.EndEdit()
        dgEnvasado1.EndEdit()
        dgEnvasado2.EndEdit()
        dgEnvasado3.EndEdit()
        ValidateChildren()

        ' Checks the number typed by the user. For a new article this value is later replaced by
        ' AsignarCodigo, but the checks up to the reference lookup still run against the typed
        ' text.
        If Not IsNumeric(txtCodigo.Text) Then
            MsgBox("El código de artículo introducido no es válido", MsgBoxStyle.Exclamation)
            txtCodigo.Focus()
            Exit Sub
        End If

        If txtReferencia.Text.Trim = "" Then
            MsgBox("Debe introducir una referencia para el artículo", MsgBoxStyle.Exclamation)
            txtReferencia.Focus()
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el artículo", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        ' Looks for another article with the same number, leaving out the number shown in
        ' lbNArticulo, so re-saving the loaded article does not match itself.
        ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & txtCodigo.Text & "' and NArticulo<>'" & TextoNumerico(lbNArticulo.Text, "0", -1, False) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe este código de artículo", MsgBoxStyle.Exclamation)
            txtCodigo.Focus()
            Exit Sub
        End If

        'comprobamos que el numero de digitos de la subcuenta sean correctos
        If txtSubventas.Text <> "" Then

            ' When the sales subaccount is filled in, its digit count must pass
            ' CompruebaDigitosSubcuenta. The message shows the count that the call leaves in i.
            If Not CompruebaDigitosSubcuenta(txtSubventas.Text, i) Then
                MsgBox("El numero de digitos para la subcuenta de ventas debe ser de " & i, MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' Rows.Count also counts the grid's placeholder new row, so this only catches a grid with
        ' no rows at all. The stricter composition check is repeated further down.
        If chCompuesto.Checked And dgComposicion.Rows.Count <= 0 Then
            MsgBox("Debe indicar al menos un artículo en la composición para poder guardar el artículo compuesto.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Any real row in the unit-label grid that carries an ErrorText blocks the save. That row
        ' is selected, scrolled into view and its tab opened, so the user lands on the problem.
        For Each Fila As DataGridViewRow In dgUnidades.Rows
            If Not Fila.IsNewRow Then

                If Fila.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas de la definición de etiquetado del artículo. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Fila.Selected = True
                    dgUnidades.FirstDisplayedCell = Fila.Cells(0)
                    TabControl1.SelectTab(tpEtiquetado)
                    Exit Sub
                End If
            End If
        Next

        ' The raw-material, packaging-label and balance-level checks apply only when the
        ' production module is enabled. The packaging grids are saved further down whatever this
        ' flag is.
        If moduloProduccion Then

            ' The raw-material rows are checked only when one raw-material set is shared by all
            ' combinations.
            If rbMateriasPrimasUnicas.Checked Then
                If Not ValidarFilasMateriasPrimas() Then
                    MsgBox("Revise las filas marcadas en la composición de materias primas para poder guardar.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            ' Same rule as the unit grid: the first flagged row in packaging grid 1 stops the save
            ' and opens the production tab.
            For Each Fila As DataGridViewRow In dgEnvasado1.Rows
                If Not Fila.IsNewRow Then

                    If Fila.ErrorText <> "" Then
                        MsgBox("Hay errores en alguna de las filas de la definición de etiquetado del envasado 1. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                        Fila.Selected = True
                        dgEnvasado1.FirstDisplayedCell = Fila.Cells(0)
                        TabControl1.SelectTab(tpProduccion)
                        Exit Sub
                    End If
                End If
            Next

            ' Same row-error check for packaging grid 2.
            For Each Fila As DataGridViewRow In dgEnvasado2.Rows
                If Not Fila.IsNewRow Then

                    If Fila.ErrorText <> "" Then
                        MsgBox("Hay errores en alguna de las filas de la definición de etiquetado del envasado 2. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                        Fila.Selected = True
                        dgEnvasado2.FirstDisplayedCell = Fila.Cells(0)
                        TabControl1.SelectTab(tpProduccion)
                        Exit Sub
                    End If
                End If
            Next

            ' Same row-error check for packaging grid 3.
            For Each Fila As DataGridViewRow In dgEnvasado3.Rows
                If Not Fila.IsNewRow Then

                    If Fila.ErrorText <> "" Then
                        MsgBox("Hay errores en alguna de las filas de la definición de etiquetado del envasado 3. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                        Fila.Selected = True
                        dgEnvasado3.FirstDisplayedCell = Fila.Cells(0)
                        TabControl1.SelectTab(tpProduccion)
                        Exit Sub
                    End If
                End If
            Next

            ' Balance levels are checked only when one set of levels applies to the whole article.
            ' This branch selects the row but does not scroll to it.
            If rbNivelesSaldoUnica.Checked Then
                For Each Fila As DataGridViewRow In dgNivelesSaldo.Rows
                    If Not Fila.IsNewRow Then
                        If Fila.ErrorText <> "" Then
                            MsgBox("Hay errores en alguna de las filas de la definición de niveles de saldo. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                            Fila.Selected = True
                            TabControl1.SelectTab(tpProduccion)
                            Exit Sub
                        End If
                    End If
                Next
            End If

        End If

        ' The measure rows are checked only when one set of measures applies to the whole article.
        If rbMedidasUnicas.Checked Then
            If Not ValidarFilasMedidas() Then
                MsgBox("Revise las filas marcadas en la tabla de medidas y cubicajes para poder guardar.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' Each REF_ value is an SQL literal ready to be concatenated: a numeric Tag becomes a
        ' quoted value and anything else becomes the bare keyword null. For example, Tag 5 gives
        ' '5', while an empty or missing Tag gives null. This is why the UPDATE and INSERT add no
        ' quotes around these four values.
        Dim REF_Categoria As String
        If IsNumeric(lbRefCategoria.Tag) Then
            REF_Categoria = "'" & lbRefCategoria.Tag & "'"
        Else
            REF_Categoria = "null"
        End If

        Dim REF_Temporada As String
        If IsNumeric(lbRefTemporada.Tag) Then
            REF_Temporada = "'" & lbRefTemporada.Tag & "'"
        Else
            REF_Temporada = "null"
        End If

        Dim REF_Marca As String
        If IsNumeric(lbRefMarca.Tag) Then
            REF_Marca = "'" & lbRefMarca.Tag & "'"
        Else
            REF_Marca = "null"
        End If

        Dim REF_Calidad As String
        If IsNumeric(lbRefCalidad.Tag) Then
            REF_Calidad = "'" & lbRefCalidad.Tag & "'"
        Else
            REF_Calidad = "null"
        End If

        ' An article that uses sizes and colours needs at least one of the two groups ticked.
        If ckTallaColor.Checked And Not chTallas.Checked And Not chColores.Checked Then
            MsgBox("Debe especificar un grupo de tallas o de colores.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim Tallas, Colores As String

        ' The size group code is the last two characters of the label text, and only when the
        ' label is longer than two characters. For example, a label ending in "07" gives "07".
        ' Otherwise it is "00". The colour group below comes from the label's Tag instead, with
        ' "0" as its empty value.
        If chTallas.Checked And lbGrupoTallas.Text.Length > 2 Then
            Tallas = Microsoft.VisualBasic.Right(lbGrupoTallas.Text, 2)
        Else
            Tallas = "00"
        End If

        If chColores.Checked And lbGrupoColores.Text.Length > 2 Then
            Colores = lbGrupoColores.Tag
        Else
            Colores = "0"
        End If

        Dim TCODE As String
        ' Index 0 of the combo means no code and is stored as an unquoted Null. Any other choice
        ' is stored as its quoted text.
        If cbTCodes.SelectedIndex > 0 Then
            TCODE = "'" & cbTCodes.Text & "'"
        Else
            TCODE = "Null"
        End If

        ' The family in lbRefFamilia.Tag must exist in Familias. A non-numeric Tag goes through
        ' TextoNumerico with "0" as the value it is given for that case.
        ConsultaSQL("Select * from Familias Where NFamilia='" & TextoNumerico(lbRefFamilia.Tag, "0", -1, False) & "'", ds)
        If ds.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe indicar una familia valida para el artículo.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Both checks are needed: Count <= 0 covers a grid without a placeholder row, and Count =
        ' 1 with IsNewRow covers a grid whose only row is the placeholder.
        If dgTallas.Rows.Count <= 0 Then
            MsgBox("Indique las tallas que componen el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If

        If dgTallas.Rows.Count = 1 And dgTallas.Rows(0).IsNewRow Then
            MsgBox("Indique las tallas que componen el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Only real rows are inspected. The first row flagged with an ErrorText stops the save.
        For Each Fila As DataGridViewRow In dgTallas.Rows
            If Not Fila.IsNewRow Then
                If Fila.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las fila de la tabla de tallas del artículo. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next


        ' Same two emptiness checks as the size grid, because at least one colour is needed to
        ' build any combination.
        If dgColores.Rows.Count <= 0 Then
            MsgBox("Indique los colores que componen el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If
        If dgColores.Rows.Count = 1 And dgColores.Rows(0).IsNewRow Then
            MsgBox("Indique los colores que componen el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The first flagged colour row stops the save.
        For Each Fila As DataGridViewRow In dgColores.Rows
            If Not Fila.IsNewRow Then
                If Fila.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las fila de la tabla de colores del artículo. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next

        ' The composition grid is committed and validated again here so these checks see its final
        ' values. The same empty and placeholder-only rules as sizes and colours apply.
        If chCompuesto.Checked Then
            dgComposicion.EndEdit()
            ValidateChildren()
            If dgComposicion.Rows.Count <= 0 Then
                MsgBox("Indique los artículos que componen el artículo", MsgBoxStyle.Information)
                Exit Sub
            End If
            If dgComposicion.Rows.Count = 1 And dgComposicion.Rows(0).IsNewRow Then
                MsgBox("Indique los artículos que componen el artículo", MsgBoxStyle.Information)
                Exit Sub
            End If
            For Each Fila As DataGridViewRow In dgComposicion.Rows
                If Not Fila.IsNewRow Then
                    If Fila.ErrorText <> "" Then
                        MsgBox("Hay errores en alguna de las fila de la tabla de composición del artículo. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' Taken from AprovecharHuecosEAN. When it is True, each new combination asks
        ' GenerarCodigoEANAutomatico for a fresh code. When it is False, the code is made by
        ' adding one to the counter of the previous code. It stays False if the configuration
        ' table has no rows.
        Dim CodigoEANDefecto As Boolean = False

        'miramos si esta marcado usar codigos EAN automaticos por defecto
        ConsultaSQL("SELECT * FROM ConfiguracionCodigosArticulos", ds)
        ' Only the first row of ConfiguracionCodigosArticulos is used.
        If ds.Tables(0).Rows.Count > 0 Then

            ' When ReferenciaAuto is set, each of the six reference parts Cod1Referencia to
            ' Cod6Referencia must pass ComprobarReferencia. The first one that fails ends the
            ' save, and no message is shown from here.
            If ExtraeCampo(ds.Tables(0).Rows(0)("ReferenciaAuto"), False, "dd/MM/yy") Then


                If Not ComprobarReferencia(ExtraeCampo(ds.Tables(0).Rows(0)("Cod1Referencia"), "", "dd/MM/yy")) Then

                    Exit Sub
                End If
                If Not ComprobarReferencia(ExtraeCampo(ds.Tables(0).Rows(0)("Cod2Referencia"), "", "dd/MM/yy")) Then

                    Exit Sub
                End If
                If Not ComprobarReferencia(ExtraeCampo(ds.Tables(0).Rows(0)("Cod3Referencia"), "", "dd/MM/yy")) Then

                    Exit Sub
                End If
                If Not ComprobarReferencia(ExtraeCampo(ds.Tables(0).Rows(0)("Cod4Referencia"), "", "dd/MM/yy")) Then

                    Exit Sub
                End If
                If Not ComprobarReferencia(ExtraeCampo(ds.Tables(0).Rows(0)("Cod5Referencia"), "", "dd/MM/yy")) Then

                    Exit Sub
                End If
                If Not ComprobarReferencia(ExtraeCampo(ds.Tables(0).Rows(0)("Cod6Referencia"), "", "dd/MM/yy")) Then

                    Exit Sub
                End If

            End If

            ' Read whether or not ReferenciaAuto is set, as long as a configuration row exists.
            CodigoEANDefecto = ExtraeCampo(ds.Tables(0).Rows(0)("AprovecharHuecosEAN"), False, "dd/MM/yy")
        End If

        ' The reference must not belong to another article. Quotes are doubled so the typed text
        ' stays inside the SQL literal, and the article's own row is left out by its number.
        ConsultaSQL("Select * from Articulos Where Referencia='" & Replace(txtReferencia.Text, "'", "''") & "' and NArticulo<>'" & txtCodigo.Text & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("Atención: Esta referencia ya existe para otro artículo", MsgBoxStyle.Information)
            txtReferencia.Focus()
            Exit Sub
        End If


        Dim Medida As String
        Dim tabla As New DataTable
        ' The default unit of measure comes from the first UnidadesMedida row marked Defecto='1',
        ' or "Uni" when there is none. Every per-combination measure row inserted below uses it
        ' for all four of its unit columns.
        ConsultaSQL("Select NMedida from UnidadesMedida Where Defecto='1'", tabla, -1)
        If tabla.Rows.Count > 0 Then
            Medida = ExtraeCampo(tabla.Rows(0)("NMedida"), "", "dd/MM/yy")
        Else
            Medida = "Uni"
        End If

        ' Modificado selects between updating an existing article and inserting a new one.
        If Modificado Then

            ' Contains tests for a substring, not for equality. If the old group is "1" and the
            ' new one is "12", nothing is asked. An empty GrupoColoresAnt is contained in any
            ' string, so it never prompts. On Yes, every combination of the article is deleted and
            ' Cuales makes the code below rebuild them all. On No, the save ends before any write.
            If Not Colores.Contains(GrupoColoresAnt) Then
                If MsgBox("El grupo de colores ha sido modificado, si continua guardando se eliminaran las entradas de stock de el grupo de colores anterior (" & GrupoColoresAnt & "), ¿desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    EliminarCombinacionArticulo(txtCodigo.Text, "[NO FILTRAR TALLA]", "[NO FILTRAR COLOR]")
                    Cuales = 1
                Else
                    Exit Sub
                End If

            End If

            ' Same substring test and effect for the size group. If both groups changed, both
            ' prompts appear and each Yes runs the same full deletion.
            If Not Tallas.Contains(GrupoTallasAnt) Then
                If MsgBox("El grupo de tallas ha sido modificado, si continua guardando se eliminaran las entradas de stock de el grupo de tallas anterior (" & GrupoTallasAnt & "), ¿desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    EliminarCombinacionArticulo(txtCodigo.Text, "[NO FILTRAR TALLA]", "[NO FILTRAR COLOR]")
                    Cuales = 1
                Else
                    Exit Sub
                End If

            End If

            ' Loads the article as stored before this UPDATE. Its CodigosEanAuto therefore holds
            ' the old setting, which the sync branch compares with the checkbox to see whether
            ' automatic EAN was just switched on.
            Dim DatosArticulo As New clsDatosArticulo
            DatosArticulo.CargarDatosDesdeColumna(txtCodigo.Text, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

            ' Overwrites every editable column of the article row. Free text has its quotes
            ' doubled or goes through SqlStr. Flags are stored either as "True"/"False" or as
            ' "1"/"0", depending on the column. Tallas is always set to 'True'. PreciosUnicos,
            ' MateriasPrimasUnicas and MedidasUnicas store the opposite of the per-combination
            ' radio button. FechaBaja takes the label's text only when the article is
            ' discontinued, and Null otherwise.
            EjecutaSQL("UPDATE Articulos SET " &
                    "Referencia='" & Replace(txtReferencia.Text, "'", "''") &
                    "',NFamilia='" & CStr(lbRefFamilia.Tag) &
                    "',NSubFamilia='" & CStr(lbRefSubFamilia.Tag) &
                    "',NCategoria=" & REF_Categoria &
                    ",Referencia2='" & Replace(txtReferencia2.Text, "'", "''") &
                    "',Nombre='" & Replace(txtNombre.Text, "'", "''") &
                    "',NombreIngles='" & Replace(txtNombreIng.Text, "'", "''") &
                    "',TCode=" & TCODE &
                    ",CodigoIntrastat='" & Replace(txtCodigoIntrastat.Text, "'", "''") &
                    "',FechaModificacion='" & SqlFecha(Now, True) &
                    "',IncluirEnIntrastat='" & SqlBooleano(ckIncluirEnIntrasat.Checked) &
                    "',ControlLotes='" & SqlBooleano(ckControlLotes.Checked) &
                    "',ExportarAWEB='" & SqlBooleano(ckExportarAWEB.Checked) &
                    "',EnRebajas='" & SqlBooleano(chEnRebajas.Checked) &
                    "',NCalidad=" & REF_Calidad &
                    ",NMarca=" & REF_Marca &
                    ",NTemporada=" & REF_Temporada &
                    ",NGrupoColores='" & Colores & "'" &
                    ",CompraVenta='" & IIf(chCompraVenta.Checked, "True", "False") &
                    "',Compuesto='" & IIf(chCompuesto.Checked, "True", "False") &
                    "',Importacion='" & IIf(chImportacion.Checked, "True", "False") &
                    "',Tallas='True'" &
                    ",NGrupoTallas='" & Tallas &
                    "',NIVA='" & ExtraeCodigoIVA(cbTipoIVA.Text) &
                    "',SubcuentaVentas='" & Replace(txtSubventas.Text, "'", "''") &
                    "',TipoCalculoBeneficio='" & IIf(rbBeneficioPrecio.Checked, 0, 1) &
                    "',Observaciones='" & Replace(txtObservaciones.Text, "'", "''") &
                    "',nPlantilla='" & cbPlantillas.SelectedValue &
                    "',nPlantillaProduccion='" & cbPlantillaProduccion.SelectedValue &
                    "',nEscandallo='" & cbEscandallo.SelectedValue &
                    "',FichaUnica='" & IIf(rbFTUnica.Checked, "1", "0") &
                    "',EscandalloUnico='" & IIf(rbPrecioUnico.Checked, "1", "0") &
                    "',UsarTallasColores='" & IIf(ckTallaColor.Checked, "1", "0") &
                    "',PreciosUnicos='" & IIf(rbPrecioTallaColor.Checked, "0", "1") &
                    "',MateriasPrimasUnicas='" & IIf(rbMateriasPrimasTallaColor.Checked, "0", "1") &
                    "',MedidasUnicas='" & IIf(rbMedidasTallaColor.Checked, "0", "1") &
                    "',AExtinguir='" & IIf(ckAExtinguir.Checked, "1", "0") &
                    "',Descatalogado='" & IIf(ckDescatalogado.Checked, "1", "0") &
                    "',FechaBaja=" & IIf(ckDescatalogado.Checked, "'" & lbFechaBaja.Text & "'", "Null") &
                    ",CodigosEANAuto='" & IIf(ckAsignarCodigosEANAuto.Checked, "1", "0") &
                    "',NivelesSaldoUnicos='" & IIf(rbNivelesSaldoUnica.Checked, "1", "0") &
                    "',Descomponer='" & IIf(ckDescomponer.Checked, "1", "0") &
                    "',MetaDescripcion='" & SqlStr(txtMetaDescripcion.Text) &
                    "',MetaKeywords='" & SqlStr(txtMetaKeywords.Text) &
                    "',MetaTitulo='" & SqlStr(txtMetaTitulo.Text) &
                    "',UrlAmigable='" & SqlStr(CadenaFormatoUrl(txtUrlAmigable.Text)) &
                    "',DescripcionLargaWeb='" & SqlStr(txtDescripcionLargaWEB.Rtf) &
                    "' Where NArticulo='" & txtCodigo.Text & "'", True, Nothing, Nothing
                    )


            ' Full rebuild after a group change: every colour in the grid is combined with every
            ' size, and each pair gets one stock row per warehouse.
            If Cuales > 0 Then

                Dim tbAlmacenes As New DataTable
                Dim Codigo As String = ""
                Dim Patron_Codigo As String = ""
                Dim Ultimo_Codigo As String = ""
                ' IIf evaluates both of its arguments, so GenerarCodigoEANAutomatico runs, and can
                ' fill Ultimo_Codigo, even when the checkboxes are clear. Only its result is
                ' dropped in that case. A 13-character result counts as a usable starting code.
                Dim Prefijo As String = IIf(ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked, clsDatosArticulo.GenerarCodigoEANAutomatico(Ultimo_Codigo), "")
                Dim Alerta_Codigos As Boolean = False
                Dim Talla As String
                Dim Color As String
                Dim almacen As String

                ' Ultimo_Codigo's length is the width of the running counter. The pattern is
                ' whatever comes before the counter and the final check digit. For example, a
                ' counter of width 5 gives a pattern made of the first 13 − 6 = 7 characters, the
                ' counter in characters 8 to 12, and the check digit as character 13.
                If Len(Prefijo) = 13 Then
                    Codigo = Prefijo
                    Patron_Codigo = Microsoft.VisualBasic.Mid(Codigo, 1, 13 - (Len(Ultimo_Codigo) + 1))
                Else
                    ' With no usable starting code, automatic EAN falls back to the article number
                    ' as barcode, and otherwise the barcode stays empty. A non-empty Ultimo_Codigo
                    ' at this point means the numbering ran out, so the user is warned once and
                    ' Alerta_Codigos suppresses later repeats.
                    If ckAsignarCodigosEANAuto.Checked Then
                        Codigo = txtCodigo.Text
                    End If
                    If Ultimo_Codigo <> "" And ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked Then
                        MsgBox("La codificación EAN ha llegado al ultimo código. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                        Alerta_Codigos = True
                    End If
                End If

                ' Every warehouse gets a row for every combination, so the stock table has a cell
                ' for each size, colour and warehouse.
                ConsultaSQL("Select * from Almacenes", tbAlmacenes, -1)

                ' Colours are the outer loop and sizes the inner one. All warehouses of one
                ' combination share the same CodBarras, and the code moves on only after the
                ' warehouse loop. For example, 2 colours × 3 sizes × 2 warehouses give 12 stock
                ' rows using 6 codes.
                For Each Fila As DataGridViewRow In dgColores.Rows
                    If Not Fila.IsNewRow Then
                        Color = Fila.Cells(cColorColores.Name).Value

                        For Each TallaColor As DataGridViewRow In dgTallas.Rows
                            If Not TallaColor.IsNewRow Then
                                Talla = TallaColor.Cells(cTallaTallas.Name).Value

                                For Each Almacenes As DataRow In tbAlmacenes.Rows
                                    almacen = ExtraeCampo(Almacenes("NAlmacen"), "", "dd/MM/yy")

                                    EjecutaSQL("Insert into StockArticulos (NArticulo,Color,Talla,NAlmacen,CodBarras,StockAct,StockMin) values ('" & txtCodigo.Text & "','" & EscaparComillas(Color) & "','" & EscaparComillas(Talla) & "','" & EscaparComillas(almacen) & "','" & Codigo & "','0','0')", True, Nothing, Nothing)
                                Next

                                ' Measure rows and default-unit rows are created per combination
                                ' only when measures are kept per size and colour, each with the
                                ' default unit, quantity 1 and zero dimensions.
                                If rbMedidasTallaColor.Checked Then
                                    EjecutaSQL("Insert into MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad,UnidadesLector,Alto,Ancho,Profundo,Peso) values ('" & txtCodigo.Text & "','" & EscaparComillas(Color) & "','" & EscaparComillas(Talla) & "','" & Medida & "','1','1','0','0','0','0')", True, Nothing, Nothing)

                                    EjecutaSQL("Insert into MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) values ('" & txtCodigo.Text & "','" & EscaparComillas(Color) & "','" & EscaparComillas(Talla) & "','" & Medida & "','" & Medida & "','" & Medida & "','" & Medida & "')", True, Nothing, Nothing)
                                End If

                                ' Prepares the barcode for the next combination. With
                                ' AprovecharHuecosEAN the generator is asked again. Otherwise the
                                ' counter is incremented locally. If the starting code was not 13
                                ' characters, Codigo never changes, and every combination keeps
                                ' the same fallback value.
                                If CodigoEANDefecto Then
                                    Prefijo = IIf(ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked, clsDatosArticulo.GenerarCodigoEANAutomatico(Ultimo_Codigo), "")
                                    If Len(Prefijo) = 13 Then
                                        Codigo = Prefijo
                                        Patron_Codigo = Microsoft.VisualBasic.Mid(Codigo, 1, 13 - (Len(Ultimo_Codigo) + 1))
                                    Else
                                        If ckAsignarCodigosEANAuto.Checked Then
                                            Codigo = txtCodigo.Text
                                        End If
                                        If Ultimo_Codigo <> "" And ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked Then
                                            MsgBox("La codificación EAN ha llegado al ultimo código. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                            Alerta_Codigos = True
                                        End If
                                    End If
                                Else
                                    If Len(Prefijo) = 13 Then
                                        ' Takes the counter digits after the pattern, adds one and
                                        ' pads back to the same width. For example, with pattern
                                        ' "1234567" and code "1234567000429", the counter "00042"
                                        ' becomes "00043", and the new code is "123456700043"
                                        ' followed by CalculaDigitoEAN13's check digit.
                                        Dim Nuevo_Cod As String = CStr(CLng(TextoNumerico(Microsoft.VisualBasic.Mid(Codigo, Len(Patron_Codigo) + 1, Len(Ultimo_Codigo)), "0", -1, False)) + 1).PadLeft(Len(Ultimo_Codigo), "0"c)
                                        ' If the increment overflows the width, for example
                                        ' "99999" + 1 giving "100000", the numbering is exhausted.
                                        ' The barcode then falls back to the article number, and
                                        ' the warning is shown once.
                                        If Len(Nuevo_Cod) = Len(Ultimo_Codigo) Then
                                            Codigo = Patron_Codigo & Nuevo_Cod & CalculaDigitoEAN13(Patron_Codigo & Nuevo_Cod)
                                        Else
                                            If ckAsignarCodigosEANAuto.Checked Then
                                                Codigo = txtCodigo.Text
                                            End If
                                            If Not Alerta_Codigos Then
                                                MsgBox("La codificación EAN ha llegado al ultimo codigo. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                                Alerta_Codigos = True
                                            End If
                                        End If

                                    End If
                                End If
                            End If
                        Next


                    End If
                Next
            Else

                ' Without a group change, the stored combinations are synced with the grids.
                ' Removed sizes and colours are deleted, missing barcodes are filled in if
                ' automatic EAN was just enabled, and rows are added for new sizes and new
                ' colours. These steps mirror the rebuild branch but use their own code variables.
                Dim tbTallas As New DataTable
                Dim tbColores As New DataTable
                Dim tbAlmacen As New DataTable

                Dim Ultimo_Codigo2 As String = ""
                Dim Patron_Codigo2 As String = ""
                Dim Codigo2 As String = ""

                ' Same starting-code rules as the rebuild branch. The IIf runs the generator
                ' whatever the checkboxes say.
                Dim prefijo As String = IIf(ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked, clsDatosArticulo.GenerarCodigoEANAutomatico(Ultimo_Codigo2), "")
                Dim Alerta_Codigos2 As Boolean = False

                Dim tb As New DataTable

                ' A 13-character code gives the pattern as described for the rebuild branch, and
                ' anything else falls back to the article number or an empty value.
                If Len(prefijo) = 13 Then 'si el prefijo del codigo de barras es valido lo usamos para crear los codigos
                    Codigo2 = prefijo
                    Patron_Codigo2 = Microsoft.VisualBasic.Mid(Codigo2, 1, 13 - (Len(Ultimo_Codigo2) + 1)) 'obtenemos el cimiento para crear todos los codigos

                Else

                    If ckAsignarCodigosEANAuto.Checked Then
                        Codigo2 = txtCodigo.Text

                    End If

                    If Ultimo_Codigo2 <> "" And ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked Then
                        MsgBox("La codificación EAN ha llegado al ultimo codigo. Indique un nuevo prefijo EAN en la configuración." & vbCrLf & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                        Alerta_Codigos2 = True
                    End If


                End If


                ' The warehouse list is read once and reused by both insert loops below.
                ConsultaSQL("Select * from Almacenes", tbAlmacen, -1)

                ' The stored sizes and colours are loaded before any insert, so they describe the
                ' article as it was. dv1 and dv2 are filtered views used to ask whether a grid
                ' value was already stored.
                tbTallas = clsDatosArticulo.CargarTablaTallas(txtCodigo.Text)
                tbColores = clsDatosArticulo.CargarTablaColores(txtCodigo.Text)

                Dim dv1 = New DataView(tbTallas)
                Dim dv2 = New DataView(tbColores)


                ' A stored size that is no longer in the grid has its combinations deleted for
                ' every colour. The grid is scanned in full for each stored size.
                For Each Talla As DataRow In tbTallas.Rows
                    Dim Existe As Boolean = False

                    For Each fTallas As DataGridViewRow In dgTallas.Rows
                        If Not fTallas.IsNewRow Then

                            If ExtraeCampo(Talla("Talla"), "", "dd/MM/yy") = fTallas.Cells(cTallaTallas.Name).Value Then
                                Existe = True
                            End If
                        End If

                    Next

                    If Not Existe Then
                        EliminarCombinacionArticulo(txtCodigo.Text, ExtraeCampo(Talla("Talla"), "", "dd/MM/yy"), "[NO FILTRAR COLOR]")
                    End If
                Next



                ' A stored colour missing from the grid has its combinations deleted for every
                ' size.
                For Each FilaColor As DataRow In tbColores.Rows
                    Dim Existe As Boolean = False

                    For Each fColores As DataGridViewRow In dgColores.Rows
                        If Not fColores.IsNewRow Then
                            If ExtraeCampo(FilaColor("Color"), "", "dd/MM/yy") = fColores.Cells(cColorColores.Name).Value Then
                                Existe = True
                            End If
                        End If

                    Next

                    If Not Existe Then
                        EliminarCombinacionArticulo(txtCodigo.Text, "[NO FILTRAR TALLA]", ExtraeCampo(FilaColor("Color"), "", "dd/MM/yy"))
                    End If
                Next

                ' This runs only when automatic EAN was off in the stored article and is now
                ' ticked. Combinations whose CodBarras is not 13 characters long receive the
                ' current code, while full 13-character codes are kept. EjecutaSQL's result is
                ' compared with zero, and the code moves on only when a row changed, so
                ' combinations that already had an EAN do not use up a number.
                If Not DatosArticulo.CodigosEanAuto And ckAsignarCodigosEANAuto.Checked Then
                    tb = clsDatosArticulo.CargarTablaCombinaciones(txtCodigo.Text)

                    If tb.Rows.Count > 0 Then
                        For Each Fila As DataRow In tb.Rows
                            If EjecutaSQL("UPDATE StockArticulos SET CodBarras='" & Codigo2 & "' WHERE NArticulo='" & txtCodigo.Text & "' AND Talla='" & EscaparComillas(ExtraeCampo(Fila("Talla"), "", "dd/MM/yy")) & "' AND Color='" & EscaparComillas(ExtraeCampo(Fila("Color"), "", "dd/MM/yy")) & "' AND LEN(CodBarras) <> 13 ", True, Nothing, Nothing) > 0 Then

                                If CodigoEANDefecto Then
                                    prefijo = IIf(ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked, clsDatosArticulo.GenerarCodigoEANAutomatico(Ultimo_Codigo2), "")
                                    If Len(prefijo) = 13 Then
                                        Codigo2 = prefijo
                                        Patron_Codigo2 = Microsoft.VisualBasic.Mid(Codigo2, 1, 13 - (Len(Ultimo_Codigo2) + 1))
                                    Else
                                        If ckAsignarCodigosEANAuto.Checked Then
                                            Codigo2 = txtCodigo.Text
                                        End If
                                        If Ultimo_Codigo2 <> "" And ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked Then
                                            MsgBox("La codificación EAN ha llegado al ultimo código. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                            Alerta_Codigos2 = True
                                        End If
                                    End If
                                Else
                                    ' Same local increment and overflow fallback as described in
                                    ' the rebuild branch, applied to Codigo2 and Patron_Codigo2.
                                    If Len(prefijo) = 13 Then
                                        Dim Nuevo_Cod As String = CStr(CLng(TextoNumerico(Microsoft.VisualBasic.Mid(Codigo2, Len(Patron_Codigo2) + 1, Len(Ultimo_Codigo2)), "0", -1, False)) + 1).PadLeft(Len(Ultimo_Codigo2), "0"c)
                                        If Len(Nuevo_Cod) = Len(Ultimo_Codigo2) Then
                                            Codigo2 = Patron_Codigo2 & Nuevo_Cod & CalculaDigitoEAN13(Patron_Codigo2 & Nuevo_Cod)
                                        Else
                                            If ckAsignarCodigosEANAuto.Checked Then
                                                Codigo2 = txtCodigo.Text
                                            End If
                                            If Not Alerta_Codigos2 Then
                                                MsgBox("La codificación EAN ha llegado al ultimo codigo. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                                Alerta_Codigos2 = True
                                            End If
                                        End If
                                    End If
                                End If

                            End If

                        Next

                    End If

                End If


                ' Each size in the grid that is not in the stored sizes is combined with every
                ' colour in the grid, new colours included. Both the stock rows and, if measures
                ' are per combination, the measure rows are inserted.
                For Each fdTallas As DataGridViewRow In dgTallas.Rows


                    If Not fdTallas.IsNewRow Then
                        dv1.RowFilter = "Talla='" & EscaparComillas(fdTallas.Cells(cTallaTallas.Name).Value) & "'"

                        If dv1.Count <= 0 Then
                            Dim Talla As String = fdTallas.Cells(cTallaTallas.Name).Value
                            Dim Col As String
                            For Each FilaColores As DataGridViewRow In dgColores.Rows

                                If Not FilaColores.IsNewRow Then
                                    Col = FilaColores.Cells(cColorColores.Name).Value
                                    For Each Fila As DataRow In tbAlmacen.Rows
                                        Dim NAlmacen As String = ExtraeCampo(Fila("NAlmacen"), "", "dd/MM/yy")

                                        EjecutaSQL("Insert into StockArticulos (NArticulo,Color,Talla,NAlmacen,CodBarras,StockAct,StockMin) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Talla) & "','" & EscaparComillas(NAlmacen) & "','" & Codigo2 & "','0','0')", True, Nothing, Nothing)

                                    Next

                                    If rbMedidasTallaColor.Checked Then
                                        EjecutaSQL("Insert into MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad,UnidadesLector,Alto,Ancho,Profundo,Peso) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Talla) & "','" & Medida & "','1','1','0','0','0','0')", True, Nothing, Nothing)

                                        EjecutaSQL("Insert into MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Talla) & "','" & Medida & "','" & Medida & "','" & Medida & "','" & Medida & "')", True, Nothing, Nothing)

                                    End If

                                    ' The barcode moves on after each inserted combination,
                                    ' following the same two rules as elsewhere.
                                    If CodigoEANDefecto Then
                                        prefijo = IIf(ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked, clsDatosArticulo.GenerarCodigoEANAutomatico(Ultimo_Codigo2), "")
                                        If Len(prefijo) = 13 Then
                                            Codigo2 = prefijo
                                            Patron_Codigo2 = Microsoft.VisualBasic.Mid(Codigo2, 1, 13 - (Len(Ultimo_Codigo2) + 1))
                                        Else
                                            If ckAsignarCodigosEANAuto.Checked Then
                                                Codigo2 = txtCodigo.Text
                                            End If
                                            If Ultimo_Codigo2 <> "" And ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked Then
                                                MsgBox("La codificación EAN ha llegado al ultimo código. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                                Alerta_Codigos2 = True
                                            End If
                                        End If
                                    Else
                                        ' Local counter increment. Overflow falls back to the
                                        ' article number and warns only once.
                                        If Len(prefijo) = 13 Then
                                            Dim Nuevo_Cod As String = CStr(CLng(TextoNumerico(Microsoft.VisualBasic.Mid(Codigo2, Len(Patron_Codigo2) + 1, Len(Ultimo_Codigo2)), "0", -1, False)) + 1).PadLeft(Len(Ultimo_Codigo2), "0"c)
                                            If Len(Nuevo_Cod) = Len(Ultimo_Codigo2) Then
                                                Codigo2 = Patron_Codigo2 & Nuevo_Cod & CalculaDigitoEAN13(Patron_Codigo2 & Nuevo_Cod)
                                            Else
                                                If ckAsignarCodigosEANAuto.Checked Then
                                                    Codigo2 = txtCodigo.Text
                                                End If
                                                If Not Alerta_Codigos2 Then
                                                    MsgBox("La codificación EAN ha llegado al ultimo codigo. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                                    Alerta_Codigos2 = True
                                                End If
                                            End If
                                        End If
                                    End If

                                End If

                            Next

                        End If

                    End If
                Next

                ' A fresh view is made over the stored colours before the new colours are looked
                ' for.
                dv2 = New DataView(tbColores)


                ' A new colour is paired only with sizes that were already stored, because sizes
                ' that are new in this save were just combined with every colour. Without the
                ' dv1.Count > 0 test, a new-size × new-colour pair would be inserted twice.
                For Each fColores As DataGridViewRow In dgColores.Rows
                    If Not fColores.IsNewRow Then
                        dv2.RowFilter = "Color='" & EscaparComillas(fColores.Cells(cColorColores.Name).Value) & "'"

                        If dv2.Count <= 0 Then
                            Dim Col As String
                            Col = fColores.Cells(cColorColores.Name).Value


                            For Each FilaTallas As DataGridViewRow In dgTallas.Rows
                                ' The filter is set before the IsNewRow test. For the placeholder
                                ' row this simply filters on an empty size, and the row is then
                                ' skipped.
                                dv1.RowFilter = "Talla='" & EscaparComillas(FilaTallas.Cells(cTallaTallas.Name).Value) & "'"
                                If Not FilaTallas.IsNewRow AndAlso dv1.Count > 0 Then
                                    Dim Talla As String = FilaTallas.Cells(cTallaTallas.Name).Value
                                    For Each Fila As DataRow In tbAlmacen.Rows
                                        Dim NAlmacen As String = ExtraeCampo(Fila("NAlmacen"), "", "dd/MM/yy")

                                        EjecutaSQL("Insert into StockArticulos (NArticulo,Color,Talla,NAlmacen,CodBarras,StockAct,StockMin) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Talla) & "','" & EscaparComillas(NAlmacen) & "','" & Codigo2 & "','0','0')", True, Nothing, Nothing)

                                    Next

                                    If rbMedidasTallaColor.Checked Then
                                        EjecutaSQL("Insert into MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad,UnidadesLector,Alto,Ancho,Profundo,Peso) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Talla) & "','" & Medida & "','1','1','0','0','0','0')", True, Nothing, Nothing)

                                        EjecutaSQL("Insert into MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Talla) & "','" & Medida & "','" & Medida & "','" & Medida & "','" & Medida & "')", True, Nothing, Nothing)

                                    End If

                                    ' Same barcode advance as in the new-size loop.
                                    If CodigoEANDefecto Then
                                        prefijo = IIf(ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked, clsDatosArticulo.GenerarCodigoEANAutomatico(Ultimo_Codigo2), "")
                                        If Len(prefijo) = 13 Then
                                            Codigo2 = prefijo
                                            Patron_Codigo2 = Microsoft.VisualBasic.Mid(Codigo2, 1, 13 - (Len(Ultimo_Codigo2) + 1))
                                        Else
                                            If ckAsignarCodigosEANAuto.Checked Then
                                                Codigo2 = txtCodigo.Text
                                            End If
                                            If Ultimo_Codigo2 <> "" And ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked Then
                                                MsgBox("La codificación EAN ha llegado al ultimo código. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                                Alerta_Codigos2 = True
                                            End If
                                        End If
                                    Else
                                        ' Local increment with the same overflow rule.
                                        If Len(prefijo) = 13 Then
                                            Dim Nuevo_Cod As String = CStr(CLng(TextoNumerico(Microsoft.VisualBasic.Mid(Codigo2, Len(Patron_Codigo2) + 1, Len(Ultimo_Codigo2)), "0", -1, False)) + 1).PadLeft(Len(Ultimo_Codigo2), "0"c)
                                            If Len(Nuevo_Cod) = Len(Ultimo_Codigo2) Then
                                                Codigo2 = Patron_Codigo2 & Nuevo_Cod & CalculaDigitoEAN13(Patron_Codigo2 & Nuevo_Cod)
                                            Else
                                                If ckAsignarCodigosEANAuto.Checked Then
                                                    Codigo2 = txtCodigo.Text
                                                End If
                                                If Not Alerta_Codigos2 Then
                                                    MsgBox("La codificación EAN ha llegado al ultimo codigo. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                                    Alerta_Codigos2 = True
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Next


                        End If
                    End If

                Next

            End If

            ' Whenever lot control is available but unticked for this article, the stock
            ' adjustment is called on every edit save, not only when the box has just been
            ' cleared.
            If ModuloControlLotes And Not ckControlLotes.Checked Then
                clsDatosArticulo.AjusteStockDesactivacionControlLotes(txtCodigo.Text)
            End If

        Else

            ' A new article gets its number from AsignarCodigo, which replaces whatever was typed,
            ' and the label gets it from a second call. Every row written from here on uses
            ' txtCodigo.Text.
            txtCodigo.Text = AsignarCodigo()
            lbNArticulo.Text = AsignarCodigo()

            ' The value list must follow the column list one for one. The values are: number,
            ' name, size/colour flag, both references, family, subfamily, category, English name,
            ' code, Intrastat code, three flags, sales, season, brand, quality, the 'True' for
            ' Tallas, group codes, and so on. FechaCreacion is written as a dd/MM/yyyy string,
            ' while FechaModificacion goes through SqlFecha. Unlike the UPDATE, this column list
            ' has no nPlantillaProduccion.
            EjecutaSQL("INSERT INTO Articulos (NArticulo,Nombre,UsarTallasColores,Referencia,Referencia2,NFamilia,NSubFamilia,NCategoria," &
             "NombreIngles,TCode,CodigoIntrastat,ControlLotes, " &
             " IncluirEnIntrastat,ExportarAWEB,EnRebajas,NTemporada,NMarca,NCalidad,CompraVenta,Tallas,Compuesto,Importacion," &
             "NGrupoTallas,NGrupoColores,NIva,SubcuentaVentas,TipoCalculoBeneficio, " &
             " Observaciones,PreciosUnicos,MateriasPrimasUnicas,MedidasUnicas,AExtinguir,Descatalogado,FechaCreacion,FechaModificacion,nPlantilla,nEscandallo,FichaUnica,EscandalloUnico,CodigosEANAuto,Descomponer,MetaDescripcion,MetaKeywords,MetaTitulo,UrlAmigable,DescripcionLargaWeb,NivelesSaldoUnicos) VALUES ('" &
             txtCodigo.Text & "'," &
             "'" & Replace(txtNombre.Text, "'", "''") & "','" & IIf(ckTallaColor.Checked, "1", "0") & "','" &
             Replace(txtReferencia.Text, "'", "''") & "','" & Replace(txtReferencia2.Text, "'", "''") & "','" & CStr(lbRefFamilia.Tag) & "','" &
             CStr(lbRefSubFamilia.Tag) & "'," &
             "" & REF_Categoria & "," &
             "'" & Replace(txtNombreIng.Text, "'", "''") & "'," & "" & TCODE & "," &
             "'" & Replace(txtCodigoIntrastat.Text, "'", "''") & "','" & SqlBooleano(ckControlLotes.Checked) & "','" &
             "" & SqlBooleano(ckIncluirEnIntrasat.Checked) & "','" & SqlBooleano(ckExportarAWEB.Checked) & "','" &
             "" & SqlBooleano(chEnRebajas.Checked) & "'," & "" & REF_Temporada & "," & "" & REF_Marca & "," & "" & REF_Calidad & "," &
             "'" & IIf(chCompraVenta.Checked, "True", "False") & "','" & "True','" &
             "" & IIf(chCompuesto.Checked, "True", "False") & "','" & IIf(chImportacion.Checked, "True", "False") & "','" & Tallas & "','" &
             "" & Colores & "','" & ExtraeCodigoIVA(cbTipoIVA.Text) & "','" & Replace(txtSubventas.Text, "'", "''") & "','" & "" & IIf(rbBeneficioPrecio.Checked, 0, 1) & "','" &
             "" & Replace(txtObservaciones.Text, "'", "''") & "','" & "" & IIf(rbPrecioTallaColor.Checked, "0", "1") & "','" &
             "" & IIf(rbMateriasPrimasTallaColor.Checked, "0", "1") & "','" & "" & IIf(rbMedidasTallaColor.Checked, "0", "1") & "','" &
             "" & IIf(ckAExtinguir.Checked, "1", "0") & "','" & "" & IIf(ckDescatalogado.Checked, "1", "0") & "','" &
             "" & Now.ToString("dd/MM/yyyy") & "','" & "" & SqlFecha(Now, True) & "','" & cbPlantillas.SelectedValue & "','" &
             "" & cbEscandallo.SelectedValue & "','" & "" & IIf(rbFTUnica.Checked, "1", "0") & "','" &
             "" & IIf(rbPrecioUnico.Checked, "1", "0") & "','" & "" & IIf(ckAsignarCodigosEANAuto.Checked, "1", "0") & "','" &
             "" & IIf(ckDescomponer.Checked, "1", "0") & "','" &
             "" & SqlStr(txtMetaDescripcion.Text) & "','" &
             "" & SqlStr(txtMetaKeywords.Text) & "','" &
             "" & SqlStr(txtMetaTitulo.Text) & "','" &
             "" & SqlStr(CadenaFormatoUrl(txtUrlAmigable.Text)) & "','" &
             "" & SqlStr(txtDescripcionLargaWEB.Rtf) & "','" & "" & IIf(rbNivelesSaldoUnica.Checked, "1", "0") & "')", True, Nothing, Nothing)


            ' A new article has no stored combinations, so every colour × size × warehouse is
            ' created, just as in the rebuild branch.
            Dim TbAlmacenes As New DataTable
            Dim Codigo As String = ""
            Dim Patron_Codigo As String = ""
            Dim Ultimo_Codigo As String = ""
            Dim Prefijo As String = IIf(ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked, clsDatosArticulo.GenerarCodigoEANAutomatico(Ultimo_Codigo), "")
            Dim Alerta_Codigos As Boolean = False

            ' A 13-character starting code gives a pattern and a counter, and otherwise the
            ' article number or an empty value is used.
            If Len(Prefijo) = 13 Then 'si el prefijo del codigo de barras es valido lo usamos para crear los codigos
                Codigo = Prefijo
                Patron_Codigo = Microsoft.VisualBasic.Mid(Codigo, 1, 13 - (Len(Ultimo_Codigo) + 1)) 'obtenemos el cimiento para crear todos los codigos

            Else

                If ckAsignarCodigosEANAuto.Checked Then
                    Codigo = txtCodigo.Text

                End If

                If Ultimo_Codigo <> "" And ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked Then
                    MsgBox("La codificación EAN ha llegado al ultimo codigo. Indique un nuevo prefijo EAN en la configuración." & vbCrLf & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                    Alerta_Codigos = True
                End If


            End If


            ConsultaSQL("Select * from Almacenes", TbAlmacenes, -1)

            ' Colours form the outer loop and sizes the inner one, and each combination's stock
            ' rows in all warehouses share one barcode.
            For Each Color As DataGridViewRow In dgColores.Rows
                If Not Color.IsNewRow Then
                    Dim Col As String = Color.Cells(cColorColores.Name).Value
                    For Each Talla As DataGridViewRow In dgTallas.Rows
                        If Not Talla.IsNewRow Then
                            Dim Tall As String = Talla.Cells(cTallaTallas.Name).Value
                            For Each FilaA As DataRow In TbAlmacenes.Rows
                                Dim NAlmacen As String = ExtraeCampo(FilaA("NAlmacen"), "", "dd/MM/yy")

                                EjecutaSQL("Insert into StockArticulos (NArticulo,Color,Talla,NAlmacen,CodBarras,StockAct,StockMin) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Tall) & "','" & EscaparComillas(NAlmacen) & "','" & Codigo & "','0','0')", True, Nothing, Nothing)

                            Next

                            ' Measure rows are added only when measures are kept per size and
                            ' colour.
                            If rbMedidasTallaColor.Checked Then
                                EjecutaSQL("Insert into MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad,UnidadesLector,Alto,Ancho,Profundo,Peso) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Tall) & "','" & Medida & "','1','1','0','0','0','0')", True, Nothing, Nothing)

                                EjecutaSQL("Insert into MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) values ('" & txtCodigo.Text & "','" & EscaparComillas(Col) & "','" & EscaparComillas(Tall) & "','" & Medida & "','" & Medida & "','" & Medida & "','" & Medida & "')", True, Nothing, Nothing)

                            End If

                            ' Prepares the barcode for the next combination, either from the
                            ' generator or by incrementing the local counter.
                            If CodigoEANDefecto Then
                                Prefijo = IIf(ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked, clsDatosArticulo.GenerarCodigoEANAutomatico(Ultimo_Codigo), "")
                                If Len(Prefijo) = 13 Then
                                    Codigo = Prefijo
                                    Patron_Codigo = Microsoft.VisualBasic.Mid(Codigo, 1, 13 - (Len(Ultimo_Codigo) + 1))
                                Else
                                    If ckAsignarCodigosEANAuto.Checked Then
                                        Codigo = txtCodigo.Text
                                    End If
                                    If Ultimo_Codigo <> "" And ckAsignarCodigosEANAuto.Checked And ckTallaColor.Checked Then
                                        MsgBox("La codificación EAN ha llegado al ultimo código. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                        Alerta_Codigos = True
                                    End If
                                End If
                            Else
                                ' Increments the counter. If it overflows its width, the article
                                ' number is used and the warning is shown once.
                                If Len(Prefijo) = 13 Then
                                    Dim Nuevo_Cod As String = CStr(CLng(TextoNumerico(Microsoft.VisualBasic.Mid(Codigo, Len(Patron_Codigo) + 1, Len(Ultimo_Codigo)), "0", -1, False)) + 1).PadLeft(Len(Ultimo_Codigo), "0"c)
                                    If Len(Nuevo_Cod) = Len(Ultimo_Codigo) Then
                                        Codigo = Patron_Codigo & Nuevo_Cod & CalculaDigitoEAN13(Patron_Codigo & Nuevo_Cod)
                                    Else
                                        If ckAsignarCodigosEANAuto.Checked Then
                                            Codigo = txtCodigo.Text
                                        End If
                                        If Not Alerta_Codigos Then
                                            MsgBox("La codificación EAN ha llegado al ultimo codigo. Indique un nuevo prefijo EAN en la configuración." & vbNewLine & "Pueden haber combinaciones de tallas y colores en este artículo que no dispongan de un código EAN al haber agotado los existentes.", MsgBoxStyle.Exclamation)
                                            Alerta_Codigos = True
                                        End If
                                    End If

                                End If
                            End If
                        End If
                    Next

                End If
            Next

        End If

        ' The composition is fully replaced. Orden is the grid row index, an empty colour or size
        ' is stored as null, and quantity goes through Str(CDbl(...)), which always writes a dot
        ' decimal and adds a leading space for positive values: 1.5 becomes " 1.5".
        If chCompuesto.Checked Then
            EjecutaSQL("Delete CompArticulo Where NArticulo='" & txtCodigo.Text & "'", True, Nothing, Nothing)
            For Each Fila As DataGridViewRow In dgComposicion.Rows

                If Not Fila.IsNewRow Then

                    EjecutaSQL("Insert into CompArticulo (NArticulo,Orden,NArticuloC,Color,Talla,Cantidad,NMedida) values ('" & txtCodigo.Text & "'," &
                            "'" & Fila.Index & "'," &
                            "'" & TextoNumerico(Fila.Cells(cNArticuloCompuesto.Name).Value, "0", -1, False) & "'," &
                            "" & IIf(Fila.Cells(cColorCompuesto.Name).Value <> "", "'" & EscaparComillas(Fila.Cells(cColorCompuesto.Name).Value) & "'", "null") & "," &
                            "" & IIf(Fila.Cells(cTallaCompuesto.Name).Value <> "", "'" & EscaparComillas(Fila.Cells(cTallaCompuesto.Name).Value) & "'", "null") & "," &
                            "'" & Str(CDbl(TextoNumerico(Fila.Cells(cCantidadCompuesto.Name).Value, "0", -1, False))) & "'," &
                            "'" & EscaparComillas(Fila.Cells(cMedidaCompuesto.Name).Value) & "')", True, Nothing, Nothing
                            )
                End If
            Next
        End If


        ' Related articles are replaced by deleting them all and inserting every row of the grid.
        EjecutaSQL("Delete ArticulosRelacionados Where NArticulo='" & txtCodigo.Text & "'", True, Nothing, Nothing)
        ' This initial object is replaced by the loop variable at the first pass, so only the rows
        ' of the grid are used.
        Dim Fila2 As New DataGridViewRow

        For Each Fila2 In dgRelacionados.Rows
            EjecutaSQL("INsert into ArticulosRelacionados (NArticulo,NArticuloR) values ('" & txtCodigo.Text & "','" & EscaparComillas(Fila2.Cells(cNarticulo.Name).Value) & "')", True, Nothing, Nothing)
        Next

        ' Web families are rebuilt from the checked nodes of the three-level tree. Each checked
        ' node gives one row carrying its ancestors' Tags and null below its own level. For
        ' example, a checked subfamily gives (family, subfamily, null). A checked parent and a
        ' checked child give two separate rows.
        EjecutaSQL("Delete FamiliasArticulosWeb Where NArticulo='" & txtCodigo.Text & "'", True, Nothing, Nothing)
        For Each NodoP As TreeNode In ArbolFamilias.Nodes
            If NodoP.Checked Then
                EjecutaSQL("Insert into FamiliasArticulosWeb (NArticulo,NFamilia,NSubfamilia,NCategoria) values ('" & txtCodigo.Text & "','" & Convert.ToString(NodoP.Tag) & "',null,null)", True, Nothing, Nothing)
            End If
            For Each NodoH As TreeNode In NodoP.Nodes
                If NodoH.Checked Then
                    EjecutaSQL("Insert into FamiliasArticulosWeb (NArticulo,NFamilia,NSubfamilia,NCategoria) values ('" & txtCodigo.Text & "','" & Convert.ToString(NodoP.Tag) & "','" & Convert.ToString(NodoH.Tag) & "',null)", True, Nothing, Nothing)
                End If
                For Each NodoN3 As TreeNode In NodoH.Nodes
                    If NodoN3.Checked Then
                        EjecutaSQL("Insert into FamiliasArticulosWeb (NArticulo,NFamilia,NSubfamilia,NCategoria) values ('" & txtCodigo.Text & "','" & Convert.ToString(NodoP.Tag) & "','" & Convert.ToString(NodoH.Tag) & "','" & Convert.ToString(NodoN3.Tag) & "')", True, Nothing, Nothing)
                    End If
                Next
            Next
        Next

        ' Images are replaced by deleting them all and re-inserting every item of every group.
        ' Each one goes through a parameterised command because the image bytes cannot be
        ' concatenated into the SQL text.
        EjecutaSQL("DELETE from Imagenes WHERE NArticulo='" & txtCodigo.Text & "'", True, Nothing, Nothing)
        Dim Comando As SqlCommand
        ' One command object serves the whole image loop and, below, the document loop. Its
        ' parameters are cleared after each execution so they do not pile up.
        Comando = Conexion.CreateCommand

        If listaImagenes.Groups.Count > 0 Then
            For i = 0 To listaImagenes.Groups.Count - 1
                For s = 0 To listaImagenes.Groups(i).Items.Count - 1
                    Dim Memoria As IO.MemoryStream = New IO.MemoryStream
                    Dim Img As Image

                    ' Each item's Tag holds the Image, which is re-encoded as JPEG whatever format
                    ' it was loaded in.
                    Img = listaImagenes.Groups(i).Items(s).Tag
                    Img.Save(Memoria, System.Drawing.Imaging.ImageFormat.Jpeg)

                    ' The upper bound is Length − 1, so the array holds exactly Length bytes. The
                    ' position is reset because Save leaves the stream at its end, and reading
                    ' from there would give nothing.
                    Dim toStore(Memoria.Length - 1) As Byte

                    Memoria.Position = 0
                    Memoria.Read(toStore, 0, Memoria.Length)

                    Cadena = "INSERT INTO Imagenes (NArticulo,NSeccion,Seccion,Imagen,Pie,ImagenPrincipal,NumImpresion) VALUES (@NArticulo,@NSeccion,@Seccion,@Imagen,@Pie,@ImagenPrincipal,@NumImpresion)"

                    Dim p1 As SqlParameter = New SqlParameter("@NArticulo", SqlDbType.Char, 8)
                    Dim p2 As SqlParameter = New SqlParameter("@Imagen", SqlDbType.Image)
                    Dim p3 As SqlParameter = New SqlParameter("@NSeccion", SqlDbType.Int)
                    Dim p5 As SqlParameter = New SqlParameter("@Seccion", SqlDbType.NVarChar, 50)
                    Dim p6 As SqlParameter = New SqlParameter("@Pie", SqlDbType.NVarChar, 200)
                    Dim p4 As SqlParameter = New SqlParameter("@ImagenPrincipal", SqlDbType.Bit, 1)
                    Dim p7 As SqlParameter = New SqlParameter("@NumImpresion", SqlDbType.Int, 1)
                    p1.Value = txtCodigo.Text
                    p2.Value = toStore
                    ' Section number, caption, main flag and print number come from sub-items 0,
                    ' 1, 2 and 3. Only the exact text "SI" marks the main image.
                    p3.Value = listaImagenes.Groups(i).Items(s).SubItems(0).Text
                    p5.Value = listaImagenes.Groups(i).Name
                    p6.Value = listaImagenes.Groups(i).Items(s).SubItems(1).Text
                    p7.Value = listaImagenes.Groups(i).Items(s).SubItems(3).Text
                    p4.Value = IIf(listaImagenes.Groups(i).Items(s).SubItems(2).Text = "SI", 1, 0)
                    Comando.Parameters.Add(p1)
                    Comando.Parameters.Add(p2)
                    Comando.Parameters.Add(p3)
                    Comando.Parameters.Add(p5)
                    Comando.Parameters.Add(p6)
                    Comando.Parameters.Add(p4)
                    Comando.Parameters.Add(p7)
                    ' The connection is opened and closed around each single insert. The Finally
                    ' clears the parameters and closes the connection even when the insert throws,
                    ' so the next item starts with an empty parameter list.
                    Conexion.Open()
                    Try
                        Comando.CommandText = Cadena
                        Comando.ExecuteNonQuery()
                    Finally
                        Comando.Parameters.Clear()
                        Conexion.Close()
                    End Try
                Next
            Next

        End If

        ' Label details are replaced. ci is one running index shared by all four grids, so Indice
        ' is unique per article across label types. For example, 2 unit rows and 1 packaging-1 row
        ' get 0, 1 and 2.
        EjecutaSQL("DELETE FROM DetalleEtiquetadoArticulo WHERE NArticulo='" & txtCodigo.Text & "'", True, Nothing, Nothing)

        Dim ci As Integer = 0

        'miramos los datos para el etiquetado
        For Each Fila As DataGridViewRow In dgUnidades.Rows
            If Not Fila.IsNewRow Then
                ' Unit labels use TipoEtiqueta 0, a customer column and design type 1.
                ' ObtenerIDEtiqueta receives the same type number that is stored in
                ' NDiseñoEtiqueta.
                EjecutaSQL("INSERT INTO DetalleEtiquetadoArticulo(NArticulo,TipoEtiqueta,Indice,NCliente,IDEtiqueta,NCopias,NDiseñoEtiqueta) VALUES ('" & txtCodigo.Text & "','0','" & ci & "','" &
                EscaparComillas(Fila.Cells(cClienteEtiqueta.Index).Value) & "','" & ObtenerIDEtiqueta(Fila.Cells(cDiseñoEtiquetaUnidad.Index).Value, 1) & "','" & EscaparComillas(Fila.Cells(cNCopiasUnidad.Index).Value) & "','1')", True, Nothing, Nothing)

                ci += 1

            End If
        Next

        For Each Fila As DataGridViewRow In dgEnvasado1.Rows
            If Not Fila.IsNewRow Then
                ' Packaging labels use TipoEtiqueta 1, 2 and 3 for the three grids, with no
                ' customer and design type 3.
                EjecutaSQL("INSERT INTO DetalleEtiquetadoArticulo(NArticulo,TipoEtiqueta,Indice,IDEtiqueta,NCopias,NDiseñoEtiqueta) VALUES ('" & txtCodigo.Text & "','1','" & ci & "','" &
                ObtenerIDEtiqueta(Fila.Cells(cDiseñoEtiquetaEnvasado1.Index).Value, 3) & "','" & EscaparComillas(Fila.Cells(cNCopiasEnvasado1.Index).Value) & "','3')", True, Nothing, Nothing)


                ci += 1
            End If
        Next

        For Each Fila As DataGridViewRow In dgEnvasado2.Rows
            If Not Fila.IsNewRow Then
                EjecutaSQL("INSERT INTO DetalleEtiquetadoArticulo(NArticulo,TipoEtiqueta,Indice,IDEtiqueta,NCopias,NDiseñoEtiqueta) VALUES ('" & txtCodigo.Text & "','2','" & ci & "','" &
                ObtenerIDEtiqueta(Fila.Cells(cDiseñoEtiquetaEnvasado2.Index).Value, 3) & "','" & EscaparComillas(Fila.Cells(cNCopiasEnvasado2.Index).Value) & "','3')", True, Nothing, Nothing)


                ci += 1
            End If
        Next

        For Each Fila As DataGridViewRow In dgEnvasado3.Rows
            If Not Fila.IsNewRow Then
                EjecutaSQL("INSERT INTO DetalleEtiquetadoArticulo(NArticulo,TipoEtiqueta,Indice,IDEtiqueta,NCopias,NDiseñoEtiqueta) VALUES ('" & txtCodigo.Text & "','3','" & ci & "','" &
                ObtenerIDEtiqueta(Fila.Cells(cDiseñoEtiquetaEnvasado3.Index).Value, 3) & "','" & EscaparComillas(Fila.Cells(cNCopiasEnvasado3.Index).Value) & "','3')", True, Nothing, Nothing)


                ci += 1
            End If
        Next


        ' Taxes are replaced, and only rows with a non-zero price are stored. The price has its
        ' decimal comma turned into a dot, so "1,25" is written as '1.25'.
        EjecutaSQL("Delete TasasArticulos Where NArticulo='" & txtCodigo.Text & "'", True, Nothing, Nothing)
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Fila.Cells(cPrecioTasa.Name).Value <> 0 Then
                EjecutaSQL("Insert into TasasArticulos (NArticulo,NTasa,Precio) values ('" & txtCodigo.Text & "','" &
                 EscaparComillas(Fila.Cells(cTasa.Name).Tag) & "','" & EscaparComillas(Replace(Fila.Cells(cPrecioTasa.Name).Value, ",", ".")) & "')", True, Nothing, Nothing)
            End If
        Next

        ' Documents are replaced. Each item's bytes come from its Tag, which must hold a Byte
        ' array, and its extension from the Tag of sub-item 1.
        EjecutaSQL("DELETE from Documentacion WHERE NArticulo='" & txtCodigo.Text & "'", True, Nothing, Nothing)

        For Each FilaD As ListViewItem In TablaDocumentacion.Items

            Dim Comando3 As SqlCommand
            Comando3 = Conexion.CreateCommand

            Cadena = "INSERT INTO Documentacion (NArticulo,NDocumento,NombreDocumento,Descripcion,Documento,Extension) VALUES (@NArticulo,@NDocumento,@NombreDocumento,@Descripcion,@Documento,@Extension)"

            Dim p1 As SqlParameter = New SqlParameter("@NArticulo", SqlDbType.Char)
            Dim p2 As SqlParameter = New SqlParameter("@NDocumento", SqlDbType.Char)
            Dim p3 As SqlParameter = New SqlParameter("@NombreDocumento", SqlDbType.NVarChar)
            Dim p4 As SqlParameter = New SqlParameter("@Descripcion", SqlDbType.NVarChar)
            Dim p5 As SqlParameter = New SqlParameter("@Documento", SqlDbType.Image)
            Dim p6 As SqlParameter = New SqlParameter("@Extension", SqlDbType.NVarChar)

            p1.Value = txtCodigo.Text
            p2.Value = FilaD.SubItems(0).Text
            p6.Value = FilaD.SubItems(1).Tag
            p3.Value = FilaD.SubItems(1).Text
            p4.Value = FilaD.SubItems(2).Text

            Dim BytesDocumento As Byte()
            Dim longitud As Integer

            BytesDocumento = FilaD.Tag
            longitud = BytesDocumento.Length

            p5.Value = BytesDocumento

            ' The parameters go onto Comando, the command created for the images, and that command
            ' is the one executed. The Finally clears the parameters and closes the connection
            ' after each document.
            Comando.Parameters.Add(p1)
            Comando.Parameters.Add(p2)
            Comando.Parameters.Add(p3)
            Comando.Parameters.Add(p4)
            Comando.Parameters.Add(p5)
            Comando.Parameters.Add(p6)


            Conexion.Open()
            Try
                Comando.CommandText = Cadena
                Comando.ExecuteNonQuery()
            Finally
                Comando.Parameters.Clear()
                Conexion.Close()
            End Try

        Next

        ' Runs only after every table above has been written for this article number.
        GuardarDatosUnicosCombinaciones()

        ' Ok reports a completed save. txtCodigo.Tag keeps the saved number, and CargarArticulo is
        ' called with that number once editing is switched off.
        Ok = True
        txtCodigo.Tag = txtCodigo.Text
        Habilitar(False)
        Call CargarArticulo(txtCodigo.Text)


    End Sub

    ''' <summary>
    ''' Converts any value with Convert.ToString, so Nothing and DBNull become "", and doubles each
    ''' single quote so the result can sit inside a quoted SQL literal. For example, O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function EscaparComillas(ByVal Valor As Object) As String
        Return Replace(Convert.ToString(Valor), "'", "''")
    End Function

End Class
