' Opens the price editor and the raw-material editor for one colour/size combination of the
' article being edited, and writes back what the user accepts. Each editor method reads the colour
' from the clicked column's Name and the size from the first cell of the clicked row, and refuses
' cells marked "X". It then fills a dialog from SQL queries and, only when the dialog returns OK,
' replaces the combination's stored rows with a delete followed by inserts. After saving, each
' method rebuilds its combination grid so it shows the new data. SQL text is built by
' concatenation, with text values passed through ComillasSql.
Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Edits the cost and tariff prices of the combination at (Columna, Fila) of
    ''' dgCombinacionesPrecios. The dialog takes the article's classification codes from the Tag of
    ''' the reference labels. TipoCalculoBeneficio is 1 when rbBeneficioCoste is checked and 0
    ''' otherwise.
    ''' </summary>
    Private Sub CargarDatosCombinacionPrecios(ByVal Columna As Integer, ByVal Fila As Integer)
        ' A negative row index has no size cell to read, so no dialog is opened.
        If Fila < 0 Then Exit Sub
        Dim TmpTableA As New DataTable
        Dim dlgCombinacion As New dlgPreciosCombinacion


        dlgCombinacion.NArticulo = lbNArticulo.Text
        dlgCombinacion.NCalidad = lbRefCalidad.Tag
        dlgCombinacion.NCategoria = lbRefCategoria.Tag
        dlgCombinacion.NFamilia = lbRefFamilia.Tag
        dlgCombinacion.NSubfamilia = lbRefSubFamilia.Tag
        dlgCombinacion.NTemporada = lbRefTemporada.Tag
        dlgCombinacion.TipoCalculoBeneficio = IIf(rbBeneficioCoste.Checked, 1, 0)
        dlgCombinacion.Owner = Me

        Dim Color As String
        Dim Talla As String

        ' An empty string for the colour or the size stands for "none". On save it is written as
        ' NULL, and on read it matches NULL through the ISNULL(...,'') comparisons.
        Color = dgCombinacionesPrecios.Columns(Columna).Name
        Talla = dgCombinacionesPrecios.Rows(Fila).Cells(0).Value

        Dim FilaTarifa As DataRow

        ' A cell holding "X" marks a combination that does not exist, so nothing is loaded or
        ' saved for it.
        If dgCombinacionesPrecios(Columna, Fila).Value = "X" Then
            MsgBox("No se pueden editar los precios. Esta combinación no existe.", MsgBoxStyle.Information)
        Else


            ' ISNULL on both sides lets an empty Color or Talla match rows stored as NULL.
            ' PrecioEscandallado, when not NULL, takes precedence over PrecioCoste. With no row at
            ' all, the dialog shows a cost of 0.
            ConsultaSQL("Select isnull(PrecioEscandallado,PrecioCoste) as PrecioCoste from PreciosCosteArticulos Where NArticulo='" & ComillasSql(Me.txtCodigo.Text) & "' and isnull(Color,'')='" & ComillasSql(Color) & "' and ISNULL(Talla,'')='" & ComillasSql(Talla) & "'", TmpTableA, -1)

            If TmpTableA.Rows.Count > 0 Then
                dlgCombinacion.txtPrecioCoste.Text = ExtraeCampo(TmpTableA.Rows(0).Item("PrecioCoste"), "", "dd/MM/yy")
            Else
                dlgCombinacion.txtPrecioCoste.Text = "0"
            End If

            ' Each query gets its own table, so that Rows(0) and the column names used below refer
            ' only to that query.
            TmpTableA = New DataTable

            ' SelectedIndex 0, or -1 when nothing is selected, falls back to the rate flagged
            ' Predefinido='1'. If no rate row is found, the dialog uses 16.
            If cbTipoIVA.SelectedIndex > 0 Then
                ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Nombre='" & ComillasSql(cbTipoIVA.Text) & "'", TmpTableA, -1)
            Else
                ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Predefinido='1'", TmpTableA, -1)
            End If
            If TmpTableA.Rows.Count > 0 Then
                dlgCombinacion.ValorIVA = ExtraeCampo(TmpTableA.Rows(0).Item("Valor"), 16, "dd/MM/yy")
            Else
                dlgCombinacion.ValorIVA = 16
            End If


            TmpTableA = New DataTable

            ' Lists every tariff that is not deactivated, including those with no price for this
            ' combination yet; the LEFT OUTER JOIN gives those Precio 0 and OfertaActiva 'False'.
            ' Tariffs with Defecto set come first, and the rest follow by Referencia.
            ConsultaSQL("Select Tarifas.NTarifa,Tarifas.Referencia,Tarifas.Nombre,ISNULL(T1.Precio,0) AS Precio,ISNULL(T1.PrecioOferta,0) as PrecioOferta,FijarPrecio,ISNULL(T1.OfertaActiva,'False') as OfertaActiva from Tarifas LEFT OUTER JOIN (SELECT NTarifa,Precio,PrecioOferta,FijarPrecio,OfertaActiva FROM TarifasArticulos Where NArticulo='" & ComillasSql(Me.txtCodigo.Text) & "' and ISNULL(Color,'')='" & ComillasSql(Color) & "' and ISNULL(Talla,'')='" & ComillasSql(Talla) & "') as T1 ON Tarifas.NTarifa=T1.NTarifa WHERE ISNULL(Tarifas.Desactivada,'0')='0' ORDER BY ISNULL(Defecto,'0') DESC, Tarifas.Referencia", TmpTableA, -1)


            For Each FilaTarifa In TmpTableA.Rows
                Dim NFila As Integer
                Dim PV, PVIva As Decimal
                PV = ExtraeCampo(FilaTarifa.Item("Precio"), 0, "dd/MM/yy")

                NFila = dlgCombinacion.dgTarifas.Rows.Add
                dlgCombinacion.dgTarifas.Rows(NFila).Cells(dlgCombinacion.cNTarifa.Name).Value = ExtraeCampo(FilaTarifa.Item("NTarifa"), "", "dd/MM/yy")
                dlgCombinacion.dgTarifas.Rows(NFila).Cells(dlgCombinacion.cReferenciaTarifa.Name).Value = ExtraeCampo(FilaTarifa.Item("Referencia"), "", "dd/MM/yy")
                dlgCombinacion.dgTarifas.Rows(NFila).Cells(dlgCombinacion.cNomTarifa.Name).Value = ExtraeCampo(FilaTarifa.Item("Nombre"), "", "dd/MM/yy")
                dlgCombinacion.dgTarifas.Rows(NFila).Cells(dlgCombinacion.cFijarPrecio.Name).Value = ExtraeCampo(FilaTarifa.Item("FijarPrecio"), False, "dd/MM/yy")
                dlgCombinacion.dgTarifas.Rows(NFila).Cells(dlgCombinacion.cPrecioTarifa.Name).Value = Format(ExtraeCampo(FilaTarifa.Item("Precio"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimVenta)
                dlgCombinacion.dgTarifas.Rows(NFila).Cells(dlgCombinacion.cPrecioOfertaTarifa.Name).Value = Format(ExtraeCampo(FilaTarifa.Item("PrecioOferta"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimVenta)
                dlgCombinacion.dgTarifas.Rows(NFila).Cells(dlgCombinacion.cOfertaActivaTarifa.Name).Value = ExtraeCampo(FilaTarifa.Item("OfertaActiva"), False, "dd/MM/yy")
                ' The price with VAT is the tariff price times (1 + rate/100). For example, Precio
                ' 100 with ValorIVA 21 gives 121.
                PVIva = PV * (1 + (dlgCombinacion.ValorIVA / 100))
                dlgCombinacion.dgTarifas.Rows(NFila).Cells(cPrecioConIvaTarifa.Name).Value = Format(PVIva, Aplicacion.Decimales.DecimVenta)
            Next
            ' Runs only after every tariff row has been added, so the dialog's recalculation sees
            ' the whole table.
            dlgCombinacion.RecalculaTablaTarifas()

            If dlgCombinacion.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Saving replaces rather than updates: the combination's cost row is deleted and
                ' then reinserted with the edited cost. Commas in the number text are turned into
                ' dots so SQL reads them as decimal points; for example, "12,50" is stored as
                ' '12.50'.
                EjecutaSQL("Delete PreciosCosteArticulos Where NArticulo='" & ComillasSql(Me.txtCodigo.Text) & "' and ISNULL(Talla,'')='" & ComillasSql(Talla) & "' and ISNULL(Color,'')='" & ComillasSql(Color) & "'", True, Nothing, Nothing)

                EjecutaSQL("Insert into PreciosCosteArticulos (NArticulo,Color,Talla,PrecioCoste) values ('" & ComillasSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & ComillasSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & ComillasSql(Talla) & "'") & ",'" & Replace(TextoNumerico(dlgCombinacion.txtPrecioCoste.Text, "0", -1, False), ",", ".") & "')", True, Nothing, Nothing)

                ' The join on Tarifas limits the delete to active tariffs. Prices kept for
                ' deactivated tariffs, which the dialog never listed, therefore survive the save.
                EjecutaSQL("Delete TarifasArticulos FROM TarifasArticulos INNER JOIN Tarifas ON TarifasArticulos.NTarifa=Tarifas.NTarifa Where TarifasArticulos.NArticulo='" & ComillasSql(Me.txtCodigo.Text) & "' and ISNULL(TarifasArticulos.Talla,'')='" & ComillasSql(Talla) & "' and ISNULL(TarifasArticulos.Color,'')='" & ComillasSql(Color) & "' and ISNULL(Tarifas.Desactivada,'0')='0'", True, Nothing, Nothing)

                For i = 0 To dlgCombinacion.dgTarifas.Rows.Count - 1

                    ' A tariff row is written only when its price or its offer price is non-zero.
                    ' A tariff left at 0 for both ends up with no stored price for this
                    ' combination.
                    If Not CDec(TextoNumerico(dlgCombinacion.dgTarifas.Rows(i).Cells(dlgCombinacion.cPrecioTarifa.Name).Value, "0", -1, False)) = 0 Or Not CDec(TextoNumerico(dlgCombinacion.dgTarifas.Rows(i).Cells(dlgCombinacion.cPrecioOfertaTarifa.Name).Value, "0", -1, False)) = 0 Then
                        EjecutaSQL("Insert into TarifasArticulos (NArticulo,Color,Talla,NTarifa,FijarPrecio,Precio,PrecioOferta,OfertaActiva) values ('" & ComillasSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & ComillasSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & ComillasSql(Talla) & "'") & ",'" & ComillasSql(dlgCombinacion.dgTarifas.Rows(i).Cells(dlgCombinacion.cNTarifa.Name).Value) & "','" & SqlBooleano(ExtraeCampo(dlgCombinacion.dgTarifas.Rows(i).Cells(dlgCombinacion.cFijarPrecio.Name).Value, False, "dd/MM/yy")) & "','" & SqlNumero(TextoNumerico(dlgCombinacion.dgTarifas.Rows(i).Cells(dlgCombinacion.cPrecioTarifa.Name).Value, "0", -1, False)) & "','" & SqlNumero(TextoNumerico(dlgCombinacion.dgTarifas.Rows(i).Cells(dlgCombinacion.cPrecioOfertaTarifa.Name).Value, "0", -1, False)) & "','" & SqlBooleano(ExtraeCampo(dlgCombinacion.dgTarifas.Rows(i).Cells(dlgCombinacion.cOfertaActivaTarifa.Name).Value, False, "dd/MM/yy")) & "')", True, Nothing, Nothing)
                    End If

                Next

                ' Rebuilds the combination grid so the edited prices appear in it.
                GeneraTablaCombinacionesPrecios()


            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits the raw-material composition of the combination at (Columna, Fila) of
    ''' dgCombinacionesMatPrimas, following the same load, edit and replace pattern as the price
    ''' editor.
    ''' </summary>
    Private Sub CargarDatosCombinacionMateriasPrimas(ByVal Columna As Integer, ByVal Fila As Integer)
        Dim TmpTableA As New DataTable
        Dim dlgCombinacion As New dlgMateriasPrimasCombinacion
        dlgCombinacion.Owner = Me


        Dim Color As String
        Dim Talla As String
        Dim FilaMateriaPrima As DataRow
        Dim ComboColores As DataGridViewComboBoxCell
        Dim CosteAcumulado As Double

        ' A row index of -1 has no size cell to read, so no dialog is opened.
        If Fila = -1 Then Exit Sub

        Color = dgCombinacionesMatPrimas.Columns(Columna).Name
        Talla = dgCombinacionesMatPrimas.Rows(Fila).Cells(0).Value

        If dgCombinacionesMatPrimas(Columna, Fila).Value = "X" Then
            MsgBox("No se pueden editar las materias primas. Esta combinación no existe.", MsgBoxStyle.Information)
        Else

            dlgCombinacion.dgMateriasPrimas.Rows.Clear()

            ' Reads every composition line of the combination together with its raw material's
            ' unit, reference, name and average cost. The LEFT OUTER JOIN keeps lines whose raw
            ' material has no match; for those lines the material columns are NULL.
            ConsultaSQL("Select MateriasPrimas.Medida as MedidaMP,MateriasPrimas.Referencia,MateriasPrimas.NGrupoColores,ComposicionArticulos.ColorMP as Color,ComposicionArticulos.ValorBase,ComposicionArticulos.Medida,MateriasPrimas.Nombre as Materia,MateriasPrimas.CosteMedio,  ComposicionArticulos.* from ComposicionArticulos LEFT OUTER JOIN MateriasPrimas ON  MateriasPrimas.NMateriaPrima=ComposicionArticulos.NMateriaPrima  Where  ComposicionArticulos.NArticulo='" & ComillasSql(Me.txtCodigo.Text) & "'  and isnull(ComposicionArticulos.Color,'')='" & ComillasSql(Color) & "'  and ISNULL(ComposicionArticulos.Talla,'')='" & ComillasSql(Talla) & "'", TmpTableA, -1)

            ' Base value and measure are saved on every line, so they are read from the first
            ' line. With no lines, the dialog keeps its own values.
            If TmpTableA.Rows.Count > 0 Then
                dlgCombinacion.txtBaseMedida.Text = ExtraeCampo(TmpTableA.Rows(0).Item("ValorBase"), 0, "dd/MM/yy")
                dlgCombinacion.cbMedida.Text = ExtraeCampo(TmpTableA.Rows(0).Item("Medida"), "", "dd/MM/yy")
            End If
            For Each FilaMateriaPrima In TmpTableA.Rows
                Dim NFila As Integer


                NFila = dlgCombinacion.dgMateriasPrimas.Rows.Add
                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cCantidadMatPrima.Name).Value = ExtraeCampo(FilaMateriaPrima.Item("Cantidad"), "", "dd/MM/yy")
                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cNMateriaPrima.Name).Value = ExtraeCampo(FilaMateriaPrima.Item("NMateriaPrima"), "", "dd/MM/yy")
                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cNomMateriaPrima.Name).Value = ExtraeCampo(FilaMateriaPrima.Item("Materia"), "", "dd/MM/yy")
                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cReferenciaMP.Name).Value = ExtraeCampo(FilaMateriaPrima.Item("Referencia"), "", "dd/MM/yy")
                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cCosteMatPrima.Name).Value = Format(ExtraeCampo(FilaMateriaPrima.Item("CosteMedio"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)
                ' The line cost is CosteMedio times Cantidad; for example, 1.5 × 4 gives 6.
                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cCosteTMateriaPrima.Name).Value = Format(CDbl(ExtraeCampo(FilaMateriaPrima.Item("CosteMedio"), 0, "dd/MM/yy")) * CDbl(ExtraeCampo(FilaMateriaPrima.Item("Cantidad"), 0, "dd/MM/yy")), Aplicacion.Decimales.DecimCompra)
                ' The running subtotal adds each line cost after it has been formatted to
                ' DecimCompra decimals, so it sums the rounded figures shown rather than the exact
                ' products. For example, lines of 1.5 × 4 and 2 × 3 give subtotals of 6 and then
                ' 12.
                CosteAcumulado += Format(CDbl(ExtraeCampo(FilaMateriaPrima.Item("CosteMedio"), 0, "dd/MM/yy")) * CDbl(ExtraeCampo(FilaMateriaPrima.Item("Cantidad"), 0, "dd/MM/yy")), Aplicacion.Decimales.DecimCompra)
                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cSubTotalMateriaPrima.Name).Value = Format(CosteAcumulado, Aplicacion.Decimales.DecimCompra)

                ' Each row gets its own combo cell that lists only the colours of its own raw
                ' material. The cell is put in place before its value is set, so the stored colour
                ' is matched against this material's list.
                ComboColores = New DataGridViewComboBoxCell
                Dim FilaColor As DataRow
                Dim TablaColores As DataTable

                TablaColores = clsMateriasPrimas.CargarTablaColores(ExtraeCampo(FilaMateriaPrima.Item("NMateriaPrima"), "", "dd/MM/yy"))
                For Each FilaColor In TablaColores.Rows
                    ComboColores.Items.Add(FilaColor.Item("Color"))
                Next

                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cColorMateriaPrima.Name) = ComboColores

                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cColorMateriaPrima.Name).Value = ExtraeCampo(FilaMateriaPrima.Item("Color"), "", "dd/MM/yy")
                dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(dlgCombinacion.cUdMateriaPrima.Name).Value = ExtraeCampo(FilaMateriaPrima.Item("MedidaMP"), "", "dd/MM/yy")

                ' The percentage is shown only when the material's unit equals the dialog's
                ' measure and the base value is positive, which also rules out a division by zero.
                ' For example, Cantidad 250 with ValorBase 1000 gives 25.
                If dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(cUdMateriaPrima.Index).Value = dlgCombinacion.cbMedida.Text And ExtraeCampo(FilaMateriaPrima.Item("ValorBase"), 0, "dd/MM/yy") > 0 Then
                    dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(cPorcentajeMatPrima.Index).Value = Format((TextoNumerico(dlgCombinacion.dgMateriasPrimas.Rows(NFila).Cells(cCantidadMatPrima.Index).Value, "0", -1, False) / ExtraeCampo(FilaMateriaPrima.Item("ValorBase"), 0, "dd/MM/yy")) * 100, Aplicacion.Decimales.DecimCompra)
                End If

            Next
            If dlgCombinacion.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' The combination's composition is replaced as a whole: every stored line is
                ' deleted, and the dialog's rows are then inserted.
                EjecutaSQL("Delete ComposicionArticulos Where NArticulo='" & ComillasSql(Me.txtCodigo.Text) & "' and ISNULL(Talla,'')='" & ComillasSql(Talla) & "' and ISNULL(Color,'')='" & ComillasSql(Color) & "'", True, Nothing, Nothing)

                For i = 0 To dlgCombinacion.dgMateriasPrimas.Rows.Count - 1
                    ' The grid's trailing new-row placeholder holds no data, so it is skipped.
                    If Not dlgCombinacion.dgMateriasPrimas.Rows(i).IsNewRow Then

                        ' Each line also stores the dialog's base value and measure, so all lines
                        ' of a combination share them. Commas become dots in the numeric values.
                        EjecutaSQL("Insert into ComposicionArticulos (NArticulo,Color,Talla,NMateriaPrima,Cantidad,ValorBase,Medida,ColorMP) values ('" & ComillasSql(Me.txtCodigo.Text) & "'," & IIf(Color = "", "null", "'" & ComillasSql(Color) & "'") & "," & IIf(Talla = "", "null", "'" & ComillasSql(Talla) & "'") & ",'" & ComillasSql(dlgCombinacion.dgMateriasPrimas.Rows(i).Cells(dlgCombinacion.cNMateriaPrima.Name).Value) & "','" & Replace(TextoNumerico(dlgCombinacion.dgMateriasPrimas.Rows(i).Cells(dlgCombinacion.cCantidadMatPrima.Name).Value, "0", -1, False), ",", ".") & "','" & Replace(TextoNumerico(dlgCombinacion.txtBaseMedida.Text, "0", -1, False), ",", ".") & "','" & ComillasSql(dlgCombinacion.cbMedida.Text) & "','" & ComillasSql(dlgCombinacion.dgMateriasPrimas.Rows(i).Cells(dlgCombinacion.cColorMateriaPrima.Name).Value) & "')", True, Nothing, Nothing)

                    End If

                Next

                ' Rebuilds the composition grid so it reflects the saved lines.
                GeneraTablaCombinacionesMateriasPrimas()


            End If
        End If
    End Sub

    ''' <summary>
    ''' Escapes text for a single-quoted SQL literal by doubling each quote, so d'or becomes d''or.
    ''' Nothing and DBNull turn into an empty string through Convert.ToString.
    ''' </summary>
    Private Function ComillasSql(ByVal Valor As Object) As String
        Return Convert.ToString(Valor).Replace("'", "''")
    End Function

End Class
