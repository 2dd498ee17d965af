' Loads the stored data of one article into the form's grids and text boxes, keyed by the code in
' txtCodigo, or by the NArticulo argument for the composition. Each loader builds a SQL string
' with single quotes doubled, fills a table through ConsultaSQL, clears its grid and adds one row
' per record. Missing values get defaults through ExtraeCampo. Once a grid is full, the loader
' calls a helper that works on the rows it just added. The tariff prices with tax depend on
' cbTipoIVA already holding the article's tax type when CargaDatosPreciosUnicos runs.
Imports System.Drawing
Imports System.Web


Partial Public Class frmArticulos
    Inherits Form

#Region "Datos únicos"


    ''' <summary>
    ''' Fills the cost boxes and the tariff grid, working out each tariff's price with tax from a
    ''' single tax rate chosen before the loop.
    ''' </summary>
    Private Sub CargaDatosPreciosUnicos()

        Dim PrecioTarifa, PrecioTarifaFinal As Decimal
        Dim fila As Integer
        Dim drPrecio As DataRow
        Dim dtPrecios As New DataTable
        Dim IvaDefecto As Decimal

        ' PrecioCoste is the costed price when one exists and the plain cost otherwise, while
        ' PrecioSinEscandallo is always the plain cost. With no row, both boxes show 0.
        ConsultaSQL("Select PrecioCoste as PrecioSinEscandallo,isnull(PrecioEscandallado,PrecioCoste) as PrecioCoste from PreciosCosteArticulos Where NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "'", dtPrecios)
        If dtPrecios.Rows.Count > 0 Then
            txtPrecioCoste.Text = Format(ExtraeCampo(dtPrecios.Rows(0)("PrecioCoste")), Aplicacion.Decimales.DecimCompra)
            txtPrecioUltimasCompras.Text = Format(ExtraeCampo(dtPrecios.Rows(0)("PrecioSinEscandallo")), Aplicacion.Decimales.DecimCompra)
        Else
            txtPrecioCoste.Text = "0"
            txtPrecioUltimasCompras.Text = "0"
        End If

        dgTarifas.Rows.Clear()
        ' A new table is created before each query, so the Rows(0) checks that follow see only
        ' this query's result.
        dtPrecios = New DataTable

        ' Index 0 counts as no choice, so the rate marked Predefinido is used instead of the
        ' selected name. If neither lookup returns a row, or Valor is empty, the rate falls back
        ' to 16.
        If cbTipoIVA.SelectedIndex > 0 Then
            ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Nombre='" & Replace(cbTipoIVA.Text, "'", "''") & "'", dtPrecios)
        Else
            ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Predefinido='1'", dtPrecios)
        End If

        If dtPrecios.Rows.Count > 0 Then
            IvaDefecto = ExtraeCampo(dtPrecios.Rows(0)("Valor"), 16)
        Else
            IvaDefecto = 16
        End If

        dtPrecios = New DataTable

        ' The left join keeps every tariff that is not deactivated, showing price 0 when the
        ' article has no entry in it. Prices are averaged per tariff, FijarPrecio and
        ' OfertaActiva, so one tariff can produce more than one row. The default tariff sorts
        ' first, then the rest by Referencia.
        ConsultaSQL("Select Tarifas.NTarifa,Tarifas.Referencia,Tarifas.Nombre,ISNULL(T1.Precio,0) AS Precio,ISNULL(T1.PrecioOferta,0) as PrecioOferta, FijarPrecio,ISNULL(T1.OfertaActiva,'False') as OfertaActiva from Tarifas " &
                    "LEFT OUTER JOIN (SELECT NTarifa,AVG(Precio) as Precio, AVG(PrecioOferta) as PrecioOferta,FijarPrecio,OfertaActiva FROM TarifasArticulos Where NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "' GROUP BY NTarifa,FijarPrecio,OfertaActiva) as T1 " &
                    "ON Tarifas.NTarifa=T1.NTarifa WHERE ISNULL(Tarifas.Desactivada,'0')='0' ORDER BY ISNULL(Defecto,'0') DESC, Tarifas.Referencia", dtPrecios)

        For Each drPrecio In dtPrecios.Rows
            PrecioTarifa = ExtraeCampo(drPrecio("Precio"))
            fila = dgTarifas.Rows.Add()
            dgTarifas.Rows(fila).Cells(cNTarifa.Name).Value = ExtraeCampo(drPrecio("NTarifa"), "")
            dgTarifas.Rows(fila).Cells(cReferenciaTarifa.Name).Value = ExtraeCampo(drPrecio("Referencia"), "")
            dgTarifas.Rows(fila).Cells(cNomTarifa.Name).Value = ExtraeCampo(drPrecio("Nombre"), "")
            dgTarifas.Rows(fila).Cells(cFijarPrecio.Name).Value = ExtraeCampo(drPrecio("FijarPrecio"), False)
            dgTarifas.Rows(fila).Cells(cPrecioTarifa.Name).Value = Format(PrecioTarifa, Aplicacion.Decimales.DecimVenta)
            dgTarifas.Rows(fila).Cells(cPrecioOfertaTarifa.Name).Value = Format(ExtraeCampo(drPrecio("PrecioOferta")), Aplicacion.Decimales.DecimVenta)
            dgTarifas.Rows(fila).Cells(cOfertaActivaTarifa.Name).Value = ExtraeCampo(drPrecio("OfertaActiva"), False)
            ' The tax is added on top of the net price, e.g. a price of 100 with a rate of 21
            ' gives 100 × 1.21 = 121.
            PrecioTarifaFinal = PrecioTarifa * (1 + (IvaDefecto / 100))
            dgTarifas.Rows(fila).Cells(cPrecioConIvaTarifa.Name).Value = Format(PrecioTarifaFinal, Aplicacion.Decimales.DecimVenta)
        Next

        ' Runs only after every tariff row has been added.
        RecalculaTablaTarifas()

    End Sub

    ''' <summary>
    ''' Fills the raw-material grid with each material's cost, running subtotal, colour choices and
    ''' share of the base measure, then calls SumarCostesMatPrimas.
    ''' </summary>
    Private Sub CargaDatosMateriasPrimasUnicas()

        Dim dtComposicion As New DataTable
        Dim fila As Integer
        Dim drComposicion As DataRow
        Dim SubTotal As Double = 0
        dgMateriasPrimas.Rows.Clear()
        ConsultaSQL("Select MateriasPrimas.Medida as MedidaMP,MateriasPrimas.Referencia,MateriasPrimas.nGrupoColores,ComposicionArticulos.ValorBase,ComposicionArticulos.Medida,ComposicionArticulos.ColorMP as Color,MateriasPrimas.Medida,MateriasPrimas.Nombre as Materia,MateriasPrimas.CosteMedio, ComposicionArticulos.Cantidad, ComposicionArticulos.NMateriaPrima FROM ComposicionArticulos LEFT OUTER JOIN MateriasPrimas ON MateriasPrimas.NMateriaPrima=ComposicionArticulos.NMateriaPrima  WHERE ComposicionArticulos.NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "' GROUP BY MateriasPrimas.Referencia,MateriasPrimas.nGrupoColores,ComposicionArticulos.ValorBase,ComposicionArticulos.Medida,MateriasPrimas.Nombre,MateriasPrimas.CosteMedio, ComposicionArticulos.Cantidad,ComposicionArticulos.ColorMP, ComposicionArticulos.NMateriaPrima,MateriasPrimas.Medida", dtComposicion)

        ' The base quantity and unit come from the first composition row, with defaults of 0 and
        ' "Kg". The percentage check inside the loop reads them, so they must be set first.
        If dtComposicion.Rows.Count > 0 Then
            txtBaseMedida.Text = CStr(ExtraeCampo(dtComposicion.Rows(0)("ValorBase"), 0))
            cbMedida.Text = CStr(ExtraeCampo(dtComposicion.Rows(0)("Medida"), "Kg"))
        End If

        For Each drComposicion In dtComposicion.Rows
            fila = dgMateriasPrimas.Rows.Add()
            dgMateriasPrimas.Rows(fila).Cells(cCantidadMatPrima.Name).Value = ExtraeCampo(drComposicion("Cantidad"), "")
            dgMateriasPrimas.Rows(fila).Cells(cNMateriaPrima.Name).Value = ExtraeCampo(drComposicion("NMateriaPrima"), "")
            dgMateriasPrimas.Rows(fila).Cells(cNomMateriaPrima.Name).Value = ExtraeCampo(drComposicion("Materia"), "")
            dgMateriasPrimas.Rows(fila).Cells(cReferenciaMP.Name).Value = ExtraeCampo(drComposicion("Referencia"), "")
            dgMateriasPrimas.Rows(fila).Cells(cCosteMatPrima.Name).Value = Format(ExtraeCampo(drComposicion("CosteMedio")), Aplicacion.Decimales.DecimCompra)
            dgMateriasPrimas.Rows(fila).Cells(cCosteTMateriaPrima.Name).Value = Format(CDbl(ExtraeCampo(drComposicion("CosteMedio"))) * CDbl(ExtraeCampo(drComposicion("Cantidad"))), Aplicacion.Decimales.DecimCompra)
            ' The subtotal adds each row's cost after rounding to the purchase format, so it
            ' matches the displayed costs. For example, 2.5 × 4 = 10 and then 1.2 × 5 = 6 show
            ' subtotals of 10 and 16.
            SubTotal = SubTotal + CDbl(Format(CDbl(ExtraeCampo(drComposicion("CosteMedio"))) * CDbl(ExtraeCampo(drComposicion("Cantidad"))), Aplicacion.Decimales.DecimCompra))
            dgMateriasPrimas.Rows(fila).Cells(cSubTotalMateriaPrima.Name).Value = Format(SubTotal, Aplicacion.Decimales.DecimCompra)
            'combo color
            Dim cbColor As New DataGridViewComboBoxCell
            Dim dsColores As New DataSet
            Dim drColor As DataRow
            ConsultaSQL("SELECT Color FROM Colores where ngrupocolores='" & Replace(Convert.ToString(ExtraeCampo(drComposicion("NGrupoColores"), "0")), "'", "''") & "'", dsColores)
            If dsColores.Tables(0).Rows.Count > 0 Then cbColor.Value = ExtraeCampo(dsColores.Tables(0).Rows(0)("Color"), "<NINGUNO>")
            For Each drColor In dsColores.Tables(0).Rows
                cbColor.Items.Add(drColor("Color"))
            Next
            dgMateriasPrimas.Rows(fila).Cells(cColorMateriaPrima.Name) = cbColor
            dgMateriasPrimas.Rows(fila).Cells(cColorMateriaPrima.Name).Value = ExtraeCampo(drComposicion("Color"), "")

            dgMateriasPrimas.Rows(fila).Cells(cUdMateriaPrima.Name).Value = ExtraeCampo(drComposicion("MedidaMP"), "")
            ' A share is shown only when the material's unit equals the article's base unit and
            ' the base is above zero, which also prevents a division by zero. For example, a
            ' quantity of 250 over a base of 1000 gives 25.
            If dgMateriasPrimas.Rows(fila).Cells(cUdMateriaPrima.Index).Value = cbMedida.Text And CDbl(TextoNumerico(txtBaseMedida.Text)) > 0 Then
                dgMateriasPrimas.Rows(fila).Cells(cPorcentajeMatPrima.Index).Value = Format((CDbl(TextoNumerico(CStr(dgMateriasPrimas.Rows(fila).Cells(cCantidadMatPrima.Index).Value))) / CDbl(TextoNumerico(txtBaseMedida.Text))) * 100, Aplicacion.Decimales.DecimCompra)
            End If
        Next
        SumarCostesMatPrimas()

    End Sub

    ''' <summary>
    ''' Fills the measures grid and the four unit combos from the article's measures, then selects
    ''' the article's default unit in each combo.
    ''' </summary>
    Private Sub CargaDatosMedidasUnicas()

        Dim dtMedidas As New DataTable
        dgMedidas.Rows.Clear()
        ConsultaSQL("Select MedidasArticulos.NMedida,AVG(MedidasArticulos.Cantidad) AS Cantidad,AVG(MedidasArticulos.UnidadesLector) AS UnidadesLector,AVG(MedidasArticulos.Alto) AS Alto,AVG(MedidasArticulos.Ancho) as Ancho,AVG(MedidasArticulos.Profundo) as Profundo, AVG(MedidasArticulos.Peso) as Peso from MedidasArticulos Where MedidasArticulos.NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "'GROUP BY MedidasArticulos.NMedida ", dtMedidasArticulo)
        Dim fila As Integer
        Dim drMedida As DataRow

        'En caso de no existir la relacion de productos y medidas se acude a la unidad de medida predefinida 
        If dtMedidasArticulo.Rows.Count <= 0 Then
            ' When the article has no measures of its own, a fresh table receives only the unit
            ' marked Defecto, with a quantity of 1, one reader unit and zero dimensions and
            ' weight.
            dtMedidasArticulo = New dsAplicacion.MedidasArticuloDataTable()
            ConsultaSQL("Select NMedida, 1 AS Cantidad, 1 AS UnidadesLector, 0 as Alto, 0 as Ancho, 0 as Profundo, 0 AS Peso from UnidadesMedida Where Defecto='1'", dtMedidasArticulo)
        End If

        If dtMedidasArticulo.Rows.Count > 0 Then
            For Each drMedida In dtMedidasArticulo.Rows
                fila = dgMedidas.Rows.Add()
                dgMedidas.Rows(fila).Cells(cNMedida.Name).Value = ExtraeCampo(drMedida("NMedida"), "")

                dgMedidas.Rows(fila).Cells(cCantidadUnidadMedida.Name).Value = ExtraeCampo(drMedida("Cantidad"))
                dgMedidas.Rows(fila).Cells(cUnidadesLector.Name).Value = ExtraeCampo(drMedida("UnidadesLector"), 1)
                dgMedidas.Rows(fila).Cells(cAltoCubicaje.Name).Value = ExtraeCampo(drMedida("Alto"))
                dgMedidas.Rows(fila).Cells(cAnchoCubicaje.Name).Value = ExtraeCampo(drMedida("Ancho"))
                dgMedidas.Rows(fila).Cells(cProfundoCUbicaje.Name).Value = ExtraeCampo(drMedida("Profundo"))
                dgMedidas.Rows(fila).Cells(cPeso.Name).Value = ExtraeCampo(drMedida("Peso"))

                ' The same unit name is added to all four combos, so each combo offers exactly the
                ' units listed in the grid.
                cbMedidaArticulo.Items.Add(ExtraeCampo(drMedida("NMedida"), ""))
                cbMedidaCompras.Items.Add(ExtraeCampo(drMedida("NMedida"), ""))
                cbMedidaVentas.Items.Add(ExtraeCampo(drMedida("NMedida"), ""))
                cbMedidaProduccion.Items.Add(ExtraeCampo(drMedida("NMedida"), ""))

            Next
        End If


        'Carga Unidades de Medida Predeterminadas por Articulo
        ConsultaSQL("Select NMedidaArticulo, NMedidaCompras, NMedidaVentas, NMedidaProduccion from MedidasArticulosPorDefecto Where NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "'", dtMedidas)

        If dtMedidas.Rows.Count > 0 Then

            ' FindStringExact returns -1 when the stored unit is not in the combo, which leaves
            ' that combo with nothing selected.
            cbMedidaArticulo.SelectedIndex = cbMedidaArticulo.FindStringExact(CStr(ExtraeCampo(dtMedidas.Rows(0)("NMedidaArticulo"), "")))
            cbMedidaCompras.SelectedIndex = cbMedidaCompras.FindStringExact(CStr(ExtraeCampo(dtMedidas.Rows(0)("NMedidaCompras"), "")))
            cbMedidaVentas.SelectedIndex = cbMedidaVentas.FindStringExact(CStr(ExtraeCampo(dtMedidas.Rows(0)("NMedidaVentas"), "")))
            cbMedidaProduccion.SelectedIndex = cbMedidaProduccion.FindStringExact(CStr(ExtraeCampo(dtMedidas.Rows(0)("NMedidaProduccion"), "")))

        Else
            ' Without stored defaults, each combo selects its first unit if it has any.
            If cbMedidaArticulo.Items.Count > 0 Then cbMedidaArticulo.SelectedIndex = 0
            If cbMedidaCompras.Items.Count > 0 Then cbMedidaCompras.SelectedIndex = 0
            If cbMedidaVentas.Items.Count > 0 Then cbMedidaVentas.SelectedIndex = 0
            If cbMedidaProduccion.Items.Count > 0 Then cbMedidaProduccion.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills the composition grid with the component articles of NArticulo, in their stored order,
    ''' each with its cost.
    ''' </summary>
    Private Sub CargaComposicion(ByVal NArticulo As String)

        Dim dsComposicion As New DataSet

        ' Cost price and measure are matched on component, size and colour, and the measure also
        ' on unit. An empty value matches an empty value on either side, so components without
        ' size or colour still find their prices.
        ConsultaSQL("Select distinct CompArticulo.*, Articulos.Referencia, Articulos.Nombre AS Articulo,PreciosCosteArticulos.PrecioCoste,MedidasArticulos.Cantidad as CantidadMedida FROM CompArticulo INNER JOIN " &
                    " Articulos ON CompArticulo.NArticuloC = Articulos.NArticulo LEFT OUTER JOIN " &
                    " PreciosCosteArticulos ON CompArticulo.NArticuloC=PreciosCosteArticulos.NArticulo AND isnull(CompArticulo.Talla,'')=ISNULL(PreciosCosteArticulos.Talla,'') AND isnull(CompArticulo.Color,'')=ISNULL(PreciosCosteArticulos.Color,'') LEFT OUTER JOIN " &
                    " MedidasArticulos ON CompArticulo.NArticuloC=MedidasArticulos.NArticulo AND isnull(CompArticulo.Talla,'')=ISNULL(MedidasArticulos.Talla,'') AND isnull(CompArticulo.Color,'')=ISNULL(MedidasArticulos.Color,'') AND isnull(CompArticulo.NMedida,'')=ISNULL(MedidasArticulos.NMedida,'') WHERE CompArticulo.NArticulo='" & Replace(NArticulo, "'", "''") & "' order by orden", dsComposicion)

        dgComposicion.Rows.Clear()

        Dim fila As Integer
        Dim dr As DataRow

        For Each dr In dsComposicion.Tables(0).Rows
            fila = dgComposicion.Rows.Add
            dgComposicion.Rows(fila).Cells(cNArticuloCompuesto.Name).Value = CStr(ExtraeCampo(dr.Item("NArticuloC"), 0))
            dgComposicion.Rows(fila).Cells(cReferenciaCompuesto.Name).Value = ExtraeCampo(dr.Item("Referencia"), "")
            dgComposicion.Rows(fila).Cells(cArticuloCompuesto.Name).Value = ExtraeCampo(dr.Item("Articulo"), "")
            dgComposicion.Rows(fila).Cells(cTallaCompuesto.Name).Value = ExtraeCampo(dr.Item("Talla"), "")
            dgComposicion.Rows(fila).Cells(cColorCompuesto.Name).Value = ExtraeCampo(dr.Item("Color"), "")
            dgComposicion.Rows(fila).Cells(cCantidadCompuesto.Name).Value = CStr(ExtraeCampo(dr.Item("Cantidad"), 0))
            dgComposicion.Rows(fila).Cells(cMedidaCompuesto.Name).Value = ExtraeCampo(dr.Item("NMedida"), "")
            dgComposicion.Rows(fila).Cells(cCantidadMedidaCompuesto.Name).Value = CStr(ExtraeCampo(dr.Item("CantidadMedida"), 1))
            ' The line cost multiplies unit cost, units per measure and quantity, with missing
            ' values taken as 0, 1 and 0. For example, 2.00 × 6 × 3 = 36.00.
            dgComposicion.Rows(fila).Cells(cCosteCompuesto.Name).Value = Format((ExtraeCampo(dr.Item("PrecioCoste"), 0) * ExtraeCampo(dr.Item("CantidadMedida"), 1) * ExtraeCampo(dr.Item("Cantidad"), 0)), Aplicacion.Decimales.DecimCompra)

        Next

        CalcularCosteTotalComposicion()

    End Sub

    ''' <summary>
    ''' Adds up the cost column of the composition grid and shows the total in the purchase format.
    ''' </summary>
    Private Sub CalcularCosteTotalComposicion()
        Dim Row As DataGridViewRow
        Dim TotalComposicion As Decimal = 0
        For Each Row In dgComposicion.Rows
            ' The cells hold formatted text, so each one goes through TextoNumerico before
            ' conversion. For example, 36.00 and 4.50 give a total of 40.50.
            TotalComposicion += CDec(TextoNumerico(CStr(Row.Cells(cCosteCompuesto.Name).Value)))
        Next
        lbCosteComposicion.Text = TotalComposicion.ToString(Aplicacion.Decimales.DecimCompra)
    End Sub


#End Region

End Class
