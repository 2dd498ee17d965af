' Backs the article form's documentation list, technical-sheet panels and costing panels, and
' fills the size-by-colour combination grids. In both grids, column 0 holds the size, each further
' column header is a colour, and cells holding "X" are left untouched.
' GeneraTablaCombinacionesEscandallo runs one characteristics query for the article. For each
' cell, it loads a stored cost, applies that size and colour's characteristics in index order, and
' writes the costed price back to PreciosCosteArticulos. It then shows the cost and the costed
' price in the cell. Either FT radio button calls MostrarTablaFT.
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes only the first selected entry, and only after the user confirms. Nothing is written
    ''' to the database in this handler; the entry just leaves the list.
    ''' </summary>
    Private Sub btnEliminarDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarDocumento.Click

        Dim Resp As Object

        If TablaDocumentacion.SelectedItems.Count > 0 Then
            ' The prompt names the entry by the text of its first column.
            Resp = MsgBox("¿Desea eliminar el documento " & TablaDocumentacion.SelectedItems(0).SubItems(0).Text & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)

            If Resp = MsgBoxResult.Yes Then
                ' Index gives the item's position in the full item list, which RemoveAt needs,
                ' rather than its position among the selected items.
                TablaDocumentacion.Items.RemoveAt(TablaDocumentacion.SelectedItems(0).Index)
            End If
        Else
            MsgBox("Debe seleccionar un documento para poder eliminarlo", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Passes the first selected item's text to VerDocumento, which is the same first-column text
    ''' shown in the delete prompt.
    ''' </summary>
    Private Sub btnVerDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerDocumento.Click
        If TablaDocumentacion.SelectedItems.Count > 0 Then
            VerDocumento(TablaDocumentacion.SelectedItems(0).Text)
        Else
            MsgBox("Debe seleccionar un documento para poder visualizarlo")
        End If

    End Sub

    Private Sub rbFTUnica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFTUnica.CheckedChanged
        MostrarTablaFT()
    End Sub

    ''' <summary>
    ''' Decides only from rbFTUnica.Checked, so it gives the same layout whichever radio button
    ''' raised the event. Exactly one panel is left visible and docked to fill, and every state
    ''' other than rbFTUnica checked shows the combination panel.
    ''' </summary>
    Private Sub MostrarTablaFT()
        If rbFTUnica.Checked Then
            PanelFTUnica.Visible = True
            PanelFTUnica.Dock = DockStyle.Fill
            PanelFTCombinacion.Visible = False
        Else
            PanelFTCombinacion.Visible = True
            PanelFTCombinacion.Dock = DockStyle.Fill
            PanelFTUnica.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as MostrarTablaFT, keyed on rbPrecioUnico: checked shows the single
    ''' costing group, anything else shows the per-combination group.
    ''' </summary>
    Private Sub MostrarTablaEscandallo()
        If rbPrecioUnico.Checked Then
            gbEscandallo.Visible = True
            gbEscandallo.Dock = DockStyle.Fill
            gbCombinacionEscandallo.Visible = False
        Else
            gbCombinacionEscandallo.Visible = True
            gbCombinacionEscandallo.Dock = DockStyle.Fill
            gbEscandallo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only runs for a numeric article code. Column 0 is skipped because it holds the size label.
    ''' </summary>
    Private Sub GeneraTablaCombinacionesFT()

        If Not IsNumeric(txtCodigo.Text) Then
            Exit Sub
        End If


        For Each fila As DataGridViewRow In dgCombinacionesFT.Rows

            For Each celda As DataGridViewCell In fila.Cells
                If celda.ColumnIndex > 0 Then

                    If celda.Value <> "X" Then
                        ' A selected template other than the first list entry marks cells "DATOS";
                        ' the first entry marks them "---".
                        If cbPlantillas.SelectedIndex <> 0 Then
                            celda.Value = "DATOS"
                        Else
                            celda.Value = "---"
                        End If
                    End If

                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' Walks every available cell of dgCombinacionesEscandallo, computes its costed price and saves
    ''' it. The grid's rows and columns must already exist, since this only fills cells.
    ''' </summary>
    Private Sub GeneraTablaCombinacionesEscandallo()
        Dim MpTemp As Double
        Dim TotalMP As Double
        Dim str As String
        Dim str1 As String

        If Not IsNumeric(txtCodigo.Text) Then
            Exit Sub
        End If
        Dim t1 As New DataTable

        ' The group filter is added only when the combo's value is an Int32. Otherwise str1 stays
        ' Nothing and concatenates as no filter.
        If TypeOf cbEscandallo.SelectedValue Is Int32 Then
            str1 = " and (ISNULL(EscandallosGrupos.NGrupo, 0) = '" & cbEscandallo.SelectedValue & "') "
        End If

        ' Index 0 means no costing scheme is chosen, so nothing is queried or updated.
        If cbEscandallo.SelectedIndex = 0 Then Exit Sub

        ' Returns each costing characteristic with the article's stored index, value and quantity
        ' for each size and colour when EscandallosArticulos has them. Otherwise it falls back to
        ' the group's index and default value, with quantity 1. The ORDER BY on Indice sets the
        ' order the loop below applies them in, which matters because percentages compound.
        ConsultaSQL("SELECT isnull(T1.Indice,EscandallosGrupos.indice) as Indice," & _
                    "CaracteristicasEspecialesEscandallo.SobreMateriaPrima, EscandallosGrupos.Grupo, CaracteristicasEspecialesEscandallo.Codigo AS NCaracteristica, isnull(T1.Valor,EscandallosGrupos.valordefecto) as valor," & _
                    "isnull(T1.Cantidad,1) as Cantidad, CaracteristicasEspecialesEscandallo.Nombre, " & _
                    " CaracteristicasEspecialesEscandallo.TipoDato, T1.NArticulo, T1.Talla, T1.Color FROM EscandallosGrupos RIGHT OUTER JOIN " & _
                    " CaracteristicasEspecialesEscandallo ON EscandallosGrupos.NCaracteristica = CaracteristicasEspecialesEscandallo.Codigo LEFT OUTER JOIN " & _
                    " (SELECT T2.Talla, T2.Color, T2.NArticulo, EscandallosArticulos.Indice, t3.NCaracteristica, " & _
                    " EscandallosArticulos.Valor, EscandallosArticulos.Cantidad FROM (SELECT Tallas.Talla, Articulos_1.NArticulo, Colores.Color " & _
                    " FROM Articulos AS Articulos_1 INNER JOIN " & _
                    " GruposTallas ON Articulos_1.NGrupoTallas = GruposTallas.NGrupoTallas INNER JOIN " & _
                    " Tallas ON GruposTallas.NGrupoTallas = Tallas.NGrupoTallas INNER JOIN " & _
                    " GruposColores ON Articulos_1.NGrupoColores = GruposColores.NGrupoColores INNER JOIN " & _
                    " Colores ON GruposColores.NGrupoColores = Colores.NGrupoColores " & _
                    " WHERE (Articulos_1.NArticulo = '" & txtCodigo.Text & "')) AS T2 INNER JOIN " & _
                    " (SELECT EscandallosGrupos.NCaracteristica, Articulos.NArticulo " & _
                    " FROM EscandallosGrupos LEFT OUTER JOIN" & _
                    "  Articulos ON EscandallosGrupos.NGrupo = Articulos.NEscandallo " & _
                    " ) AS t3 ON T2.NArticulo = t3.NArticulo LEFT OUTER JOIN " & _
                    " EscandallosArticulos ON t3.NCaracteristica = EscandallosArticulos.NCaracteristica AND " & _
                    "  t3.NArticulo = EscandallosArticulos.NArticulo AND T2.Color = EscandallosArticulos.Color AND " & _
                    "  T2.Talla = EscandallosArticulos.Talla And T2.NArticulo = EscandallosArticulos.NArticulo " & _
                    " WHERE (ISNULL(EscandallosArticulos.NArticulo, '" & txtCodigo.Text & "') = '" & txtCodigo.Text & "')) AS T1 ON " & _
                    "  CaracteristicasEspecialesEscandallo.Codigo = T1.NCaracteristica " & _
                                  " WHERE (1 = 1) " & str1 & "  ORDER BY " & _
                    " Indice,T1.Indice", t1, -1)

        ' One query result is filtered per cell through this view, instead of querying the
        ' database for every cell.
        Dim v1 As New DataView(t1)

        Dim estilo As New DataGridViewCellStyle
        estilo.BackColor = Color.FromArgb(255, 226, 227, 204)

        Dim estilo2 As New DataGridViewCellStyle
        estilo2.Alignment = DataGridViewContentAlignment.MiddleCenter
        estilo2.ForeColor = Color.Blue

        If dgCombinacionesEscandallo.Rows.Count > 0 Then
            For Each fila As DataGridViewRow In dgCombinacionesEscandallo.Rows

                For Each celda As DataGridViewCell In fila.Cells
                    If celda.ColumnIndex > 0 Then
                        If celda.Value <> "X" Then
                            Dim t2 As New DataTable
                            ' Colour comes from the column header and size from column 0. ISNULL
                            ' lets a stored row with a null colour or size match an empty header
                            ' or label.
                            ConsultaSQL("Select PrecioCoste from PreciosCosteArticulos Where NArticulo='" & txtCodigo.Text & "' and isnull(Color,'')='" & Replace(dgCombinacionesEscandallo.Columns(celda.ColumnIndex).HeaderText, "'", "''") & "' and ISNULL(Talla,'')='" & Replace(Convert.ToString(fila.Cells(0).Value), "'", "''") & "'", t2, -1)
                            If t2.Rows.Count > 0 Then
                                ' The Tag picks the base. "UltimasCompras" uses stored cost plus
                                ' raw-material cost, "MP" uses raw-material cost only, and any
                                ' other value uses stored cost only. Raw-material cost comes from
                                ' txtCosteTotalMateriasPrimas when that box is visible, otherwise
                                ' from clsDatosArticulo for this size and colour. MpTemp and
                                ' TotalMP start equal: TotalMP stays the base while MpTemp
                                ' accumulates.
                                If lbTipoEscandallo.Tag = "UltimasCompras" Then
                                    MpTemp = ExtraeCampo(t2.Rows(0).Item("PrecioCoste"), 0, "dd/MM/yy") + IIf(txtCosteTotalMateriasPrimas.Visible, TextoNumerico(txtCosteTotalMateriasPrimas.Text, "0", -1, False), clsDatosArticulo.ObtenerCosteMateriasPrimasDelArticulo(txtCodigo.Text, fila.Cells(0).Value, dgCombinacionesEscandallo.Columns(celda.ColumnIndex).HeaderText))
                                    TotalMP = ExtraeCampo(t2.Rows(0).Item("PrecioCoste"), 0, "dd/MM/yy") + IIf(txtCosteTotalMateriasPrimas.Visible, TextoNumerico(txtCosteTotalMateriasPrimas.Text, "0", -1, False), clsDatosArticulo.ObtenerCosteMateriasPrimasDelArticulo(txtCodigo.Text, fila.Cells(0).Value, dgCombinacionesEscandallo.Columns(celda.ColumnIndex).HeaderText))
                                ElseIf lbTipoEscandallo.Tag = "MP" Then
                                    MpTemp = IIf(txtCosteTotalMateriasPrimas.Visible, TextoNumerico(txtCosteTotalMateriasPrimas.Text, "0", -1, False), clsDatosArticulo.ObtenerCosteMateriasPrimasDelArticulo(txtCodigo.Text, fila.Cells(0).Value, dgCombinacionesEscandallo.Columns(celda.ColumnIndex).HeaderText))
                                    TotalMP = IIf(txtCosteTotalMateriasPrimas.Visible, TextoNumerico(txtCosteTotalMateriasPrimas.Text, "0", -1, False), clsDatosArticulo.ObtenerCosteMateriasPrimasDelArticulo(txtCodigo.Text, fila.Cells(0).Value, dgCombinacionesEscandallo.Columns(celda.ColumnIndex).HeaderText))
                                Else
                                    MpTemp = ExtraeCampo(t2.Rows(0).Item("PrecioCoste"), 0, "dd/MM/yy")
                                    TotalMP = ExtraeCampo(t2.Rows(0).Item("PrecioCoste"), 0, "dd/MM/yy")
                                End If
                            Else
                                ' With no stored cost row, both start at zero, even in "MP" mode,
                                ' because the raw-material branches are never reached.
                                MpTemp = 0
                                TotalMP = 0
                            End If

                            v1.RowFilter = "ISNULL(Talla,'')='" & SqlStr(fila.Cells(0).Value) & "' AND ISNULL(Color,'')='" & SqlStr(dgCombinacionesEscandallo.Columns(celda.ColumnIndex).HeaderText) & "'"
                            Dim TablaFiltrada As DataTable = v1.ToTable

                            If TablaFiltrada.Rows.Count > 0 Then

                                For Each Caracteristica As DataRow In TablaFiltrada.Rows
                                    Dim TipoDato As Object = ExtraeCampo(Caracteristica.Item("TipoDato"), 0, "dd/MM/yy")
                                    Dim Temp As Double

                                    ' Type 0 adds Valor × Cantidad, and type 1 adds a percentage.
                                    ' Other types are ignored. Example with base 10: type 0 with
                                    ' Valor 2 and Cantidad 3 gives 16. Type 1 over the base with
                                    ' Valor 10 adds 10×10/100 = 1, giving 17. Type 1 over the
                                    ' running total with Valor 10 adds 17×10/100 = 1.7, giving
                                    ' 18.7.
                                    If TipoDato = 0 Then
                                        MpTemp = MpTemp + (ExtraeCampo(Caracteristica.Item("Valor"), 0, "dd/MM/yy") * ExtraeCampo(Caracteristica.Item("Cantidad"), 1, "dd/MM/yy"))
                                    ElseIf TipoDato = 1 Then
                                        Dim SobreCoste As Object
                                        SobreCoste = ExtraeCampo(Caracteristica.Item("SobreMateriaPrima"), False, "dd/MM/yy")
                                        ' SobreMateriaPrima true takes the percentage of the
                                        ' untouched base TotalMP. False takes it of MpTemp, which
                                        ' already includes the earlier characteristics.
                                        If SobreCoste = True Then
                                            Temp = (TotalMP * ExtraeCampo(Caracteristica.Item("Valor"), 0, "dd/MM/yy") * ExtraeCampo(Caracteristica.Item("Cantidad"), 1, "dd/MM/yy")) / 100
                                            MpTemp = MpTemp + Temp
                                        ElseIf SobreCoste = False Then
                                            Temp = (MpTemp * ExtraeCampo(Caracteristica.Item("Valor"), 0, "dd/MM/yy") * ExtraeCampo(Caracteristica.Item("Cantidad"), 1, "dd/MM/yy")) / 100
                                            MpTemp = MpTemp + Temp
                                        End If
                                    End If

                                Next
                            Else
                                str = ""
                            End If

                            'Actualizamos ....
                            EjecutaSQL("Update PreciosCosteArticulos set PrecioEscandallado='" & Replace(MpTemp, ",", ".") & "' where narticulo='" & txtCodigo.Text & "' and talla='" & Replace(Convert.ToString(fila.Cells(0).Value), "'", "''") & "' and color='" & Replace(dgCombinacionesEscandallo.Columns(celda.ColumnIndex).HeaderText, "'", "''") & "'", True, Nothing, Nothing)

                            ' The update just above turns the culture-formatted MpTemp text into a
                            ' dot decimal, so 18,7 is saved as 18.7. The cell shows both amounts
                            ' with purchase decimals, and Tag keeps the unrounded MpTemp. The
                            ' totals are declared outside the loops, so they must be reset here
                            ' before the next cell.
                            str = str & "Coste: " & Format(TotalMP, Aplicacion.Decimales.DecimCompra) & vbCrLf & "Escandallo: " & Format(MpTemp, Aplicacion.Decimales.DecimCompra)
                            celda.Value = str
                            celda.Tag = MpTemp
                            str = ""
                            MpTemp = 0
                            TotalMP = 0
                            ' The same style instance is shared by every computed cell.
                            celda.Style = estilo2
                        End If

                    End If
                Next

            Next

        End If

    End Sub

    ''' <summary>
    ''' Shares MostrarTablaFT with rbFTUnica's handler, so the layout follows whichever radio button
    ''' changes.
    ''' </summary>
    Private Sub rbFTCombinacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFTCombinacion.CheckedChanged
        MostrarTablaFT()
    End Sub
End Class
