' Keeps the price columns of each tariff row in step with each other, and builds the list of
' component articles for a compound article. In the tariff grid, editing one of the price,
' price-with-VAT or benefit cells recalculates the other cells of that row from the cost in
' txtPrecioCoste and the VAT rate of cbTipoIVA. Every other row without the cFijarPrecio flag is
' then passed to ComprobarOperacionesTarifa. Composition rows are filled from clsDatosArticulo
' lookups, one row per size/colour combination when the article uses them, and each row's cost is
' worked out as the rows are added. The brand, quality and family pickers store the chosen code
' and can regenerate the article reference.
Imports GestionComercial.ModuloComun
Imports GestionComercial.dsAplicacion
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Linq
Imports System.Security.Cryptography
Imports Advantech.Adam
Imports System.Windows.Forms.DataVisualization.Charting
Imports ControlBarraProgreso
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Object

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region "TABLA TARIFAS"

    ''' <summary>
    ''' Runs after a tariff cell is committed and picks which calculations to run from the edited
    ''' column. The order matters: the edited value is first turned into the net price, then the
    ''' price with VAT or the benefit is derived from that net price.
    ''' </summary>
    Private Sub dgTarifas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTarifas.CellEndEdit
        ' Detaches the formatting handler attached in dgTarifas_EditingControlShowing. The grid
        ' reuses its editing control, so without this step each later edit would add one more
        ' handler and could format text in columns that are not numeric.
        If (Not EditingControlNum Is Nothing) Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        Select Case dgTarifas.Columns(e.ColumnIndex).Name
            Case cBeneficioDivisaTarifa.Name
                CalcularPrecioFilaTarifasCoste(e.RowIndex)
                CalcularPrecioConIVAFilaTarifas(e.RowIndex)

            Case cBeneficioPorcTarifa.Name
                CalcularPrecioFilaTarifasCoste2(e.RowIndex)
                CalcularPrecioConIVAFilaTarifas(e.RowIndex)

            Case cPrecioTarifa.Name
                CalcularPrecioConIVAFilaTarifas(e.RowIndex)
                CalcularBeneficioFilaTarifas(e.RowIndex)

            Case cPrecioConIvaTarifa.Name
                CalcularPrecioFilaTarifas(e.RowIndex)
                CalcularBeneficioFilaTarifas(e.RowIndex)

            ' Editing the offer price recalculates nothing in its row and, because it is missing
            ' from the check below, nothing in the other rows either.
            Case cPrecioOfertaTarifa.Name

        End Select

        ' Only the four price or benefit columns reach this step. Each other row is rechecked
        ' unless its cFijarPrecio cell reads as True, with False used when the cell is empty.
        If dgTarifas.Columns(e.ColumnIndex).Name = cBeneficioDivisaTarifa.Name Or dgTarifas.Columns(e.ColumnIndex).Name = cBeneficioPorcTarifa.Name Or
            dgTarifas.Columns(e.ColumnIndex).Name = cPrecioTarifa.Name Or dgTarifas.Columns(e.ColumnIndex).Name = cPrecioConIvaTarifa.Name Then
            For Each filaActual As DataGridViewRow In dgTarifas.Rows
                If filaActual.Index <> e.RowIndex And ExtraeCampo(dgTarifas.Rows(filaActual.Index).Cells(cFijarPrecio.Index).Value, False, "dd/MM/yy") = False Then
                    ComprobarOperacionesTarifa(filaActual.Index)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Works out the benefit from the row's net price and the article cost. With cost 80 and price
    ''' 100 the benefit is 20, which is 20% when rbBeneficioPrecio is checked (share of the price)
    ''' and 25% otherwise (share of the cost). A zero divisor gives 0% instead of raising an error.
    ''' </summary>
    Private Sub CalcularBeneficioFilaTarifas(ByVal Fila As Integer)
        Dim PrecioCoste As Decimal = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
        Dim PrecioTarifa As Decimal = TextoNumerico(dgTarifas(cPrecioTarifa.Name, Fila).Value, "0", -1, False)
        Dim BeneficioDivisa As Decimal
        Dim BeneficioPorc As Decimal

        BeneficioDivisa = PrecioTarifa - PrecioCoste
        If rbBeneficioPrecio.Checked Then
            If PrecioTarifa <> 0 Then
                BeneficioPorc = BeneficioDivisa / PrecioTarifa * 100
            Else
                BeneficioPorc = 0
            End If
        Else
            If PrecioCoste <> 0 Then
                BeneficioPorc = BeneficioDivisa / PrecioCoste * 100
            Else
                BeneficioPorc = 0
            End If
        End If

        dgTarifas(cBeneficioDivisaTarifa.Name, Fila).Value = BeneficioDivisa.ToString(Aplicacion.Decimales.DecimVenta)
        dgTarifas(cBeneficioPorcTarifa.Name, Fila).Value = BeneficioPorc.ToString("0.00")

    End Sub

    ''' <summary>
    ''' Works out the price with VAT from the row's net tariff price; the local named PrecioCoste
    ''' holds that net price, not the article cost. With a rate of 21, a price of 100 becomes 121.
    ''' </summary>
    Private Sub CalcularPrecioConIVAFilaTarifas(ByVal Fila As Integer)
        Dim dtTemp As New Data.DataTable
        Dim PrecioCoste As Decimal = TextoNumerico(dgTarifas(cPrecioTarifa.Name, Fila).Value, "0", -1, False)
        Dim PrecioVenta As Decimal
        Dim IVA As Decimal

        ' Index 0 of cbTipoIVA is handled as "no explicit type", so the rate comes from the row
        ' flagged Predefinido. A fixed rate of 16 is used when the query returns no rows.
        If cbTipoIVA.SelectedIndex > 0 Then
            ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Nombre='" + cbTipoIVA.Text.Replace("'", "''") + "'", dtTemp, -1)
        Else
            ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Predefinido='1'", dtTemp, -1)
        End If
        If dtTemp.Rows.Count > 0 Then
            IVA = ExtraeCampo(dtTemp.Rows(0)("Valor"), 16, "dd/MM/yy")
        Else
            IVA = 16
        End If

        PrecioVenta = PrecioCoste * (1 + (IVA / 100))
        dgTarifas(cPrecioConIvaTarifa.Name, Fila).Value = PrecioVenta.ToString(Aplicacion.Decimales.DecimVenta)
    End Sub

    ''' <summary>
    ''' Reverse of CalcularPrecioConIVAFilaTarifas: it takes the net price out of the price with
    ''' VAT. The rate is looked up the same way, so both directions stay consistent; with a rate of
    ''' 21, 121 becomes 100.
    ''' </summary>
    Private Sub CalcularPrecioFilaTarifas(ByVal Fila As Integer)
        Dim dtTemp As New Data.DataTable
        Dim PrecioVenta As Decimal = TextoNumerico(dgTarifas(cPrecioConIvaTarifa.Name, Fila).Value, "0", -1, False)
        Dim PrecioCoste As Decimal
        Dim IVA As Decimal

        If cbTipoIVA.SelectedIndex > 0 Then
            ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Nombre='" + cbTipoIVA.Text.Replace("'", "''") + "'", dtTemp, -1)
        Else
            ConsultaSQL("SELECT Valor FROM TiposIVA WHERE Predefinido='1'", dtTemp, -1)
        End If
        If dtTemp.Rows.Count > 0 Then
            IVA = ExtraeCampo(dtTemp.Rows(0)("Valor"), 16, "dd/MM/yy")
        Else
            IVA = 16
        End If

        ' The divisor is zero only when the rate is -100; that case writes 0 instead of raising a
        ' division error.
        If 1 + (IVA / 100) <> 0 Then
            PrecioCoste = PrecioVenta / (1 + (IVA / 100))
        Else
            PrecioCoste = 0
        End If

        dgTarifas(cPrecioTarifa.Name, Fila).Value = PrecioCoste.ToString(Aplicacion.Decimales.DecimVenta)
    End Sub

    ''' <summary>
    ''' Handles an edit of the benefit amount: net price = cost + benefit, so cost 80 with benefit
    ''' 20 gives 100. The percentage then follows the opposite radio check from
    ''' CalcularBeneficioFilaTarifas: 25% on cost when rbBeneficioCoste is checked, otherwise 20% on
    ''' price.
    ''' </summary>
    Private Sub CalcularPrecioFilaTarifasCoste(ByVal Fila As Integer)
        Dim PrecioCoste As Decimal = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
        Dim Beneficio As Decimal = TextoNumerico(dgTarifas(cBeneficioDivisaTarifa.Name, Fila).Value, "0", -1, False)
        Dim PrecioFinal As Decimal = PrecioCoste + Beneficio
        dgTarifas(cPrecioTarifa.Name, Fila).Value = PrecioFinal.ToString(Aplicacion.Decimales.DecimVenta)

        Dim BeneficioPorc As Decimal
        If rbBeneficioCoste.Checked Then
            If PrecioCoste <> 0 Then
                BeneficioPorc = ((PrecioFinal - PrecioCoste) / PrecioCoste) * 100
            Else
                BeneficioPorc = 0
            End If

        Else
            If PrecioFinal <> 0 Then
                BeneficioPorc = ((PrecioFinal - PrecioCoste) / PrecioFinal) * 100
            Else
                BeneficioPorc = 0
            End If

        End If

        dgTarifas(cBeneficioPorcTarifa.Name, Fila).Value = BeneficioPorc.ToString("0.00")
    End Sub

    ''' <summary>
    ''' Handles an edit of the benefit percentage. On cost, 25% of 80 gives 80*25/100+80 = 100. On
    ''' price, a 20% margin gives 100*80/(100-20) = 100.
    ''' </summary>
    Private Sub CalcularPrecioFilaTarifasCoste2(ByVal Fila As Integer)
        Dim PrecioCoste As Decimal = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
        Dim PorcBeneficio As Decimal = TextoNumerico(dgTarifas(cBeneficioPorcTarifa.Name, Fila).Value, "0", -1, False)
        Dim PrecioFinal As Decimal

        If rbBeneficioCoste.Checked Then
            PrecioFinal = (PrecioCoste * PorcBeneficio) / 100 + PrecioCoste
        Else
            ' A 100% margin on price would divide by zero, so the price is set to 0 instead.
            If PorcBeneficio = 100 Then
                PrecioFinal = 0
            Else
                PrecioFinal = ((100 * PrecioCoste) / (100 - PorcBeneficio))
            End If
        End If

        dgTarifas(cPrecioTarifa.Name, Fila).Value = PrecioFinal.ToString(Aplicacion.Decimales.DecimVenta)
        ' The benefit amount is written back as well, so all three cells agree after the edit.
        dgTarifas(cBeneficioDivisaTarifa.Name, Fila).Value = (PrecioFinal - PrecioCoste).ToString(Aplicacion.Decimales.DecimVenta)
    End Sub

#End Region

#Region "COMBINACIONES"

    ''' <summary>
    ''' Opens the size/colour code dialog. When it returns Ok, the combo is reloaded before its text
    ''' is set, so the newly created code is already among the items.
    ''' </summary>
    Private Sub btnCrearTCodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearTCodes.Click
        Dim Dialogo As New dlgTCodes

        Dialogo.Owner = Me
        Dialogo.ShowDialog()
        If Dialogo.Ok = True Then
            CargaComboTCodes()
            cbTCodes.Text = Dialogo.Codigo
        End If
    End Sub

    ''' <summary>
    ''' Hands the chosen file path to the progress-bar dialog with tipo 2; the import itself runs
    ''' inside that dialog.
    ''' </summary>
    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Ruta As String = Abrir.FileName
            Dim Dialogo As New dlgBarraProg

            Dialogo.Owner = Me
            Dialogo.tipo = 2
            Dialogo.ruta = Ruta
            Dialogo.ShowDialog()
        End If
    End Sub


#End Region

#Region "COMPUESTOS"

    ''' <summary>
    ''' Attaches the numeric formatting handler only when the selected cell is in one of the five
    ''' price columns. The handler is removed again in dgTarifas_CellEndEdit.
    ''' </summary>
    Private Sub dgTarifas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTarifas.EditingControlShowing
        If dgTarifas.SelectedCells.Count > 0 Then
            Select Case dgTarifas.SelectedCells.Item(0).ColumnIndex
                Case cPrecioTarifa.Index, cPrecioConIvaTarifa.Index, cBeneficioDivisaTarifa.Index, cBeneficioPorcTarifa.Index, cPrecioOfertaTarifa.Index
                    EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                    AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reformats the editing text box as a price on each keystroke.
    ''' </summary>
    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, FormatoDecimales.Precios)
    End Sub

    Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, FormatoDecimales.Texto)
    End Sub

#End Region

#Region "COMPOSICIONES"

    ''' <summary>
    ''' Adds the searched article to the composition grid. EndEdit first commits any pending cell
    ''' edit so it is not lost when rows are inserted; an empty Codigo means the search dialog
    ''' closed with nothing chosen.
    ''' </summary>
    Private Sub btnBuscarArticuloComposicion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarArticuloComposicion.Click
        dgComposicion.EndEdit()
        Dim Dialogo As New dlgBuscadorArticulos
        Dialogo.Owner = Me
        Dialogo.SinCompuestos = True
        Dialogo.ShowDialog()

        If Dialogo.Codigo <> "" Then
            Dim DatosArticulo As New clsDatosArticulo
            DatosArticulo.CargarDatosDesdeColumna(Dialogo.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
            If DatosArticulo.NArticulo > 0 Then
                If DatosArticulo.UsarTallasColores = True Then
                    ' For articles with sizes and colours, each stored combination becomes its own
                    ' row, carrying the quantity stored with that combination.
                    Dim dsComb As New dsAplicacion.CombinacionesArticuloDataTable

                    'Buscar todas las combinaciones (fila de la tabla CombinacionesArticulos de la BBDD con los detalles de la combinacion y la cantidad)
                    dsComb = DatosArticulo.AñadirCombinaciones(DatosArticulo.NArticulo)

                    For Each filCom As DataRow In dsComb.Rows
                        ' Reloads the article data for this combination's size and colour, so the
                        ' row gets the matching data. The default measure and its quantity are set
                        ' before the row is filled.
                        DatosArticulo.CargarDatosDesdeColumna(Dialogo.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, filCom.Item("Talla"), filCom("Color"), "", "", "", "", "", False, "", "")
                        DatosArticulo.NMedida = DatosArticulo.NMedidaArticuloDefecto
                        DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaArticuloDefecto

                        AsignarDatosFilaComposicion(NuevaFilaComposicion(), DatosArticulo, filCom("Cantidad"), "")
                    Next
                Else
                    DatosArticulo.NMedida = DatosArticulo.NMedidaArticuloDefecto
                    DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaArticuloDefecto

                    ' Plain articles get one row with an empty quantity;
                    ' AsignarDatosFilaComposicion leaves the quantity cell unchanged when it is
                    ' not numeric.
                    AsignarDatosFilaComposicion(NuevaFilaComposicion(), DatosArticulo, "", "")
                End If
                ' The total is recalculated once, after all rows have been added.
                CalcularCosteTotalComposicion()
            End If
        End If
        ' Disposed on both paths, including when no article was chosen.
        Dialogo.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the index of an empty row for a new component. With no row, or several rows,
    ''' selected, it is the row appended at the end. With exactly one row selected, a copy of the
    ''' appended row is inserted at the selected position and the appended row is removed. Example:
    ''' five rows with row 2 selected: Add gives 5, the copy goes in at 2, the appended row moves to
    ''' 6 and is removed, and the selected index minus one is returned.
    ''' </summary>
    Private Function NuevaFilaComposicion() As Integer
        Dim Fila As Integer
        Fila = dgComposicion.Rows.Add()

        If dgComposicion.SelectedRows.Count = 1 Then
            dgComposicion.Rows.InsertCopy(Fila, dgComposicion.SelectedRows(0).Index)
            dgComposicion.Rows.RemoveAt(Fila + 1)
            Fila = dgComposicion.SelectedRows(0).Index - 1
        End If
        Return Fila
    End Function

    ''' <summary>
    ''' Fills a composition row from the loaded article data. The size and colour cells that were
    ''' not filtered may be replaced from the article data, after which the measure and the cost are
    ''' set from the final cell values.
    ''' </summary>
    Private Sub AsignarDatosFilaComposicion(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, Optional ByVal Cantidad As String = "", Optional ByVal ColumnaOrigen As String = "")
        dgComposicion.Rows(Fila).Cells(cNArticuloCompuesto.Name).Value = DatosArticulo.NArticulo
        dgComposicion.Rows(Fila).Cells(cReferenciaCompuesto.Name).Value = DatosArticulo.Referencia
        dgComposicion.Rows(Fila).Cells(cReferenciaCompuesto.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgComposicion.Rows(Fila).Cells(cArticuloCompuesto.Name).Value = DatosArticulo.Nombre
        dgComposicion.Rows(Fila).Cells(cArticuloCompuesto.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgComposicion.Rows(Fila).Cells(cTallaCompuesto.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgComposicion.Rows(Fila).Cells(cColorCompuesto.Name).ToolTipText = DatosArticulo.InformacionColores

        ' A non-numeric or empty quantity leaves the cell as it was.
        If IsNumeric(Cantidad) Then dgComposicion.Rows(Fila).Cells(cCantidadCompuesto.Name).Value = Cantidad
        If DatosArticulo.TallaFiltrada Then dgComposicion.Rows(Fila).Cells(cTallaCompuesto.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgComposicion.Rows(Fila).Cells(cColorCompuesto.Name).Value = DatosArticulo.Color

        'variable booleana que dice si la combinacion esta disponible o no
        Dim Disponible As Boolean
        ' Checks whether the size/colour now in the cells is a stored combination of this article.
        Disponible = clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgComposicion.Rows(Fila).Cells(cTallaCompuesto.Name).Value, dgComposicion.Rows(Fila).Cells(cColorCompuesto.Name).Value)
        If Disponible = True Then
            ' When the combination exists but size or colour was not filtered, the data is
            ' reloaded for that combination so the values written below match it.
            If DatosArticulo.TallaFiltrada = False Or DatosArticulo.ColorFiltrado = False Then
                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, DatosArticulo.Talla, DatosArticulo.Color, "", "", "", "", "", False, "", "")
            End If
            dgComposicion.Rows(Fila).Cells(cTallaCompuesto.Name).Value = DatosArticulo.Talla
            dgComposicion.Rows(Fila).Cells(cColorCompuesto.Name).Value = DatosArticulo.Color
        Else
            If DatosArticulo.TallaFiltrada = False Then
                dgComposicion.Rows(Fila).Cells(cTallaCompuesto.Name).Value = DatosArticulo.Talla
            End If

            If DatosArticulo.ColorFiltrado = False Then
                dgComposicion.Rows(Fila).Cells(cColorCompuesto.Name).Value = DatosArticulo.Color
            End If
        End If

        dgComposicion.Rows(Fila).Cells(cMedidaCompuesto.Name).ToolTipText = DatosArticulo.InformacionMedidas
        If DatosArticulo.MedidaFiltrada Then
            dgComposicion.Rows(Fila).Cells(cMedidaCompuesto.Name).Value = DatosArticulo.NMedida
            dgComposicion.Rows(Fila).Cells(cCantidadMedidaCompuesto.Name).Value = CStr(DatosArticulo.CantidadMedida)
        Else
            ' Without a filtered measure, the measure already in the cell is kept if it exists for
            ' the size/colour; otherwise the article's default measure and its quantity are used.
            Dim ExisteMedida As Boolean
            ExisteMedida = clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgComposicion.Rows(Fila).Cells(cTallaCompuesto.Name).Value, dgComposicion.Rows(Fila).Cells(cColorCompuesto.Name).Value, dgComposicion.Rows(Fila).Cells(cMedidaCompuesto.Name).Value)

            If ExisteMedida = False Then
                dgComposicion.Rows(Fila).Cells(cMedidaCompuesto.Name).Value = DatosArticulo.NMedidaArticuloDefecto
                dgComposicion.Rows(Fila).Cells(cCantidadMedidaCompuesto.Name).Value = DatosArticulo.CantidadMedidaArticuloDefecto
            End If
        End If
        ' Cost = article cost × measure quantity (1 when not numeric) × quantity (0 when not
        ' numeric). For example, 2.50 × 12 × 3 = 90, formatted with the purchase decimals.
        dgComposicion.Rows(Fila).Cells(cCosteCompuesto.Name).Value = ((DatosArticulo.PrecioCoste * CDec(TextoNumerico(dgComposicion.Rows(Fila).Cells(cCantidadMedidaCompuesto.Name).Value, "1", -1, False))) * CDec(TextoNumerico(dgComposicion.Rows(Fila).Cells(cCantidadCompuesto.Name).Value, "0", -1, False))).ToString(Aplicacion.Decimales.DecimCompra)
    End Sub

    ''' <summary>
    ''' Adds a blank row using the same positioning as NuevaFilaComposicion, without returning its
    ''' index.
    ''' </summary>
    Private Sub btnAñadirArticulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click
        Dim Fila As Integer
        Fila = dgComposicion.Rows.Add()
        If dgComposicion.SelectedRows.Count = 1 Then
            dgComposicion.Rows.InsertCopy(Fila, dgComposicion.SelectedRows(0).Index)
            dgComposicion.Rows.RemoveAt(Fila + 1)
        End If
    End Sub

    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarArticulo.Click
        If dgComposicion.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            ' Removes selected rows one at a time until none is selected. The new-row placeholder
            ' cannot be removed, so it is deselected instead; otherwise the loop would never end.
            While dgComposicion.SelectedRows.Count > 0
                If Not dgComposicion.SelectedRows(0).IsNewRow Then
                    dgComposicion.Rows.Remove(dgComposicion.SelectedRows(0))
                Else
                    dgComposicion.SelectedRows(0).Selected = False
                End If
            End While
        End If
    End Sub

    ''' <summary>
    ''' Shows the composition tab only while the article is marked as compound; chCompraVenta
    ''' becomes visible whichever way the box changes.
    ''' </summary>
    Private Sub chCompuesto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCompuesto.CheckedChanged
        MostrarOcultarTabPage(TabControl1, tpComposicion, chCompuesto.Checked)
        chCompraVenta.Visible = True
    End Sub

#End Region


    ''' <summary>
    ''' The colour group label and box are usable only while colours are enabled.
    ''' </summary>
    Private Sub chColores_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chColores.CheckedChanged
        If chColores.Checked = True Then
            lbGrupoColores.Visible = True
            gbColores.Enabled = True
        Else
            lbGrupoColores.Visible = False
            gbColores.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen brand code in the Tag and its reference and description in the labels.
    ''' When the brand takes part in the automatic reference, the reference is rebuilt from the
    ''' current category, family, subfamily, brand, season and quality references.
    ''' </summary>
    Private Sub btnMarcas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMarcas.Click

        Dim Dialogo As New dlgMarcas

        Dialogo.Owner = Me
        Dialogo.ShowDialog()
        If Dialogo.Ok = True Then
            lbRefMarca.Tag = Dialogo.Codigo
            lbRefMarca.Text = Dialogo.Referencia
            lbMarca.Text = Dialogo.Descripcion

            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(clsDatosArticulo.ReferenciasCompuestasAutomaticas.Marca) = True Then
                Dim ReferenciaGenerada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If ReferenciaGenerada <> "" Then 'limpiar en caso de tener la opcion de generar automaticamente activada sin parametros (p.e. AAAAAAA)
                    ' When Modificado is True and the generated reference differs from the current
                    ' one, the user must confirm the change. When Modificado is False, the
                    ' reference is replaced without asking. When Modificado is True and the two
                    ' match, nothing changes.
                    If txtReferencia.Text <> ReferenciaGenerada And Modificado = True Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = ReferenciaGenerada
                        End If
                    ElseIf Modificado = False Then
                        txtReferencia.Text = ReferenciaGenerada
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends an empty customer reference row.
    ''' </summary>
    Private Sub btnAñadirReferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dgReferenciasClientes.Rows.Add()
    End Sub

    ''' <summary>
    ''' Removes only the first selected row, even when several are selected.
    ''' </summary>
    Private Sub btnEliminarReferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgReferenciasClientes.SelectedRows.Count > 0 Then dgReferenciasClientes.Rows.RemoveAt(dgReferenciasClientes.SelectedRows(0).Index)
    End Sub

    ''' <summary>
    ''' Formats grid text as a price while typing.
    ''' </summary>
    Private Sub TextodgNumeroConceptos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, FormatoDecimales.Precios)
    End Sub

    Public Sub textoDgTextoReferencias_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, FormatoDecimales.Texto)
    End Sub

    ''' <summary>
    ''' Formats grid text as a quantity while typing.
    ''' </summary>
    Public Sub textoDgNumeroReferencias_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, FormatoDecimales.Cantidades)
    End Sub

    ''' <summary>
    ''' Same flow as the brand picker, applied to quality: it stores the code and labels and, when
    ''' quality takes part in the automatic reference, offers or applies the regenerated reference.
    ''' </summary>
    Private Sub btnCalidades_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalidades.Click
        Dim Dialogo As New dlgCalidades

        Dialogo.Owner = Me
        Dialogo.ShowDialog()
        If Dialogo.Ok = True Then
            lbRefCalidad.Tag = Dialogo.Codigo
            lbRefCalidad.Text = Dialogo.Referencia
            lbCalidad.Text = Dialogo.Descripcion

            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(clsDatosArticulo.ReferenciasCompuestasAutomaticas.Calidad) = True Then
                Dim ReferenciaGenerada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If ReferenciaGenerada <> "" Then 'limpiar en caso de tener la opcion de generar automaticamente activada sin parametros (p.e. AAAAAAA)
                    If txtReferencia.Text <> ReferenciaGenerada And Modificado = True Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = ReferenciaGenerada
                        End If
                    ElseIf Modificado = False Then
                        txtReferencia.Text = ReferenciaGenerada
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the window control box whenever the form is resized.
    ''' </summary>
    Private Sub frmArticulos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub


    ''' <summary>
    ''' Accepts the family only when the search returns a numeric code.
    ''' </summary>
    Private Sub btnBuscarFamila_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarFamila.Click
        Dim Dialogo As New dlgBuscador

        Dialogo.Owner = Me
        Dialogo.TipoBuscador = dlgBuscador.Buscadores.Familias

        Dialogo.ShowDialog()

        If IsNumeric(Dialogo.Codigo) Then
            lbRefFamilia.Tag = Dialogo.Codigo
            lbRefFamilia.Text = Dialogo.Referencia
            lbFamilia.Text = Dialogo.Nombre
            ' Clears the subfamily fields so an earlier subfamily does not stay paired with the
            ' new family, and so the empty subfamily reference is used when the reference is
            ' rebuilt below.
            lbRefSubFamilia.Tag = ""
            lbRefSubFamilia.Text = ""
            lbSubFamilia.Text = ""

            ' Same confirmation rules as the brand picker, here for a change of family.
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(clsDatosArticulo.ReferenciasCompuestasAutomaticas.Familia) = True Then
                Dim ReferenciaGenerada As String = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If ReferenciaGenerada <> "" Then 'limpiar en caso de tener la opcion de generar automaticamente activada sin parametros (p.e. AAAAAAA)
                    If txtReferencia.Text <> ReferenciaGenerada And Modificado = True Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = ReferenciaGenerada
                        End If
                    ElseIf Modificado = False Then
                        txtReferencia.Text = ReferenciaGenerada
                    End If
                End If
            End If
        End If
        ' Disposed whether or not a family was chosen.
        Dialogo.Dispose()
    End Sub


End Class
