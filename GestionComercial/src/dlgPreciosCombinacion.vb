''' <summary>
''' Lets the user edit, for one article combination, a grid of sale prices per tariff, keeping each
''' row's net price, price with tax, money margin and percentage margin consistent with the cost
''' typed in txtPrecioCoste. Editing one of those four cells recomputes the others in that row, then
''' reapplies the DetalleTarifas rules to every other row not marked in cFijarPrecio. Changing the
''' cost recomputes the margins of all rows and then reapplies the rules to every such unfixed row.
''' The public N* fields, ValorIVA and TipoCalculoBeneficio are read during every recalculation, so
''' the caller sets them before the user starts editing. Grid values are stored as formatted strings
''' and parsed back with TextoNumerico at each step.
''' </summary>
Public Class dlgPreciosCombinacion
    ''' <summary>
    ''' Article, family, subfamily, category, quality and season codes that
    ''' ComprobarOperacionesTarifa compares with CodigoEleccion in DetalleTarifas to decide which
    ''' rules apply to this combination.
    ''' </summary>
    Public NArticulo, NFamilia, NSubfamilia, NCategoria, NCalidad, NTemporada As String
    ''' <summary>
    ''' Tax percentage: a net price of 100 with the default 16 becomes 116 with tax.
    ''' </summary>
    Public ValorIVA As Decimal = 16
    ''' <summary>
    ''' 1 means percentage margin is computed over cost; any other value computes it over the sale
    ''' price.
    ''' </summary>
    Public TipoCalculoBeneficio As Integer
    Private textoDgReferencias As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Editing text box of the numeric cell being edited, kept so its TextChanged handler can be
    ''' detached when editing ends.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub dgTarifas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTarifas.CellClick
        dgTarifas.BeginEdit(True)
    End Sub
    Private Sub dgTarifas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTarifas.CellEndEdit
        'Alternative text box's TextChanged handler.
        If EditingControlNum IsNot Nothing Then
            ' The grid reuses one editing control for many cells, so the handler added in
            ' EditingControlShowing is removed here; otherwise handlers would pile up and
            ' FormatoTextBox would run several times per keystroke.
            RemoveHandler EditingControlNum.TextChanged,
             New EventHandler(AddressOf editingControlNum_TextChanged)
        End If

        Dim Col As String = dgTarifas.Columns(e.ColumnIndex).Name

        'Cuando el precio cambia , el Beneficio Divisa se mantiene , el beneficio % y Precio en Divisa cambia
        If Col = cBeneficioDivisaTarifa.Name Then
            ' Money margin edited: the price becomes cost plus margin, then the tax price is
            ' derived from that new price, so the order of these two calls matters.
            CalcularPrecioFilaTarifasCoste(e.RowIndex)
            CalcularPrecioConIVAFilaTarifas(e.RowIndex)

        ElseIf Col = cBeneficioPorcTarifa.Name Then
            ' Percentage margin edited: price and money margin come from the percentage before the
            ' tax price is refreshed from the new price.
            CalcularPrecioFilaTarifasCoste2(e.RowIndex)
            CalcularPrecioConIVAFilaTarifas(e.RowIndex)
        ElseIf Col = cPrecioTarifa.Name Then

            ' Net price edited: the tax price and both margins follow from it.
            CalcularPrecioConIVAFilaTarifas(e.RowIndex)
            CalcularBeneficioFilaTarifas(e.RowIndex)
        ElseIf Col = cPrecioConIVATarifa.Name Then
            ' Price with tax edited: the net price is derived first because
            ' CalcularBeneficioFilaTarifas reads the net price cell.
            CalcularPrecioFilaTarifas(e.RowIndex)
            CalcularBeneficioFilaTarifas(e.RowIndex)
        End If

        'comprueba el tipo de calculo que hay que hacerle al precio de la tarifa deacuerdo con las reglas definidas para este artículo
        If dgTarifas.Columns(e.ColumnIndex).Name = cBeneficioDivisaTarifa.Name Or dgTarifas.Columns(e.ColumnIndex).Name = cBeneficioPorcTarifa.Name Or dgTarifas.Columns(e.ColumnIndex).Name = cPrecioTarifa.Name Or dgTarifas.Columns(e.ColumnIndex).Name = cPrecioConIVATarifa.Name Then
            ' Rules are reapplied to the other rows, since a rule may base one tariff on another
            ' tariff's price; the edited row keeps the value the user typed, and rows whose
            ' cFijarPrecio reads as True are left as they are.
            For Each fila As DataGridViewRow In dgTarifas.Rows
                If fila.Index <> e.RowIndex And ExtraeCampo(dgTarifas.Rows(fila.Index).Cells(cFijarPrecio.Index).Value, False, "dd/MM/yy") = False Then
                    ComprobarOperacionesTarifa(fila.Index)
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Writes both margin cells from the current net price and cost. For example, cost 80 and price
    ''' 100 give a money margin of 20 and 25.00 % over cost (type 1) or 20.00 % over price.
    ''' </summary>
    Private Sub CalcularBeneficioFilaTarifas(ByVal Fila As Integer)
        'Calcula los campos de beneficio en dinero y porcentual de una tarifa
        Dim Coste As Decimal = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
        Dim Precio As Decimal = TextoNumerico(dgTarifas.Item(cPrecioTarifa.Name, Fila).Value, "0", -1, False)

        Dim BDinero As Decimal = Precio - Coste
        Dim BPorc As Decimal
        If TipoCalculoBeneficio = 1 Then
            'Sobre el coste
            If Coste <> 0 Then
                ' A zero cost or zero price gives a 0 % margin instead of dividing by zero.
                BPorc = ((Precio - Coste) / Coste) * 100
            Else
                BPorc = 0
            End If
        Else
            'Sobre el pvp
            If Precio <> 0 Then
                BPorc = ((Precio - Coste) / Precio) * 100
            Else
                BPorc = 0
            End If
        End If

        ' Money margin uses the application's sale-price decimal format; the percentage always has
        ' two decimals.
        dgTarifas.Item(cBeneficioDivisaTarifa.Name, Fila).Value = BDinero.ToString(Aplicacion.Decimales.DecimVenta)
        dgTarifas.Item(cBeneficioPorcTarifa.Name, Fila).Value = BPorc.ToString("0.00")
    End Sub

    Private Sub CalcularPrecioConIVAFilaTarifas(ByVal Fila As Integer)
        Dim Tablas As New DataTable
        Dim Precio As Decimal = TextoNumerico(dgTarifas.Item(cPrecioTarifa.Name, Fila).Value, "0", -1, False)
        Dim PrecioIVA As New Decimal
        ' Net 100 with ValorIVA 16 gives 100 × 1.16 = 116.
        PrecioIVA = Precio * (1 + (ValorIVA / 100))
        dgTarifas.Item(cPrecioConIVATarifa.Name, Fila).Value = PrecioIVA.ToString(Aplicacion.Decimales.DecimVenta)
    End Sub
    Private Sub CalcularPrecioFilaTarifas(ByVal Fila As Integer)
        Dim Tablas As New DataTable
        Dim PrecioIVA As Decimal = TextoNumerico(dgTarifas.Item(cPrecioConIVATarifa.Name, Fila).Value, "0", -1, False)
        Dim Precio As Decimal

        ' The divisor is zero only when ValorIVA is -100; the price is then set to 0.
        If (1 + (ValorIVA / 100)) <> 0 Then
            ' Inverse of the tax step: 116 / 1.16 gives back 100.
            Precio = PrecioIVA / (1 + (ValorIVA / 100))
        Else
            Precio = 0
        End If

        dgTarifas.Item(cPrecioTarifa.Name, Fila).Value = Precio.ToString(Aplicacion.Decimales.DecimVenta)
    End Sub
    ''' <summary>
    ''' Used when the money margin is edited: price = cost + margin, then the percentage is
    ''' recomputed from that price. For example, cost 80 and margin 20 give price 100 and 25.00 %
    ''' over cost or 20.00 % over price.
    ''' </summary>
    Private Sub CalcularPrecioFilaTarifasCoste(ByVal Fila As Integer)
        Dim Tablas As New DataTable
        Dim Coste As Decimal = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
        Dim BenDinero As Decimal = TextoNumerico(dgTarifas.Item(cBeneficioDivisaTarifa.Name, Fila).Value, "0", -1, False)
        Dim Precio As Decimal = Coste + BenDinero
        dgTarifas.Item(cPrecioTarifa.Name, Fila).Value = Precio.ToString(Aplicacion.Decimales.DecimVenta)
        'calcula el Beneficio en % segun el precio calculado anteriormente
        Dim BPorc As Decimal
        If TipoCalculoBeneficio = 1 Then
            'Sobre el coste
            If Coste <> 0 Then
                BPorc = ((Precio - Coste) / Coste) * 100
            Else
                BPorc = 0
            End If
        Else
            'Sobre el pvp
            If Precio <> 0 Then
                BPorc = ((Precio - Coste) / Precio) * 100
            Else
                BPorc = 0
            End If
        End If

        dgTarifas.Item(cBeneficioPorcTarifa.Name, Fila).Value = BPorc.ToString("0.00")
    End Sub
    ''' <summary>
    ''' Used when the percentage margin is edited: it derives the price, then the money margin. With
    ''' cost 80 and 20 %, over cost gives 80 × 1.20 = 96; over price gives 8000 / 80 = 100.
    ''' </summary>
    Private Sub CalcularPrecioFilaTarifasCoste2(ByVal Fila As Integer)
        Dim Tablas As New DataTable
        Dim Coste As Decimal = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
        Dim BenPorc As Decimal = TextoNumerico(dgTarifas.Item(cBeneficioPorcTarifa.Name, Fila).Value, "0", -1, False)
        Dim Precio As Decimal
        'Calcula el Precio y el Beneficio en dinero segun el Beneficio Porcentual
        If TipoCalculoBeneficio = 1 Then
            'Sobre el coste
            Precio = ((Coste * BenPorc) / 100) + Coste
        Else
            'Sobre el pvp
            If BenPorc = 100 Then
                ' A 100 % margin over the sale price has no finite price, so 0 is written instead
                ' of dividing by zero.
                Precio = 0
            Else
                Precio = (100 * Coste) / (100 - BenPorc)
            End If
        End If

        dgTarifas.Item(cPrecioTarifa.Name, Fila).Value = Precio.ToString(Aplicacion.Decimales.DecimVenta)
        dgTarifas.Item(cBeneficioDivisaTarifa.Name, Fila).Value = (Precio - Coste).ToString(Aplicacion.Decimales.DecimVenta)
    End Sub
    Private Sub dgTarifas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTarifas.EditingControlShowing
        'Referencia a la celda   

        If dgTarifas.SelectedCells.Count > 0 Then
            Select Case dgTarifas.SelectedCells(0).ColumnIndex


                ' Only the five numeric price and margin columns get the formatting handler. The
                ' column is taken from the first selected cell rather than from the event
                ' arguments.
                Case cPrecioTarifa.Index, cPrecioConIVATarifa.Index, cBeneficioDivisaTarifa.Index, cBeneficioPorcTarifa.Index, cPrecioOfertaTarifa.Index

                    EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                    ' Detached again in dgTarifas_CellEndEdit.
                    AddHandler EditingControlNum.TextChanged, New EventHandler(AddressOf editingControlNum_TextChanged)
            End Select
        End If
    End Sub
    Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'SE SUPONE QUE AQUI SE PUEDE CONTROLAR QUE NO SE METAN LETRAS O SIMBOLOS
        'HA SIDO NECESARIO ESTA OPCION YA QUE CAPTURA LA PULSACION DE LA TECLA ANTES DE PINTAR EN In INICIAL DE ENVENTO
        'TOMADO DESDE EL DESIGNNER
        'Referencia con la celda
        FormatoTextBox(sender, 6)

    End Sub
    Private Sub txtPrecioCoste_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged
        ' After the cost is formatted, the existing prices are kept and only the margins are
        ' recomputed against the new cost. Then the rules are reapplied to every unfixed row,
        ' including rules based on cost.
        FormatoTextBox(sender, 6)
        RecalculaTablaTarifas()
        For Each fila As DataGridViewRow In dgTarifas.Rows
            If ExtraeCampo(dgTarifas.Rows(fila.Index).Cells(cFijarPrecio.Index).Value, False, "dd/MM/yy") = False Then
                ComprobarOperacionesTarifa(fila.Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps each row's net price and recomputes its money and percentage margins from the current
    ''' cost, using the same formulas as CalcularBeneficioFilaTarifas. The price-with-tax cell is
    ''' not touched because the net price does not change.
    ''' </summary>
    Sub RecalculaTablaTarifas()
        Dim Coste As Decimal = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
        For Each Fila As DataGridViewRow In dgTarifas.Rows
            Dim PrecioFinal As Decimal = TextoNumerico(Fila.Cells(cPrecioTarifa.Name).Value, "0", -1, False)
            Dim BDinero As Decimal
            Dim BPorc As Decimal

            BDinero = PrecioFinal - Coste

            If TipoCalculoBeneficio = 1 Then
                'Sobre el coste
                If Coste <> 0 Then
                    BPorc = ((PrecioFinal - Coste) / Coste) * 100
                Else
                    BPorc = 0
                End If
            Else
                'Sobre el pvp
                If PrecioFinal <> 0 Then
                    BPorc = ((PrecioFinal - Coste) / PrecioFinal) * 100
                Else
                    BPorc = 0
                End If
            End If

            Fila.Cells(cBeneficioDivisaTarifa.Name).Value = BDinero.ToString(Aplicacion.Decimales.DecimVenta)
            Fila.Cells(cBeneficioPorcTarifa.Name).Value = BPorc.ToString("0.00")
        Next
    End Sub
    ''' <summary>
    ''' Loads this row's tariff rules from DetalleTarifas in ascending TipoEleccion order. Every
    ''' matching rule overwrites the price and refreshes the tax price and margins. The last match
    ''' therefore wins: a rule for the article (6) outranks season, quality, category, subfamily,
    ''' family and the general rule (0).
    ''' </summary>
    Private Sub ComprobarOperacionesTarifa(ByVal NFila As Integer)
        Dim ds As DataSet
        ' Single quotes in the tariff number are doubled before it is concatenated into the SQL
        ' text.
        Call ConsultaSQL("SELECT * FROM DetalleTarifas WHERE NTarifa='" & Replace(Convert.ToString(dgTarifas.Rows(NFila).Cells(cNTarifa.Index).Value), "'", "''") & "' ORDER BY TipoEleccion", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            For Each fila As DataRow In ds.Tables(0).Rows
                Dim TipoEleccion = ExtraeCampo(fila("TipoEleccion"), "", "dd/MM/yy")
                If TipoEleccion = 6 Then
                    'Articulo
                    If NArticulo = ExtraeCampo(fila("CodigoEleccion"), "", "dd/MM/yy") Then
                        ' Rule prices are written with a fixed two-decimal format, not the
                        ' DecimVenta format used elsewhere.
                        dgTarifas.Rows(NFila).Cells(cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(fila), "0.00")
                        CalcularPrecioConIVAFilaTarifas(NFila)
                        CalcularBeneficioFilaTarifas(NFila)
                    End If
                ElseIf TipoEleccion = 5 Then
                    'Temporada
                    If NTemporada = ExtraeCampo(fila("CodigoEleccion"), "", "dd/MM/yy") Then
                        dgTarifas.Rows(NFila).Cells(cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(fila), "0.00")
                        CalcularPrecioConIVAFilaTarifas(NFila)
                        CalcularBeneficioFilaTarifas(NFila)
                    End If
                ElseIf TipoEleccion = 4 Then
                    'Calidad
                    If NCalidad = ExtraeCampo(fila("CodigoEleccion"), "", "dd/MM/yy") Then
                        dgTarifas.Rows(NFila).Cells(cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(fila), "0.00")
                        CalcularPrecioConIVAFilaTarifas(NFila)
                        CalcularBeneficioFilaTarifas(NFila)
                    End If

                ElseIf TipoEleccion = 3 Then
                    'Categoria
                    If NCategoria = ExtraeCampo(fila("CodigoEleccion"), "", "dd/MM/yy") Then
                        dgTarifas.Rows(NFila).Cells(cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(fila), "0.00")
                        CalcularPrecioConIVAFilaTarifas(NFila)
                        CalcularBeneficioFilaTarifas(NFila)
                    End If

                ElseIf TipoEleccion = 2 Then
                    'Subfamilia
                    If NFamilia & "/" & NSubfamilia = ExtraeCampo(fila("CodigoEleccion"), "", "dd/MM/yy") Then
                        dgTarifas.Rows(NFila).Cells(cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(fila), "0.00")
                        CalcularPrecioConIVAFilaTarifas(NFila)
                        CalcularBeneficioFilaTarifas(NFila)
                    End If
                ElseIf TipoEleccion = 1 Then
                    'Familia
                    If NFamilia = ExtraeCampo(fila("CodigoEleccion"), "", "dd/MM/yy") Then
                        dgTarifas.Rows(NFila).Cells(cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(fila), "0.00")
                        CalcularPrecioConIVAFilaTarifas(NFila)
                        CalcularBeneficioFilaTarifas(NFila)
                    End If
                ElseIf TipoEleccion = 0 Then
                    ' TipoEleccion 0 applies to every article, with no code comparison.
                    dgTarifas.Rows(NFila).Cells(cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(fila), "0.00")
                    CalcularPrecioConIVAFilaTarifas(NFila)
                    CalcularBeneficioFilaTarifas(NFila)
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Computes a rule's price from a base value. When TipoTarifa is 0 the base is the cost box.
    ''' Otherwise TipoTarifa names another tariff, and the base is that row's current net price in
    ''' the grid. Unknown operation codes leave the result at 0.
    ''' </summary>
    Private Function AplicarCalculoTarifa(ByVal fila As DataRow) As Decimal
        'Esta funcion recibe la fila de una tarifa , deacuerdo con sus datos , hace el calculo y retorna el precio resultante
        Dim TipoOperacion As Integer = ExtraeCampo(fila("TipoOperacion"), "", "dd/MM/yy")
        Dim ValorOperacion As Decimal = ExtraeCampo(fila("ValorOperacion"), "", "dd/MM/yy")
        Dim TipoTarifa = ExtraeCampo(fila("TipoTarifa"), "", "dd/MM/yy")
        Dim Coste As Decimal
        Dim PrecioTarifa As Decimal

        'Este calculo cuando se aplica con un articulo
        If TipoTarifa = 0 Then

            Coste = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
            Select Case TipoOperacion
                Case 0 'a Coste Aumentar Porcentaje
                    ' Base 10 with ValorOperacion 20 gives 12 for operation 0, 8 for operation 1
                    ' and 10 × 20 = 200 for operation 2, which multiplies by the value itself
                    ' rather than by a percentage.
                    PrecioTarifa = Coste + ((Coste * ValorOperacion) / 100)
                Case 1 'a Coste Disminuir Porcentaje 
                    PrecioTarifa = Coste - ((Coste * ValorOperacion) / 100)
                Case 2 'a Coste Multiplicar Porcentaje
                    PrecioTarifa = Coste * ValorOperacion
            End Select
        Else

            ' The base is whatever price that row holds at this moment. Rows are processed in grid
            ' order, so a referenced tariff that appears later in the grid has not yet been
            ' recomputed in the same pass. If no row matches, the base stays 0 and so does the
            ' result.
            For Each FilaGrid As DataGridViewRow In dgTarifas.Rows
                If FilaGrid.Cells(cNTarifa.Index).Value = ExtraeCampo(fila("TipoTarifa"), "", "dd/MM/yy") Then
                    Coste = FilaGrid.Cells(cPrecioTarifa.Index).Value
                    Exit For
                End If
            Next

            Select Case TipoOperacion
                Case 0 'a Coste Aumentar Porcentaje
                    PrecioTarifa = Coste + ((Coste * ValorOperacion) / 100)
                Case 1 'a Coste Disminuir Porcentaje 
                    PrecioTarifa = Coste - ((Coste * ValorOperacion) / 100)
                Case 2 'a Coste Multiplicar Porcentaje
                    PrecioTarifa = Coste * ValorOperacion
            End Select

        End If


        Return PrecioTarifa
    End Function
    Private Sub dlgPreciosCombinacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub dgTarifas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTarifas.CellContentClick

    End Sub
End Class
