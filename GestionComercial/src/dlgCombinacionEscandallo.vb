''' <summary>
''' Lets the user edit the cost breakdown of one article combination (NArticulo, Talla, Color) under
''' template group NPlantilla, then saves it. The caller sets the public fields before showing the
''' dialog. Load fills the labels and calls CargarColumnasEscandallo, which reads the saved purchase
''' price and one grid row per characteristic of the group. Each row adds to a running cost that
''' starts at lbPrecioCoste: fixed rows add Valor × Cantidad, and percentage rows add a percentage
''' of either that base or the running subtotal. Edits, price changes and reordering feed
''' RecalcularEscandallo, which walks the rows in grid order, and btnAceptar_Click replaces the
''' stored rows and prices.
''' </summary>
Public Class dlgCombinacionEscandallo
    ''' <summary>
    ''' Article, template group, size, colour and template caption; the caller must set these before
    ''' Load, which uses them in every query and label.
    ''' </summary>
    Public NArticulo As Integer
    Public NPlantilla As Integer
    Public Talla As String
    Public Color As String
    Public Plantilla As String


    ''' <summary>
    ''' Editing control that currently has editingControlNum_TextChanged attached, kept so the
    ''' handler can be removed when the edit ends.
    ''' </summary>
    Dim textoDgEscandallo As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' The integer 1 converts implicitly to the string "1"; it filters the characteristic lookups
    ''' in CellEndEdit and RecalcularEscandallo.
    ''' </summary>
    Public TipoProducto As String = 1

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal; Convert.ToString turns
    ''' Nothing into an empty string.
    ''' </summary>
    Private Function ComillasSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    Private Sub CargarColumnasEscandallo()
        Dim dtsCarEscandallos As New DataSet
        Dim dtsGrupoEsc As New DataSet
        Dim dtbColumnas As New DataTable

        Dim drsCarEscandallo As DataRow
        Dim strSobreMateriaPrima As String
        Dim strWhereGrupo As String

        Dim dblValorSobreMP As Double
        Dim strValorSobreMP As String

        Dim dblTotalPrecioCoste As Double
        Dim dblPreciodesCosteBase As Double
        Dim strTipo As String
        Dim strTipoValor As Object
        Dim SobreMateriaPrima As Object

        ' ISNULL(...,'') lets an empty Talla or Color match rows stored with NULL as well as with
        ' ''.
        ConsultaSQL("Select PrecioCoste from PreciosCosteArticulos Where NArticulo='" & NArticulo & "' and isnull(Color,'')='" & ComillasSQL(Color) & "' and ISNULL(Talla,'')='" & ComillasSQL(Talla) & "'", dtbColumnas)
        If dtbColumnas.Rows.Count > 0 Then
            ' Setting this text can raise txtPrecioUltimasCompras_TextChanged, which recomputes
            ' lbPrecioCoste, so the base cost read below is already refreshed.
            txtPrecioUltimasCompras.Text = Format((ExtraeCampo(dtbColumnas.Rows(0).Item("PrecioCoste"), 0)), Aplicacion.Decimales.DecimCompra)
        Else
            txtPrecioUltimasCompras.Text = "0"
        End If

        ' Clearing comes after the price update, so any recalculation raised by that update runs
        ' over the old rows, not the new ones.
        dgEscandallo.Rows.Clear()

        dblTotalPrecioCoste = TextoNumerico(lbPrecioCoste.Text)
        ' With no template group the grid stays empty and lbTotalPrecioCoste is left as it was.
        If NPlantilla = 0 Then
            Exit Sub
        Else
            ' Used twice below, in the article subquery and in the outer WHERE, so only
            ' characteristics of this group are listed.
            strWhereGrupo = " and (ISNULL(EscandallosGrupos.NGrupo, 0) = '" & NPlantilla & "') "
        End If

        ' Lists each characteristic of the group with the Valor, Cantidad and Indice saved for
        ' this article, size and colour; where none are saved it falls back to the group's default
        ' value, a quantity of 1 and the group's Indice. Ordering by Indice rebuilds the order in
        ' which btnAceptar_Click saved the rows.
        ConsultaSQL("SELECT isnull(T1.Indice,EscandallosGrupos.Indice) as Indice,CaracteristicasEspecialesEscandallo.SobreMateriaPrima, EscandallosGrupos.Grupo, " & _
        "CaracteristicasEspecialesEscandallo.Codigo AS NCaracteristica, isnull(T1.Valor,EscandallosGrupos.valordefecto) as Valor,isnull(t1.Cantidad,1) as Cantidad, " & _
         "CaracteristicasEspecialesEscandallo.Nombre, " & _
         " CaracteristicasEspecialesEscandallo.TipoDato, T1.NArticulo, T1.Talla, T1.Color " & _
        "FROM EscandallosGrupos RIGHT OUTER JOIN  CaracteristicasEspecialesEscandallo ON " & _
         "EscandallosGrupos.NCaracteristica = CaracteristicasEspecialesEscandallo.Codigo LEFT OUTER JOIN  " & _
         "(SELECT T2.Talla, T2.Color, T2.NArticulo, EscandallosArticulos.Indice, t3.NCaracteristica, " & _
         " EscandallosArticulos.Valor,EscandallosArticulos.Cantidad FROM (SELECT Tallas.Talla, Articulos_1.NArticulo, Colores.Color " & _
         " FROM Articulos AS Articulos_1 INNER JOIN  GruposTallas ON Articulos_1.NGrupoTallas = GruposTallas.NGrupoTallas INNER JOIN " & _
         " Tallas ON GruposTallas.NGrupoTallas = Tallas.NGrupoTallas INNER JOIN  GruposColores ON Articulos_1.NGrupoColores = " & _
         "GruposColores.NGrupoColores INNER JOIN  Colores ON GruposColores.NGrupoColores = Colores.NGrupoColores " & _
         " WHERE (Articulos_1.NArticulo = '" & NArticulo & "') and (Tallas.Talla='" & ComillasSQL(Talla) & "') and (Colores.Color='" & ComillasSQL(Color) & "')) AS T2 INNER JOIN " & _
         " (SELECT EscandallosGrupos.NCaracteristica, Articulos.NArticulo " & _
         " FROM EscandallosGrupos LEFT OUTER JOIN  Articulos ON EscandallosGrupos.NGrupo = Articulos.NEscandallo " & _
         " WHERE (Articulos.NArticulo = '" & NArticulo & "') " & strWhereGrupo & ") AS t3 ON T2.NArticulo = " & _
         "t3.NArticulo LEFT OUTER JOIN  EscandallosArticulos ON t3.NCaracteristica = EscandallosArticulos.NCaracteristica AND  " & _
         " t3.NArticulo = EscandallosArticulos.NArticulo AND T2.Color = EscandallosArticulos.Color AND  " & _
         " T2.Talla = EscandallosArticulos.Talla And T2.NArticulo = EscandallosArticulos.NArticulo" & _
         " WHERE (EscandallosArticulos.NArticulo = '" & NArticulo & "') and (EscandallosArticulos.Talla='" & ComillasSQL(Talla) & "') and (EscandallosArticulos.Color='" & ComillasSQL(Color) & "')) AS T1 ON  " & _
         " CaracteristicasEspecialesEscandallo.Codigo = T1.NCaracteristica " & _
        " WHERE (1 = 1) " & strWhereGrupo & "  ORDER BY  Indice,T1.Indice", dtsCarEscandallos)

        For Each drsCarEscandallo In dtsCarEscandallos.Tables(0).Rows
            ' TipoDato 0 is a fixed amount and 1 a percentage; rows of any other type are not
            ' added to the grid.
            strTipoValor = ExtraeCampo(drsCarEscandallo.Item("TipoDato"), 0)
            If strTipoValor = 0 Then
                strTipo = "Valor Fijo"
                ' Example: base 100, Valor 5, Cantidad 2 gives a running total of 110.
                dblTotalPrecioCoste = CDbl(dblTotalPrecioCoste + ExtraeCampo(drsCarEscandallo.Item("Valor"), 0) * ExtraeCampo(drsCarEscandallo.Item("Cantidad"), 1))
                ' Column order is code, type label, name, percentage (0 for fixed rows), value,
                ' quantity, running subtotal.
                dgEscandallo.Rows.Add(ExtraeCampo(drsCarEscandallo.Item("NCaracteristica"), ""), strTipo, ExtraeCampo(drsCarEscandallo.Item("Nombre"), ""), 0, ExtraeCampo(drsCarEscandallo.Item("Valor"), 0), ExtraeCampo(drsCarEscandallo.Item("Cantidad"), 1), dblTotalPrecioCoste)
                dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cPorcentajeEscandallo.Name).Style.BackColor = System.Drawing.Color.LightSalmon
                dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cValorEscandallo.Name).Style.BackColor = System.Drawing.Color.LightGreen
                ' Fixed rows take no percentage, so only their value cell stays editable.
                dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cPorcentajeEscandallo.Name).ReadOnly = True
            ElseIf strTipoValor = 1 Then
                strTipo = "Valor Porcentual"
                ' Recolocar porcentaje
                SobreMateriaPrima = ExtraeCampo(drsCarEscandallo.Item("SobreMateriaPrima"), False)
                ' Example after a running total of 110 on a base of 100: at 10% on the base the
                ' row adds 10 (total 120); at 10% on the running total the next row adds 12 (total
                ' 132).
                If SobreMateriaPrima = True Then
                    dblPreciodesCosteBase = (TextoNumerico(lbPrecioCoste.Text) * ExtraeCampo(drsCarEscandallo.Item("Valor"), 0)) / 100
                    dblTotalPrecioCoste = CDbl(dblTotalPrecioCoste + dblPreciodesCosteBase * ExtraeCampo(drsCarEscandallo.Item("Cantidad"), 1))
                ElseIf SobreMateriaPrima = False Then
                    dblPreciodesCosteBase = (dblTotalPrecioCoste * ExtraeCampo(drsCarEscandallo.Item("Valor"), 0)) / 100
                    dblTotalPrecioCoste = CDbl(dblTotalPrecioCoste + dblPreciodesCosteBase * ExtraeCampo(drsCarEscandallo.Item("Cantidad"), 1))
                End If
                ' The value column shows the amount the percentage yields, while the stored
                ' percentage goes in the percentage column.
                dgEscandallo.Rows.Add(ExtraeCampo(drsCarEscandallo.Item("NCaracteristica"), ""), strTipo, ExtraeCampo(drsCarEscandallo.Item("Nombre"), ""), ExtraeCampo(drsCarEscandallo.Item("Valor"), 0), Format(dblPreciodesCosteBase, "0.0000"), ExtraeCampo(drsCarEscandallo.Item("Cantidad"), 1), Format(dblTotalPrecioCoste, "0.0000"))
                dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cPorcentajeEscandallo.Name).Style.BackColor = System.Drawing.Color.LightGreen
                dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cValorEscandallo.Name).Style.BackColor = System.Drawing.Color.LightGreen
            End If
            dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cDescripcionEscandallo.Name).Style.BackColor = System.Drawing.Color.LightGoldenrodYellow
            dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cSubtotal.Name).Style.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Next

        ' Shown with the purchase-price decimal setting used across the dialog.
        lbTotalPrecioCoste.Text = Format(dblTotalPrecioCoste, Aplicacion.Decimales.DecimCompra)

    End Sub

    Private Sub dlgCombinacionEscandallo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The key must match the one used when loading in dlgCombinacionEscandallo_Load, or the saved
        ' layout won't be found.
        GuardarEstadoControlesForm(Me, "dlgCombinacionEscandallo")
    End Sub

    Private Sub dlgCombinacionEscandallo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CargarEstadoControlesForm(Me, "dlgCombinacionEscandallo")

        lbTalla.Text = Talla
        lbColor.Text = Color
        lbPlantilla.Text = Plantilla
        txtPrecioCosteMP.Text = Format(CDbl(clsDatosArticulo.ObtenerCosteMateriasPrimasDelArticulo(NArticulo, Talla, Color)), Aplicacion.Decimales.DecimCompra)

        If NPlantilla <> 0 Then
            Dim ds As New DataSet
            ConsultaSQL("Select CostePrecioCompra from GruposEscandallos where Codigo='" & NPlantilla & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("CostePrecioCompra"), True) = True Then
                    btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
                Else
                    btnPrecioUltimasCompras.Text = "Precio Materias Primas"
                End If
            Else
                btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
            End If
        Else
            btnPrecioUltimasCompras.Text = "Precio Ultms. Compras"
        End If

        CargarColumnasEscandallo()

    End Sub

    Private Sub dgEscandallo_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEscandallo.CellEndEdit
        Dim dblValor As Double
        Dim dblValorPorcentaje As Double
        Dim dblTotalPrecioCosteBase As Double
        Dim nomColumna As String
        Dim dtsCarEscandallos As DataSet

        ' The grid reuses its editing control, so detaching here keeps EditingControlShowing from
        ' stacking another subscription on each edit.
        If Not (textoDgEscandallo Is Nothing) Then
            RemoveHandler textoDgEscandallo.TextChanged, AddressOf editingControlNum_TextChanged
        End If

        nomColumna = dgEscandallo.Columns(e.ColumnIndex).Name
        ' Only edits to the value column are converted back into a percentage; other columns go
        ' straight to the recalculation.
        If nomColumna = cValorEscandallo.Name Then
            dtsCarEscandallos = New DataSet
            ' Looks up the row's characteristic by code and TipoProducto to learn its type and
            ' percentage base.
            ConsultaSQL("Select * from CaracteristicasEspecialesEscandallo where codigo='" & ComillasSQL(dgEscandallo.Rows(e.RowIndex).Cells(cCodEscandallo.Name).Value) & "' and tipoproducto='" & ComillasSQL(TipoProducto) & "'", dtsCarEscandallos)
            If dtsCarEscandallos.Tables(0).Rows.Count > 0 Then
                Dim TipoDato = ExtraeCampo(dtsCarEscandallos.Tables(0).Rows(0).Item("TipoDato"), 0)
                If TipoDato = 1 Then
                    Dim SobreMateriaPrima = ExtraeCampo(dtsCarEscandallos.Tables(0).Rows(0).Item("SobreMateriaPrima"), False)
                    If SobreMateriaPrima = True Then

                        dblValor = TextoNumerico(dgEscandallo.Rows(e.RowIndex).Cells(cValorEscandallo.Name).Value)
                        ' Example: base 100 and a typed value of 15 store 15%.
                        dblValorPorcentaje = (100 * (dblValor)) / TextoNumerico(lbPrecioCoste.Text)
                        dgEscandallo.Rows(e.RowIndex).Cells(cPorcentajeEscandallo.Name).Value = Format(dblValorPorcentaje, Aplicacion.Decimales.DecimCompra)

                    ElseIf SobreMateriaPrima = False Then
                        Dim dblPrecioAcumulado As Double

                        ' The first row has no previous subtotal, so its percentage is taken
                        ' against the base cost.
                        If (e.RowIndex) = 0 Then
                            dblPrecioAcumulado = TextoNumerico(lbPrecioCoste.Text)
                        Else
                            dblPrecioAcumulado = dgEscandallo.Rows(e.RowIndex - 1).Cells(cSubtotal.Name).Value
                        End If

                        dblValor = TextoNumerico(dgEscandallo.Rows(e.RowIndex).Cells(cValorEscandallo.Name).Value)
                        ' Example: previous subtotal 120 and a typed value of 12 store 10%.
                        dblValorPorcentaje = (100 * (dblValor)) / dblPrecioAcumulado
                        dgEscandallo.Rows(e.RowIndex).Cells(cPorcentajeEscandallo.Name).Value = Format(dblValorPorcentaje, Aplicacion.Decimales.DecimCompra)
                    End If
                End If
            End If
        End If
        ' The percentage is what the recalculation uses for percentage rows, so the value cell is
        ' rebuilt from it here.
        RecalcularEscandallo()

    End Sub

    ''' <summary>
    ''' Rebuilds every value and subtotal in grid order from lbPrecioCoste, using the percentage
    ''' cell for percentage rows and the value cell for fixed rows. Because rows on the running
    ''' total compound, moving a row changes the results of the rows after it.
    ''' </summary>
    Private Sub RecalcularEscandallo()
        Dim dtsCarEscandallos As New DataSet
        Dim objRow As DataGridViewRow
        Dim drsCarEscandallo As DataRow

        Dim dblTotalPrecioCoste As Double = TextoNumerico(lbPrecioCoste.Text)
        Dim dblValor As Double
        Dim dblPorc As Double
        Dim dblCant As Double

        For Each objRow In dgEscandallo.Rows
            ' Rows whose code has no characteristic with this TipoProducto are skipped, adding
            ' nothing and keeping their cells.
            ConsultaSQL("Select * from CaracteristicasEspecialesEscandallo where codigo='" & ComillasSQL(objRow.Cells(cCodEscandallo.Name).Value) & "' and tipoproducto='" & ComillasSQL(TipoProducto) & "'", dtsCarEscandallos)
            If dtsCarEscandallos.Tables(0).Rows.Count > 0 Then
                Dim TipoDato = ExtraeCampo(dtsCarEscandallos.Tables(0).Rows(0).Item("TipoDato"), 0)
                If TipoDato = 0 Then
                    dblCant = TextoNumerico(objRow.Cells(cCantidadEsc.Name).Value)
                    dblValor = TextoNumerico(objRow.Cells(cValorEscandallo.Name).Value)
                    ' Example: running total 120, value 3, quantity 2 gives 126.
                    dblTotalPrecioCoste = CDbl(dblTotalPrecioCoste + (dblValor * dblCant))
                    objRow.Cells(cSubtotal.Name).Value = Format(dblTotalPrecioCoste, "0.0000")
                ElseIf TipoDato = 1 Then

                    Dim SobreMateriaPrima = ExtraeCampo(dtsCarEscandallos.Tables(0).Rows(0).Item("SobreMateriaPrima"), False)
                    If SobreMateriaPrima = True Then

                        dblCant = TextoNumerico(objRow.Cells(cCantidadEsc.Name).Value)
                        dblPorc = TextoNumerico(objRow.Cells(cPorcentajeEscandallo.Name).Value)
                        ' Percentage of the base cost, independent of rows above.
                        dblValor = TextoNumerico(lbPrecioCoste.Text) * dblPorc / 100
                        dblTotalPrecioCoste = CDbl(dblTotalPrecioCoste + (dblValor * dblCant))
                        objRow.Cells(cValorEscandallo.Name).Value = Format(dblValor, "0.0000")
                        objRow.Cells(cSubtotal.Name).Value = Format(dblTotalPrecioCoste, "0.0000")

                    ElseIf SobreMateriaPrima = False Then

                        dblCant = TextoNumerico(objRow.Cells(cCantidadEsc.Name).Value)
                        dblPorc = TextoNumerico(objRow.Cells(cPorcentajeEscandallo.Name).Value)
                        ' Percentage of the total built so far, so it depends on every row above
                        ' it.
                        dblValor = dblTotalPrecioCoste * dblPorc / 100
                        dblTotalPrecioCoste = CDbl(dblTotalPrecioCoste + (dblValor * dblCant))
                        objRow.Cells(cValorEscandallo.Name).Value = Format(dblValor, "0.0000")
                        objRow.Cells(cSubtotal.Name).Value = Format(dblTotalPrecioCoste, "0.0000")

                    End If
                End If
            End If
        Next

        ' The final running total becomes the dialog's total cost.
        lbTotalPrecioCoste.Text = Format(dblTotalPrecioCoste, Aplicacion.Decimales.DecimCompra)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim dtbCombinaciones As New DataTable
        Dim objRowCombinaciones As DataRow
        Dim objRowDgEscandallo As DataGridViewRow
        Dim tipoVal As String
        Dim ValorSobreMP As String
        Dim cantidad As String

        Dim dtsDatosGrupos As New DataSet
        Dim dtsDatos As New DataSet 'Para comprobar que la combinación existe
        Dim intSobreMateriaPrima As Integer

        Dim strTipoValor As Object
        Dim strValorSobreMP As String

        ' Commits any pending cell edit, which raises CellEndEdit and its recalculation before the
        ' grid is read.
        dgEscandallo.EndEdit()

        dtbCombinaciones = clsDatosArticulo.CargarTablaCombinaciones(NArticulo)
        ' Removes every saved row for this combination before the new set is inserted; ISNULL
        ' matches rows stored with NULL or ''.
        EjecutaSQL("Delete from EscandallosArticulos where nArticulo='" & NArticulo & "' and ISNULL(Talla,'')='" & ComillasSQL(Talla) & "' and ISNULL(Color,'')='" & ComillasSQL(Color) & "'")

        For Each objRowCombinaciones In dtbCombinaciones.Rows
            ' Only the combination matching this dialog's Talla and Color is written.
            If ExtraeCampo(objRowCombinaciones.Item("Talla"), "") = Talla And ExtraeCampo(objRowCombinaciones.Item("Color"), "") = Color Then


                For Each objRowDgEscandallo In dgEscandallo.Rows
                    ' Rows whose row style is LightBlue are not saved.
                    If objRowDgEscandallo.DefaultCellStyle.BackColor <> System.Drawing.Color.LightBlue Then
                        strTipoValor = objRowDgEscandallo.Cells(cTipoEscandallo.Name).Value

                        ' Fixed rows store their amount and percentage rows store their
                        ' percentage, which is what CargarColumnasEscandallo reads back as Valor.
                        If strTipoValor = "Valor Fijo" Then
                            intSobreMateriaPrima = 0
                            strValorSobreMP = objRowDgEscandallo.Cells(cValorEscandallo.Name).Value
                        ElseIf strTipoValor = "Valor Porcentual" Then
                            intSobreMateriaPrima = 1
                            strValorSobreMP = objRowDgEscandallo.Cells(cPorcentajeEscandallo.Name).Value
                        End If

                        ' Holds the quantity cell.
                        tipoVal = objRowDgEscandallo.Cells(cCantidadEsc.Name).Value

                        ' Indice takes the grid row index, so the order left by dragging is the
                        ' order rebuilt on the next load; commas are swapped for dots so decimals
                        ' reach SQL with a dot, and an empty Talla or Color is stored as NULL.
                        EjecutaSQL("Insert into EscandallosArticulos (nArticulo,Indice,Ncaracteristica,Valor,Cantidad,Talla,Color) " & _
                        " values ('" & NArticulo & "', '" & objRowDgEscandallo.Index & "', " & _
                        " '" & ComillasSQL(objRowDgEscandallo.Cells(cCodEscandallo.Name).Value) & "', " & _
                        " '" & ComillasSQL(Replace(strValorSobreMP, ",", ".")) & "','" & ComillasSQL(Replace(tipoVal, ",", ".")) & "'," & _
                        IIf(Talla = "", "null", "'" & ComillasSQL(Talla) & "'") & "," & IIf(Color = "", "null", "'" & ComillasSQL(Color) & "'") & ") ")
                    End If
                Next

                EjecutaSQL("Delete PreciosCosteArticulos Where NArticulo='" & NArticulo & "' and ISNULL(Talla,'')='" & ComillasSQL(Talla) & "' and ISNULL(Color,'')='" & ComillasSQL(Color) & "'")
                ' PrecioCoste keeps the purchase price the next load puts back into
                ' txtPrecioUltimasCompras; PrecioEscandallado keeps the total of the breakdown.
                EjecutaSQL("Insert into PreciosCosteArticulos (NArticulo,Color,Talla,PrecioCoste,PrecioEscandallado) values ('" & NArticulo & "','" & ComillasSQL(Color) & "','" & ComillasSQL(Talla) & "','" & Replace(TextoNumerico(txtPrecioUltimasCompras.Text), ",", ".") & "','" & Replace(TextoNumerico(lbTotalPrecioCoste.Text), ",", ".") & "')")
            End If
        Next

        ' Closing with OK tells the caller the breakdown was saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub dgListaColumnas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not (textoDgEscandallo Is Nothing) Then
            RemoveHandler textoDgEscandallo.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' Same reordering as dgEscandallo_DragDrop: the dragged row is removed and reinserted at the
    ''' index of the row under the drop point.
    ''' </summary>
    Private Sub SkillGrid_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim upDown As DataGridViewRow
        Dim objRow As DataGridViewRow
        ' The drop point comes in screen coordinates and is converted to grid coordinates before
        ' hit-testing.
        upDown = dgEscandallo.Rows(dgEscandallo.HitTest(dgEscandallo.PointToClient(New Point(e.X, e.Y)).X, dgEscandallo.PointToClient(New Point(e.X, e.Y)).Y).RowIndex)

        If upDown.Index >= 0 And upDown.Index < dgEscandallo.Rows.Count Then
            objRow = e.Data.GetData(GetType(DataGridViewRow))
            If Not upDown.Index = objRow.Index Then
                dgEscandallo.Rows.RemoveAt(objRow.Index)
                dgEscandallo.Rows.Insert(upDown.Index, objRow)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts dragging a row when the left button is pressed left of x = 38 on a row.
    ''' </summary>
    Private Sub SkillGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim objRow As DataGridViewRow
        If e.Button = MouseButtons.Left Then
            If e.X < 38 Then
                With dgEscandallo.HitTest(e.X, e.Y)
                    If .RowIndex >= 0 Then
                        objRow = dgEscandallo.Rows(.RowIndex)
                        If Not objRow Is Nothing Then
                            dgEscandallo.DoDragDrop(objRow, DragDropEffects.Copy)
                        End If
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attaches the numeric formatting handler when editing the value cell of a fixed or percentage
    ''' row.
    ''' </summary>
    Private Sub dgListaColumnas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
        Dim nomColumna As String
        Dim tipo As Object
        If dgEscandallo.SelectedCells.Count > 0 Then
            nomColumna = dgEscandallo.Columns(dgEscandallo.SelectedCells(0).ColumnIndex).Name
            If nomColumna = cValorEscandallo.Name Then
                tipo = dgEscandallo.Rows(dgEscandallo.SelectedCells(0).RowIndex).Cells(cTipoEscandallo.Name).Value
                If (tipo = "Valor Fijo" OrElse tipo = "Valor Porcentual") = True Then
                    textoDgEscandallo = e.Control
                    textoDgEscandallo.AutoCompleteMode = AutoCompleteMode.None
                    AddHandler textoDgEscandallo.TextChanged, AddressOf editingControlNum_TextChanged
                End If
            End If
        End If
    End Sub

    Private Sub SkillGrid_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Cancels the grid's data error event for any bad cell value.
    ''' </summary>
    Private Sub dgListaColumnas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Shared TextChanged handler for the numeric editing cells; passes 6 to FormatoTextBox.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub


    Private Sub dgListaColumnas_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Any change to the base cost, typed or set by RecalculaPrecioCosteEscandallo, reruns the
    ''' whole breakdown.
    ''' </summary>
    Private Sub lbPrecioCoste_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbPrecioCoste.TextChanged
        FormatoTextBox(lbPrecioCoste, 6)
        RecalcularEscandallo()
    End Sub

    Private Sub btnPrecioUltimasCompras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrecioUltimasCompras.Click
        RecalculaPrecioCosteEscandallo()
    End Sub

    ''' <summary>
    ''' Base cost is the last purchase price plus raw material cost when the group's
    ''' CostePrecioCompra flag holds (with True passed as the ExtraeCampo fallback), or raw material
    ''' cost alone otherwise. If the group has no row, lbPrecioCoste keeps its text.
    ''' </summary>
    Private Sub RecalculaPrecioCosteEscandallo()
        Dim ds As New DataSet
        ConsultaSQL("Select CostePrecioCompra from GruposEscandallos where Codigo='" & NPlantilla & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("CostePrecioCompra"), True) = True Then
                ' Example: purchase price 8 and raw materials 12 give a base of 20.
                lbPrecioCoste.Text = Format(TextoNumerico(txtPrecioUltimasCompras.Text) + clsDatosArticulo.ObtenerCosteMateriasPrimasDelArticulo(NArticulo, Talla, Color), Aplicacion.Decimales.DecimCompra)
            Else
                lbPrecioCoste.Text = Format(clsDatosArticulo.ObtenerCosteMateriasPrimasDelArticulo(NArticulo, Talla, Color), Aplicacion.Decimales.DecimCompra)
            End If
        End If
    End Sub

    Private Sub dgEscandallo_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEscandallo.CellContentClick

    End Sub

    ''' <summary>
    ''' Moves the dragged row to the position of the row under the drop point; the moved row keeps
    ''' its cell values until the next recalculation.
    ''' </summary>
    Private Sub dgEscandallo_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgEscandallo.DragDrop
        Dim upDown As DataGridViewRow
        Dim objRow As DataGridViewRow
        Dim intFilaDestino As Integer = dgEscandallo.HitTest(dgEscandallo.PointToClient(New Point(e.X, e.Y)).X, dgEscandallo.PointToClient(New Point(e.X, e.Y)).Y).RowIndex
        ' A drop outside any row gives a negative index, and nothing moves.
        If intFilaDestino < 0 Then Exit Sub
        upDown = dgEscandallo.Rows(intFilaDestino)

        If upDown.Index >= 0 And upDown.Index < dgEscandallo.Rows.Count Then
            objRow = e.Data.GetData(GetType(DataGridViewRow))
            ' Dropping a row on itself changes nothing.
            If Not upDown.Index = objRow.Index Then
                dgEscandallo.Rows.RemoveAt(objRow.Index)
                dgEscandallo.Rows.Insert(upDown.Index, objRow)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accepts the drag as Copy, matching the effect offered by dgEscandallo_MouseDown.
    ''' </summary>
    Private Sub dgEscandallo_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgEscandallo.DragEnter
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub dgEscandallo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgEscandallo.MouseDown
        Dim objRow As DataGridViewRow
        If e.Button = MouseButtons.Left Then
            ' Only presses left of x = 38 start a drag, so clicks elsewhere still select and edit
            ' cells.
            If e.X < 38 Then
                With dgEscandallo.HitTest(e.X, e.Y)
                    If .RowIndex >= 0 Then
                        objRow = dgEscandallo.Rows(.RowIndex)
                        If Not objRow Is Nothing Then
                            dgEscandallo.DoDragDrop(objRow, DragDropEffects.Copy)
                        End If
                    End If
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new purchase price first rebuilds the base cost, then the breakdown; setting lbPrecioCoste
    ''' may also start its own recalculation.
    ''' </summary>
    Private Sub txtPrecioUltimasCompras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioUltimasCompras.TextChanged
        FormatoTextBox(txtPrecioUltimasCompras, 6)
        RecalculaPrecioCosteEscandallo()
        RecalcularEscandallo()
    End Sub


    Private Sub dgEscandallo_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgEscandallo.EditingControlShowing
        Dim nomColumna As String
        If dgEscandallo.SelectedCells.Count > 0 Then
            nomColumna = dgEscandallo.Columns(dgEscandallo.SelectedCells(0).ColumnIndex).Name

            ' Value, percentage and quantity cells get numeric formatting while typed; CellEndEdit
            ' detaches the handler.
            If nomColumna = cValorEscandallo.Name Or nomColumna = cPorcentajeEscandallo.Name Or nomColumna = cCantidadEsc.Name Then
                textoDgEscandallo = e.Control
                textoDgEscandallo.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgEscandallo.TextChanged, AddressOf editingControlNum_TextChanged
            End If

        End If
    End Sub

End Class
