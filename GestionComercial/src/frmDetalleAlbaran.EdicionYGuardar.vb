' Keeps the delivery-note (albarán) form and its clsAlbaranSalida object in step while the user
' creates, edits, cancels or saves a note. Habilitar switches the form between read-only and edit
' mode, and it sets the shared Editando flag. Nuevo, Modificar and Cancelar enter or leave that
' mode. ActualizarDatosControlesCalculados copies the object's computed totals, due dates and VAT
' breakdown into the labels and grids. It also sets the risk flag kept in lbRiesgoExcedido.Tag.
' Guardar runs a chain of checks that each abort with a message, then calls ActualizarDatosClase
' before recalculating so the risk flag reflects the current data, saves, and reloads the note
' from storage.
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

#Region "Funciones Privadas"

    ''' <summary>
    ''' Rebuilds every calculated display from the Albaran object, so it must run after the object
    ''' has been updated from the controls. It also decides whether the customer's risk limit is
    ''' exceeded.
    ''' </summary>
    Private Sub ActualizarDatosControlesCalculados()
        Dim i As Integer
        Dim Reg As dsAplicacion.VencimientosRow
        Dim RegDetIva As dsAplicacion.IvaRow

        ' Actualizar los controles con Totales calculados
        lbBase2.Text = Format(Me.Albaran.Importe, "0.00")
        lbImporteDto.Text = Me.Albaran.ImporteDescuentoProntoPago
        lbBase.Text = Format(Me.Albaran.BaseImponible, "0.00")
        lbImporteIVA.Text = Format(Me.Albaran.ImporteIva, "0.00")
        lbImporteRetencion.Text = Format(Me.Albaran.ImporteRetencion, "0.00")
        lbImporteRecargo.Text = Format(Me.Albaran.ImporteRecargo, "0.00")
        lbTotal.Text = Format(Me.Albaran.Total, "0.00")

        'Codigo para saber si hay conceptos de un pedido. Si los hay, entonces se da por sentado que es
        'estado servido y, por lo tanto, el cliente no esta en riesgo.
        Dim blnServido As Boolean = False
        ' Counts detail lines that carry a non-empty NPedido. Any such line marks the note as
        ' served, and a served note does not add to the customer's risk.
        If ModuloComun.ExtraeCampo(Me.Albaran.dtDetalleAlbaran.Compute("COUNT(NPedido)", "NPedido<>''"), 0, "dd/MM/yy") > 0 Then
            blnServido = True
        End If

        ' ---> Contador de riesgo
        Dim AlbaranGuardado As New clsAlbaranSalida(Me.Albaran.NAlbaranModificando)
        ' Only the change against the stored version is tested against the risk limit, or 0 when
        ' served. For example, a stored total of 100.00 edited to 150.00 tests 50.00.
        If clsCliente.ExisteRiesgoCliente(txtNCliente.Text, clsAlbaranSalida.PermitirRiesgo, clsCliente.TiposDocumentosCliente.Albaran, IIf(blnServido, 0, Me.Albaran.Total - AlbaranGuardado.Total), False) Then
            ' The Tag works as a latch, so the warning appears once when risk is first exceeded
            ' and not on every recalculation. Guardar reads the same Tag later.
            If lbRiesgoExcedido.Tag = False Then
                lbRiesgoExcedido.Tag = True
                lbRiesgoExcedido.Visible = True

                ' Even when the latch trips, the popup is skipped if the total is unchanged or the
                ' note is served.
                If Me.Albaran.Total <> AlbaranGuardado.Total And Not blnServido Then
                    ' ---> El albaran al estar servido puede exceder el riesgo
                    ' ---> Se mostrara el mensaje al guardar el albaran
                    MsgBox("Se ha superado el riesgo de este cliente.", MsgBoxStyle.Exclamation)
                End If
            End If
        Else
            ' Clearing the latch here lets the warning show again if a later recalculation exceeds
            ' the risk once more.
            lbRiesgoExcedido.Tag = False
            lbRiesgoExcedido.Visible = False
        End If

        ' The grid is cleared before refilling because this method runs repeatedly; without the
        ' clear, rows would pile up on each call.
        dgVencimientos.Rows.Clear()
        ' ---> DataTable de Vencimientos
        For Each Reg In Albaran.dtVencimientos.Rows
            ' Rows.Add returns the new row's index, which is then used to fill that row's cells by
            ' column name.
            i = dgVencimientos.Rows.Add()
            dgVencimientos.Rows(i).Cells(cNumero.Name).Value = Reg.Numero.ToString
            dgVencimientos.Rows(i).Cells(cFecha.Name).Value = Reg.Fecha.ToString("dd/MM/yyyy")
            dgVencimientos.Rows(i).Cells(cTotal.Name).Value = Reg.Total.ToString("0.00")
            dgVencimientos.Rows(i).Cells(cClase.Name).Value = Reg.NombreClase
        Next

        ' ---> Total vto.
        lblTotalVencim.Text = Albaran.TotalVencimientos.ToString("0.00")

        ' The VAT grid is cleared even when the note has no VAT rows, so stale lines from a
        ' previous note disappear.
        lstIva.Rows.Clear()
        If Albaran.dtIva.Rows.Count > 0 Then

            For Each RegDetIva In Albaran.dtIva.Rows
                ' ---> DataTable de detalle de iva
                i = lstIva.Rows.Add()
                lstIva.Rows(i).Cells(cNTipoIvaDetIva.Name).Value = RegDetIva.NTipoIva
                lstIva.Rows(i).Cells(cBaseImponibleDetIva.Name).Value = RegDetIva.BaseImponible.ToString("0.00")
                lstIva.Rows(i).Cells(cNombreTipoIvaDetIva.Name).Value = RegDetIva.NombreTipoIva
                lstIva.Rows(i).Cells(cCuotaIvaDetIva.Name).Value = RegDetIva.CuotaIva.ToString("0.00")
                lstIva.Rows(i).Cells(cCuotaRecargoDetIva.Name).Value = RegDetIva.CuotaRecargo.ToString("0.00")
                lstIva.Rows(i).Cells(CTotalDetIva.Name).Value = RegDetIva.Total.ToString("0.00")
            Next

        End If
    End Sub

    ''' <summary>
    ''' Fills the delivery-address combo for a customer. It calls CargarDireccionEntregaCliente even
    ''' when the customer number is empty, in which case the combo keeps its previous source.
    ''' </summary>
    Private Sub CargaComboDirecciones(ByVal NCliente As String)
        Dim dt As New DataTable
        If NCliente <> "" Then
            ' The first SELECT adds a blank entry with NDireccion -1 so the combo can show "no
            ' address" ahead of the customer's stored addresses. Single quotes in the customer
            ' number are doubled before being inserted into the SQL text.
            Call ConsultaSQL("SELECT '' AS Nombre , -1 AS NDireccion  " & _
                        "UNION ALL " & _
                        "Select Nombre,NDireccion " & _
                        "FROM DireccionesEntregaCliente " & _
                        "WHERE (NCliente = '" & NCliente.Replace("'", "''") & "')", dt, -1)

            cbDirecciones.DisplayMember = "Nombre"
            cbDirecciones.ValueMember = "NDireccion"
            ' DisplayMember and ValueMember are set before DataSource so the binding picks up the
            ' right columns at once.
            cbDirecciones.DataSource = dt
        End If

        Call CargarDireccionEntregaCliente()

    End Sub

    ''' <summary>
    ''' True puts the form in edit mode and False returns it to view mode. Navigation buttons and
    ''' the editing controls are always in opposite states.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        Me.btnNuevo.Enabled = Not activo
        ' Modify and Print need a note that already exists. Modify also stays off for a note that
        ' is archived or has an invoice number, so such notes cannot be edited from here.
        If Me.Albaran.NAlbaranModificando <> "" Then
            Me.btnModificar.Enabled = IIf(Me.Albaran.Archivado Or Me.Albaran.NFactura <> "", False, Not activo)
            Me.btnImprimir.Enabled = Not activo
        Else
            Me.btnModificar.Enabled = False
            Me.btnImprimir.Enabled = False
        End If
        Me.btnGuardar.Enabled = activo
        Me.btnCancelar.Enabled = activo
        Me.btnCerrar.Enabled = Not activo
        ' During editing, row-header selection lets individual cells be edited. In view mode,
        ' whole rows are selected.
        If activo Then
            Me.dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            Me.dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        Me.btnReenviar.Enabled = Not activo

        ' Editando is form-wide state that other handlers of this form can consult.
        Editando = activo
        Me.gbDatosAlbaran.Enabled = activo
        Me.gbTransportista.Enabled = activo
        Me.gbDatosTransporte.Enabled = activo
        Me.gbRepresentante.Enabled = activo
        Me.GroupBox2.Enabled = activo
        Me.Panel3.Enabled = activo
        Me.GroupBox2.Enabled = activo
        HabilitarControlesForm(Me.tpObservaciones, activo)

        Me.txtObservacionesEnvio.ReadOnly = Not activo
        Me.dgConceptos.ReadOnly = Not activo
        Me.btnAñadirArticulo.Enabled = activo
        Me.btnEliminarArticulo.Enabled = activo
        Me.btnBuscarArticulo.Enabled = activo
        Me.PanelMotivoDevolucionDefecto.Enabled = activo
        Me.dgVencimientos.Enabled = activo
        Me.cbTipoIVA.Enabled = activo
        Me.frFormaPago.Enabled = activo
        Me.frVencimientos.Enabled = activo
        Me.gbCuentaBancaria.Enabled = activo
        Me.frResumen.Enabled = activo
        Me.gbEnvioCopia.Enabled = activo
        ' The history timer runs only while the form is not in edit mode.
        Me.TimerHistorial.Enabled = Not activo

    End Sub

    ''' <summary>
    ''' Shows the note number that would result from the current series and date. The series
    ''' followed by the two-digit year is compared with the first three characters of the stored
    ''' number.
    ''' </summary>
    Private Sub ActualizarCodigoAlbaran()
        If Not Albaran Is Nothing Then
            If (cbSerie.Text & dtFecha.Value.ToString("yy")) <> Mid(Me.Albaran.NAlbaranModificando, 1, 3) Then
                ' When the series or year differs from the stored number, a fresh code is
                ' requested. The first character of the result is dropped for display.
                lbCodigo.Text = Mid(clsAlbaranSalida.AsignarCodigo(cbSerie.Text, dtFecha.Value), 2)
            Else
                If (cbSerie.Text & dtFecha.Value.ToString("yy")) = Mid(Me.Albaran.NAlbaranModificando, 1, 3) Then
                    ' When they match, the stored number is shown minus its first character. For
                    ' example, a stored "A" + yy + "003" under series "A" in the same year
                    ' displays yy + "003".
                    lbCodigo.Text = Mid(Me.Albaran.NAlbaranModificando, 2)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the selected series' row from SeriesAlbaranes. The series' NIVA is pushed into
    ''' cbTipoIVA only when both ForzarIVA and OcultarSerie are set.
    ''' </summary>
    Private Sub CargarIVASerie()
        Dim ds As New DataSet

        Call ConsultaSQL("Select * from SeriesAlbaranes Where Serie='" & cbSerie.Text.Replace("'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("ForzarIVA"), 0, "dd/MM/yy") = True And ExtraeCampo(ds.Tables(0).Rows(0).Item("OcultarSerie"), 0, "dd/MM/yy") = True Then
                Me.cbTipoIVA.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0).Item("NIVA"), 0, "dd/MM/yy")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets every input and total display to an empty note: today's date, zero totals, and the
    ''' first entry of each combo. The VAT-type and return-reason combos are only reset when they
    ''' have items.
    ''' </summary>
    Private Sub Limpiar()
        Me.txtNCliente.Text = ""
        Me.txtCliente.Text = ""

        Me.lbCodigo.Text = ""
        Me.dtFecha.Value = Now.Date
        Me.txtObservaciones.Text = ""
        Me.txtDireccion.Text = ""
        Me.txtCodPostal.Text = ""
        Me.txtPoblacion.Text = ""
        Me.txtProvincia.Text = ""
        Me.txtPais.Text = ""
        Me.txtObservacionesEnvio.Text = ""
        Me.cbTransportista.Text = ""
        Me.cbRepresentante.Text = ""
        Me.cbFormaPago.SelectedIndex = 0
        Me.lbImporteRecargo.Text = "0.00"
        Me.dgConceptos.Rows.Clear()
        Me.chDescuento.Checked = False
        Me.lbBase.Text = "0.00"
        Me.lbBase2.Text = "0.00"
        Me.lbImporteIVA.Text = "0.00"
        Me.lbImporteRetencion.Text = "0.00"
        Me.txtDtoPPago.Text = ""
        If Me.cbTipoIVA.Items.Count > 0 Then Me.cbTipoIVA.SelectedIndex = 0
        If Me.cbMotivoDevolucionDefecto.Items.Count > 0 Then Me.cbMotivoDevolucionDefecto.SelectedIndex = 0
        Me.cbTipoRetencion.SelectedIndex = 0
        Me.lblTotalVencim.Text = ""
        Me.lbTotal.Text = "0.00"
        Me.lstIva.Rows.Clear()
        Me.chEnviarCopiaCliente.Checked = False
        Me.rbEnvioEMail.Checked = True
        Me.txtEmailEnvioCliente.Text = ""
        Me.chEnviarCopiaRepresentante.Checked = False
        Me.dgHistorial.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Starts a new note. Demo builds refuse once five or more notes exist in Albaranes, and the
    ''' MismaNumeracion mode never allows manual creation.
    ''' </summary>
    Private Sub Nuevo()
        If versionDemo Then
            Dim ds As New DataSet
            Call ConsultaSQL("Select Count(*) From Albaranes", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                If ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco albaranes.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If


        If Aplicacion.MismaNumeracion Then
            MsgBox("No se puede generar un nuevo albaran en el modo de numeración igual a pedidos")
            Exit Sub
        End If

        ' Edit mode is enabled before clearing and before creating the fresh clsAlbaranSalida. The
        ' controls are then filled from that new empty object.
        Habilitar(True)
        Limpiar()
        Albaran = New clsAlbaranSalida
        ActualizarDatosControles()
        Me.txtNCliente.Focus()

    End Sub

#End Region

    Private Sub frmDetalleAlbaran_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
    End Sub

    Private Sub frmDetalleAlbaran_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' ControlBox is switched off on every resize, so the caption buttons stay hidden even
        ' after the form's size or state changes.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub


    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Cancelar()
    End Sub

    ''' <summary>
    ''' Only switches to edit mode; the loaded Albaran object is kept and edited in place.
    ''' </summary>
    Public Sub Modificar()
        Call Habilitar(True)
        Me.txtNCliente.Focus()
    End Sub

    ''' <summary>
    ''' Leaves edit mode and discards changes. An unsaved new note is just cleared, while an
    ''' existing one is reloaded from storage by its number.
    ''' </summary>
    Private Sub Cancelar()
        Call Habilitar(False)
        If Me.Albaran.NAlbaranModificando = "" Then
            Me.Limpiar()
        Else
            Me.Albaran = New clsAlbaranSalida(Me.Albaran.NAlbaranModificando)
            ActualizarDatosControles()
        End If
    End Sub

    ''' <summary>
    ''' Validates, then saves. Each check below shows a message and returns without saving, so the
    ''' order fixes which problem the user sees first.
    ''' </summary>
    Private Sub Guardar()
        Dim dtsCliente As DataSet = New DataSet
        Dim blnValorado As Boolean
        Dim drConcepto As New DataGridViewRow
        Dim AlbaranGuardado As clsAlbaranSalida
        Dim Mensaje As String

        '' ----> Comprobar que el cliente existe en la base de datos
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Me.txtNCliente.Text.Replace("'", "''") & "'", dtsCliente)
        ' The customer must exist in Clientes. Having a name typed in is not enough.
        If dtsCliente.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe elegir un cliente para este albarán", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If
        If Me.txtCliente.Text.Trim = "" Then
            MsgBox("El nombre del cliente no ha sido especificado.", MsgBoxStyle.Information)
            txtCliente.Focus()
            Exit Sub
        End If

        ' --------- Comprobar que el formato de los datos de lineas es correcto
        Me.dgConceptos.EndEdit()
        ' Committing pending grid edits and validating child controls first makes every row's
        ' ErrorText reflect what the user last typed before it is inspected.
        Me.dgVencimientos.EndEdit()
        Me.ValidateChildren()

        For Each drConcepto In dgConceptos.Rows
            If Not drConcepto.IsNewRow Then
                If drConcepto.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle del albarán. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    ' The first row with errors is selected and scrolled into view so the user can
                    ' see it.
                    drConcepto.Selected = True
                    dgConceptos.FirstDisplayedCell = drConcepto.Cells(0)
                    Exit Sub
                End If
            End If
        Next

        blnValorado = chValorado.Checked
        ' The payment-method and due-date checks apply only to valued notes. With the second
        ' payment option chosen, lbFPago must hold a value.
        If blnValorado Then
            If cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
                MsgBox("Debe introducir la forma de pago del albarán", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If blnValorado Then
            For Each drConcepto In dgVencimientos.Rows
                If Not drConcepto.IsNewRow Then
                    If drConcepto.ErrorText <> "" Then
                        MsgBox("Atención: Algún vencimiento no está indicado correctamente." & vbNewLine & _
                               "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            Next

            ' Both labels hold "0.00"-formatted text, so the comparison is exact to the cent. For
            ' example, 99.99 in due dates against a 100.00 total blocks the save.
            If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
                MsgBox("Atención: La suma de vencimientos no coincide con el total del albarán", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If chEnviarCopiaCliente.Checked Then
            ' E-mail requires an address and fax requires a fax number; postal mail needs neither.
            If rbEnvioEMail.Checked Then
                If txtEmailEnvioCliente.Text = "" Then
                    MsgBox("Atención: Debe especificar el correo electrónico para el envío del albaran al cliente", MsgBoxStyle.Exclamation)
                    Me.txtEmailEnvioCliente.Focus()
                    Exit Sub
                End If
            ElseIf rbEnvioFax.Checked Then
                If txtFaxEnvioCliente.Text = "" Then
                    MsgBox("Atención: Debe especificar el fax para el envío del albaran al cliente", MsgBoxStyle.Exclamation)
                    Me.txtFaxEnvioCliente.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' The controls are copied into Albaran before recalculating. This refreshes the totals and
        ' the lbRiesgoExcedido.Tag latch that the risk check below reads.
        Me.ActualizarDatosClase()
        Me.ActualizarDatosControlesCalculados()
        ' Notes with lines linked to a pedido skip the risk check, matching the served rule in
        ' ActualizarDatosControlesCalculados.
        If ModuloComun.ExtraeCampo(Me.Albaran.dtDetalleAlbaran.Compute("COUNT(NPedido)", "NPedido<>''"), 0, "dd/MM/yy") <= 0 Then
            If lbRiesgoExcedido.Tag = True Then
                ' ---> Comprobar si el pedido da resto a riesgo caido.
                AlbaranGuardado = New clsAlbaranSalida(Me.Albaran.NAlbaranModificando)

                ' Risk only matters when the total changed against the stored version and is
                ' positive. PermitirRiesgo then decides between asking for confirmation and
                ' refusing.
                If Me.Albaran.Total <> AlbaranGuardado.Total And Me.Albaran.Total > 0 Then

                    If clsAlbaranSalida.PermitirRiesgo() Then
                        If MsgBox("El riesgo del cliente ha sido excedido. ¿Está seguro de guardar?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    Else
                        MsgBox("El riesgo del cliente ha sido excedido. No se puede guardar el albaran.", MsgBoxStyle.Exclamation)
                        Exit Sub

                    End If

                End If

            End If
        End If
        ' ---> Comprobar que la dirección de envio es la del cliente....
        If Not clsCliente.ComprobarDireccionEnvioClienteExiste(Albaran.NCliente, Albaran.DireccionEnvio, Albaran.DireccionEntrega, Albaran.CPostal, Albaran.Poblacion, Albaran.Provincia, Albaran.Pais) Then
            If MsgBox("La dirección de envio del albarán es distinta a las direcciones de envío del cliente." & vbNewLine & _
                   "¿Está seguro de guardar?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Mensaje = ""
        ' The three delivery-method flags mirror the radio buttons, so exactly the checked one is
        ' set.
        Albaran.PorCorreo = rbEnvioCorreoPostal.Checked
        Albaran.PorEmail = rbEnvioEMail.Checked
        Albaran.PorFax = rbEnvioFax.Checked

        ' When saving fails, the message that Guardar left in Mensaje is shown and the form stays
        ' in edit mode.
        If Not Albaran.Guardar(Mensaje, True) Then
            MsgBox(Mensaje, MsgBoxStyle.Information)
        Else
            ' After a successful save, the note is reloaded by its number so the form shows the
            ' stored state, and then view mode is restored.
            Me.Albaran = New clsAlbaranSalida(Me.Albaran.NAlbaranModificando)
            Call ActualizarDatosControles()
            Call Habilitar(False)

        End If
    End Sub


End Class
