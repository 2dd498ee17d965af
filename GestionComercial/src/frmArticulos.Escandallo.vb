' Works out an article's cost from an escandallo, a cost breakdown whose rows add either a fixed
' amount per unit or a percentage. It does this over two grids: dgEscandallo for a single article
' and dgEscandalloVarios for a quantity of it. Choosing a group in cbEscandallo puts the price
' panel into escandallo mode, loads the grid columns, fills txtPrecioCosteEscandallo from
' last-purchase and raw-material costs, and recalculates. Editing that text box or a grid cell
' triggers the matching recalculation again, and each row's kind is looked up in
' CaracteristicasEspecialesEscandallo by code and TipoProducto on every pass. Both grids share the
' textoDgEscandallo editor field, and the file also validates the customer references grid.
Imports System.Drawing.Printing
Imports TextBoxConFormatoVB
Imports GestionComercial.ModuloComun
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks dgEscandallo top to bottom, keeping a running cost that starts at
    ''' txtPrecioCosteEscandallo, and writes the final total into txtPrecioCoste. Row order matters
    ''' because each non-raw-material percentage applies to the total built so far. Example with a
    ''' base of 10: a Unidades row with value 2 and quantity 3 makes it 16. A following 10% row with
    ''' quantity 1 then adds 1.6, making 17.6. A 5% raw-material row with quantity 2 adds 10*5/100*2
    ''' = 1.
    ''' </summary>
    Private Sub RecalcularEscandallo()
        Dim dtEscandallo = New DataSet
        Dim precioBaseEscandallo As Double = TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False)
        Dim subtotal As Double
        Dim cantUnidades As Double
        Dim porcentaje As Double
        Dim tipoDato
        Dim sobreMateriaPrima
        ' Rows with no CaracteristicasEspecialesEscandallo record, or with a TipoDato matching
        ' neither enum value, add nothing and keep their cells unchanged.
        For Each fila As DataGridViewRow In dgEscandallo.Rows
            ' Quotes in the row code and product type are doubled so each stays a single SQL
            ' literal; the same DataSet is refilled for every row, and only its first row is read.
            ConsultaSQL("Select * from CaracteristicasEspecialesEscandallo where codigo='" & Replace(Convert.ToString(fila.Cells(Me.cCodEscandallo.Name).Value), "'", "''") & "' and tipoproducto='" & Replace(Convert.ToString(TipoProducto), "'", "''") & "'", dtEscandallo)
            If dtEscandallo.Tables(0).Rows.Count > 0 Then
                tipoDato = ExtraeCampo(dtEscandallo.Tables(0).Rows(0).Item("TipoDato"), 0, "dd/MM/yy")
                If tipoDato = TipoDatoUnidadesEscandallo.Unidades Then
                    cantUnidades = TextoNumerico(fila.Cells(Me.cCantidadEsc.Name).Value, "0", -1, False)
                    subtotal = TextoNumerico(fila.Cells(Me.cValorEscandallo.Name).Value, "0", -1, False)
                    precioBaseEscandallo += subtotal * cantUnidades
                    ' The subtotal cell holds the running total after this row, not the row's own
                    ' amount; the value cell stays as typed because it is the input here.
                    fila.Cells(Me.cSubtotal.Name).Value = Format(precioBaseEscandallo, "0.0000")
                ElseIf tipoDato = TipoDatoUnidadesEscandallo.Porcentaje Then
                    sobreMateriaPrima = ExtraeCampo(dtEscandallo.Tables(0).Rows(0).Item("SobreMateriaPrima"), False, "dd/MM/yy")
                    If sobreMateriaPrima = True Then
                        cantUnidades = TextoNumerico(fila.Cells(Me.cCantidadEsc.Name).Value, "0", -1, False)
                        porcentaje = TextoNumerico(fila.Cells(Me.cPorcentajeEscandallo.Name).Value, "0", -1, False)
                        ' Raw-material percentages always use the escandallo base cost from the
                        ' text box, not the running total, so earlier rows do not compound into
                        ' them.
                        subtotal = TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False) * porcentaje / 100
                        precioBaseEscandallo += subtotal * cantUnidades
                        ' For percentage rows the value cell is an output, overwritten with the
                        ' computed amount per unit at four decimals.
                        fila.Cells(Me.cValorEscandallo.Name).Value = Format(subtotal, "0.0000")
                        fila.Cells(Me.cSubtotal.Name).Value = Format(precioBaseEscandallo, "0.0000")
                    ElseIf sobreMateriaPrima = False Then
                        cantUnidades = TextoNumerico(fila.Cells(Me.cCantidadEsc.Name).Value, "0", -1, False)
                        porcentaje = TextoNumerico(fila.Cells(Me.cPorcentajeEscandallo.Name).Value, "0", -1, False)
                        ' Here the percentage applies to the running total, so moving this row up
                        ' or down changes the result.
                        subtotal = precioBaseEscandallo * porcentaje / 100
                        precioBaseEscandallo += subtotal * cantUnidades
                        fila.Cells(Me.cValorEscandallo.Name).Value = Format(subtotal, "0.0000")
                        fila.Cells(Me.cSubtotal.Name).Value = Format(precioBaseEscandallo, "0.0000")
                    End If
                End If
            End If
        Next
        ' Only the final figure uses the purchase decimals setting; the intermediate grid cells
        ' always show four decimals.
        txtPrecioCoste.Text = Format(precioBaseEscandallo, Aplicacion.Decimales.DecimCompra)
    End Sub
    ''' <summary>
    ''' Same running-total walk as RecalcularEscandallo, but over dgEscandalloVarios, and the result
    ''' stays in the grid rather than going to txtPrecioCoste.
    ''' </summary>
    Private Sub RecalcularEscandalloVariosDG()
        Dim dtEscandallo = New DataSet
        ' The start is the cost times the quantity, so with cost 10 and quantity 5 the walk begins
        ' at 50.
        Dim precioBaseEscandallo As Double = TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False) * TextoNumerico(txtCantidadVariosEscandallo.Text, "0", -1, False)
        Dim subtotal As Double
        Dim cantUnidades As Double
        Dim porcentaje As Double
        Dim tipoDato
        Dim sobreMateriaPrima
        For Each fila As DataGridViewRow In dgEscandalloVarios.Rows
            ConsultaSQL("Select * from CaracteristicasEspecialesEscandallo where codigo='" & Replace(Convert.ToString(fila.Cells(Me.cCodEscandalloVarios.Name).Value), "'", "''") & "' and tipoproducto='" & Replace(Convert.ToString(TipoProducto), "'", "''") & "'", dtEscandallo)
            If dtEscandallo.Tables(0).Rows.Count > 0 Then
                tipoDato = ExtraeCampo(dtEscandallo.Tables(0).Rows(0).Item("TipoDato"), 0, "dd/MM/yy")
                If tipoDato = TipoDatoUnidadesEscandallo.Unidades Then
                    cantUnidades = TextoNumerico(fila.Cells(Me.cCantidadEscandalloVarios.Name).Value, "0", -1, False)
                    subtotal = TextoNumerico(fila.Cells(Me.cValorEscandalloVarios.Name).Value, "0", -1, False)
                    precioBaseEscandallo += subtotal * cantUnidades
                    fila.Cells(Me.cSubtotalEscandalloVarios.Name).Value = Format(precioBaseEscandallo, "0.0000")
                ElseIf tipoDato = TipoDatoUnidadesEscandallo.Porcentaje Then
                    sobreMateriaPrima = ExtraeCampo(dtEscandallo.Tables(0).Rows(0).Item("SobreMateriaPrima"), False, "dd/MM/yy")
                    If sobreMateriaPrima = True Then
                        cantUnidades = TextoNumerico(fila.Cells(Me.cCantidadEscandalloVarios.Name).Value, "0", -1, False)
                        porcentaje = TextoNumerico(fila.Cells(Me.cPorcentajeEscandalloVarios.Name).Value, "0", -1, False)
                        ' Unlike the starting base, this uses the unit cost without the quantity,
                        ' so 5% with quantity 2 adds 10*5/100*2 = 1 whatever
                        ' txtCantidadVariosEscandallo holds.
                        subtotal = TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False) * porcentaje / 100
                        precioBaseEscandallo += subtotal * cantUnidades
                        fila.Cells(Me.cValorEscandalloVarios.Name).Value = Format(subtotal, "0.0000")
                        fila.Cells(Me.cSubtotalEscandalloVarios.Name).Value = Format(precioBaseEscandallo, "0.0000")
                    ElseIf sobreMateriaPrima = False Then
                        cantUnidades = TextoNumerico(fila.Cells(Me.cCantidadEscandalloVarios.Name).Value, "0", -1, False)
                        porcentaje = TextoNumerico(fila.Cells(Me.cPorcentajeEscandalloVarios.Name).Value, "0", -1, False)
                        subtotal = precioBaseEscandallo * porcentaje / 100
                        precioBaseEscandallo += subtotal * cantUnidades
                        fila.Cells(Me.cValorEscandalloVarios.Name).Value = Format(subtotal, "0.0000")
                        fila.Cells(Me.cSubtotalEscandalloVarios.Name).Value = Format(precioBaseEscandallo, "0.0000")
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Switches the price area between direct cost entry and escandallo mode, where txtPrecioCoste
    ''' becomes read-only and is filled by the recalculation.
    ''' </summary>
    Private Sub cbEscandallo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEscandallo.SelectedIndexChanged
        ' Index 0 (or no selection) means no escandallo, so the panel is collapsed and the cost
        ' box becomes editable again.
        If cbEscandallo.SelectedIndex <= 0 Then
            gbCosteEscandallo.Visible = False
            scPrecios.Panel1Collapsed = True
            txtPrecioCoste.BackColor = Color.White
            txtPrecioCoste.ReadOnly = False
            btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
            lbTipoEscandallo.Visible = False
            lbTipoEscandallo.Tag = ""
        ElseIf TextoNumerico(cbEscandallo.SelectedValue.ToString, "0", -1, False) <> "0" Then
            lbTipoEscandallo.Visible = True
            txtPrecioCoste.BackColor = Color.LightYellow
            txtPrecioCoste.ReadOnly = True
            ' Expanding the panel before RecalculaPrecioCosteEscandallo runs matters. Its write to
            ' txtPrecioCosteEscandallo fires TextChanged, which recalculates the grid only while
            ' the panel is expanded, and otherwise copies the text straight into txtPrecioCoste.
            scPrecios.Panel1Collapsed = False
            ' With per size/colour prices chosen, the single cost group box stays hidden even in
            ' escandallo mode.
            If rbPrecioTallaColor.Checked Then
                gbCosteEscandallo.Visible = False
            Else
                gbCosteEscandallo.Visible = True
            End If

            'Comprobamos si el escandallo seleccionado es sobre el coste de las ultimas compras
            'o sobre el precio de las materias primas
            Dim costeEsc As New DataSet
            ConsultaSQL("Select CostePrecioCompra from GruposEscandallos where Codigo='" & Replace(Convert.ToString(cbEscandallo.SelectedValue), "'", "''") & "'", costeEsc)
            If costeEsc.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(costeEsc.Tables(0).Rows(0).Item("CostePrecioCompra"), True, "dd/MM/yy") = True Then
                    btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
                    lbTipoEscandallo.Text = "Escandallo sobre Precio Últimas compras más Coste M. P."
                    ' The Tag holds a code, UltimasCompras or MP, for the basis in use, set
                    ' alongside the label text.
                    lbTipoEscandallo.Tag = "UltimasCompras"
                Else
                    btnPrecioUltimasCompras.Text = "Precio Materias Primas"
                    lbTipoEscandallo.Text = "Escandallo sobre Coste Materias Primas"
                    lbTipoEscandallo.Tag = "MP"
                End If
            Else
                btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
                lbTipoEscandallo.Visible = False
            End If
            ' Columns and the combinations table are loaded before recalculating so the grids hold
            ' this group's rows; the final cost refresh then triggers one more recalculation
            ' through TextChanged.
            CargarColumnasEscandallo()
            CargarColumnasEscandalloVarios()
            GeneraTablaCombinacionesEscandallo()
            RecalcularEscandallo()
            RecalculaPrecioCosteEscandallo()
        Else
            gbCosteEscandallo.Visible = False
            scPrecios.Panel1Collapsed = True
            txtPrecioCoste.BackColor = Color.White
            txtPrecioCoste.ReadOnly = False
            btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
            lbTipoEscandallo.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' When the user types an amount in the value cell of a percentage row, back-computes the
    ''' percentage. The recalculation that follows then rebuilds the amount from that percentage,
    ''' after it was formatted with the purchase decimals, so the shown amount can shift slightly
    ''' through rounding.
    ''' </summary>
    Private Sub dgEscandallo_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEscandallo.CellEndEdit
        If Not textoDgEscandallo Is Nothing Then
            ' Removing the handler added in EditingControlShowing keeps handlers from piling up on
            ' the editing control, which is held in the shared textoDgEscandallo field.
            RemoveHandler textoDgEscandallo.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        Dim valorPorcentaje As Double
        Dim valorPrevio As Double
        Dim tipoDato
        Dim sobreMateriaPrima
        Dim valor As Double
        Dim nombreColumna As String = dgEscandallo.Columns(e.ColumnIndex).Name
        If nombreColumna = Me.cValorEscandallo.Name Then
            'Comprobamos si se trata de un valor en porcentaje
            Dim dtEscandallo = New DataSet
            ConsultaSQL("Select * from CaracteristicasEspecialesEscandallo where codigo='" & Replace(Convert.ToString(dgEscandallo.Rows(e.RowIndex).Cells(Me.cCodEscandallo.Name).Value), "'", "''") & "' and tipoproducto='" & Replace(Convert.ToString(TipoProducto), "'", "''") & "'", dtEscandallo)
            If dtEscandallo.Tables(0).Rows.Count > 0 Then
                tipoDato = ExtraeCampo(dtEscandallo.Tables(0).Rows(0).Item("TipoDato"), 0, "dd/MM/yy")
                If tipoDato = TipoDatoUnidadesEscandallo.Porcentaje Then
                    sobreMateriaPrima = ExtraeCampo(dtEscandallo.Tables(0).Rows(0).Item("SobreMateriaPrima"), False, "dd/MM/yy")
                    If sobreMateriaPrima = True Then
                        valor = TextoNumerico(dgEscandallo.Rows(e.RowIndex).Cells(Me.cValorEscandallo.Name).Value, "0", -1, False)
                        ' Example: base cost 10 and amount 0.5 give 5%. A zero base cost does not
                        ' throw with Double division, but it yields an infinite or NaN percentage.
                        valorPorcentaje = valor * 100 / TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False)
                        dgEscandallo.Rows(e.RowIndex).Cells(Me.cPorcentajeEscandallo.Name).Value = Format(valorPorcentaje, Aplicacion.Decimales.DecimCompra)
                    ElseIf sobreMateriaPrima = False Then
                        ' The first row's percentage is relative to the escandallo base cost;
                        ' later rows use the previous row's subtotal cell, which is the running
                        ' total written by the last recalculation.
                        If e.RowIndex = 0 Then
                            valorPrevio = TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False)
                        Else
                            valorPrevio = CDbl(dgEscandallo.Rows(e.RowIndex - 1).Cells(Me.cSubtotal.Name).Value)
                        End If
                        valor = TextoNumerico(dgEscandallo.Rows(e.RowIndex).Cells(Me.cValorEscandallo.Name).Value, "0", -1, False)
                        valorPorcentaje = valor * 100 / valorPrevio
                        dgEscandallo.Rows(e.RowIndex).Cells(Me.cPorcentajeEscandallo.Name).Value = Format(valorPorcentaje, Aplicacion.Decimales.DecimCompra)
                    End If
                End If
            End If
        End If
        ' Runs after any cell edit, not only value edits, so quantity and percentage changes also
        ' update subtotals and txtPrecioCoste.
        RecalcularEscandallo()
    End Sub
    ''' <summary>
    ''' Mirrors dgEscandallo_CellEndEdit for the multi-quantity grid, ending with
    ''' RecalcularEscandalloVariosDG instead.
    ''' </summary>
    Private Sub dgEscandalloVarios_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEscandalloVarios.CellEndEdit
        If Not textoDgEscandallo Is Nothing Then
            RemoveHandler textoDgEscandallo.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        Dim valorPorcentaje As Double
        Dim valorPrevio As Double
        Dim tipoDato
        Dim sobreMateriaPrima
        Dim valor As Double
        Dim nombreColumna As String = dgEscandalloVarios.Columns(e.ColumnIndex).Name
        If nombreColumna = Me.cValorEscandalloVarios.Name Then
            'Comprobamos si se trata de un valor en porcentaje
            Dim dtEscandallo = New DataSet
            ConsultaSQL("Select * from CaracteristicasEspecialesEscandallo where codigo='" & Replace(Convert.ToString(dgEscandalloVarios.Rows(e.RowIndex).Cells(Me.cCodEscandalloVarios.Name).Value), "'", "''") & "' and tipoproducto='" & Replace(Convert.ToString(TipoProducto), "'", "''") & "'", dtEscandallo)
            If dtEscandallo.Tables(0).Rows.Count > 0 Then
                tipoDato = ExtraeCampo(dtEscandallo.Tables(0).Rows(0).Item("TipoDato"), 0, "dd/MM/yy")
                If tipoDato = TipoDatoUnidadesEscandallo.Porcentaje Then
                    sobreMateriaPrima = ExtraeCampo(dtEscandallo.Tables(0).Rows(0).Item("SobreMateriaPrima"), False, "dd/MM/yy")
                    If sobreMateriaPrima = True Then
                        valor = TextoNumerico(dgEscandalloVarios.Rows(e.RowIndex).Cells(Me.cValorEscandalloVarios.Name).Value, "0", -1, False)
                        valorPorcentaje = valor * 100 / TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False)
                        dgEscandalloVarios.Rows(e.RowIndex).Cells(Me.cPorcentajeEscandalloVarios.Name).Value = Format(valorPorcentaje, Aplicacion.Decimales.DecimCompra)
                    ElseIf sobreMateriaPrima = False Then
                        If e.RowIndex = 0 Then
                            ' The first row's reference is cost times quantity, the same start
                            ' RecalcularEscandalloVariosDG uses, so the back-computed percentage
                            ' matches the forward calculation.
                            valorPrevio = TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False) * TextoNumerico(txtCantidadVariosEscandallo.Text, "0", -1, False)
                        Else
                            valorPrevio = CDbl(dgEscandalloVarios.Rows(e.RowIndex - 1).Cells(Me.cSubtotalEscandalloVarios.Name).Value)
                        End If
                        valor = TextoNumerico(dgEscandalloVarios.Rows(e.RowIndex).Cells(Me.cValorEscandalloVarios.Name).Value, "0", -1, False)
                        valorPorcentaje = valor * 100 / valorPrevio
                        dgEscandalloVarios.Rows(e.RowIndex).Cells(Me.cPorcentajeEscandalloVarios.Name).Value = Format(valorPorcentaje, Aplicacion.Decimales.DecimCompra)
                    End If
                End If
            End If
        End If
        RecalcularEscandalloVariosDG()
    End Sub
    ''' <summary>
    ''' Only the value, percentage and quantity columns get the numeric TextChanged handler. The
    ''' column is taken from the first selected cell, and autocomplete is turned off on the editor.
    ''' </summary>
    Private Sub dgEscandallo_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgEscandallo.EditingControlShowing
        If dgEscandallo.SelectedCells.Count > 0 Then
            Dim nombreColumna As String = dgEscandallo.Columns(dgEscandallo.SelectedCells(0).ColumnIndex).Name
            If nombreColumna = Me.cValorEscandallo.Name OrElse nombreColumna = Me.cPorcentajeEscandallo.Name OrElse nombreColumna = Me.cCantidadEsc.Name Then
                ' A cast assignment of the editing control; CellEndEdit relies on this field to
                ' detach the same handler.
                textoDgEscandallo = e.Control
                textoDgEscandallo.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgEscandallo.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    Private Sub dgEscandalloVarios_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgEscandalloVarios.EditingControlShowing
        If dgEscandalloVarios.SelectedCells.Count > 0 Then
            Dim nombreColumna As String = dgEscandalloVarios.Columns(dgEscandalloVarios.SelectedCells(0).ColumnIndex).Name
            If nombreColumna = Me.cValorEscandalloVarios.Name OrElse nombreColumna = Me.cPorcentajeEscandalloVarios.Name OrElse nombreColumna = Me.cCantidadEscandalloVarios.Name Then
                textoDgEscandallo = e.Control
                textoDgEscandallo.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgEscandallo.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' With the panel expanded the grid recalculation sets txtPrecioCoste; with it collapsed there
    ''' is no escandallo, so the entered cost is copied across unchanged.
    ''' </summary>
    Private Sub txtPrecioCosteEscandallo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecioCosteEscandallo.TextChanged
        FormatoTextBox(txtPrecioCosteEscandallo, 6)
        If Not scPrecios.Panel1Collapsed Then RecalcularEscandallo() Else txtPrecioCoste.Text = txtPrecioCosteEscandallo.Text
    End Sub
    ''' <summary>
    ''' Both radio-button handlers just redraw the escandallo table through MostrarTablaEscandallo.
    ''' </summary>
    Private Sub rbEscandalloUnico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MostrarTablaEscandallo()
    End Sub
    Private Sub rbCombinacionEscandallo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MostrarTablaEscandallo()
    End Sub
    Private Sub btnPrecioUltimasCompras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrecioUltimasCompras.Click
        RecalculaPrecioCosteEscandallo()
    End Sub
    ''' <summary>
    ''' Sets txtPrecioCosteEscandallo from the group's cost basis; the write fires its TextChanged
    ''' and so recalculates dgEscandallo when the panel is expanded. Example, purchase based: last
    ''' purchases 8 plus raw materials 2 give 10; otherwise only the 2 is used.
    ''' </summary>
    Private Sub RecalculaPrecioCosteEscandallo()
        Dim costeEsc As New DataSet
        ' Index 0 is the no-escandallo entry and leaves the cost untouched.
        If Not cbEscandallo.SelectedIndex = 0 Then
            'Comprobamos si el escandallo seleccionado es sobre el coste de las ultimas compras
            'o sobre el precio de las materias primas
            ConsultaSQL("Select CostePrecioCompra from GruposEscandallos where Codigo='" & Replace(Convert.ToString(cbEscandallo.SelectedValue), "'", "''") & "'", costeEsc)
            If costeEsc.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(costeEsc.Tables(0).Rows(0).Item("CostePrecioCompra"), True, "dd/MM/yy") = True Then
                    txtPrecioCosteEscandallo.Text = Format(TextoNumerico(txtPrecioUltimasCompras.Text, "0", -1, False) + TextoNumerico(txtPrecioCosteMP.Text, "0", -1, False), Aplicacion.Decimales.DecimCompra)
                Else
                    txtPrecioCosteEscandallo.Text = Format(CDbl(TextoNumerico(txtPrecioCosteMP.Text, "0", -1, False)), Aplicacion.Decimales.DecimCompra)
                End If
            Else
                ' If the group code is not in GruposEscandallos, falls back to the purchase-based
                ' sum, but only once txtCodigo holds a non-zero number.
                If TextoNumerico(txtCodigo.Text, "0", -1, False) <> 0 Then
                    txtPrecioCosteEscandallo.Text = Format(TextoNumerico(txtPrecioUltimasCompras.Text, "0", -1, False) + TextoNumerico(txtPrecioCosteMP.Text, "0", -1, False), Aplicacion.Decimales.DecimCompra)
                End If
            End If
        End If
    End Sub
    'Tablas de Referencias de Clientes, puede ser llamada desde varios formularios
    Private Sub dgReferenciasClientes_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgReferenciasClientes.RowValidating
        ' Validation is skipped while the references are being loaded, and for the blank new-row
        ' placeholder.
        If Not referenciasCargadas Then Exit Sub
        If dgReferenciasClientes.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim dupli As Boolean
        ' Compares column 0 of the edited row with every other row; an empty value never counts as
        ' a duplicate, and the loop scans all rows without stopping early.
        For k As Integer = 0 To dgReferenciasClientes.Rows.Count - 1
            If CStr(dgReferenciasClientes(0, e.RowIndex).Value) <> "" And dgReferenciasClientes(0, e.RowIndex).Value = dgReferenciasClientes(0, k).Value And k <> e.RowIndex Then
                dupli = True
            End If
        Next
        If dupli Then
            MsgBox("Ya existe una entrada para este cliente", MsgBoxStyle.Exclamation)
            ' Cancelling keeps focus on the row until the customer is changed.
            e.Cancel = True
        Else
            Dim dtClient As New DataSet
            ' The customer is looked up by the number in column 0; on a match the number and name
            ' columns are refilled from the Clientes row.
            ConsultaSQL("SELECT * FROM Clientes WHERE NCLiente='" & Replace(Convert.ToString(dgReferenciasClientes(0, e.RowIndex).Value), "'", "''") & "'", dtClient)
            If dtClient.Tables(0).Rows.Count > 0 Then
                dgReferenciasClientes(cNClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(dtClient.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                dgReferenciasClientes(cClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(dtClient.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                MsgBox("Debe indicar un cliente valido.", MsgBoxStyle.Information)
                ' An unknown customer, an empty one included if no Clientes row has that number,
                ' blocks leaving the row.
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub dgReferenciasClientes_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasClientes.CellClick
        ' Starts editing on a single click, with the cell's text selected, instead of needing a
        ' second click or a keystroke.
        dgReferenciasClientes.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' CaracteristicasEspecialesEscandallo.TipoDato as dlgCamposEscandallo saves it (the index of
    ''' its cbTipo): 0 a fixed value per unit, 1 a percentage.
    ''' </summary>
    Private Enum TipoDatoUnidadesEscandallo As Integer
        ''' <summary>
        ''' Both recalculations and both CellEndEdit handlers compare TipoDato against these two
        ''' values only.
        ''' </summary>
        Unidades = 0
        Porcentaje = 1
    End Enum
End Class
