' Backs the composite-article part of the article form: a grid of component articles resolved by
' reference, name, size, colour and measure, the validation of its rows, the tariff grid's
' VAT-inclusive price and margin, and lookup dialogs that can regenerate the automatic reference.
' EditingControlShowing gives the shared editor control textoDgReferencias an autocomplete list
' and a TextChanged handler for the active column. CellEndEdit removes that handler, resolves the
' typed value to an article, fills the row and recalculates the total composition cost.
' RowValidating then writes any problems into the row's ErrorText. Each lookup button stores the
' chosen code in a label's Tag and may rebuild txtReferencia from all the reference labels.
Imports ClasesBD
Imports System.Drawing.Printing
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Net.Mail
Imports System.Drawing
Imports Controld
Imports System.Windows.Forms
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region "Funciones y procedimientos"

#Region "Dependientes"

    ''' <summary>
    ''' Returns True only when no committed row of dgMedidas carries error text; the placeholder new
    ''' row is skipped because it is not real data.
    ''' </summary>
    Private Function ValidarFilasMedidas() As Boolean

        Dim Fila As DataGridViewRow
        ValidarFilasMedidas = True

        For Each Fila In dgMedidas.Rows

            If Fila.IsNewRow = False Then
                If Fila.ErrorText <> "" Then
                    ' The loop keeps going after the first error, so ActualizarDatasetMedidas
                    ' below always runs once the check is done.
                    ValidarFilasMedidas = False

                End If
            End If

        Next

        ' The dataset is refreshed whether or not errors were found, so callers get the current
        ' grid contents in both cases.
        ActualizarDatasetMedidas()

    End Function

    ''' <summary>
    ''' Rewrites the derived columns of every tariff row (price with VAT, profit amount, profit
    ''' percentage) from the cost box, the tariff price and the chosen VAT type. Example: cost 50,
    ''' tariff 80, VAT 21 gives profit 30, 37.50 on price or 60.00 on cost, and 96.80 with VAT.
    ''' </summary>
    Private Sub RecalculaTablaTarifas()
        ' The cost text goes through TextoNumerico with "0" as its second argument before CDec,
        ' and each tariff price below is read the same way.
        Dim Coste As Decimal = CDec(TextoNumerico(txtPrecioCoste.Text, "0", -1, False))
        Dim PrecioTarifa As Decimal
        Dim Beneficio As Decimal
        Dim PorcBeneficio As Decimal
        Dim PrecioConIVA As Decimal
        Dim dTipoIVA As New DataTable
        ' Index 0 of the combo is not looked up by name; in that case the VAT row flagged
        ' Predefinido='1' is used instead.
        If cbTipoIVA.SelectedIndex > 0 Then
            ' Single quotes in the combo text are doubled so the name can sit inside the SQL
            ' string literal.
            ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Nombre='" & Replace(cbTipoIVA.Text, "'", "''") & "'", dTipoIVA, -1)
        Else
            ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Predefinido='1'", dTipoIVA, -1)
        End If
        Dim TipoIVA As Double
        ' If the query returns no row, the rate is set to 16; the same 16 is also the second
        ' argument passed to ExtraeCampo when a row is found.
        If dTipoIVA.Rows.Count > 0 Then TipoIVA = ExtraeCampo(dTipoIVA.Rows(0).Item("Valor"), 16, "dd/MM/yy") Else TipoIVA = 16
        For Each Fila As DataGridViewRow In dgTarifas.Rows
            PrecioTarifa = CDec(TextoNumerico(Fila.Cells(cPrecioTarifa.Name).Value, "0", -1, False))
            Beneficio = PrecioTarifa - Coste
            ' rbBeneficioPrecio selects a margin on the sale price; otherwise the margin is taken
            ' on cost. A zero divisor gives 0% instead of a division error.
            If rbBeneficioPrecio.Checked Then
                If PrecioTarifa <> 0 Then PorcBeneficio = (Beneficio / PrecioTarifa) * 100 Else PorcBeneficio = 0
            Else
                If Coste <> 0 Then PorcBeneficio = (Beneficio / Coste) * 100 Else PorcBeneficio = 0
            End If
            ' The rate is a percentage, so 21 becomes the factor 1.21.
            PrecioConIVA = PrecioTarifa * (1 + (TipoIVA / 100))
            Fila.Cells(cPrecioConIvaTarifa.Name).Value = PrecioConIVA.ToString(Aplicacion.Decimales.DecimVenta)
            Fila.Cells(cBeneficioDivisaTarifa.Name).Value = Beneficio.ToString(Aplicacion.Decimales.DecimVenta)
            ' Amounts use the sale-decimals format from Aplicacion.Decimales, while the percentage
            ' is always shown with two decimals.
            Fila.Cells(cBeneficioPorcTarifa.Name).Value = PorcBeneficio.ToString("0.00")
        Next

    End Sub
#End Region
#End Region


#Region "Eventos"

#Region "Dependientes"
    ''' <summary>
    ''' Runs when a cell edit in the composition grid is committed. It uses the edited column to
    ''' decide how to find the component article, then fills the row through
    ''' AsignarDatosFilaComposicion.
    ''' </summary>
    Private Sub dgComposicion_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgComposicion.CellEndEdit
        ' Both handlers are removed because either may have been attached in
        ' EditingControlShowing. The grid reuses its editing control, so without this the handlers
        ' would pile up and fire once for every earlier edit.
        If textoDgReferencias IsNot Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
        End If
        ' A new article object is used for each edit; its NArticulo stays at zero or below when no
        ' article matches, and that skips the row update.
        Dim ArticuloCompuesto As New clsDatosArticulo
        Select Case dgComposicion.Columns(e.ColumnIndex).Name
            Case cReferenciaCompuesto.Name
                ' The typed reference is searched with EmpiezaPor, so a prefix is enough and the
                ' loaded article decides the rest of the row.
                If dgComposicion(e.ColumnIndex, e.RowIndex).Value <> "" Then

                    ArticuloCompuesto.CargarDatosDesdeColumna(dgComposicion(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", "", "", False, "", "")
                    If ArticuloCompuesto.NArticulo > 0 Then
                        AsignarDatosFilaComposicion(e.RowIndex, ArticuloCompuesto, "", cReferenciaCompuesto.Name)
                    End If
                Else
                    ' Blanking the reference also blanks the hidden article number, so later size,
                    ' colour and measure lookups for this row find no article.
                    dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value = ""
                End If
            Case cArticuloCompuesto.Name
                If dgComposicion(e.ColumnIndex, e.RowIndex).Value <> "" Then

                    ArticuloCompuesto.CargarDatosDesdeColumna(dgComposicion(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", "", "", False, "", "")
                    If ArticuloCompuesto.NArticulo > 0 Then
                        AsignarDatosFilaComposicion(e.RowIndex, ArticuloCompuesto, "", cArticuloCompuesto.Name)
                    End If
                End If
            Case cTallaCompuesto.Name
                If dgComposicion(e.ColumnIndex, e.RowIndex).Value <> "" Then

                    ' For size, colour and measure edits, the article comes from the article
                    ' number already on the row, searched with Identica, together with the row's
                    ' other combination fields. The edited cell supplies its own part of the key.
                    ArticuloCompuesto.CargarDatosDesdeColumna(dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgComposicion(e.ColumnIndex, e.RowIndex).Value, dgComposicion(cColorCompuesto.Name, e.RowIndex).Value, "", "", "", "", "", False, "", "")
                    If ArticuloCompuesto.NArticulo > 0 Then
                        AsignarDatosFilaComposicion(e.RowIndex, ArticuloCompuesto, "", cTallaCompuesto.Name)
                    End If
                End If
            Case cColorCompuesto.Name
                If dgComposicion(e.ColumnIndex, e.RowIndex).Value <> "" Then

                    ArticuloCompuesto.CargarDatosDesdeColumna(dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgComposicion(cTallaCompuesto.Name, e.RowIndex).Value, dgComposicion(e.ColumnIndex, e.RowIndex).Value, "", "", "", "", "", False, "", "")
                    If ArticuloCompuesto.NArticulo > 0 Then
                        AsignarDatosFilaComposicion(e.RowIndex, ArticuloCompuesto, "", cColorCompuesto.Name)
                    End If
                End If
            Case cMedidaCompuesto.Name
                If dgComposicion(e.ColumnIndex, e.RowIndex).Value <> "" Then

                    ArticuloCompuesto.CargarDatosDesdeColumna(dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgComposicion(cTallaCompuesto.Name, e.RowIndex).Value, dgComposicion(cColorCompuesto.Name, e.RowIndex).Value, dgComposicion(e.ColumnIndex, e.RowIndex).Value, "", "", "", "", False, "", "")
                    If ArticuloCompuesto.NArticulo > 0 Then
                        AsignarDatosFilaComposicion(e.RowIndex, ArticuloCompuesto, "", cMedidaCompuesto.Name)
                    End If
                End If
            Case cCantidadCompuesto.Name
                ' Editing the quantity reloads the row's full combination so the row data is
                ' refreshed with the new amount.
                ArticuloCompuesto.CargarDatosDesdeColumna(dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgComposicion(cTallaCompuesto.Name, e.RowIndex).Value, dgComposicion(cColorCompuesto.Name, e.RowIndex).Value, dgComposicion(cMedidaCompuesto.Name, e.RowIndex).Value, "", "", "", "", False, "", "")
                If ArticuloCompuesto.NArticulo > 0 Then
                    AsignarDatosFilaComposicion(e.RowIndex, ArticuloCompuesto, "", cMedidaCompuesto.Name)
                End If
        End Select
        ' The total composition cost is recalculated after every committed edit, including edits
        ' in columns not handled above.
        CalcularCosteTotalComposicion()
    End Sub


    ''' <summary>
    ''' Prepares the editor for the selected cell. It assigns the editor control to
    ''' textoDgReferencias, which CellEndEdit later uses to detach the handler added here.
    ''' </summary>
    Private Sub dgComposicion_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgComposicion.EditingControlShowing
        If dgComposicion.SelectedCells.Count > 0 Then
            Select Case dgComposicion.Columns(dgComposicion.SelectedCells(0).ColumnIndex).Name
                Case cReferenciaCompuesto.Name

                    textoDgReferencias = e.Control
                    Dim dtReferencias As New DataTable
                    ' Reference and name suggestions come only from articles with Compuesto='0'
                    ' that are not discontinued, where a NULL Descatalogado counts as '0'.
                    ConsultaSQL("SELECT Referencia FROM Articulos WHERE Compuesto='0' AND isnull(Descatalogado,'0')='0'", dtReferencias, -1)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, dtReferencias)
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
                Case cArticuloCompuesto.Name

                    textoDgReferencias = e.Control
                    Dim dtArticulos As New DataTable
                    ConsultaSQL("SELECT Nombre FROM Articulos WHERE Compuesto='0' AND isnull(Descatalogado,'0')='0'", dtArticulos, -1)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, dtArticulos)
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
                Case cTallaCompuesto.Name

                    textoDgReferencias = e.Control
                    ' Size, colour and measure suggestions depend on the row's article number, so
                    ' they are only meaningful after the reference or name has been resolved.
                    ' Measures are also narrowed by the row's current size and colour.
                    Dim dtTallas As DataTable = clsDatosArticulo.CargarTablaTallas(dgComposicion(cNArticuloCompuesto.Name, dgComposicion.SelectedCells(0).RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, dtTallas)
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
                Case cColorCompuesto.Name

                    textoDgReferencias = e.Control
                    Dim dtColores As DataTable = clsDatosArticulo.CargarTablaColores(dgComposicion(cNArticuloCompuesto.Name, dgComposicion.SelectedCells(0).RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, dtColores)
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged

                Case cMedidaCompuesto.Name

                    textoDgReferencias = e.Control
                    Dim dtMedidas As DataTable = clsDatosArticulo.CargarTablaMedidas(dgComposicion(cNArticuloCompuesto.Name, dgComposicion.SelectedCells(0).RowIndex).Value, dgComposicion(cTallaCompuesto.Name, dgComposicion.SelectedCells(0).RowIndex).Value, dgComposicion(cColorCompuesto.Name, dgComposicion.SelectedCells(0).RowIndex).Value)
                    GenerarAutoCompleteSourceTextBox(textoDgReferencias, dtMedidas)
                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged

                ' Any other column, such as the quantity, gets no autocomplete and a numeric text
                ' handler instead.
                Case Else
                    textoDgReferencias = e.Control
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler textoDgReferencias.TextChanged, AddressOf editingControlNum_TextChanged

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Checks a committed row and writes all problems into its ErrorText. The edit is not
    ''' cancelled, so the user can still leave an invalid row.
    ''' </summary>
    Private Sub dgComposicion_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgComposicion.RowValidating
        If dgComposicion.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim Articulo As New clsDatosArticulo
        dgComposicion.Rows(e.RowIndex).ErrorText = ""
        ' First tries the exact combination of article, size, colour and measure. Only if that
        ' fails is the article looked up on its own, to find which part is wrong.
        Articulo.CargarDatosDesdeColumna(dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgComposicion(cTallaCompuesto.Name, e.RowIndex).Value, dgComposicion(cColorCompuesto.Name, e.RowIndex).Value, dgComposicion(cMedidaCompuesto.Name, e.RowIndex).Value, "", "", "", "", False, "", "")
        If Articulo.NArticulo <= 0 Then
            Articulo.CargarDatosDesdeColumna(dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
            If Articulo.NArticulo > 0 Then
                ' When the article exists, ExisteCombinacion decides the message: a valid size and
                ' colour means the measure is wrong; otherwise the size and colour pair does not
                ' exist.
                If clsDatosArticulo.ExisteCombinacion(dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value, dgComposicion(cTallaCompuesto.Name, e.RowIndex).Value, dgComposicion(cColorCompuesto.Name, e.RowIndex).Value) Then
                    dgComposicion.Rows(e.RowIndex).ErrorText = "La medida de la combinación no es correcta."
                Else
                    dgComposicion.Rows(e.RowIndex).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                End If

            Else
                dgComposicion.Rows(e.RowIndex).ErrorText = "No se ha especificado un articulo o no existe."
            End If

        End If
        If Not IsNumeric(dgComposicion(cCantidadCompuesto.Name, e.RowIndex).Value) Then
            ' Quantity messages are appended to any article message with no separator between
            ' them.
            dgComposicion.Rows(e.RowIndex).ErrorText = dgComposicion.Rows(e.RowIndex).ErrorText & "Indique una cantidad válida."
        Else
            If CDec(dgComposicion(cCantidadCompuesto.Name, e.RowIndex).Value) <= 0 Then
                dgComposicion.Rows(e.RowIndex).ErrorText = dgComposicion.Rows(e.RowIndex).ErrorText & "La cantidad debe ser mayor que cero."
            End If
        End If
        Dim ValorDuplicado As Boolean
        ' A row counts as a duplicate when another committed row has the same article number, size
        ' and colour. Measure is not part of the comparison.
        For indice As Integer = 0 To dgComposicion.Rows.Count - 1
            If Not dgComposicion.Rows(indice).IsNewRow Then
                If CStr(dgComposicion(cNArticuloCompuesto.Name, e.RowIndex).Value) = CStr(dgComposicion(cNArticuloCompuesto.Name, indice).Value) And dgComposicion(cTallaCompuesto.Name, e.RowIndex).Value = dgComposicion(cTallaCompuesto.Name, indice).Value And dgComposicion(cColorCompuesto.Name, e.RowIndex).Value = dgComposicion(cColorCompuesto.Name, indice).Value And indice <> e.RowIndex Then
                    ValorDuplicado = True
                End If
            End If

        Next

        If ValorDuplicado Then
            ' The duplicate message replaces, rather than appends to, any text set above.
            dgComposicion.Rows(e.RowIndex).ErrorText = "Ya existe esta combinacion en la tabla."
        End If
    End Sub



    Private Sub dgComposicion_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgComposicion.CellContentClick

    End Sub

#Region "Búsquedas"


    ''' <summary>
    ''' Opens the generic lookup dialog in brand mode; a numeric Codigo on return is taken to mean
    ''' that a brand was chosen.
    ''' </summary>
    Private Sub btnBuscarMarca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarMarca.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Marcas
        Buscador.ShowDialog()

        If IsNumeric(Buscador.Codigo) Then
            ' The brand's code is kept in the label's Tag, and its reference text in the label's
            ' Text, which the reference generator reads.
            lbRefMarca.Tag = Buscador.Codigo
            lbRefMarca.Text = Buscador.Referencia
            lbMarca.Text = Buscador.Nombre
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(3) Then 'Comprobar si la composicion de la referencia incluye a la marca
                ' The reference is rebuilt from the code box and all the reference labels, not
                ' only the brand.
                Dim RefCalculada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If RefCalculada <> "" Then
                    ' For an article marked as Modificado, a different generated reference is
                    ' applied only after the user confirms. When Modificado is False, it is
                    ' applied directly. If the values already match, nothing changes.
                    If txtReferencia.Text <> RefCalculada And Modificado Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = RefCalculada
                        End If
                    ElseIf Not Modificado Then
                        txtReferencia.Text = RefCalculada
                    End If
                End If
            End If
        End If
        ' The dialog is disposed explicitly because ShowDialog does not dispose a form when it
        ' closes.
        Buscador.Dispose()
    End Sub

    ''' <summary>
    ''' When CategoriaComoNivel3 is set, a category belongs under a subfamily, so one must be chosen
    ''' first. The subfamily Tag is then passed to the dialog to filter its list.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        If CategoriaComoNivel3 Then
            If CStr(lbRefSubFamilia.Tag) = "" Then
                MsgBox("Atención: Debe elegir una subfamilia para el artículo", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.NSubfamilia = CStr(lbRefSubFamilia.Tag)
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Categorias
        Buscador.ShowDialog()

        If IsNumeric(Buscador.Codigo) Then
            lbRefCategoria.Tag = Buscador.Codigo
            lbRefCategoria.Text = Buscador.Referencia
            lbCategoria.Text = Buscador.Nombre
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(2) Then
                Dim RefCalculada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If RefCalculada <> "" Then
                    If txtReferencia.Text <> RefCalculada And Modificado Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = RefCalculada
                        End If
                    ElseIf Not Modificado Then
                        txtReferencia.Text = RefCalculada
                    End If
                End If
            End If

        End If
        Buscador.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as the category lookup button but through dlgCategorias, which reports a choice
    ''' with its Ok flag rather than a numeric code.
    ''' </summary>
    Private Sub btnCategorias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCategorias.Click
        If CategoriaComoNivel3 Then
            If CStr(lbRefSubFamilia.Tag) = "" Then
                MsgBox("Atención: Debe elegir una subfamilia para el artículo", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        Dim Buscador As New dlgCategorias
        Buscador.Owner = Me
        Buscador.NSubfamilia = CStr(lbRefSubFamilia.Tag)
        Buscador.ShowDialog()
        If Buscador.Ok Then
            lbRefCategoria.Tag = Buscador.Codigo
            lbRefCategoria.Text = Buscador.Referencia
            ' The name comes from the dialog's Descripcion property instead of Nombre.
            lbCategoria.Text = Buscador.Descripcion
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(2) Then
                Dim RefCalculada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If RefCalculada <> "" Then
                    If txtReferencia.Text <> RefCalculada And Modificado Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = RefCalculada
                        End If
                    ElseIf Not Modificado Then
                        txtReferencia.Text = RefCalculada
                    End If
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' Quality lookup; it follows the same pattern as the brand lookup, with its own
    ''' reference-composition check.
    ''' </summary>
    Private Sub btnBuscarCalidad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
        Buscador.ShowDialog()

        If IsNumeric(Buscador.Codigo) Then
            lbRefCalidad.Tag = Buscador.Codigo
            lbRefCalidad.Text = Buscador.Referencia
            lbCalidad.Text = Buscador.Nombre
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(5) Then 'Comprobar si la composicion de la referencia incluye a la calidad
                Dim RefCalculada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If RefCalculada <> "" Then
                    If txtReferencia.Text <> RefCalculada And Modificado Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = RefCalculada
                        End If
                    ElseIf Not Modificado Then
                        txtReferencia.Text = RefCalculada
                    End If
                End If
            End If
        End If
        Buscador.Dispose()
    End Sub

    ''' <summary>
    ''' Season lookup; it stores the season's code, reference and name and may regenerate the
    ''' reference in the same way as the other lookups.
    ''' </summary>
    Private Sub btnBuscarTemporada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim Buscador As New dlgBuscador
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        Buscador.ShowDialog()

        If IsNumeric(Buscador.Codigo) Then
            lbRefTemporada.Tag = Buscador.Codigo
            lbRefTemporada.Text = Buscador.Referencia
            lbTemporada.Text = Buscador.Nombre
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(4) Then 'Comprobar si la composicion de la referencia incluye a la temporada
                Dim RefCalculada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If RefCalculada <> "" Then
                    If txtReferencia.Text <> RefCalculada And Modificado Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = RefCalculada
                        End If
                    ElseIf Not Modificado Then
                        txtReferencia.Text = RefCalculada
                    End If
                End If
            End If
        End If
        ' Disposed on every path, whether or not a season was chosen.
        Buscador.Dispose()
    End Sub

    Private Sub dgTallas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgTallas.CellContentClick

    End Sub
#End Region
#End Region

#End Region
End Class
