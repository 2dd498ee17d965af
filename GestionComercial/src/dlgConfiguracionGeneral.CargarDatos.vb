' Lets the user view general application settings on a tabbed form and then accept or cancel. On
' load, the order of steps matters: module switches first decide which tabs and options exist,
' then defaults are set on the return-series combos, then the production-series combos are filled
' from their tables, and only then are the saved values from ConfiguracionGeneral and
' ConfiguracionEDI copied into the controls. Accepting checks that both return-series combos have
' a selection, calls GuardarDatos, sets ok to True and closes. Cancelling sets ok to False and
' closes without saving, so ok tells whether the dialog ended through Aceptar or Cancelar.
Partial Public Class dlgConfiguracionGeneral
    Inherits System.Windows.Forms.Form

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgConfiguracionGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfigurarion()
        ' Both return-series combos are set to their first item before CargarDatos runs, so they
        ' still have a selection when ConfigurationGeneral has no row; this needs each combo to
        ' already hold at least one item.
        cbSerieDevolucionCompras.SelectedIndex = 0
        cbSerieDevolucionVentas.SelectedIndex = 0
        ' The series lists are filled before CargarDatos so the saved series names it writes into
        ' these combos can match items that are already loaded.
        CargarComboSeries()
        CargarDatos()


    End Sub
    Private Sub CargarConfigurarion()
        ' With the EDI module off, the whole tab is removed; CargarDatos still fills its controls,
        ' but the user cannot reach them.
        If ModuloEDI = False Then
            Me.TabControl1.TabPages.Remove(Me.tpEDI)
        End If
        ' The lots checkbox is only ever made visible here, never hidden, so with the module off
        ' it keeps whatever visibility the form gives it.
        If ModuloControlLotes = True Then
            Me.ckPermitirLotes.Visible = True
        End If
    End Sub
    Private Sub CargarComboSeries()
        Dim rsSerie As New DataSet
        Dim row As DataRow

        ' WHERE 1=1 applies no filter, so every series is listed, sorted by name; the same DataSet
        ' is used again for the second query.
        ConsultaSQL("SELECT * FROM SeriesAlbaranesEntrada WHERE 1=1 " & _
                    " ORDER BY Serie", rsSerie)
        Me.cbSerieAlbEntrada.Items.Clear()
        For Each row In rsSerie.Tables(0).Rows
            Me.cbSerieAlbEntrada.Items.Add(row!Serie)
        Next
        ' The first series is selected only when the list is not empty, which avoids an
        ' out-of-range index on an empty table.
        If Me.cbSerieAlbEntrada.Items.Count > 0 Then Me.cbSerieAlbEntrada.SelectedIndex = 0

        ConsultaSQL("SELECT * FROM SeriesAlbaranesSalidaP WHERE 1=1 " & _
                        "  ORDER BY Serie", rsSerie)
        Me.cbSerieAlbSalidaP.Items.Clear()
        For Each row In rsSerie.Tables(0).Rows
            Me.cbSerieAlbSalidaP.Items.Add(row!Serie)
        Next
        If Me.cbSerieAlbSalidaP.Items.Count > 0 Then Me.cbSerieAlbSalidaP.SelectedIndex = 0

    End Sub
    Private Sub CargarDatos()
        Dim rsConf As New DataSet

        ConsultaSQL("Select * from ConfiguracionGeneral", rsConf)
        ' Only the first row of ConfiguracionGeneral is read; if the table is empty, every control
        ' keeps its designer value or the values set in Load.
        If rsConf.Tables(0).Rows.Count > 0 Then
            ' Each column is read through ExtraeCampo with a second argument that matches the
            ' control type (0, False, "" or "D"); NumericUpDown values outside the control's
            ' Minimum/Maximum raise an exception.
            Me.numAlbaranes.Value = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("AlbaranesCosteMedio"), 0, "dd/MM/yy")
            Me.numCompras.Value = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("DecimalesCompras"), 2, "dd/MM/yy")
            Me.numVentas.Value = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("DecimalesVentas"), 2, "dd/MM/yy")

            Me.ckReferenciaVentas.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarReferenciaVentas"), False, "dd/MM/yy")
            Me.ckCodBarrasVentas.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarCodBarrasVentas"), False, "dd/MM/yy")
            Me.ckCodBarras2Ventas.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarCodBarras2Ventas"), False, "dd/MM/yy")
            Me.ckReferenciaClienteVentas.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarReferenciaClienteVentas"), False, "dd/MM/yy")
            Me.ckCodBarrasClienteVentas.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarCodBarrasClienteVentas"), False, "dd/MM/yy")
            Me.ckReferenciaProveedorVentas.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarReferenciaProveedorVentas"), False, "dd/MM/yy")
            Me.ckCodBarrasProveedorVentas.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorVentas"), False, "dd/MM/yy")
            Me.ckReferenciaCompras.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarReferenciaCompras"), False, "dd/MM/yy")
            Me.ckCodBarrasCompras.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarCodBarrasCompras"), False, "dd/MM/yy")
            Me.ckCodBarras2Compras.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarCodBarras2Compras"), False, "dd/MM/yy")
            Me.ckReferenciaClienteCompras.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarReferenciaClienteCompras"), False, "dd/MM/yy")
            Me.ckCodBarrasClienteCompras.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarCodBarrasClienteCompras"), False, "dd/MM/yy")
            Me.ckReferenciaProveedorCompras.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarReferenciaProveedorCompras"), False, "dd/MM/yy")
            Me.ckCodBarrasProveedorCompras.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorCompras"), False, "dd/MM/yy")
            Me.ckDescomponerPedidos.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("DescomponerPedidos"), False, "dd/MM/yy")
            Me.ckPermitirLotes.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("PermitirLotes"), False, "dd/MM/yy")
            Me.ckOmitirPedidosProveedor.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("OmitirPedidosProveedor"), False, "dd/MM/yy")
            Me.ckMismaNumeracion.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MismaNumeracion"), False, "dd/MM/yy")

            ' Only 0 and 1 are mapped; any other stored mode, for example 2, leaves both invoicing
            ' radio buttons as they were.
            Select Case ExtraeCampo(rsConf.Tables(0).Rows(0).Item("ModoFacturacionAlbaranes"), 0, "dd/MM/yy")
                Case 0
                    Me.rbFactCliente.Checked = True

                Case 1
                    Me.rbFactAlbaran.Checked = True

            End Select
            Me.ckFacturacionAgruparRepresentante.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("FacturacionAgruparRepresentante"), False, "dd/MM/yy")


            ' When the available-stock option is off, the priority setting is forced to "do not
            ' control", whatever ControlarPrioridadAlServirPedido holds. Example: CargarStock
            ' False with ControlarPrioridad True still checks rbNoControlarPrioridadPedidos.
            If ExtraeCampo(rsConf.Tables(0).Rows(0).Item("CargarStockDisponibleAlbaranarPedidos"), False, "dd/MM/yy") Then
                Me.rbCargarStockDisponibleAlbaranarPedidos.Checked = True
                If ExtraeCampo(rsConf.Tables(0).Rows(0).Item("ControlarPrioridadAlServirPedido"), False, "dd/MM/yy") Then
                    Me.rbControlarPrioridadPedidos.Checked = True
                Else
                    Me.rbNoControlarPrioridadPedidos.Checked = True
                End If
            Else
                Me.rbCargarPendienteAlbaranarPedidos.Checked = True
                Me.rbNoControlarPrioridadPedidos.Checked = True
            End If

            If ExtraeCampo(rsConf.Tables(0).Rows(0).Item("BloquearSalidasSinStock"), False, "dd/MM/yy") Then
                Me.rbBloquearSalidasSinStock.Checked = True
            Else
                Me.rbNoBloquearSalidasSinStock.Checked = True
            End If

            If ExtraeCampo(rsConf.Tables(0).Rows(0).Item("AlbaranarPreparacionesPedidosPorCliente"), False, "dd/MM/yy") Then
                Me.rbUnAlbaranPorCliente.Checked = True
            Else
                Me.rbUnAlbaranPorPedido.Checked = True
            End If

            If ExtraeCampo(rsConf.Tables(0).Rows(0).Item("ImpresionAlbaranesPreparacionSolicitarDiseño"), False, "dd/MM/yy") Then
                Me.rbImpAlbPreparacionSolicitar.Checked = True
            Else
                Me.rbImpAlbPrepararacionPredefinida.Checked = True
            End If

            Me.chClienteTPV.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("MantenerClienteTPV"), False, "dd/MM/yy")


            ' 0 means the price-based calculation and any other value means cost-based; the second
            ' button is always set to the opposite, so exactly one of the pair ends up checked.
            Me.rbBeneficioPrecio.Checked = IIf(ExtraeCampo(rsConf.Tables(0).Rows(0).Item("TipoCalculoBeneficio"), 0, "dd/MM/yy") = 0, True, False)
            Me.rbBeneficioCoste.Checked = Not Me.rbBeneficioPrecio.Checked

            Me.rbSumaDescuentos.Checked = IIf(ExtraeCampo(rsConf.Tables(0).Rows(0).Item("TipoCalculoDescuentoComercial"), 0, "dd/MM/yy") = 0, True, False)
            Me.rbDescuentosCascada.Checked = Not Me.rbSumaDescuentos.Checked

            ' The stored number is used directly as the list position, so a value beyond the item
            ' count raises an exception.
            Me.cbTipoImpresionFacturas.SelectedIndex = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("TipoImpresionFacturas"), 0, "dd/MM/yy")

            Me.cbSerieAlbSalidaP.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("SerieAlbSalidaPProduccion"), "", "dd/MM/yy")
            Me.cbSerieAlbEntrada.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("SerieAlbEntradaProduccion"), "", "dd/MM/yy")

            ' Only 1 selects English; 0, 2 or any other value falls back to Spanish.
            Dim Dato As Integer = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("IdiomaImpresionFacturas"), 0, "dd/MM/yy")
            If Dato = 1 Then
                Me.rbIngles.Checked = True
            Else
                Me.rbEspañol.Checked = True
            End If

            ' 0 checks the due-date settlement option and every other value checks the invoice
            ' option; the other box is not unchecked here.
            If ExtraeCampo(rsConf.Tables(0).Rows(0).Item("TipoLiquidacion"), 0, "dd/MM/yy") = 0 Then
                Me.chLiqVencimientos.Checked = True
            Else
                Me.chLiqFacturas.Checked = True
            End If

            If ExtraeCampo(rsConf.Tables(0).Rows(0).Item("TipoComision"), 0, "dd/MM/yy") = 0 Then
                Me.rbComisionesTarifa.Checked = True
            Else
                Me.rbComisionesRepresentantes.Checked = True
            End If

            ' Values 0, 1 and 2 pick normal, composite or separator-based barcode reading; any
            ' other value leaves all three as they were.
            Select Case ExtraeCampo(rsConf.Tables(0).Rows(0).Item("TipoLecturaCodigoBarras"), 0, "dd/MM/yy")
                Case 0
                    Me.rbLecturaNormal.Checked = True
                Case 1
                    Me.rbLecturaCompuesta.Checked = True
                Case 2
                    Me.rbLecturaSeparador.Checked = True

            End Select
            ' These position and index fields are numeric columns shown as text, with 0 passed as
            ' the second argument when reading them.
            Me.txtRefIni.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("RefIni"), 0, "dd/MM/yy")
            Me.txtRefFin.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("RefFin"), 0, "dd/MM/yy")
            Me.txtCantIni.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("CantIni"), 0, "dd/MM/yy")
            Me.txtCantFin.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("CantFin"), 0, "dd/MM/yy")
            Me.txtDecCant.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("CantDec"), 0, "dd/MM/yy")
            Me.txtTextoConcepto.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("TextoAñadirConcepto"), "", "dd/MM/yy")
            Me.txtConcIni.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("ConcIni"), 0, "dd/MM/yy")
            Me.txtConcFin.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("ConcFin"), 0, "dd/MM/yy")
            Me.txtSeparador.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("SeparadorLectCB"), "", "dd/MM/yy")
            Me.txtIndiceRef.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("IndiceRef"), 0, "dd/MM/yy")
            Me.txtIndiceLote.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("IndiceLote"), 0, "dd/MM/yy")
            Me.txtIndiceCod.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("IndiceCodigo"), 0, "dd/MM/yy")
            Me.txtIndiceCant.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("IndiceCant"), 0, "dd/MM/yy")
            Me.rbGruposTarifas.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("AplicarGruposTarifas"), False, "dd/MM/yy")
            Me.rbTarifasIndividuales.Checked = Not Me.rbGruposTarifas.Checked

            ' FindStringExact returns -1 when the saved series is not in the list, and the next
            ' line then falls back to the first item. Example: a stored "X" that is not listed
            ' selects index 0.
            Me.cbSerieDevolucionCompras.SelectedIndex = Me.cbSerieDevolucionCompras.FindStringExact(ExtraeCampo(rsConf.Tables(0).Rows(0).Item("SerieDevolucionesCompras"), "D", "dd/MM/yy"))
            If Me.cbSerieDevolucionCompras.SelectedIndex < 0 Then Me.cbSerieDevolucionCompras.SelectedIndex = 0

            Me.cbSerieDevolucionVentas.SelectedIndex = Me.cbSerieDevolucionVentas.FindStringExact(ExtraeCampo(rsConf.Tables(0).Rows(0).Item("SerieDevolucionesVentas"), "D", "dd/MM/yy"))
            If Me.cbSerieDevolucionVentas.SelectedIndex < 0 Then Me.cbSerieDevolucionVentas.SelectedIndex = 0

            ' Invoice-number digits use 4 as the second argument, unlike most numeric settings
            ' here, which use 0.
            Me.udDigitosNFactura.Value = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("DigitosNFactura"), 4, "dd/MM/yy")

            Me.chImpedirActualizacionBD.Checked = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("ImpedirActualizacionBD"), False, "dd/MM/yy")

        End If


        ' rsConf is reused for the EDI settings, and again only its first row is read.
        ConsultaSQL("Select * from ConfiguracionEDI", rsConf)
        If rsConf.Tables(0).Rows.Count > 0 Then
            Me.txtGLN.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("GLN"), "", "dd/MM/yy")
            Me.txtRutaPedidosSalida.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("RutaPedidosSalida"), "", "dd/MM/yy")
            Me.txtRutaPedidosEntrada.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("RutaPedidosEntrada"), "", "dd/MM/yy")
            Me.txtRutaFacturasSalida.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("RutaFacturasSalida"), "", "dd/MM/yy")
            Me.txtRutaFacturasEntrada.Text = ExtraeCampo(rsConf.Tables(0).Rows(0).Item("RutaFacturasEntrada"), "", "dd/MM/yy")
        End If

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Both return series must be selected before anything is saved; returning early leaves the
        ' dialog open with ok unchanged.
        If Me.cbSerieDevolucionCompras.SelectedIndex < 0 Then
            MsgBox("Indique una serie para devoluciones en compras", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Me.cbSerieDevolucionVentas.SelectedIndex < 0 Then
            MsgBox("Indique una serie para devoluciones en ventas", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' ok is set to True only after GuardarDatos returns, so an exception while saving leaves
        ' the dialog open and ok not set to True here.
        GuardarDatos()
        ok = True
        Me.Close()


    End Sub

End Class
