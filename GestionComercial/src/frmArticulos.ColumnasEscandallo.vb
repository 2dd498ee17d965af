' Builds the cost-breakdown grids of the article form from the group chosen in cbEscandallo, and
' keeps dgEscandallo and dgEscandalloVarios in step with each other. Both loaders run the same
' query and start a running cost at txtPrecioCosteEscandallo. They add one grid row per component
' and write the final total to txtPrecioCoste. The two recalculation methods copy every row from
' one grid to the other: one multiplies quantity and subtotal by txtCantidadVariosEscandallo and
' the other divides by it, and both carry over cell colours and read-only flags. Rows are added by
' position, so any change to the column order must be made in all four methods.
Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds dgEscandallo for the group chosen in cbEscandallo and the article in txtCodigo,
    ''' adding to a running cost one row at a time.
    ''' </summary>
    Private Sub CargarColumnasEscandallo()
        Dim DtsPrincipal As New DataSet
        Dim CriterioArticulo As String

        ' The grid is emptied before any early exit, so a zero or non-Integer group leaves the
        ' grid blank and txtPrecioCoste unchanged.
        dgEscandallo.Rows.Clear()

        ' Any exception raised while comparing the selected value is swallowed, and the Integer
        ' check below then decides whether to go on.
        Try
            If cbEscandallo.SelectedValue = 0 Then Exit Sub
        Catch ex As Exception

        End Try

        Dim Caracteristica As String
        ' Running total; every fixed and percentage row adds to it, starting from the base cost in
        ' txtPrecioCosteEscandallo.
        Dim PrecioCoste As Double = TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False)

        ' Only an Integer selected value builds the group filter; any other value exits before
        ' querying.
        If TypeOf (cbEscandallo.SelectedValue) Is Integer Then
            CriterioArticulo = " and (ISNULL(EscandallosGrupos.NGrupo, 0) = '" & cbEscandallo.SelectedValue & "') "
        Else
            Exit Sub
        End If

        ' ISNULL takes the article's own Indice and Valor when it has them and the group default
        ' otherwise, and Cantidad falls back to 1. T1 keeps rows whose NArticulo equals txtCodigo
        ' or is null, with single quotes in the code doubled for the SQL literal. The NGrupo
        ' filter keeps only characteristics linked to the selected group, and the sort by Indice
        ' sets the order in which costs accumulate.
        Dim sql As String = "SELECT  isnull(T1.Indice,EscandallosGrupos.Indice) as Indice,CaracteristicasEspecialesEscandallo.SobreMateriaPrima,CaracteristicasEspecialesEscandallo.Codigo AS NCaracteristica, " & _
        "isnull(T1.Valor,EscandallosGrupos.valordefecto) as Valor,isnull(t1.Cantidad,1) as Cantidad, CaracteristicasEspecialesEscandallo.Nombre, CaracteristicasEspecialesEscandallo.TipoDato,  T1.NArticulo " & _
        "FROM EscandallosGrupos RIGHT OUTER JOIN  CaracteristicasEspecialesEscandallo ON EscandallosGrupos.NCaracteristica = CaracteristicasEspecialesEscandallo.Codigo " & _
        "LEFT OUTER JOIN  (SELECT NArticulo, Indice, NCaracteristica, Valor,Cantidad  FROM EscandallosArticulos  " & _
        "WHERE (ISNULL(NArticulo, '" & txtCodigo.Text.Replace("'", "''") & "') = '" & txtCodigo.Text.Replace("'", "''") & "')) AS T1 ON CaracteristicasEspecialesEscandallo.Codigo = T1.NCaracteristica " & _
        " WHERE 1=1 " & CriterioArticulo & " order by indice,t1.indice "

        ModuloComun.ConsultaSQL(sql, DtsPrincipal)

        Dim Fila As DataRow
        Dim Descripcion As String
        Dim dblPorcentaje As Double
        Dim Tipo As Object
        Dim SobreMateriaPrima As Object

        For Each Fila In DtsPrincipal.Tables(0).Rows


            ' A row whose Nombre equals the previously processed one is skipped, so consecutive
            ' rows with the same name add cost only once. Caracteristica starts unassigned, and in
            ' VB an unassigned String compares equal to an empty string, so a first row with an
            ' empty name is also skipped.
            If Caracteristica <> ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy") Then
                Caracteristica = ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy")
                Tipo = ExtraeCampo(Fila("TipoDato"), 0, "dd/MM/yy")
                ' TipoDato 0 is a fixed amount, and Valor times Cantidad is added. For example, a
                ' base of 100 with Valor 10 and Cantidad 2 gives a subtotal of 120.
                If Tipo = 0 Then
                    Descripcion = "Valor Fijo"
                    PrecioCoste += ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy") * ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy")
                    ' Column order is code, type text, name, percentage (0 here), value, quantity
                    ' and running subtotal.
                    dgEscandallo.Rows.Add(ExtraeCampo(Fila("NCaracteristica"), "", "dd/MM/yy"), Descripcion, ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"), 0, ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy"), ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy"), PrecioCoste)
                    ' Fixed rows have no percentage, so that cell gets its own colour and is
                    ' locked against editing.
                    dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cPorcentajeEscandallo.Name).Style.BackColor = Color.LightSalmon
                    dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cValorEscandallo.Name).Style.BackColor = Color.LightGreen
                    dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cPorcentajeEscandallo.Name).ReadOnly = True

                ElseIf Tipo = 1 Then
                    ' TipoDato 1 is a percentage, held in Valor.
                    Descripcion = "Valor Porcentual"
                    SobreMateriaPrima = ExtraeCampo(Fila("SobreMateriaPrima"), False, "dd/MM/yy")
                    ' SobreMateriaPrima picks the base. True applies the percentage to the
                    ' unchanged base in txtPrecioCosteEscandallo; false applies it to the running
                    ' total, so earlier rows compound. Continuing at 120 with Valor 5 and Cantidad
                    ' 1, the base option adds 5 (total 125) and the running option adds 6 (total
                    ' 126).
                    If SobreMateriaPrima = True Then
                        dblPorcentaje = (TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False) * ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy")) / 100
                        PrecioCoste += dblPorcentaje * ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy")
                    ElseIf SobreMateriaPrima = False Then
                        dblPorcentaje = (PrecioCoste * ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy")) / 100
                        PrecioCoste += dblPorcentaje * ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy")
                    End If

                    ' For percentage rows, Valor goes in the percentage column and the computed
                    ' amount in the value column, both formatted to four decimals.
                    dgEscandallo.Rows.Add(ExtraeCampo(Fila("NCaracteristica"), "", "dd/MM/yy"), Descripcion, ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"), ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy"), Format(dblPorcentaje, "0.0000"), ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy"), Format(PrecioCoste, "0.0000"))
                    dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cPorcentajeEscandallo.Name).Style.BackColor = Color.LightGreen
                    dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cValorEscandallo.Name).Style.BackColor = Color.LightGreen
                End If
                ' Other TipoDato values add no row and no cost. This guard stops the colouring
                ' from landing on the previous row or on an empty grid.
                If Tipo = 0 OrElse Tipo = 1 Then
                    dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cDescripcionEscandallo.Name).Style.BackColor = Color.LightGoldenrodYellow
                    dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cSubtotal.Name).Style.BackColor = Color.LightGoldenrodYellow
                End If
            End If

        Next
        ' The accumulated total replaces txtPrecioCoste, formatted with the purchase decimal
        ' setting.
        txtPrecioCoste.Text = Format(PrecioCoste, Aplicacion.Decimales.DecimCompra)
    End Sub

    ''' <summary>
    ''' Performs the same load as CargarColumnasEscandallo but into dgEscandalloVarios. Quantities
    ''' are the stored ones and are not scaled by txtCantidadVariosEscandallo.
    ''' </summary>
    Private Sub CargarColumnasEscandalloVarios()
        Dim DtsPrincipal As New DataSet
        Dim CriterioArticulo As String

        dgEscandalloVarios.Rows.Clear()

        Try
            If cbEscandallo.SelectedValue = 0 Then Exit Sub
        Catch ex As Exception

        End Try

        Dim Caracteristica As String
        Dim PrecioCoste As Double = TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False)

        If TypeOf (cbEscandallo.SelectedValue) Is Integer Then
            CriterioArticulo = " and (ISNULL(EscandallosGrupos.NGrupo, 0) = '" & cbEscandallo.SelectedValue & "') "
        Else
            Exit Sub
        End If

        Dim sql As String = "SELECT  isnull(T1.Indice,EscandallosGrupos.Indice) as Indice,CaracteristicasEspecialesEscandallo.SobreMateriaPrima,CaracteristicasEspecialesEscandallo.Codigo AS NCaracteristica, " & _
        "isnull(T1.Valor,EscandallosGrupos.valordefecto) as Valor,isnull(t1.Cantidad,1) as Cantidad, CaracteristicasEspecialesEscandallo.Nombre, CaracteristicasEspecialesEscandallo.TipoDato,  T1.NArticulo " & _
        "FROM EscandallosGrupos RIGHT OUTER JOIN  CaracteristicasEspecialesEscandallo ON EscandallosGrupos.NCaracteristica = CaracteristicasEspecialesEscandallo.Codigo " & _
        "LEFT OUTER JOIN  (SELECT NArticulo, Indice, NCaracteristica, Valor,Cantidad  FROM EscandallosArticulos  " & _
        "WHERE (ISNULL(NArticulo, '" & txtCodigo.Text.Replace("'", "''") & "') = '" & txtCodigo.Text.Replace("'", "''") & "')) AS T1 ON CaracteristicasEspecialesEscandallo.Codigo = T1.NCaracteristica " & _
        " WHERE 1=1 " & CriterioArticulo & " order by indice,t1.indice "

        ConsultaSQL(sql, DtsPrincipal)

        Dim Fila As DataRow
        Dim Descripcion As String
        Dim dblPorcentaje As Double
        Dim Tipo As Object
        Dim SobreMateriaPrima As Object

        For Each Fila In DtsPrincipal.Tables(0).Rows


            ' Uses the same rule of skipping consecutive duplicate names as the other loader, so
            ' both grids get the same rows for the same group and article.
            If Caracteristica <> ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy") Then
                Caracteristica = ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy")
                Tipo = ExtraeCampo(Fila("TipoDato"), 0, "dd/MM/yy")
                If Tipo = 0 Then
                    Descripcion = "Valor Fijo"
                    PrecioCoste += ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy") * ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy")
                    dgEscandalloVarios.Rows.Add(ExtraeCampo(Fila("NCaracteristica"), "", "dd/MM/yy"), Descripcion, ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"), 0, ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy"), ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy"), PrecioCoste)
                    dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cPorcentajeEscandalloVarios.Name).Style.BackColor = Color.LightSalmon
                    dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cValorEscandalloVarios.Name).Style.BackColor = Color.LightGreen
                    dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cPorcentajeEscandalloVarios.Name).ReadOnly = True

                ElseIf Tipo = 1 Then
                    Descripcion = "Valor Porcentual"
                    SobreMateriaPrima = ExtraeCampo(Fila("SobreMateriaPrima"), False, "dd/MM/yy")
                    If SobreMateriaPrima = True Then
                        dblPorcentaje = (TextoNumerico(txtPrecioCosteEscandallo.Text, "0", -1, False) * ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy")) / 100
                        PrecioCoste += dblPorcentaje * ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy")
                    ElseIf SobreMateriaPrima = False Then
                        dblPorcentaje = (PrecioCoste * ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy")) / 100
                        PrecioCoste += dblPorcentaje * ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy")
                    End If

                    dgEscandalloVarios.Rows.Add(ExtraeCampo(Fila("NCaracteristica"), "", "dd/MM/yy"), Descripcion, ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"), ExtraeCampo(Fila("Valor"), 0, "dd/MM/yy"), Format(dblPorcentaje, "0.0000"), ExtraeCampo(Fila("Cantidad"), 1, "dd/MM/yy"), Format(PrecioCoste, "0.0000"))
                    dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cPorcentajeEscandalloVarios.Name).Style.BackColor = Color.LightGreen
                    dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cValorEscandalloVarios.Name).Style.BackColor = Color.LightGreen
                End If
                If Tipo = 0 OrElse Tipo = 1 Then
                    dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cDescripcionEscandalloVarios.Name).Style.BackColor = Color.LightGoldenrodYellow
                    dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cSubtotalEscandalloVarios.Name).Style.BackColor = Color.LightGoldenrodYellow
                End If
            End If

        Next
        ' The total written here is unscaled, so it matches what CargarColumnasEscandallo writes
        ' for the same inputs.
        txtPrecioCoste.Text = Format(PrecioCoste, Aplicacion.Decimales.DecimCompra)

    End Sub

    ''' <summary>
    ''' Rebuilds dgEscandalloVarios from the current contents of dgEscandallo, including any values
    ''' edited in that grid, without querying again.
    ''' </summary>
    Private Sub RecalcularEscandalloVarios()
        Dim Fila As DataGridViewRow
        dgEscandalloVarios.Rows.Clear()
        For Each Fila In dgEscandallo.Rows
            ' Quantity and the cell at the subtotal column's index are multiplied by
            ' txtCantidadVariosEscandallo, while percentage and value are copied unchanged. With
            ' 3, a row of Cantidad 2 and subtotal 120 becomes 6 and 360.
            dgEscandalloVarios.Rows.Add(Fila.Cells(cCodEscandallo.Index).Value, Fila.Cells(cTipoEscandallo.Index).Value, Fila.Cells(cDescripcionEscandallo.Index).Value, Fila.Cells(cPorcentajeEscandallo.Index).Value, Fila.Cells(cValorEscandallo.Index).Value, Fila.Cells(cCantidadEsc.Index).Value * TextoNumerico(txtCantidadVariosEscandallo.Text, "0", -1, False), Fila.Cells(cSubtotalEscandalloVarios.Index).Value * TextoNumerico(txtCantidadVariosEscandallo.Text, "0", -1, False))
            ' Copying colours and the read-only flag keeps the percentage cells of fixed rows
            ' locked in the other grid.
            dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cPorcentajeEscandalloVarios.Name).Style.BackColor = Fila.Cells(cPorcentajeEscandallo.Name).Style.BackColor
            dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cValorEscandalloVarios.Name).Style.BackColor = Fila.Cells(cValorEscandallo.Name).Style.BackColor
            dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cPorcentajeEscandalloVarios.Name).ReadOnly = Fila.Cells(cPorcentajeEscandallo.Name).ReadOnly
            dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cDescripcionEscandalloVarios.Name).Style.BackColor = Fila.Cells(cDescripcionEscandallo.Name).Style.BackColor
            dgEscandalloVarios.Rows(dgEscandalloVarios.Rows.Count - 1).Cells(cSubtotalEscandalloVarios.Name).Style.BackColor = Fila.Cells(cSubtotal.Name).Style.BackColor
        Next
    End Sub
    ''' <summary>
    ''' Does the reverse of RecalcularEscandalloVarios, rebuilding dgEscandallo from the rows of
    ''' dgEscandalloVarios.
    ''' </summary>
    Private Sub RecalcularEscandalloVariosInversa()
        Dim Fila As DataGridViewRow
        dgEscandallo.Rows.Clear()
        For Each Fila In dgEscandalloVarios.Rows
            ' Quantity and subtotal are divided by txtCantidadVariosEscandallo, so 6 and 360 with
            ' 3 return to 2 and 120. The quantity must be the one used when scaling up, and a
            ' value of 0 makes the divisor zero.
            dgEscandallo.Rows.Add(Fila.Cells(cCodEscandalloVarios.Index).Value, Fila.Cells(cTipoEscandalloVarios.Index).Value, Fila.Cells(cDescripcionEscandalloVarios.Index).Value, Fila.Cells(cPorcentajeEscandalloVarios.Index).Value, Fila.Cells(cValorEscandalloVarios.Index).Value, Fila.Cells(cCantidadEscandalloVarios.Index).Value / TextoNumerico(txtCantidadVariosEscandallo.Text, "0", -1, False), Fila.Cells(cSubtotalEscandalloVarios.Index).Value / TextoNumerico(txtCantidadVariosEscandallo.Text, "0", -1, False))
            ' Styles and the read-only flag are copied back so that fixed and percentage rows look
            ' and behave as they did before.
            dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cPorcentajeEscandallo.Name).Style.BackColor = Fila.Cells(cPorcentajeEscandalloVarios.Name).Style.BackColor
            dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cValorEscandallo.Name).Style.BackColor = Fila.Cells(cValorEscandalloVarios.Name).Style.BackColor
            dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cPorcentajeEscandallo.Name).ReadOnly = Fila.Cells(cPorcentajeEscandalloVarios.Name).ReadOnly
            dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cDescripcionEscandallo.Name).Style.BackColor = Fila.Cells(cDescripcionEscandalloVarios.Name).Style.BackColor
            dgEscandallo.Rows(dgEscandallo.Rows.Count - 1).Cells(cSubtotal.Name).Style.BackColor = Fila.Cells(cSubtotalEscandalloVarios.Name).Style.BackColor
        Next
    End Sub
End Class
