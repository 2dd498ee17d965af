' Keeps the quote dialog's controls in step with its Presupuesto object. It shows the computed
' totals, the due-date rows and the VAT breakdown, loads a customer's defaults into the form and
' into every concept row, and switches the form between browsing and editing. Nuevo, Modificar and
' Cancelar all go through Habilitar, which sets Editando and decides which buttons and groups can
' be used. Nuevo and Cancelar then rebuild Presupuesto and call ActualizarDatosControles.
' CargarDatosCliente queries the customer, copies the fields into controls and into Presupuesto,
' recalculates the rows and ends with GenerarVencimientos. ActualizarDatosControlesCalculados
' reads Presupuesto without checking it for Nothing, so Presupuesto must be assigned before that
' method is called.
Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes every calculated display from Presupuesto: the summary labels, the credit-risk
    ''' warning, the due-date grid and the VAT grid. Both grids are cleared and rebuilt on each
    ''' call, so calling it repeatedly does not leave duplicate rows.
    ''' </summary>
    Private Sub ActualizarDatosControlesCalculados()

        ' The currency switch decides which set of amounts is shown. lbImporteDto is assigned the
        ' raw value without Format, so it may not show two decimals like the other labels do.
        If Presupuesto.VisualizarDivisaEmpresa Then
            Me.lbBase2.Text = Format(Me.Presupuesto.Importe, "0.00")
            Me.lbImporteDto.Text = Presupuesto.ImporteDescuentoProntoPago
            Me.lbBase.Text = Format(Me.Presupuesto.BaseImponible, "0.00")
            Me.lbImporteIVA.Text = Format(Me.Presupuesto.ImporteIva, "0.00")
            Me.lbImporteRetencion.Text = Format(Me.Presupuesto.ImporteRetencion, "0.00")
            Me.lbImporteRecargo.Text = Format(Me.Presupuesto.ImporteRecargo, "0.00")

            Me.lbTotal.Text = Format(Me.Presupuesto.Total, "0.00")
        Else
            ' In the foreign-currency view, VAT, retention and surcharge are shown as 0.00 rather
            ' than converted, and the total label takes TotalDivisa.
            Me.lbBase2.Text = Format(Me.Presupuesto.ImporteDivisa, "0.00")
            Me.lbImporteDto.Text = Presupuesto.ImporteDescuentoProntoPagoDivisa
            Me.lbBase.Text = Format(Me.Presupuesto.BaseImponibleDivisa, "0.00")
            Me.lbImporteIVA.Text = Format(0, "0.00")
            Me.lbImporteRetencion.Text = Format(0, "0.00")
            Me.lbImporteRecargo.Text = Format(0, "0.00")
            Me.lbTotal.Text = Format(Me.Presupuesto.TotalDivisa, "0.00")
        End If


        Dim PresupuestoBD As clsPresupuesto
        ' Loads the stored copy of the same document so that only the change in total counts
        ' against the customer's risk. For example, a stored total of 100 and a current total of
        ' 150 pass 50 to ExisteRiesgoCliente.
        PresupuestoBD = New clsPresupuesto(Me.Presupuesto.NPresupuestoModificando)
        If clsCliente.ExisteRiesgoCliente(Me.txtNCliente.Text, clsPresupuesto.PermitirRiesgo, clsCliente.TiposDocumentosCliente.Presupuesto, Me.Presupuesto.Total - PresupuestoBD.Total, False) Then
            ' The label's Tag works as a latch, so the warning is raised once when the risk is
            ' first exceeded. The latch stays set until a later call finds no risk and clears it.
            If Me.lbRiesgoExcedido.Tag = False Then
                'Se ha superado el riesgo de este cliente por lo que es necesario tener unos permisos especiales
                Me.lbRiesgoExcedido.Tag = True
                Me.lbRiesgoExcedido.Visible = True
                ' The message box appears only when the total has actually changed from the stored
                ' one. Simply reopening a document that is already over its limit shows the label
                ' but gives no popup.
                If Presupuesto.Total <> PresupuestoBD.Total Then MsgBox("Se ha superado el riesgo de este cliente.", MsgBoxStyle.Exclamation)
            End If
        Else
            Me.lbRiesgoExcedido.Tag = False
            Me.lbRiesgoExcedido.Visible = False
        End If


        ' Each Vencimientos row becomes one grid row, and cells are addressed by column name.
        ' Dates are written as text in day/month/year form and amounts with two decimals.
        Me.dgVencimientos.Rows.Clear()
        Dim FilaVencimiento As dsAplicacion.VencimientosRow
        Dim posicion As Integer
        For Each FilaVencimiento In Me.Presupuesto.dtVencimientos.Rows
            posicion = Me.dgVencimientos.Rows.Add
            Me.dgVencimientos.Rows(posicion).Cells(Me.cNumero.Name).Value = FilaVencimiento.Numero.ToString
            Me.dgVencimientos.Rows(posicion).Cells(Me.cFecha.Name).Value = FilaVencimiento.Fecha.ToString("dd/MM/yyyy")
            Me.dgVencimientos.Rows(posicion).Cells(Me.cTotal.Name).Value = FilaVencimiento.Total.ToString("0.00")
            Me.dgVencimientos.Rows(posicion).Cells(Me.cTotalDivisa.Name).Value = FilaVencimiento.TotalDivisa.ToString("0.00")
            Me.dgVencimientos.Rows(posicion).Cells(Me.cClase.Name).Value = FilaVencimiento.NombreClase
        Next
        ' The due-date total follows the same currency choice as the summary labels above.
        If Presupuesto.VisualizarDivisaEmpresa Then
            Me.lblTotalVencim.Text = Presupuesto.TotalVencimientos.ToString("0.00")
        Else
            Me.lblTotalVencim.Text = Presupuesto.TotalVencimientosDivisa.ToString("0.00")
        End If

        ' Each row of dtIva fills one row of the VAT breakdown grid. When dtIva is empty, the grid
        ' is simply left cleared.
        Me.lstIva.Rows.Clear()
        Dim FilaIVa As dsAplicacion.IvaRow
        Dim pos As Integer
        If Presupuesto.dtIva.Rows.Count > 0 Then
            For Each FilaIVa In Presupuesto.dtIva.Rows
                pos = Me.lstIva.Rows.Add
                Me.lstIva.Rows(pos).Cells(Me.cNTipoIvaDetIva.Name).Value = FilaIVa.NTipoIva
                Me.lstIva.Rows(pos).Cells(Me.cBaseImponibleDetIva.Name).Value = FilaIVa.BaseImponible.ToString("0.00")
                Me.lstIva.Rows(pos).Cells(Me.cNombreTipoIvaDetIva.Name).Value = FilaIVa.NombreTipoIva
                Me.lstIva.Rows(pos).Cells(Me.cCuotaIvaDetIva.Name).Value = FilaIVa.CuotaIva.ToString("0.00")
                Me.lstIva.Rows(pos).Cells(Me.cCuotaRecargoDetIva.Name).Value = FilaIVa.CuotaRecargo.ToString("0.00")
                Me.lstIva.Rows(pos).Cells(Me.CTotalDetIva.Name).Value = FilaIVa.Total.ToString("0.00")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Looks up the customer whose code is in txtNCliente and, if one is found, replaces the
    ''' document's customer-dependent settings with that customer's defaults. It then recalculates
    ''' the existing lines and regenerates the due dates.
    ''' </summary>
    Private Sub CargarDatosCliente()
        Dim RsClientes As New DataSet
        Dim RsCPago As New DataSet
        Dim fila As DataGridViewRow
        If txtNCliente.Text <> "" Then
            ' LIKE with a leading wildcard matches every customer code that ends with the typed
            ' text, and single quotes are doubled. For example, typing 12 matches both 0012 and
            ' 112. Only the first returned row is used, and the query sets no order.
            ConsultaSQL("SELECT NCliente as Codigo,Clientes.PedValorado,Clientes.DtoProntoPago,Clientes.Dto,Clientes.Dto2, Clientes.Nombre, Clientes.NIVA, Clientes.NRetencion, Clientes.ObservacionesPresupuesto,Clientes.ImprimirObservacionesPresupuesto,Clientes.CopiarObservacionesAlPedido, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Clientes.FPago, Representantes.Nombre As Representante, Clientes.NRepresentante,Clientes.NombreComercial, Clientes.NIF, Clientes.EMail, Clientes.Fax, Clientes.Telefono, Clientes.NTarifa, Clientes.NGrupoTarifa " & _
            " FROM Clientes" & _
            " LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago " & _
            " LEFT OUTER JOIN Representantes ON CLientes.NRepresentante=Representantes.Nrepresentante" & _
            " WHERE NCliente LIKE '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "'", RsClientes)

            If RsClientes.Tables(0).Rows.Count > 0 Then
                ' The typed text is replaced with the full code that was found, so later
                ' comparisons use the real code.
                txtNCliente.Text = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                txtCliente.Text = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                ' When the same customer is entered again, the user chooses whether to reload
                ' defaults. Answering No restores the code and leaves every other field as it is.
                If Presupuesto.NCliente = Me.txtNCliente.Text Then
                    If (MsgBox("¿Quiere volver a cargar los datos predeterminados del cliente " & _
                           "y sobreescribir los especificados en el documento?", _
                           MsgBoxStyle.YesNo)) = MsgBoxResult.No Then
                        txtNCliente.Text = Presupuesto.NCliente
                        Exit Sub
                    End If
                End If
                'Comprobar Riesgo
                If clsCliente.ExisteRiesgoCliente(Me.txtNCliente.Text, clsPresupuesto.PermitirRiesgo, clsCliente.TiposDocumentosCliente.Presupuesto, 0, True) Then
                    ' A customer over the risk limit is rejected. Both the form and Presupuesto
                    ' are left with no customer, and nothing else is loaded.
                    txtNCliente.Text = ""
                    txtCliente.Text = ""
                    Presupuesto.NCliente = ""
                    Exit Sub
                End If
                ' The customer is assigned to Presupuesto only after the risk check has passed.
                Presupuesto.NCliente = Me.txtNCliente.Text

                Me.chValorado.Checked = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("PedValorado"), False, "dd/MM/yy")
                Me.cbTipoIVA.SelectedValue = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("NIVA"), "", "dd/MM/yy")
                Me.txtDtoPPago.Text = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("DtoProntoPago"), 0, "dd/MM/yy")
                'Cargar la forma de Pago
                Me.cbFormaPago.SelectedIndex = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("FPago"), 0, "dd/MM/yy")

                Me.cbTipoRetencion.SelectedValue = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("NRetencion"), "", "dd/MM/yy")

                ' Rebinds the delivery-address combo to this customer's addresses before the
                ' observations and tariff are loaded.
                CargaComboDirecciones(ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy"))

                Me.txtObservaciones.Text = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("ObservacionesPresupuesto"), "", "dd/MM/yy")
                Me.chImprimirObservaciones.Checked = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("ImprimirObservacionesPresupuesto"), True, "dd/MM/yy")
                Me.chCopiarObservacionesAlPedido.Checked = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("CopiarObservacionesAlPedido"), True, "dd/MM/yy")

                ' The tariff combo holds tariff groups or single tariffs depending on the
                ' application setting, so the matching customer column is read.
                If Aplicacion.FuncionamientoGruposTarifas Then
                    Me.cbTarifas.SelectedValue = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("NGrupoTarifa"), 0, "dd/MM/yy")
                Else
                    Me.cbTarifas.SelectedValue = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("NTarifa"), 0, "dd/MM/yy")
                End If

                ' Default discounts are stored on Presupuesto. Each discount checkbox is then
                ' ticked exactly when its value is non-zero.
                Presupuesto.DescuentoDefectoCliente = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Dto"), 0, "dd/MM/yy")
                Presupuesto.Descuento2DefectoCliente = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Dto2"), 0, "dd/MM/yy")

                Presupuesto.NombreComercialCliente = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("NombreComercial"), "", "dd/MM/yy")
                Presupuesto.NIFCliente = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("NIF"), "", "dd/MM/yy")
                Presupuesto.EmailCliente = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Email"), "", "dd/MM/yy")
                Presupuesto.FaxCliente = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Fax"), "", "dd/MM/yy")
                Presupuesto.TelefonoCliente = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Telefono"), "", "dd/MM/yy")

                If Presupuesto.DescuentoDefectoCliente <> 0 Then
                    Me.chDescuento.Checked = True
                Else
                    Me.chDescuento.Checked = False
                End If
                If Presupuesto.Descuento2DefectoCliente <> 0 Then
                    Me.chDescuento2.Checked = True
                Else
                    Me.chDescuento2.Checked = False
                End If

                'Asignarle a todas las filas los datos
                If Me.dgConceptos.Rows.Count > 1 Then
                    For Each fila In Me.dgConceptos.Rows
                        If Not fila.IsNewRow Then
                            fila.Cells(Me.cDto2.Name).Value = Presupuesto.Descuento2DefectoCliente
                            fila.Cells(Me.cDto.Name).Value = Presupuesto.DescuentoDefectoCliente
                            Dim DatosArticulo As clsDatosArticulo
                            DatosArticulo = New clsDatosArticulo
                            DatosArticulo.CargarDatosDesdeColumna(fila.Cells(Me.cReferencia.Name).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", txtNCliente.Text, "", "", False, "", "")
                            ' Row data is reassigned only when the lookup finds an article. Rows
                            ' whose reference no longer matches keep their data, but their amounts
                            ' are still recalculated.
                            If DatosArticulo.NArticulo > 0 Then
                                AsignarDatosFilaConceptos(fila.Index, DatosArticulo, "", Me.cReferencia.Name)
                            End If
                            CalcularImporteFila(fila.Index, Presupuesto.VisualizarDivisaEmpresa)
                            ActualizarComisionFila(fila.Index)
                        End If
                    Next
                    CalcularTotal()
                End If

                ' Index 1 of the payment-type combo shows the payment-method code and description
                ' from the query. Any other index hides those controls.
                If Me.cbFormaPago.SelectedIndex = 1 Then
                    Me.lbNFPago.Visible = True
                    Me.lbFPago.Visible = True
                    Me.btnBuscarFPago.Visible = True
                    Me.btnFPago.Visible = True
                    Me.lbNFPago.Text = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("CPago"), "", "dd/MM/yy")
                    Me.lbFPago.Text = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("FormaPago"), "", "dd/MM/yy")
                Else
                    Me.lbNFPago.Visible = False
                    Me.lbFPago.Visible = False
                    Me.btnBuscarFPago.Visible = False
                    Me.btnFPago.Visible = False
                End If

                'Cargar tipo IVA
                If Me.cbTipoIVA.SelectedIndex < 0 And Me.cbTipoIVA.Items.Count > 0 Then
                    Me.cbTipoIVA.SelectedIndex = 0
                End If

                ' When the retention combo is left at its first entry, the retention type marked
                ' Predefinido is chosen. If several are marked, the first row returned is used.
                If Me.cbTipoRetencion.SelectedIndex = 0 Then
                    ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", RsCPago)
                    If RsCPago.Tables(0).Rows.Count > 0 Then
                        Me.cbTipoRetencion.SelectedValue = ExtraeCampo(RsCPago.Tables(0).Rows(0).Item("NRetencion"), "", "dd/MM/yy")
                    End If
                End If

                'CARGAR REPRESENTANTE
                If ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("Representante"), "", "dd/MM/yy") <> "" Then
                    Me.cbRepresentante.SelectedValue = ExtraeCampo(RsClientes.Tables(0).Rows(0).Item("NRepresentante"), "", "dd/MM/yy")
                Else
                    Me.cbRepresentante.SelectedIndex = 0
                End If
                ' Due dates are generated last, so they use the payment settings loaded above.
                GenerarVencimientos()
                Me.cbSerie.Focus()
            Else
                ' When no customer matches, the name is cleared and focus returns to the code box.
                ' Presupuesto is not changed.
                Me.txtCliente.Text = ""
                Me.txtNCliente.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Binds the delivery-address combo to the customer's addresses. UNION ALL adds a blank first
    ''' entry with NDireccion -1 so that no address can be selected. An empty code leaves the combo
    ''' as it was, but CargarDireccionEntregaCliente is still called.
    ''' </summary>
    Private Sub CargaComboDirecciones(ByVal NCliente As String)

        Dim dtDirecciones As New DataTable

        If NCliente <> "" Then
            ConsultaSQL("SELECT '' AS Nombre , -1 AS NDireccion  UNION ALL Select Nombre,NDireccion FROM DireccionesEntregaCliente WHERE (NCliente = '" & Replace(NCliente, "'", "''") & "')", dtDirecciones, -1)
            Me.cbDirecciones.DisplayMember = "Nombre"
            Me.cbDirecciones.ValueMember = "NDireccion"
            Me.cbDirecciones.DataSource = dtDirecciones
        End If
        CargarDireccionEntregaCliente()

    End Sub

    ''' <summary>
    ''' With activo True the form is in edit mode, and with False it is in browse mode. Modificar
    ''' and Imprimir are available only for a document that already has a number, and Modificar
    ''' stays off for an archived document.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        Me.btnNuevo.Enabled = Not activo
        If Me.Presupuesto.NPresupuestoModificando <> "" Then
            Me.btnModificar.Enabled = IIf(Me.Presupuesto.Archivado, False, Not activo)
            Me.btnImprimir.Enabled = Not activo
        Else
            Me.btnModificar.Enabled = False
            Me.btnImprimir.Enabled = False
        End If
        Me.btnGuardar.Enabled = activo
        Me.btnCancelar.Enabled = activo
        Me.btnCerrar.Enabled = Not activo
        If activo Then
            ' While editing, RowHeaderSelect lets single cells be edited. While browsing,
            ' FullRowSelect selects whole lines.
            Me.dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            Me.dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If

        Me.Editando = activo

        ' The response date is disabled in both modes.
        Me.dtFechaRespuesta.Enabled = False
        Me.gbDatosPresupuesto.Enabled = activo
        Me.gbTransportista.Enabled = activo
        Me.gbDatosTransporte.Enabled = activo
        Me.gbRepresentante.Enabled = activo
        Me.GroupBox1.Enabled = activo
        ' The currency combo's state does not depend on activo. It is enabled only while the
        ' selected tariff value is zero or negative.
        Me.cbDivisa.Enabled = cbTarifas.SelectedValue <= 0
        Me.GroupBox2.Enabled = activo

        HabilitarControlesForm(Me.tpObservaciones, activo)
        Me.txtObservacionesEnvio.ReadOnly = Not activo
        Me.dgConceptos.ReadOnly = Not activo
        Me.btnAñadirArticulo.Enabled = activo
        Me.btnEliminarArticulo.Enabled = activo
        Me.btnBuscarArticulo.Enabled = activo

        Me.dgVencimientos.Enabled = activo
        Me.cbTipoIVA.Enabled = activo
        Me.frFormaPago.Enabled = activo
        Me.frVencimientos.Enabled = activo
        Me.frResumen.Enabled = activo
    End Sub

    ''' <summary>
    ''' Shows the document code without its first character. The series plus the two-digit year is
    ''' compared with the first three characters of the stored number. For example, series A in a
    ''' year ending 07 gives A07: a stored number starting with A07 is shown unchanged, and anything
    ''' else gets a fresh code from AsignarCodigo.
    ''' </summary>
    Private Sub ActualizarCodigoPresupuesto()
        If Not Presupuesto Is Nothing Then
            If (Me.cbSerie.Text & Me.dtFechaPresupuesto.Value.ToString("yy") <> Mid(Presupuesto.NPresupuestoModificando, 1, 3)) Then
                Me.lbCodigo.Text = Mid(clsPresupuesto.AsignarCodigo(Me.cbSerie.Text, Me.dtFechaPresupuesto.Value), 2)
            ElseIf Me.cbSerie.Text & Me.dtFechaPresupuesto.Value.ToString("yy") = Mid(Presupuesto.NPresupuestoModificando, 1, 3) Then
                Me.lbCodigo.Text = Mid(Presupuesto.NPresupuestoModificando, 2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets every entry control and total label to its blank default. The status label is set to
    ''' PENDIENTE on a red background. Presupuesto itself is not touched.
    ''' </summary>
    Private Sub Limpiar()
        Me.txtNCliente.Text = ""
        Me.txtCliente.Text = ""
        Me.lbCodigo.Text = ""
        Me.dtFechaRespuesta.Value = Now.Date
        Me.dtFechaPresupuesto.Value = Now.Date

        Me.dtFechaRespuesta.Checked = False
        Me.lbEstado.Text = "PENDIENTE"
        Me.lbEstado.BackColor = Color.FromArgb(254, 61, 61)
        Me.txtObservaciones.Text = ""
        Me.txtDireccion.Text = ""
        Me.txtCodPostal.Text = ""
        Me.txtPoblacion.Text = ""
        Me.txtProvincia.Text = ""
        Me.txtPais.Text = ""
        Me.txtObservacionesEnvio.Text = ""
        Me.cbTransportista.Text = ""
        Me.cbRepresentante.Text = ""
        If Me.cbTarifas.Items.Count > 0 Then Me.cbTarifas.SelectedIndex = 0
        Me.cbFormaPago.SelectedIndex = 0
        Me.lbImporteRecargo.Text = "0.00"

        Me.dgConceptos.Rows.Clear()

        Me.chDescuento.Checked = False
        Me.chDescuento2.Checked = False

        Me.lbBase.Text = "0.00"
        Me.lbBase2.Text = "0.00"
        Me.lbImporteIVA.Text = "0.00"
        Me.lbImporteRetencion.Text = "0.00"
        Me.txtDtoPPago.Text = ""
        If Me.cbTipoIVA.Items.Count > 0 Then Me.cbTipoIVA.SelectedIndex = 0
        Me.cbTipoRetencion.SelectedIndex = 0
        Me.lblTotalVencim.Text = ""
        Me.lbTotal.Text = "0.00"
        Me.lstIva.Rows.Clear()

    End Sub

    Private Sub Nuevo()
        ' In demo mode, creation is refused once the Presupuestos table already holds five or more
        ' rows.
        If versionDemo Then
            Dim rsDocumentos As New DataSet
            ConsultaSQL("Select Count(*) From Presupuestos", rsDocumentos)
            If rsDocumentos.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(rsDocumentos.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco presupuestos.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If
        ' Edit mode and cleared controls come first. A new empty Presupuesto is then created and
        ' the controls are refreshed from it.
        Habilitar(True)
        Limpiar()

        Presupuesto = New clsPresupuesto()
        ActualizarDatosControles()
        Me.txtNCliente.Focus()

    End Sub

    Private Sub dlgPresupuesto_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize.
        Me.ControlBox = False

    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub


    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub


    ''' <summary>
    ''' Switches to edit mode and keeps the loaded data and Presupuesto as they are.
    ''' </summary>
    Public Sub Modificar()
        Habilitar(True)
        Me.txtNCliente.Focus()
    End Sub

    Private Sub Cancelar()
        Habilitar(False)
        ' An unsaved new document is discarded by clearing the form. An existing one is reloaded
        ' from the database by its number, which drops every unsaved edit.
        If (Presupuesto.NPresupuestoModificando = "") Then
            Limpiar()
        Else
            Presupuesto = New clsPresupuesto(Presupuesto.NPresupuestoModificando)
            ActualizarDatosControles()
        End If
    End Sub

End Class
