' Holds the price-combination, stock-combination and raw-material handlers of the article form.
' Copy records one size/colour cell of the combination price grid in three shared fields, and
' Paste reads those fields back to clone that combination's tariffs and cost price onto the
' selected cells in the database, then rebuilds the grid. Paste is only enabled once Copy has run,
' and it refuses to run unless the stored article equals the one on screen. The raw-material code
' adds rows to the materials grid from a search dialog and checks those rows before they are
' saved.
Imports System.Data.SqlClient

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Source of the last copied price combination: the article code, the colour (a grid column
    ''' name) and the size (column 0 of the grid row). The size or colour may be empty when the
    ''' article has no such dimension. The paste handler reads these fields as its source.
    ''' </summary>
    Public CombinacionPreciosNArticuloCopia, CombinacionPreciosColorCopia, CombinacionPreciosTallaCopia As String

    Private Sub mnuPegarPreciosCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPegarPreciosCombinacion.Click
        ' Pasting needs a selection, a stored article code that is numeric and above zero, a
        ' numeric form Tag, and a stored code equal to the current code, so tariffs can only be
        ' copied between combinations of the same article.
        If Me.dgCombinacionesPrecios.SelectedCells.Count > 0 AndAlso
            CInt(TextoNumerico(Me.CombinacionPreciosNArticuloCopia)) > 0 And
            IsNumeric(Me.txtCodigo.Tag) And
            Me.CombinacionPreciosNArticuloCopia = Me.txtCodigo.Text Then

            'Se pegan todas la combinaciones seleccionada
            If MsgBox("Se va a copiar las tarifas del articulo  " & Me.txtCodigo.Text &
                      ", color " & Me.CombinacionPreciosColorCopia & ", talla " & Me.CombinacionPreciosTallaCopia &
                      " a las combinaciones seleccionadas,¿Desea Continuar?",
                      MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                ' Tabla holds every tariff row of the source combination. TablaPrecios holds its
                ' cost price, if one exists.
                Dim Tabla As New DataSet
                Dim TablaPrecios As New DataTable
                Dim Fila As DataRow
                Dim Parametros() As SqlParameter
                Dim TallaCelda, ColorCelda As String
                'Cargar tarifas existentes
                ConsultaSQL("Select TarifasArticulos.* from TarifasArticulos Where NArticulo='" & Replace(Me.CombinacionPreciosNArticuloCopia, "'", "''") & "' and ISNULL(Color,'')='" & Replace(Me.CombinacionPreciosColorCopia, "'", "''") & "' and ISNULL(Talla,'')='" & Replace(Me.CombinacionPreciosTallaCopia, "'", "''") & "'", Tabla)

                'Cargar precio coste existentes-----------------------------------
                ConsultaSQL("Select PreciosCosteArticulos.PrecioCoste from PreciosCosteArticulos Where NArticulo='" & Replace(Me.CombinacionPreciosNArticuloCopia, "'", "''") & "' and ISNULL(Color,'')='" & Replace(Me.CombinacionPreciosColorCopia, "'", "''") & "' and ISNULL(Talla,'')='" & Replace(Me.CombinacionPreciosTallaCopia, "'", "''") & "'", TablaPrecios)

                ' Each selected cell names a target combination: the size comes from column 0 of
                ' its row and the colour from its column name. Column 0 is skipped because it is
                ' the size label, and cells marked "X" are skipped as well.
                For Each Celda As DataGridViewCell In Me.dgCombinacionesPrecios.SelectedCells
                    If Celda.ColumnIndex >= 1 And Celda.Value <> "X" Then
                        TallaCelda = Me.dgCombinacionesPrecios.Rows(Celda.RowIndex).Cells(0).Value & ""
                        ColorCelda = Me.dgCombinacionesPrecios.Columns(Celda.ColumnIndex).Name
                        'Borrar las que hubiese y pegar las nuevas
                        Parametros = {New SqlParameter("@NArticulo", Me.txtCodigo.Text), New SqlParameter("@Talla", TallaCelda), New SqlParameter("@Color", ColorCelda)}
                        ' The target's tariffs are deleted before the source ones are inserted, so
                        ' a paste replaces the target's tariffs rather than adding to them.
                        ' Comparing through ISNULL(...,'') lets an empty size or colour match rows
                        ' stored as NULL.
                        EjecutaSQL("Delete TarifasArticulos Where NArticulo=@NArticulo and ISNULL(Talla,'')=@Talla and ISNULL(Color,'')=@Color", True, Parametros)
                        'Añadir Las nueva tarifas nuevas:
                        For Each Fila In Tabla.Tables(0).Rows
                            ' An empty size or colour is written as DBNull, which keeps the ISNULL
                            ' matching in the delete consistent. Decimal commas in the price are
                            ' turned into dots, so a value such as "12,50" is sent as "12.50".
                            Parametros = {New SqlParameter("@NArticulo", Me.txtCodigo.Text), New SqlParameter("@NTarifa", ExtraeCampo(Fila("NTarifa"))), New SqlParameter("@Talla", IIf(TallaCelda = "", DBNull.Value, TallaCelda)), New SqlParameter("@Color", IIf(ColorCelda = "", DBNull.Value, ColorCelda)), New SqlParameter("@Precio", Replace(ExtraeCampo(Fila("Precio")), ",", "."))}
                            EjecutaSQL("Insert into TarifasArticulos (NArticulo,NTarifa,Talla,Color,Precio) values (@NArticulo,@NTarifa,@Talla,@Color,@Precio)", True, Parametros)
                        Next
                        'Añadir Los nueva precios de coste:=================================================================
                        If TablaPrecios.Rows.Count > 0 Then
                            ' The cost price is only replaced when the source has one. If the
                            ' source has none, the target keeps its own cost. Only the first cost
                            ' row is copied.
                            Parametros = {New SqlParameter("@NArticulo", Me.txtCodigo.Text), New SqlParameter("@Talla", TallaCelda), New SqlParameter("@Color", ColorCelda)}
                            EjecutaSQL("Delete PreciosCosteArticulos Where NArticulo=@NArticulo and ISNULL(Talla,'')=@Talla and ISNULL(Color,'')=@Color", True, Parametros)
                            Parametros = {New SqlParameter("@NArticulo", Me.txtCodigo.Text), New SqlParameter("@Talla", IIf(TallaCelda = "", DBNull.Value, TallaCelda)), New SqlParameter("@Color", IIf(ColorCelda = "", DBNull.Value, ColorCelda)), New SqlParameter("@PrecioCoste", Replace(ExtraeCampo(TablaPrecios.Rows(0).Item("PrecioCoste")), ",", "."))}
                            EjecutaSQL("Insert into PreciosCosteArticulos (NArticulo,Talla,Color,PrecioCoste) values (@NArticulo,@Talla,@Color,@PrecioCoste)", True, Parametros)
                        End If
                    End If
                Next

                ' The grid is rebuilt once, after every selected cell has been written, so that it
                ' shows the new database state.
                GeneraTablaCombinacionesPrecios()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copy needs a selection, a numeric form Tag and an enabled save button. Only the first
    ''' selected cell is recorded, even when several cells are selected.
    ''' </summary>
    Private Sub mnuCopiarPreciosCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopiarPreciosCombinacion.Click
        If Me.dgCombinacionesPrecios.SelectedCells.Count > 0 And IsNumeric(Me.txtCodigo.Tag) And Me.btnGuardar.Enabled Then
            Me.CombinacionPreciosNArticuloCopia = Me.txtCodigo.Text
            Me.CombinacionPreciosTallaCopia = Me.dgCombinacionesPrecios.Rows(Me.dgCombinacionesPrecios.SelectedCells(0).RowIndex).Cells(0).Value
            Me.CombinacionPreciosColorCopia = Me.dgCombinacionesPrecios.Columns(Me.dgCombinacionesPrecios.SelectedCells(0).ColumnIndex).Name
            ' Enabling the paste menu here is what allows paste to be used only after something
            ' has been copied.
            Me.mnuPegarPreciosCombinacion.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds the size labels, so editing is only offered for a data cell, and only the
    ''' first selected cell is used.
    ''' </summary>
    Private Sub mnuModificarDatosCombinacionStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModificarDatosCombinacionStock.Click
        If Me.dgCombinacionesStock.SelectedCells.Count > 0 And IsNumeric(Me.txtCodigo.Tag) And Me.btnGuardar.Enabled Then
            If Me.dgCombinacionesStock.SelectedCells(0).ColumnIndex > 0 Then
                Me.CargarDatosCombinacionStock(Me.dgCombinacionesStock.SelectedCells(0).ColumnIndex, Me.dgCombinacionesStock.SelectedCells(0).RowIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' MostrarTablaEscandallo runs on every toggle, before the single-price and combination-price
    ''' panels are swapped.
    ''' </summary>
    Private Sub rbPrecioUnico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPrecioUnico.CheckedChanged
        MostrarTablaEscandallo()
        If rbPrecioUnico.Checked Then
            Me.gbPrecioUnico.Visible = True
            Me.gbPreciosCombinaciones.Visible = False

        Else
            Me.gbPrecioUnico.Visible = False
            Me.gbPreciosCombinaciones.Visible = True
        End If
    End Sub

    Private Sub txtPrecioCoste_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged
        ' FormatoTextBox formats the box with 6 as its second argument. The tariff table is then
        ' recalculated from the new cost.
        Call FormatoTextBox(sender, 6)
        RecalculaTablaTarifas()

        ' Tariff rows whose cFijarPrecio cell is not true get their operations checked again
        ' against the new cost. Rows with a fixed price are left as they are.
        For Each Fila As DataGridViewRow In Me.dgTarifas.Rows
            If ExtraeCampo(Me.dgTarifas.Rows(Fila.Index).Cells(cFijarPrecio.Index).Value, False) = False Then
                ComprobarOperacionesTarifa(Fila.Index)
            End If
        Next
        ' When the first panel of scPrecios is collapsed, the last-purchase price box simply
        ' follows the cost price.
        If Me.scPrecios.Panel1Collapsed Then
            Me.txtPrecioUltimasCompras.Text = Me.txtPrecioCoste.Text
        End If
    End Sub

    ''' <summary>
    ''' This follows the same rule as the stock grid: only a data cell beyond column 0 opens the
    ''' price editor for its colour column and size row.
    ''' </summary>
    Private Sub mnuModificarPreciosCombinacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModificarPreciosCombinacion.Click
        If Me.dgCombinacionesPrecios.SelectedCells.Count > 0 And IsNumeric(Me.txtCodigo.Tag) And Me.btnGuardar.Enabled Then
            If Me.dgCombinacionesPrecios.SelectedCells(0).ColumnIndex > 0 Then
                Me.CargarDatosCombinacionPrecios(Me.dgCombinacionesPrecios.SelectedCells(0).ColumnIndex, Me.dgCombinacionesPrecios.SelectedCells(0).RowIndex)
            End If
        End If
    End Sub

    Private Sub btnBuscarMatPrima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMatPrima.Click
        Dim Pos As Integer
        Dim Colores As DataGridViewComboBoxCell
        Dim Tabla As DataTable
        Dim Fila As DataRow

        Dim DatosMateriaPrima As clsDatosMateriaPrima
        ' Ending the edit commits any pending cell value before rows are added or moved.
        Me.dgMateriasPrimas.EndEdit()
        Dim frmBuscador As New dlgBuscador
        frmBuscador.Owner = Me
        frmBuscador.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        frmBuscador.ShowDialog()
        ' An empty code means the search dialog was closed without choosing anything. The dialog
        ' is still disposed at the end of the handler.
        If frmBuscador.Codigo <> "" Then
            DatosMateriaPrima = New clsDatosMateriaPrima
            DatosMateriaPrima.CargarDatosDesdeColumna(frmBuscador.Codigo, clsDatosMateriaPrima.ColumnasDatos.NMateriaPrima)
            ' The material is only added when its data loaded, which is shown by an NMateriaPrima
            ' above zero.
            If DatosMateriaPrima.NMateriaPrima > 0 Then
                ' With exactly one row selected, a copy of the new blank row is inserted at the
                ' selected row's index, and the original blank row, now shifted to Pos + 1, is
                ' removed. Pos is then set to the selected row's index minus one, the slot just
                ' above it, so the material lands above the selection. Otherwise the material
                ' stays in the appended row.
                Pos = dgMateriasPrimas.Rows.Add
                If dgMateriasPrimas.SelectedRows.Count = 1 Then
                    dgMateriasPrimas.Rows.InsertCopy(Pos, dgMateriasPrimas.SelectedRows(0).Index)
                    dgMateriasPrimas.Rows.RemoveAt(Pos + 1)
                    Pos = dgMateriasPrimas.SelectedRows(0).Index - 1
                End If
                Me.dgMateriasPrimas.Rows(Pos).Cells(cNMateriaPrima.Name).Value = frmBuscador.Codigo
                Me.dgMateriasPrimas.Rows(Pos).Cells(cNomMateriaPrima.Name).Value = DatosMateriaPrima.Nombre
                Me.dgMateriasPrimas.Rows(Pos).Cells(cUdMateriaPrima.Name).Value = DatosMateriaPrima.NMedida
                Me.dgMateriasPrimas.Rows(Pos).Cells(cReferenciaMP.Name).Value = DatosMateriaPrima.Referencia
                Me.dgMateriasPrimas.Rows(Pos).Cells(cColorMateriaPrima.Name).Value = DatosMateriaPrima.Color
                ' The cost is formatted with the purchase-decimals format of Aplicacion.
                Me.dgMateriasPrimas.Rows(Pos).Cells(cCosteMatPrima.Name).Value = DatosMateriaPrima.PrecioCoste.ToString(Aplicacion.Decimales.DecimCompra)
                ' The colour cell is replaced by a combo box holding the colours of the chosen
                ' material. It is preset to the first colour, or left empty when the material has
                ' none.
                Colores = New DataGridViewComboBoxCell
                Tabla = clsMateriasPrimas.CargarTablaColores(frmBuscador.Codigo)

                For Each Fila In Tabla.Rows
                    Colores.Items.Add(Fila("Color"))
                Next

                If Colores.Items.Count > 0 Then
                    Colores.Value = Colores.Items(0)
                End If

                Me.dgMateriasPrimas.Rows(Pos).Cells(cColorMateriaPrima.Name) = Colores
                ' The raw-material cost totals are summed again after each added row.
                SumarCostesMatPrimas()
            End If
        End If
        frmBuscador.Dispose()
    End Sub

    ''' <summary>
    ''' Each invalid row gets an ErrorText. A missing material or a quantity of zero or less makes
    ''' the result False but checking continues, while a duplicate material-and-colour pair makes
    ''' the function return False at once.
    ''' </summary>
    Private Function ValidarFilasMateriasPrimas() As Boolean
        Dim Res As Boolean = True, Duplicada As Boolean
        For Each Fila As DataGridViewRow In Me.dgMateriasPrimas.Rows
            If Not Fila.IsNewRow Then
                If Not clsMateriasPrimas.ExisteMateriaPrima(Fila.Cells(cNMateriaPrima.Name).Value) Then
                    Fila.ErrorText = "No existe la materia prima especificada."
                    Res = False
                End If
                ' Each row is compared with every other saved row. A row matches when its material
                ' number and colour both match those of a row at a different index.
                For I = 0 To Me.dgMateriasPrimas.Rows.Count - 1
                    If Not Me.dgMateriasPrimas.Rows(I).IsNewRow Then
                        If Fila.Cells(cColorMateriaPrima.Name).Value = Me.dgMateriasPrimas.Item(cColorMateriaPrima.Name, I).Value _
                            And Fila.Cells(cNMateriaPrima.Name).Value = Me.dgMateriasPrimas.Item(cNMateriaPrima.Name, I).Value _
                            And I <> Fila.Index Then
                            Duplicada = True
                        End If
                    End If
                Next
                If Duplicada Then
                    Fila.ErrorText = "Ya existe esta materia prima en la tabla"
                    Return False
                End If
                ' TextoNumerico converts the quantity before the comparison, so an empty or
                ' non-numeric quantity fails this check whenever it converts to zero.
                If TextoNumerico(Fila.Cells(cCantidadMatPrima.Name).Value) <= 0 Then
                    Fila.ErrorText = "La cantidad debe ser mayor de 0."
                    Res = False
                End If
            End If
        Next

        ValidarFilasMateriasPrimas = Res
    End Function

    Private Sub dgMateriasPrimas_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMateriasPrimas.CellClick

    End Sub
End Class
