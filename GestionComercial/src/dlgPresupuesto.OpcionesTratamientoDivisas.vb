' Partial form code that ties a quote's price list, currency and display options to the concept
' grid, totals and payment schedule, and turns serial-port scanner reads into new concept lines.
' CambioTarifaDivisa picks the currency of the chosen price list and reprices every line,
' CambioDivisa copies the currency into Presupuesto and rebuilds the display-currency list, and
' EstadoControlesValoraciones shows or hides columns, panels and symbols from the checkboxes, the
' currency and Presupuesto.VisualizarDivisaEmpresa. The price context menu restores tariff or
' offer prices per row. A timer polls LectorPuertoSerie.DatosLeidos and is paused while each read
' is handled.
Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form

#Region " Opciones para tratamiento de divisas "

    ''' <summary>
    ''' Reprices the quote after the price list changes. The currency can only be picked by hand
    ''' when the list value is 0; otherwise it follows the list.
    ''' </summary>
    Private Sub CambioTarifaDivisa()

        If cbTarifas.SelectedValue = 0 Then
            cbDivisa.Enabled = True
        Else
            cbDivisa.Enabled = False
        End If

        Dim Dt As New DataTable
        ' In group mode the selected value is a tariff group number, so the currency comes from
        ' GruposTarifas; otherwise it is a single tariff in Tarifas.
        If Aplicacion.FuncionamientoGruposTarifas Then
            ConsultaSQL("SELECT NDivisa FROM GruposTarifas WHERE NGrupo='" & Replace(Convert.ToString(cbTarifas.SelectedValue), "'", "''") & "'", Dt, -1)
        Else
            ConsultaSQL("SELECT NDivisa FROM Tarifas WHERE NTarifa='" & Replace(Convert.ToString(cbTarifas.SelectedValue), "'", "''") & "'", Dt, -1)
        End If
        If Dt.Rows.Count > 0 Then
            cbDivisa.SelectedValue = ExtraeCampo(Dt.Rows(0)("NDivisa"), 0, "dd/MM/yy")
        Else
            'Nada, tendría que salir el error a continuación, pero no se entra es el IF
            'Si no tiene asigna divisa asignada se asumerán los precios en la divisa de la empresa
        End If

        ' With one row or none, nothing is repriced and the total is left as it was.
        If dgConceptos.Rows.Count > 1 Then
            '1º Copia la tarifa que tenga en los artículos que haya, teniendo en cuenta el grupo de tarifas
            For Each f As DataGridViewRow In dgConceptos.Rows
                If Not f.IsNewRow Then
                    Dim d As New clsDatosArticulo
                    ' Looks the article up by the row's reference (prefix match) for this
                    ' customer. The selected list value goes into the tariff argument or the
                    ' tariff-group argument, depending on the mode, and the other one gets an
                    ' empty string.
                    d.CargarDatosDesdeColumna(f.Cells(cReferencia.Name).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", IIf(Not Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), False, IIf(Aplicacion.FuncionamientoGruposTarifas, cbTarifas.SelectedValue, ""), "")
                    ' A row whose reference finds no article keeps its current data, but it is
                    ' still recalculated below with the new settings.
                    If d.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(f.Index, d, "", cReferencia.Name)
                    End If
                    CalcularImporteFila(f.Index, False)
                    ActualizarComisionFila(f.Index)
                End If
            Next
            CalcularTotal()
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected currency into Presupuesto and rebuilds cbVisualizacionDivisa. Index 0 is
    ''' always the company currency, and index 1, when it exists, is the selected foreign currency.
    ''' </summary>
    Private Sub CambioDivisa()
        Dim D As New clsDivisa(cbDivisa.SelectedValue)

        ' When the loaded currency's NDivisa does not match NDivisaModificando, the currency built
        ' from 0 is used, so Presupuesto gets that currency's number, name and symbol.
        If D.NDivisa <> D.NDivisaModificando Then
            D = New clsDivisa(0)
        End If
        Presupuesto.NDivisa = D.NDivisa
        Presupuesto.Divisa = D.Nombre
        Presupuesto.SimboloDivisa = D.Simbolo

        ' Value 0 means the company currency. The factor is set to 1 and the list holds only the
        ' company entry.
        If cbDivisa.SelectedValue = 0 Then
            txtFactorConversion.Text = "1"
            cbVisualizacionDivisa.Items.Clear()
            cbVisualizacionDivisa.Items.Add(Aplicacion.DatosEmpresa.NombreDivisa)
            cbVisualizacionDivisa.Text = cbDivisa.Text
            cbVisualizacionDivisa.SelectedIndex = 0
        Else
            ' The count and index are read before Clear, because Clear empties the list and drops
            ' the selection.
            Dim NumVisualizaciones As Integer = cbVisualizacionDivisa.Items.Count
            Dim IndexVisualizaciones As Integer = cbVisualizacionDivisa.SelectedIndex
            cbVisualizacionDivisa.Items.Clear()
            cbVisualizacionDivisa.Items.Add(Aplicacion.DatosEmpresa.NombreDivisa)

            If cbDivisa.SelectedValue > 0 Then
                cbVisualizacionDivisa.Items.Add(cbDivisa.Text)
                ' A previous choice is kept only if the list had two entries before. For example,
                ' count 2 and index 0 stays on the company view. Coming from a one-entry list, the
                ' foreign currency (index 1) is selected by default.
                If NumVisualizaciones > 1 Then
                    cbVisualizacionDivisa.SelectedIndex = IndexVisualizaciones
                Else
                    cbVisualizacionDivisa.SelectedIndex = 1
                End If
            Else
                cbVisualizacionDivisa.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets up the whole valuation UI from chValorado, the VAT and discount checkboxes, the
    ''' currency and Presupuesto.VisualizarDivisaEmpresa. It needs to run after CambioDivisa so that
    ''' the symbols and the view flag are current.
    ''' </summary>
    Private Sub EstadoControlesValoraciones()
        If chValorado.Checked Then

            dgConceptos.Columns(cNTipoIva.Name).Visible = False

            ' Per-line VAT shows the grid's VAT column and hides the single-rate panel pIva.
            ' Without it, the reverse applies.
            If chIvaXLinea.Checked Then
                pIva.Visible = False
                dgConceptos.Columns(cTipoIva.Name).Visible = True
            Else
                dgConceptos.Columns(cTipoIva.Name).Visible = False
                pIva.Visible = True
            End If

            If chDescuento.Checked Then
                dgConceptos.Columns(cDto.Name).Visible = True
            Else
                dgConceptos.Columns(cDto.Name).Visible = False
            End If

            If chDescuento2.Checked Then
                dgConceptos.Columns(cDto2.Name).Visible = True
            Else
                dgConceptos.Columns(cDto2.Name).Visible = False
            End If

            ' The intermediate amount after the first discount is only shown when both discounts
            ' are active and calculation mode 1 is selected. It appears in either the company
            ' column or the foreign column, never both.
            If chDescuento.Checked And chDescuento2.Checked Then
                Dim iOp As Integer = cbTipoCalculoDescuentos.SelectedIndex
                If iOp = 1 Then
                    dgConceptos.Columns(cImporteConDto1.Index).Visible = Presupuesto.VisualizarDivisaEmpresa
                    dgConceptos.Columns(cImporteConDto1Divisa.Index).Visible = Not Presupuesto.VisualizarDivisaEmpresa
                    PanelTipoCalculoDescuento.Visible = True
                Else
                    dgConceptos.Columns(cImporteConDto1.Index).Visible = False
                    dgConceptos.Columns(cImporteConDto1Divisa.Index).Visible = False
                    PanelTipoCalculoDescuento.Visible = False
                End If
            Else
                dgConceptos.Columns(cImporteConDto1.Index).Visible = False
                dgConceptos.Columns(cImporteConDto1Divisa.Index).Visible = False
                PanelTipoCalculoDescuento.Visible = False
            End If

            ' A currency value of 0 or less gives the company-currency layout, with the VAT group,
            ' tax amounts and retention visible. A foreign currency shows the conversion factor
            ' and the display-currency group, and hides the tax lines and the per-line VAT option.
            If cbDivisa.SelectedValue <= 0 Then
                pFactorConversion.Visible = False
                gbIVA.Visible = True
                ' These Visible settings are not final: further down, cPrecio and cImporte are set
                ' again from VisualizarDivisaEmpresa, and that later setting decides what is
                ' shown.
                cPrecio.Visible = False
                cImporte.Visible = False
                gbVisualizacionDivisa.Visible = False
                chIvaXLinea.Visible = True

                lbImporteIVA.Visible = True
                lbLabelImporteIVA.Visible = True
                lbImporteRecargo.Visible = True
                lbLabelImporteRecargo.Visible = True
                lbImporteRetencion.Visible = True
                cbTipoRetencion.Visible = True
                lbLabelRetencion.Visible = True

                lbSimboloImporteIVA.Visible = True
                lbSimboloImporteRecargo.Visible = True
                lbSimboloImporteRetencion.Visible = True
            Else
                pFactorConversion.Visible = True
                gbIVA.Visible = False
                cPrecio.Visible = True
                cImporte.Visible = True
                gbVisualizacionDivisa.Visible = True
                chIvaXLinea.Visible = False

                lbImporteIVA.Visible = False
                lbLabelImporteIVA.Visible = False
                lbImporteRecargo.Visible = False
                lbLabelImporteRecargo.Visible = False
                lbImporteRetencion.Visible = False
                cbTipoRetencion.Visible = False
                lbLabelRetencion.Visible = False

                lbSimboloImporteIVA.Visible = False
                lbSimboloImporteRecargo.Visible = False
                lbSimboloImporteRetencion.Visible = False

            End If

            ' The totals symbols follow the display choice, not the currency of the document. A
            ' foreign quote viewed in company currency shows the company symbol.
            If Presupuesto.VisualizarDivisaEmpresa Then
                lbSimboloBase2.Text = Aplicacion.DatosEmpresa.SimboloDivisa
                lbSimboloBase.Text = Aplicacion.DatosEmpresa.SimboloDivisa
                lbSimboloImporteDto.Text = Aplicacion.DatosEmpresa.SimboloDivisa
                lbSimboloTotal.Text = Aplicacion.DatosEmpresa.SimboloDivisa
                lbSimboloTotalVencimientos.Text = Aplicacion.DatosEmpresa.SimboloDivisa
            Else
                lbSimboloBase2.Text = Presupuesto.SimboloDivisa
                lbSimboloBase.Text = Presupuesto.SimboloDivisa
                lbSimboloImporteDto.Text = Presupuesto.SimboloDivisa
                lbSimboloTotal.Text = Presupuesto.SimboloDivisa
                lbSimboloTotalVencimientos.Text = Presupuesto.SimboloDivisa
            End If

            ' Headers are only rewritten for a foreign currency. For currency 0, they keep
            ' whatever text they already had.
            If Presupuesto.NDivisa > 0 Then
                dgConceptos.Columns(cPrecioDivisa.Index).HeaderText = "Precio (" & Presupuesto.SimboloDivisa & ")"
                dgConceptos.Columns(cImporteConDto1Divisa.Index).HeaderText = "Imp. Dto (" & Presupuesto.SimboloDivisa & ")"
                dgConceptos.Columns(cImporteDivisa.Index).HeaderText = "Importe (" & Presupuesto.SimboloDivisa & ")"
                dgVencimientos.Columns(cTotalDivisa.Index).HeaderText = "Total (" & Presupuesto.SimboloDivisa & ")"
            End If

            ' Each amount is shown as a pair of columns, one in company currency and one in
            ' document currency. Exactly one column of each pair is visible, depending on
            ' VisualizarDivisaEmpresa.
            dgConceptos.Columns(cPrecio.Index).Visible = Presupuesto.VisualizarDivisaEmpresa
            dgConceptos.Columns(cImporte.Index).Visible = Presupuesto.VisualizarDivisaEmpresa
            dgConceptos.Columns(cPrecioDivisa.Index).Visible = Not Presupuesto.VisualizarDivisaEmpresa
            dgConceptos.Columns(cImporteDivisa.Index).Visible = Not Presupuesto.VisualizarDivisaEmpresa
            dgVencimientos.Columns(cTotal.Index).Visible = Presupuesto.VisualizarDivisaEmpresa
            dgVencimientos.Columns(cTotalDivisa.Index).Visible = Not Presupuesto.VisualizarDivisaEmpresa

            chDescuento.Visible = True
            chDescuento2.Visible = True

            PanelTotales.Visible = True
            frVencimientos.Visible = True

        Else
            ' In a non-valued quote, every price, discount and amount column is hidden, along with
            ' the totals and the payment schedule, whatever the other options are.
            dgConceptos.Columns(cTipoIva.Name).Visible = False
            dgConceptos.Columns(cDto.Name).Visible = False
            dgConceptos.Columns(cDto2.Name).Visible = False
            dgConceptos.Columns(cPrecio.Index).Visible = False
            dgConceptos.Columns(cImporteConDto1.Index).Visible = False
            dgConceptos.Columns(cImporte.Index).Visible = False
            dgConceptos.Columns(cPrecioDivisa.Index).Visible = False
            dgConceptos.Columns(cImporteConDto1Divisa.Index).Visible = False
            dgConceptos.Columns(cImporteDivisa.Index).Visible = False
            PanelTipoCalculoDescuento.Visible = False

            chDescuento.Visible = False
            chDescuento2.Visible = False

            PanelTotales.Visible = False
            frVencimientos.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps focus in the textbox until a positive factor is entered. For example,
    ''' "0" or "-2" is rejected with a message.
    ''' </summary>
    Private Sub txtFactorConversion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFactorConversion.Validating

        If CDec(TextoNumerico(txtFactorConversion.Text, "0", -1, False)) <= 0 Then
            MsgBox("Debe especificar el factor de conversión de la divisa especificada", MsgBoxStyle.Information)
            e.Cancel = True
            Exit Sub
        End If

        ' While BloqueoCalculos is set, a valid factor is accepted without regenerating anything.
        If BloqueoCalculos Then Exit Sub

        ' The order matters: the control values, including the new factor, must reach Presupuesto
        ' before GenerarVencimientos uses them, and the controls are then refreshed with the
        ' regenerated schedule.
        Call ActualizarDatosClase() 'Refresca datos con los últimos cambios 
        Presupuesto.GenerarVencimientos()
        ActualizarDatosControles()
    End Sub

#End Region


    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    ''' <summary>
    ''' The tariff price is always written into cPrecioDivisa, whichever of the two price columns
    ''' holds the selected cell. The row is then recalculated, its commission updated, the row
    ''' validated and the total refreshed, in that order.
    ''' </summary>
    Private Sub miCargarPrecioOriginalTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCargarPrecioOriginalTarifa.Click
        Dim Fila As Integer
        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case dgConceptos.SelectedCells(0).ColumnIndex
                Case cPrecioDivisa.Index, cPrecio.Index
                    Fila = dgConceptos.SelectedCells(0).RowIndex
                    dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Value = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cPrecioTarifa.Name).Value, "0", "dd/MM/yy")
                    CalcularImporteFila(Fila, False)
                    ActualizarComisionFila(Fila)
                    ValidarDatosFila(Fila)
                    CalcularTotal()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the original-price item, but the source is the tariff's offer price column.
    ''' </summary>
    Private Sub miCargarPrecioOfertaTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCargarPrecioOfertaTarifa.Click
        Dim Fila As Integer
        If dgConceptos.SelectedCells.Count > 0 Then
            Select Case dgConceptos.SelectedCells(0).ColumnIndex
                Case cPrecioDivisa.Index, cPrecio.Index
                    Fila = dgConceptos.SelectedCells(0).RowIndex
                    dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Value = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cPrecioOfertaTarifa.Name).Value, "0", "dd/MM/yy")
                    CalcularImporteFila(Fila, False)
                    ActualizarComisionFila(Fila)
                    ValidarDatosFila(Fila)
                    CalcularTotal()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The menu only opens while editing, with a price cell selected, and when at least one item
    ''' would change the price. For example, price 10, tariff 12 and an active offer of 9 enable
    ''' both items, while price 12, tariff 12 and no active offer cancel the menu.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If Editando Then
            If dgConceptos.SelectedCells.Count > 0 Then
                Select Case dgConceptos.SelectedCells(0).ColumnIndex
                    Case cPrecioDivisa.Index, cPrecio.Index
                        Dim Fila As Integer = dgConceptos.SelectedCells(0).RowIndex
                        Dim Pr As Decimal = TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cPrecioDivisa.Name).Value, "0", "dd/MM/yy"), "0", -1, False)
                        Dim PrT As Decimal = TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cPrecioTarifa.Name).Value, "0", "dd/MM/yy"), "0", -1, False)
                        Dim PrO As Decimal = TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cPrecioOfertaTarifa.Name).Value, "0", "dd/MM/yy"), "0", -1, False)
                        Dim OfAct As Boolean = ExtraeCampo(dgConceptos.Rows(Fila).Cells(cOfertaActivaTarifa.Name).Value, False, "dd/MM/yy")
                        If OfAct And PrO <> Pr Then
                            miCargarPrecioOfertaTarifa.Enabled = True
                        Else
                            miCargarPrecioOfertaTarifa.Enabled = False
                        End If

                        ' A tariff price of 0 is treated as no tariff price, so the original-price
                        ' item stays disabled.
                        If PrT <> Pr And PrT <> 0 Then
                            miCargarPrecioOriginalTarifa.Enabled = True
                        Else
                            miCargarPrecioOriginalTarifa.Enabled = False
                        End If

                        If Not (miCargarPrecioOfertaTarifa.Enabled Or miCargarPrecioOriginalTarifa.Enabled) Then
                            e.Cancel = True
                        End If
                    Case Else
                        e.Cancel = True
                End Select
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Only the active MDI child takes the read, so a scan goes to the quote that is in front. The
    ''' timer is stopped while the read is handled, and the Finally block clears the buffer and
    ''' restarts the timer even if handling throws.
    ''' </summary>
    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        If Principal.ActiveMdiChild Is Nothing Then Exit Sub
        If Principal.ActiveMdiChild Is Me Then
            TimerLectorPuertoSerie.Stop()
            TimerLectorPuertoSerie.Enabled = False
            Try
            If Not LectorPuertoSerie.DatosLeidos = "" Then
                ' Only the listed characters are kept from the raw read before it is used as a
                ' code.
                Dim DL As String = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!%$", 1, -1)
                ' A new clsAplicacion is created on each tick, and its scanner settings decide how
                ' the read is parsed.
                Dim Apl As New clsAplicacion
                Select Case Apl.TipoLecturaCB
                    Case clsAplicacion.TipoLect.Referencia
                        Dim Nfila As Integer
                        Dim DatosArticulo As New clsDatosArticulo
                        ' The read is matched exactly against the first barcode column and then
                        ' against the second. A match adds a new line with quantity 1 in the
                        ' article's default sales unit, and a read that matches neither is
                        ' dropped.
                        DatosArticulo.CargarDatosDesdeColumna(DL, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                        If Not DatosArticulo.NArticulo = 0 Then
                            DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                            DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto
                            Nfila = NuevaFilaConceptos()
                            AsignarDatosFilaConceptos(Nfila, DatosArticulo, "1", "")
                            ValidarDatosFila(Nfila)
                            CalcularTotal()
                        Else
                            DatosArticulo.CargarDatosDesdeColumna(DL, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                            If Not DatosArticulo.NArticulo = 0 Then
                                DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                                DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto
                                Nfila = NuevaFilaConceptos()
                                AsignarDatosFilaConceptos(Nfila, DatosArticulo, "1", "")
                                ValidarDatosFila(Nfila)
                                CalcularTotal()
                            End If
                        End If
                    Case clsAplicacion.TipoLect.RefConcText
                        Dim Referencia As String = ""
                        Dim Cantidad As String = ""
                        Dim NumC As Double = 0
                        Dim Concepto As String = ""
                        ' Fields sit at fixed 1-based positions, and a field is only taken when
                        ' the read reaches its end position; otherwise it stays empty. For
                        ' example, with RefIniCB 1 and RefFinCB 6, the read "ABC123007" gives the
                        ' reference "ABC123".
                        If DL.Length >= Apl.RefFinCB Then Referencia = Mid(DL, Apl.RefIniCB, Apl.RefFinCB - Apl.RefIniCB + 1)
                        If DL.Length >= Apl.CantFinCB Then Cantidad = Mid(DL, Apl.CantIniCB, Apl.CantFinCB - Apl.CantIniCB + 1)
                        ' The last CantDecCB digits are the decimals. For example, "00125" with
                        ' CantDecCB 2 becomes "001,25", which gives 1.25 only where the current
                        ' culture uses a comma as the decimal separator. If the quantity field is
                        ' no longer than CantDecCB, or is not a number, NumC stays 0.
                        If Apl.CantDecCB < Cantidad.Length Then Double.TryParse(Mid(Cantidad, 1, Cantidad.Length - Apl.CantDecCB) & "," & Strings.Right(Cantidad, Apl.CantDecCB), NumC)
                        If DL.Length >= Apl.ConcFinCB Then Concepto = Mid(DL, Apl.ConcIniCB, Apl.ConcFinCB - Apl.ConcIniCB + 1)
                        Dim DatosArticulo As New clsDatosArticulo
                        ' The reference must match exactly. If no article is found, the read is
                        ' discarded without adding a line.
                        DatosArticulo.CargarDatosDesdeColumna(Referencia, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                        If Not DatosArticulo.NArticulo = 0 Then
                            DatosArticulo.NMedida = DatosArticulo.NMedidaVentaDefecto
                            DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaVentaDefecto
                            Dim Nfila As Integer = NuevaFilaConceptos()
                            AsignarDatosFilaConceptos(Nfila, DatosArticulo, CStr(NumC), "")
                            ValidarDatosFila(Nfila)
                            ' The concept text is appended to the article description after
                            ' validation. It is made of the configured prefix and the characters
                            ' cut from the read.
                            dgConceptos.Rows(Nfila).Cells(cArticulo.Name).Value = dgConceptos.Rows(Nfila).Cells(cArticulo.Name).Value & " " & Apl.TextoConcepto & Concepto
                            CalcularTotal()
                        End If
                End Select
            End If
            Finally
                LectorPuertoSerie.DatosLeidos = ""
                TimerLectorPuertoSerie.Enabled = True
                TimerLectorPuertoSerie.Start()
            End Try
        End If
    End Sub
End Class
