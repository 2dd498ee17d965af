' Fills and recalculates the rows of the dgConceptos grid on a delivery note form.
' AsignarDatosFilaConceptos copies an article's data into a row: it settles size, color and
' measure, scales prices by the measure quantity, fills in default discounts, VAT and return
' reason, and collects fees. It then calls the amount, commission and location helpers. Each
' calculation helper converts the grid row into a DetalleAlbaranSalidaRow with
' AsignarDatosTablaFila, passes it to a clsAlbaranSalida method, and copies the result back with
' AsignarDatosFilaTabla. Two TextChanged handlers pass editing text boxes to FormatoTextBox.
Imports GestionComercial.ModuloControlUsuarios
Imports GestionComercial.ModuloComun
Imports System.Math

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "Filas de conceptos"


#Region "Funciones y procedimientos"


    ''' <summary>
    ''' Fila is the grid row index. Cantidad is written only when numeric, so a non-numeric value
    ''' keeps the quantity already in the row. NLote always replaces the lot cell and is empty when
    ''' not passed.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptos(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal Cantidad As String, ByVal ColumnaOrigen As String, Optional ByVal NLote As String = "")

        ' The article number is kept in the row's Tag, not in a visible cell.
        dgConceptos.Rows(Fila).Tag = DatosArticulo.NArticulo

        dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = DatosArticulo.Referencia

        dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = DatosArticulo.Nombre

        'Cantidad que se ha pasado al formato de venta
        If IsNumeric(Cantidad) Then
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = Cantidad
        End If

        ' Size and color are written only when the article data marks them as filtered; otherwise
        ' the cells keep their current values.
        If DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color

        ' If the row's size/color is not a valid combination for the article, the unfiltered cells
        ' fall back to the article's values. If it is valid but differs from the loaded data, the
        ' article is reloaded for that combination and the customer number, so the codes and
        ' prices below match the row.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgConceptos.Rows(Fila).Cells(cColor.Name).Value = DatosArticulo.Color
        ElseIf dgConceptos.Rows(Fila).Cells(cTalla.Name).Value <> DatosArticulo.Talla Or dgConceptos.Rows(Fila).Cells(cColor.Name).Value <> DatosArticulo.Color Then
            DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "", "", txtNCliente.Text, "", "", False, "", "")
        End If


        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo

        ' Codes and references come from the article data after any reload above.
        dgConceptos.Rows(Fila).Cells(cCodBarras.Name).Value = DatosArticulo.CodBarras
        dgConceptos.Rows(Fila).Cells(cCodBarras2.Name).Value = DatosArticulo.CodBarras2
        dgConceptos.Rows(Fila).Cells(cReferenciaCliente.Name).Value = DatosArticulo.ReferenciaCliente
        dgConceptos.Rows(Fila).Cells(cCodBarrasCliente.Name).Value = DatosArticulo.CodBarrasCliente
        dgConceptos.Rows(Fila).Cells(cReferenciaProveedor.Name).Value = DatosArticulo.ReferenciaProveedor
        dgConceptos.Rows(Fila).Cells(cCodBarrasProveedor.Name).Value = DatosArticulo.CodBarrasProveedor


        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo

        dgConceptos.Rows(Fila).Cells(cTalla.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgConceptos.Rows(Fila).Cells(cColor.Name).ToolTipText = DatosArticulo.InformacionColores

        dgConceptos.Rows(Fila).Cells(cMedida.Name).ToolTipText = DatosArticulo.InformacionMedidas
        dgConceptos.Rows(Fila).Cells(cNLote.Name).Value = NLote

        ' A filtered measure wins. Otherwise a measure already in the row is kept if it exists for
        ' the combination, and only its quantity is refreshed. Failing both, the article's default
        ' sale measure and quantity are used.
        If DatosArticulo.MedidaFiltrada Then
            dgConceptos.Rows(Fila).Cells(cMedida.Name).Value = DatosArticulo.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = CStr(DatosArticulo.CantidadMedida)
        ElseIf clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(cMedida.Name).Value) Then
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, dgConceptos.Rows(Fila).Cells(cColor.Name).Value, dgConceptos.Rows(Fila).Cells(cMedida.Name).Value)
        Else
            dgConceptos.Rows(Fila).Cells(cMedida.Name).Value = DatosArticulo.NMedidaVentaDefecto
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = DatosArticulo.CantidadMedidaVentaDefecto
        End If

        ' The measure quantity scales every price below and defaults to 1 when not numeric. For
        ' example, quantity 12 and unit price 0.50 give 6.00, formatted with the DecimCompra
        ' decimals.
        Dim CantidadVenta As Decimal = TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", -1, False)

        dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = (DatosArticulo.PrecioVenta * CantidadVenta).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cPrecioTarifa.Name).Value = (DatosArticulo.PrecioVentaSinOferta * CantidadVenta).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cPrecioOfertaTarifa.Name).Value = (DatosArticulo.PrecioVentaOferta * CantidadVenta).ToString(Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(Fila).Cells(cOfertaActivaTarifa.Name).Value = DatosArticulo.OfertaActiva

        ' An active offer colors the price cell; the else branch clears the color and tooltip so a
        ' reused row loses an old highlight.
        If DatosArticulo.OfertaActiva Then
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Style.BackColor = Color.Coral
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).ToolTipText = "Oferta Activa"
        Else
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Style.BackColor = Nothing
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).ToolTipText = Nothing
        End If


        ' Cost is scaled by the same measure quantity as the prices.
        dgConceptos.Rows(Fila).Cells(cCoste.Name).Value = (DatosArticulo.PrecioEscandallado * CDec(TextoNumerico(dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value, "1", -1, False))).ToString(Aplicacion.Decimales.DecimCompra)


        ' Customer default discounts are applied only when the cell has no numeric value, so
        ' discounts the user typed survive a reload of the article.
        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto.Name).Value, "", "dd/MM/yy")) Then
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = Me.Albaran.DescuentoDefectoCliente
        End If

        If Not IsNumeric(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cDto2.Name).Value, "", "dd/MM/yy")) Then
            dgConceptos.Rows(Fila).Cells(cDto2.Name).Value = Me.Albaran.Descuento2DefectoCliente
        End If


        ' With per-line VAT checked and the article having a VAT number, the article's VAT is
        ' used. Without per-line VAT, the header combo is used if something is selected. In any
        ' other case, the first entry of the VAT column list is used.
        If chIvaXLinea.Checked And ExtraeCampo(DatosArticulo.NIVA, "", "dd/MM/yy") <> "" Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = DatosArticulo.TipoIVA
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = DatosArticulo.NIVA
        ElseIf Not chIvaXLinea.Checked And cbTipoIVA.SelectedIndex >= 0 Then
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = cbTipoIVA.Text
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = cbTipoIVA.SelectedValue
        Else
            dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(ExtraeCampo(cTipoIva.Items(0), "", "dd/MM/yy"))
            dgConceptos.Rows(Fila).Cells(cNTipoIva.Name).Value = clsAlbaranSalida.NumeroTipoIva(ExtraeCampo(cTipoIva.Items(0), "", "dd/MM/yy"))
        End If

        ' The default return reason is set only when the row has none, keeping any reason already
        ' chosen.
        If dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value Is Nothing Or dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value = "" Then
            dgConceptos.Rows(Fila).Cells(cMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.Text
            dgConceptos.Rows(Fila).Cells(cNMotivoDevolucion.Name).Value = cbMotivoDevolucionDefecto.SelectedValue
        End If

        'Comprobamos Tasas
        dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value = 0

        ' The fee total starts at 0 and adds each fee's price, with non-numeric prices counting as
        ' 0. For example, fees of 0.10 and 0.25 give 0.35. The fee table is stored in the cTasas
        ' cell's Tag, where CalcularImporteFila reads it. With no fees, the total is blank and the
        ' Tag is cleared.
        If DatosArticulo.Tasas.Rows.Count > 0 Then
            Dim Tasas As New dsAplicacion.TasasDocumentosDataTable

            For Each Fila_Tasa As dsAplicacion.TasasRow In DatosArticulo.Tasas.Rows
                ' Each fee row records the article number and the grid row index.
                Tasas.AddTasasDocumentosRow(DatosArticulo.NArticulo, Fila_Tasa.NTasa, Fila_Tasa.Nombre, Fila_Tasa.Precio, Fila)

                dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value += TextoNumerico(Fila_Tasa.Precio, "0", -1, False)

            Next

            dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag = Tasas
        Else
            dgConceptos.Rows(Fila).Cells(cTotalTasas.Index).Value = ""
            dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag = Nothing
        End If

        ' The amount is computed first, which also refreshes the commission value. The commission
        ' is then updated from the recalculated row, and the article's locations are checked last.
        CalcularImporteFila(Fila)
        ActualizarComisionFila(Fila)

        ComprobarUbicacionesArticulo(Fila)

    End Sub

    ''' <summary>
    ''' The amount depends on the valued flag, both discount flags, the discount calculation type
    ''' index and the row's fee table. After writing back, the commission value is recalculated from
    ''' the new amount.
    ''' </summary>
    Private Sub CalcularImporteFila(ByVal Fila As Integer)
        Dim Fila_Linea As dsAplicacion.DetalleAlbaranSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        clsAlbaranSalida.CalcularImporteFila(Fila_Linea, chValorado.Checked, chDescuento.Checked, chDescuento2.Checked, cbTipoCalculoDescuentos.SelectedIndex, CType(dgConceptos.Rows(Fila).Cells(cTasas.Index).Tag, dsAplicacion.TasasDocumentosDataTable))

        AsignarDatosFilaTabla(Fila_Linea, dgConceptos.Rows(Fila))

        CalcularValorComisionFila(Fila)

    End Sub

    ''' <summary>
    ''' The early-payment discount from txtDtoPPago is passed, or 0 if the text is not numeric.
    ''' </summary>
    Private Sub CalcularValorComisionFila(ByVal Fila As Integer)
        Dim Fila_Linea As dsAplicacion.DetalleAlbaranSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        clsAlbaranSalida.CalcularValorComisionFila(Fila_Linea, TextoNumerico(txtDtoPPago.Text, "0", -1, False))

        AsignarDatosFilaTabla(Fila_Linea, dgConceptos.Rows(Fila))

    End Sub

    ''' <summary>
    ''' Same round trip as CalcularValorComisionFila, but it calls the percentage calculation, with
    ''' the same early-payment discount default of 0.
    ''' </summary>
    Private Sub CalcularPorcentajeComisionFila(ByVal Fila As Integer)
        Dim Fila_Linea As dsAplicacion.DetalleAlbaranSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        clsAlbaranSalida.CalcularPorcentajeComisionFila(Fila_Linea, TextoNumerico(txtDtoPPago.Text, "0", -1, False))

        AsignarDatosFilaTabla(Fila_Linea, dgConceptos.Rows(Fila))

    End Sub

    ''' <summary>
    ''' Also passes the customer number, both discount flags and the discount calculation type,
    ''' along with the early-payment discount, which defaults to 0.
    ''' </summary>
    Private Sub ActualizarComisionFila(ByVal Fila As Integer)
        Dim FilaLinea As dsAplicacion.DetalleAlbaranSalidaRow = AsignarDatosTablaFila(dgConceptos.Rows(Fila))

        clsAlbaranSalida.ActualizarComisionFila(FilaLinea, txtNCliente.Text, chDescuento.Checked, chDescuento2.Checked, TextoNumerico(txtDtoPPago.Text, "0", -1, False), cbTipoCalculoDescuentos.SelectedIndex)

        AsignarDatosFilaTabla(FilaLinea, dgConceptos.Rows(Fila))

    End Sub


#End Region

#Region "Formato"

    ''' <summary>
    ''' Numeric editing controls are formatted through FormatoTextBox with the argument 6.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)

    End Sub

    ''' <summary>
    ''' Text editing controls use the same formatter with the argument 55.
    ''' </summary>
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)

    End Sub

#End Region


#End Region

End Class
