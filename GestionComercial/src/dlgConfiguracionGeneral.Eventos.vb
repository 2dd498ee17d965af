Imports System.Data.SqlClient

''' <summary>
''' The dialog's save (GuardarDatos, the mirror of CargarDatos) and the handlers of its controls:
''' the EDI folder buttons, the options that enable other options, the text formats and the
''' invoice-number example.
''' </summary>
Partial Public Class dlgConfiguracionGeneral

    ''' <summary>
    ''' Writes every setting CargarDatos shows back to ConfiguracionGeneral (its single row) and
    ''' the EDI settings to ConfiguracionEDI; a table still without its row gets one.
    ''' </summary>
    Private Sub GuardarDatos()
        ' Tipo holds the barcode reading mode chosen below: 1 for composite, 2 for separator, 0
        ' otherwise.
        Dim Tipo As Integer

        ' Pairs are collected in order, and that order becomes the parameter numbering in
        ' GuardarFila, so the first pair added becomes @p0. Añadir only shortens the repeated Add
        ' of a new pair.
        Dim Valores As New List(Of KeyValuePair(Of String, Object))
        Dim Añadir = Sub(Campo As String, Valor As Object) Valores.Add(New KeyValuePair(Of String, Object)(Campo, Valor))

        ' The up-down controls give Decimal values, which CInt turns into integers before they are
        ' stored.
        Añadir("AlbaranesCosteMedio", CInt(Me.numAlbaranes.Value))
        Añadir("DecimalesCompras", CInt(Me.numCompras.Value))
        Añadir("DecimalesVentas", CInt(Me.numVentas.Value))

        Añadir("MostrarReferenciaVentas", Me.ckReferenciaVentas.Checked)
        Añadir("MostrarCodBarrasVentas", Me.ckCodBarrasVentas.Checked)
        Añadir("MostrarCodBarras2Ventas", Me.ckCodBarras2Ventas.Checked)
        Añadir("MostrarReferenciaClienteVentas", Me.ckReferenciaClienteVentas.Checked)
        Añadir("MostrarCodBarrasClienteVentas", Me.ckCodBarrasClienteVentas.Checked)
        Añadir("MostrarReferenciaProveedorVentas", Me.ckReferenciaProveedorVentas.Checked)
        Añadir("MostrarCodBarrasProveedorVentas", Me.ckCodBarrasProveedorVentas.Checked)
        Añadir("MostrarReferenciaCompras", Me.ckReferenciaCompras.Checked)
        Añadir("MostrarCodBarrasCompras", Me.ckCodBarrasCompras.Checked)
        Añadir("MostrarCodBarras2Compras", Me.ckCodBarras2Compras.Checked)
        Añadir("MostrarReferenciaClienteCompras", Me.ckReferenciaClienteCompras.Checked)
        Añadir("MostrarCodBarrasClienteCompras", Me.ckCodBarrasClienteCompras.Checked)
        Añadir("MostrarReferenciaProveedorCompras", Me.ckReferenciaProveedorCompras.Checked)
        Añadir("MostrarCodBarrasProveedorCompras", Me.ckCodBarrasProveedorCompras.Checked)
        Añadir("DescomponerPedidos", Me.ckDescomponerPedidos.Checked)
        Añadir("PermitirLotes", Me.ckPermitirLotes.Checked)
        Añadir("OmitirPedidosProveedor", Me.ckOmitirPedidosProveedor.Checked)
        Añadir("MismaNumeracion", Me.ckMismaNumeracion.Checked)

        ' Radio pairs are stored as integers: ModoFacturacionAlbaranes is 1 when rbFactAlbaran is
        ' checked and 0 otherwise.
        Añadir("ModoFacturacionAlbaranes", IIf(Me.rbFactAlbaran.Checked, 1, 0))
        Añadir("FacturacionAgruparRepresentante", Me.ckFacturacionAgruparRepresentante.Checked)

        ' Priority is only controlled when available stock is loaded, as CargarDatos reads it.
        Añadir("CargarStockDisponibleAlbaranarPedidos", Me.rbCargarStockDisponibleAlbaranarPedidos.Checked)
        Añadir("ControlarPrioridadAlServirPedido", Me.rbCargarStockDisponibleAlbaranarPedidos.Checked And Me.rbControlarPrioridadPedidos.Checked)
        Añadir("BloquearSalidasSinStock", Me.rbBloquearSalidasSinStock.Checked)
        Añadir("AlbaranarPreparacionesPedidosPorCliente", Me.rbUnAlbaranPorCliente.Checked)
        Añadir("ImpresionAlbaranesPreparacionSolicitarDiseño", Me.rbImpAlbPreparacionSolicitar.Checked)
        Añadir("MantenerClienteTPV", Me.chClienteTPV.Checked)

        ' Each of these is 0 when the first option of its pair is checked and 1 otherwise, for
        ' example TipoCalculoBeneficio is 0 with rbBeneficioPrecio.
        Añadir("TipoCalculoBeneficio", IIf(Me.rbBeneficioPrecio.Checked, 0, 1))
        Añadir("TipoCalculoDescuentoComercial", IIf(Me.rbSumaDescuentos.Checked, 0, 1))
        ' With no selection SelectedIndex is -1, which is stored as 0, so an empty combo saves the
        ' same value as its first entry.
        Añadir("TipoImpresionFacturas", IIf(Me.cbTipoImpresionFacturas.SelectedIndex < 0, 0, Me.cbTipoImpresionFacturas.SelectedIndex))

        Añadir("SerieAlbSalidaPProduccion", Me.cbSerieAlbSalidaP.Text)
        Añadir("SerieAlbEntradaProduccion", Me.cbSerieAlbEntrada.Text)

        Añadir("IdiomaImpresionFacturas", IIf(Me.rbIngles.Checked, 1, 0))
        ' A check box is mapped to an integer here: TipoLiquidacion is 0 when chLiqVencimientos is
        ' checked and 1 when it is not.
        Añadir("TipoLiquidacion", IIf(Me.chLiqVencimientos.Checked, 0, 1))
        Añadir("TipoComision", IIf(Me.rbComisionesTarifa.Checked, 0, 1))

        ' Composite reading wins when checked, then separator reading; with neither checked the
        ' mode is 0.
        If Me.rbLecturaCompuesta.Checked Then
            Tipo = 1
        ElseIf Me.rbLecturaSeparador.Checked Then
            Tipo = 2
        Else
            Tipo = 0
        End If
        Añadir("TipoLecturaCodigoBarras", Tipo)
        ' Every position and index box goes through TextoNumerico with "0" as fallback text and
        ' the extra arguments -1 and False, then CInt.
        Añadir("RefIni", CInt(TextoNumerico(Me.txtRefIni.Text, "0", -1, False)))
        Añadir("RefFin", CInt(TextoNumerico(Me.txtRefFin.Text, "0", -1, False)))
        Añadir("CantIni", CInt(TextoNumerico(Me.txtCantIni.Text, "0", -1, False)))
        Añadir("CantFin", CInt(TextoNumerico(Me.txtCantFin.Text, "0", -1, False)))
        Añadir("CantDec", CInt(TextoNumerico(Me.txtDecCant.Text, "0", -1, False)))
        ' The concept text and the separator are stored exactly as typed, with no conversion.
        Añadir("TextoAñadirConcepto", Me.txtTextoConcepto.Text)
        Añadir("ConcIni", CInt(TextoNumerico(Me.txtConcIni.Text, "0", -1, False)))
        Añadir("ConcFin", CInt(TextoNumerico(Me.txtConcFin.Text, "0", -1, False)))
        Añadir("SeparadorLectCB", Me.txtSeparador.Text)
        Añadir("IndiceRef", CInt(TextoNumerico(Me.txtIndiceRef.Text, "0", -1, False)))
        Añadir("IndiceLote", CInt(TextoNumerico(Me.txtIndiceLote.Text, "0", -1, False)))
        Añadir("IndiceCodigo", CInt(TextoNumerico(Me.txtIndiceCod.Text, "0", -1, False)))
        Añadir("IndiceCant", CInt(TextoNumerico(Me.txtIndiceCant.Text, "0", -1, False)))
        Añadir("AplicarGruposTarifas", Me.rbGruposTarifas.Checked)

        Añadir("SerieDevolucionesCompras", Me.cbSerieDevolucionCompras.Text)
        Añadir("SerieDevolucionesVentas", Me.cbSerieDevolucionVentas.Text)
        ' The same up-down drives the example label in udDigitosNFactura_ValueChanged, so the
        ' saved digit count is the one the example showed.
        Añadir("DigitosNFactura", CInt(Me.udDigitosNFactura.Value))
        Añadir("ImpedirActualizacionBD", Me.chImpedirActualizacionBD.Checked)

        ' ConfiguracionGeneral and ConfiguracionEDI are written by separate GuardarFila calls,
        ' each with its own row count and its own statement.
        GuardarFila("ConfiguracionGeneral", Valores)

        ' The EDI pairs go in a second list because GuardarFila numbers parameters from @p0 on
        ' each call. Here GLN becomes @p0 and RutaFacturasEntrada becomes @p4.
        Dim ValoresEDI As New List(Of KeyValuePair(Of String, Object))
        ValoresEDI.Add(New KeyValuePair(Of String, Object)("GLN", Me.txtGLN.Text))
        ValoresEDI.Add(New KeyValuePair(Of String, Object)("RutaPedidosSalida", Me.txtRutaPedidosSalida.Text))
        ValoresEDI.Add(New KeyValuePair(Of String, Object)("RutaPedidosEntrada", Me.txtRutaPedidosEntrada.Text))
        ValoresEDI.Add(New KeyValuePair(Of String, Object)("RutaFacturasSalida", Me.txtRutaFacturasSalida.Text))
        ValoresEDI.Add(New KeyValuePair(Of String, Object)("RutaFacturasEntrada", Me.txtRutaFacturasEntrada.Text))
        GuardarFila("ConfiguracionEDI", ValoresEDI)
    End Sub

    ''' <summary>
    ''' Updates the single row of a settings table, or inserts it when the table is empty. The
    ''' values travel as parameters (@p0, @p1, ...).
    ''' </summary>
    Private Sub GuardarFila(ByVal Tabla As String, ByVal Valores As List(Of KeyValuePair(Of String, Object)))
        Dim dt As New DataTable
        ' The array upper bound is Count - 1, so it holds exactly one parameter per pair.
        Dim Parametros(Valores.Count - 1) As SqlParameter
        Dim Campos As New List(Of String)
        Dim Nombres As New List(Of String)
        Dim Asignaciones As New List(Of String)

        ' Each pair i yields the parameter @pi, the bracketed column [Key] and the assignment
        ' [Key]=@pi. For example, the second pair DecimalesCompras gives @p1, [DecimalesCompras]
        ' and [DecimalesCompras]=@p1. Brackets let column names with ñ pass. Only values are
        ' parameterised; table and column names are concatenated into the SQL text.
        For i As Integer = 0 To Valores.Count - 1
            Parametros(i) = New SqlParameter("@p" & i, Valores(i).Value)
            Campos.Add("[" & Valores(i).Key & "]")
            Nombres.Add("@p" & i)
            Asignaciones.Add("[" & Valores(i).Key & "]=@p" & i)
        Next

        ' The count decides between UPDATE and INSERT, as in the mail settings. The UPDATE has no
        ' WHERE clause and sets every row of the table.
        ConsultaSQL("SELECT COUNT(*) AS Filas FROM " & Tabla, dt, -1)
        If dt.Rows.Count > 0 AndAlso CInt(ExtraeCampo(dt.Rows(0)("Filas"), 0, "dd/MM/yy")) > 0 Then
            EjecutaSQL("UPDATE " & Tabla & " SET " & String.Join(",", Asignaciones), True, Parametros, Nothing)
        Else
            ' Columns and parameter names are joined from lists built in the same loop, so @pi
            ' always lands in the i-th column.
            EjecutaSQL("INSERT INTO " & Tabla & " (" & String.Join(",", Campos) & ") VALUES (" & String.Join(",", Nombres) & ")", True, Parametros, Nothing)
        End If
    End Sub

#Region " Rutas EDI "

    ''' <summary>
    ''' Each Examinar button fills the folder box beside it, starting from the folder it holds.
    ''' </summary>
    Private Sub ElegirCarpeta(ByVal txtRuta As TextBox)
        ' The folder dialog starts at the path already in the box. On cancel the box keeps its
        ' text.
        Examinar.SelectedPath = txtRuta.Text
        If Examinar.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtRuta.Text = Examinar.SelectedPath
        End If
    End Sub

    Private Sub btnExaminar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar2.Click
        ElegirCarpeta(txtRutaPedidosSalida)
    End Sub

    ''' <summary>
    ''' Button1, Button2 and Button3 fill the incoming orders, outgoing invoices and incoming
    ''' invoices boxes respectively.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ElegirCarpeta(txtRutaPedidosEntrada)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ElegirCarpeta(txtRutaFacturasSalida)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ElegirCarpeta(txtRutaFacturasEntrada)
    End Sub

    Private Sub txtGLN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGLN.TextChanged
        ' The GLN box uses the barcode text format of FormatoTextBox.
        FormatoTextBox(sender, tipoFormatoTextBox.CodigoBarras)
    End Sub

#End Region

#Region " Opciones "

    ''' <summary>
    ''' Order priority can only be controlled when the available stock is loaded.
    ''' </summary>
    Private Sub rbCargarStockDisponibleAlbaranarPedidos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCargarStockDisponibleAlbaranarPedidos.CheckedChanged, rbCargarPendienteAlbaranarPedidos.CheckedChanged
        ' This handler runs for both radio buttons, so the priority group follows whichever
        ' changes. Forcing rbNoControlarPrioridadPedidos keeps the hidden choice off, matching the
        ' And in GuardarDatos.
        gbControlPrioridadPedidos.Enabled = rbCargarStockDisponibleAlbaranarPedidos.Checked
        If Not rbCargarStockDisponibleAlbaranarPedidos.Checked Then rbNoControlarPrioridadPedidos.Checked = True
    End Sub

    ''' <summary>
    ''' The positions of a composite barcode are only asked for with composite reading.
    ''' </summary>
    Private Sub rbLecturaCompuesta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLecturaCompuesta.CheckedChanged
        ' The composite-position panel is enabled only while composite reading is selected. Its
        ' boxes are still saved whatever the mode.
        pComposicion.Enabled = rbLecturaCompuesta.Checked
    End Sub

    ''' <summary>
    ''' Shows what an invoice number looks like with the chosen digits: the year's two digits and
    ''' the counter padded with zeros (as clsFacturaSalida numbers them).
    ''' </summary>
    Private Sub udDigitosNFactura_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDigitosNFactura.ValueChanged
        ' Mid from position 3 takes the last two digits of the four-digit year, and "1" is
        ' left-padded with zeros to the chosen width. With 5 digits the label shows those two
        ' digits followed by 00001. PadLeft leaves "1" unchanged when the width is 1 or less.
        lbEjemploDigitosNFactura.Text = Mid(CStr(DateAndTime.Year(Date.Now)), 3, 4) & "1".PadLeft(CInt(udDigitosNFactura.Value), "0"c)
    End Sub

#End Region

#Region " Formato "

    Private Sub txtPosiciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefIni.TextChanged, txtRefFin.TextChanged, txtCantIni.TextChanged, txtCantFin.TextChanged, txtDecCant.TextChanged, txtConcIni.TextChanged, txtConcFin.TextChanged, txtIndiceRef.TextChanged, txtIndiceLote.TextChanged, txtIndiceCod.TextChanged
        ' All ten position and index boxes share format code 1 of FormatoTextBox, the code the
        ' copies box of dlgConfiguracionEtiquetado also passes. GuardarDatos reads these boxes
        ' back through TextoNumerico.
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtTexto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextoConcepto.TextChanged, txtSeparador.TextChanged
        ' The concept text and the separator share format code 55, and GuardarDatos saves their
        ' text unchanged.
        FormatoTextBox(sender, 55)
    End Sub

#End Region

End Class
