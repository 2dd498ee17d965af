' Switches the sales-invoice form between view and edit mode, fills its combos, and runs the New,
' Modify, Cancel and Save commands. Habilitar toggles buttons and editable panels together and
' records the mode in Editando; Nuevo, Modificar, Cancelar and Guardar all pass through it.
' Guardar validates the client, detail rows, due dates, withholding and copy-delivery fields,
' copies the controls into the shared Factura object and saves it. It then cancels earlier
' due-date deliveries and reloads Factura from the database so the controls show what was stored.
' Cancelar and Habilitar treat an empty Factura.NFacturaModificando as meaning no stored invoice
' is loaded.
Imports System.Data
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun

Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Habilitar(True) enters edit mode and Habilitar(False) returns to view mode. Buttons that
    ''' start an edit are the inverse of those that end one, so exactly one of the two groups is
    ''' usable at a time.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        Me.btnNuevo.Enabled = Not activo
        If Not Factura.NFacturaModificando = "" Then
            ' Modify is allowed only in view mode and only while the invoice is neither Archivado
            ' nor Contabilizada and has nothing collected. IIf evaluates every argument, so
            ' TotalCobrado runs its query even when the first flags already decide the result.
            Me.btnModificar.Enabled = IIf(Factura.Archivado Or Factura.Contabilizada Or clsFacturaSalida.TotalCobrado(Factura.NFacturaModificando) <> 0, False, Not activo)
            Me.btnImprimir.Enabled = Not activo
        Else
            Me.btnModificar.Enabled = False
            Me.btnImprimir.Enabled = False
        End If

        Me.btnGuardar.Enabled = activo
        Me.btnCancelar.Enabled = activo
        Me.btnCerrar.Enabled = Not activo
        If activo Then
            ' Row-header selection while editing lets single cells be clicked into. Full-row
            ' selection in view mode makes the grid behave as a read-only list.
            Me.dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            Me.dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        ' Editando carries the current mode to the rest of the form's code, so it must change
        ' together with the controls.
        Editando = activo

        Me.GroupBox1.Enabled = activo
        Me.GroupBox3.Enabled = activo
        Me.gbRepresentante.Enabled = activo
        Me.dgVencimientos.Enabled = activo
        Me.btnBuscarArticulo.Enabled = activo
        Me.btnAñadirArticulo.Enabled = activo
        ModuloComun.HabilitarControlesForm(tpObservaciones, activo)
        Me.btnEliminarArticulo.Enabled = activo
        Me.btnAñadirAlbaran.Enabled = activo
        PanelMotivoDevolucionDefecto.Enabled = activo
        Me.cbTipoIVA.Enabled = activo

        Me.frFormaPago.Enabled = activo
        Me.frVencimientos.Enabled = activo
        Me.gbCuentaBancaria.Enabled = activo
        Me.gbDatosEnvio.Enabled = activo
        Me.ckIncluirEnIntrastat.Enabled = activo
        Me.gbIntrastat.Enabled = activo

        ' The history timer runs only in view mode.
        Me.TimerHistorial.Enabled = Not activo

        Me.frResumen.Enabled = activo
        Me.gbEnvioCopiaPedido.Enabled = activo

        dgConceptos.ReadOnly = Not activo
    End Sub

    ''' <summary>
    ''' The combo is cleared before refilling, so calling this again never duplicates series. The
    ''' first series is selected only when at least one exists.
    ''' </summary>
    Private Sub CargarComboSeries()

        Dim dtSeries As New DataTable
        Dim Items As New DataTable
        dtSeries = clsFacturaSalida.CargarTablaSeries("")

        cbSerie.Items.Clear()

        For Each drSerie As DataRow In dtSeries.Rows
            cbSerie.Items.Add(drSerie("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads series, IVA types, withholding types and return reasons. It fills both the header
    ''' combos and the detail-grid combo columns, which hold only display names.
    ''' </summary>
    Private Sub CargarCombos()
        Dim dtSeries As New DataTable
        Dim dtTiposRet As New DataTable
        dtSeries = clsFacturaSalida.CargarTablaSeries("")

        For Each drSerie As DataRow In dtSeries.Rows
            cbSerie.Items.Add(drSerie("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

        Dim TiposIva As New dsAplicacion.IvaDataTable

        ' Sorting by Predefinido DESC puts the default IVA type first, which the SelectedIndex = 0
        ' below then picks.
        ConsultaSQL("SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA", TiposIva, -1)

        cbTipoIVA.DataSource = TiposIva
        cbTipoIVA.DisplayMember = "NombreTipoIva"
        cbTipoIVA.ValueMember = "NTipoIva"

        For Each rowIva As dsAplicacion.IvaRow In TiposIva
            Me.cTipoIva.Items.Add(rowIva.NombreTipoIva)
        Next
        If Me.cTipoIva.Items.Count > 0 Then
            ' New detail rows show the first IVA name, the predefined one, until a value is
            ' chosen.
            Me.cTipoIva.DefaultCellStyle.NullValue = ExtraeCampo(Me.cTipoIva.Items(0), "", "dd/MM/yy")
            cbTipoIVA.SelectedIndex = 0
        End If

        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", dtTiposRet, -1)

        ' An extra row with an empty NRetencion is inserted at index 0 so "<NINGUNO>" can be
        ' chosen as no withholding.
        Dim drTipoRet As DataRow = dtTiposRet.NewRow
        drTipoRet("NRetencion") = ""
        drTipoRet("Nombre") = "<NINGUNO>"
        dtTiposRet.Rows.InsertAt(drTipoRet, 0)

        cbTipoRetencion.DataSource = dtTiposRet
        cbTipoRetencion.DisplayMember = "Nombre"
        cbTipoRetencion.ValueMember = "NRetencion"

        ' After the inserted row the count is at least one, so this block always runs once the
        ' data source is bound.
        If Me.cbTipoRetencion.Items.Count > 0 Then
            Dim DatosTipoRet As New DataTable

            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", DatosTipoRet, -1)
            If DatosTipoRet.Rows.Count > 0 Then
                ' The predefined withholding type is selected by value. Without one, index 0,
                ' "<NINGUNO>", is used.
                cbTipoRetencion.SelectedValue = ExtraeCampo(DatosTipoRet.Rows(0).Item("NRetencion"), "", "dd/MM/yy")
            Else
                Me.cbTipoRetencion.SelectedIndex = 0
            End If
        End If

        Dim dtMotivos As DataTable = clsMotivoDevolucion.CargarTablaMotivosDevolucion
        Me.cbMotivoDevolucionDefecto.DataSource = dtMotivos
        cbMotivoDevolucionDefecto.DisplayMember = "Nombre"
        cbMotivoDevolucionDefecto.ValueMember = "NMotivo"

        Dim dr As DataRow
        For Each dr In dtMotivos.Rows
            Me.cMotivoDevolucion.Items.Add(dr("Nombre"))
        Next
        If Me.cMotivoDevolucion.Items.Count > 0 Then
            Me.cMotivoDevolucion.DefaultCellStyle.NullValue = ExtraeCampo(Me.cMotivoDevolucion.Items(0), "", "dd/MM/yy")
            cbMotivoDevolucionDefecto.SelectedIndex = 0
        End If
    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    Private Sub Nuevo()
        ' In demo mode every row in Facturas is counted. At five or more, no new invoice is
        ' started.
        If versionDemo Then
            Dim ds As New DataSet
            ConsultaSQL("Select Count(*) From Facturas", ds)
            If ds.Tables(0).Rows.Count > 0 AndAlso ExtraeCampo(ds.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                MsgBox("En la versión demo no es posible crear mas de cinco facturas.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' Edit mode is entered first, then a fresh Factura gets a code for its own series and
        ' date. Only after that are the controls cleared and refilled from it.
        Me.Habilitar(True)
        Factura = New clsFacturaSalida()
        Factura.NFactura = clsFacturaSalida.AsignarCodigo(Factura.SerieFactura, Factura.Fecha, True, Factura.NFactura)
        Me.Limpiar()
        Me.ActualizarDatosControles()

        Me.txtNCliente.Focus()
    End Sub
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    ''' <summary>
    ''' Only switches to edit mode. The loaded Factura is edited in place, and Cancelar is what
    ''' discards the changes.
    ''' </summary>
    Sub Modificar()
        Me.Habilitar(True)

        Me.txtNCliente.Focus()
    End Sub
    Private Sub Cancelar()
        Me.Habilitar(False)
        ' With no stored invoice, the form is just cleared. Otherwise the invoice is reloaded from
        ' the database, throwing away the in-memory edits.
        If Factura.NFacturaModificando = "" Then
            Me.Limpiar()
        Else
            Factura = New clsFacturaSalida(Factura.NFacturaModificando, False)
            Me.ActualizarDatosControles()
        End If
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub
    Private Sub Guardar()
        Dim dtCliente As New DataTable
        ' A hidden grid serves as a two-column list of due-date number and Tag for rows whose Tag
        ' is nonzero. It is captured before the save changes the grid, so those earlier deliveries
        ' can be cancelled afterwards.
        Dim EntregasAnteriores As New DataGridView
        EntregasAnteriores.Columns.Add("coNVencimiento", "")
        EntregasAnteriores.Columns.Add("coNEntrega", "")
        For Each rEntrega As DataGridViewRow In Me.dgVencimientos.Rows
            If Not TextoNumerico(rEntrega.Tag, "0", -1, False) = 0 And Not rEntrega.IsNewRow Then EntregasAnteriores.Rows.Add(rEntrega.Cells(Me.cNumero.Index).Value, rEntrega.Tag)
        Next
        ' The client code must exist in Clientes. Single quotes are doubled so the code can sit
        ' inside the SQL literal.
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & txtNCliente.Text.Replace("'", "''") & "'", dtCliente, -1)
        If dtCliente.Rows.Count = 0 Then
            MsgBox("Debe seleccionar un cliente para la factura", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If

        If txtCliente.Text.Trim = "" Then
            MsgBox("El nombre del cliente no ha sido especificado.", MsgBoxStyle.Information)
            txtCliente.Focus()
            Exit Sub
        End If

        ' Committing pending cell edits first lets the ErrorText checks and totals below see the
        ' last typed values.
        Me.dgConceptos.EndEdit()
        Me.dgVencimientos.EndEdit()

        Me.ValidateChildren()
        Dim Fila As New DataGridViewRow
        For Each Fila In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                If Fila.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle de la factura. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Fila.Selected = True
                    dgConceptos.FirstDisplayedCell = Fila.Cells(0)
                    Exit Sub
                End If
            End If

        Next

        If txtNCliente.Text = "" Then
            MsgBox("Debe introducir el cliente de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf Me.cbFormaPago.SelectedIndex = 1 And lbFPago.Text = "" Then
            MsgBox("Debe introducir la forma de pago de la factura", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf Not IsNumeric(cbTipoIVA.SelectedValue) Then
            MsgBox("Debe introducir el tipo de IVA de la factura.", MsgBoxStyle.Exclamation)
            cbTipoIVA.Focus()
            Exit Sub
        Else
            For Each filaVencimiento As DataGridViewRow In Me.dgVencimientos.Rows
                If Not filaVencimiento.IsNewRow Then
                    If Not filaVencimiento.ErrorText = "" Then
                        MsgBox("Atención: Algún vencimiento no está indicado correctamente." & Chr(13) & Chr(10) & _
                               "Revise los vencimientos marcados", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            Next
            ' The due-date total and the invoice total must match exactly as parsed from the
            ' labels. For example, 99.99 against 100.00 blocks the save.
            If CDbl(lblTotalVencim.Text) <> CDbl(lbTotal.Text) Then
                MsgBox("Atención: La suma de vencimientos no coincide con el total de la factura", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If cbTipoRetencion.SelectedValue Is Nothing Then
                MsgBox("Debe introducir el tipo de retención de la factura.", MsgBoxStyle.Exclamation)
                cbTipoRetencion.Focus()
                Exit Sub
            End If

            If Me.chEnviarCopiaCliente.Checked Then
                If Me.rbEnvioEMail.Checked Then
                    If Me.txtEmailEnvioCliente.Text = "" Then
                        MsgBox("Atención: Debe especificar el correo electrónico para el envío del pedido al cliente", MsgBoxStyle.Exclamation)
                        Me.txtEmailEnvioCliente.Focus()
                        Exit Sub
                    End If
                ElseIf Me.rbEnvioFax.Checked Then
                    If Me.txtFaxEnvioCliente.Text = "" Then
                        MsgBox("Atención: Debe especificar el fax para el envío del pedido al cliente", MsgBoxStyle.Exclamation)
                        Me.txtFaxEnvioCliente.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' Control values are copied into Factura before the calculated fields are refreshed.
            ' The risk, address and save steps below read Factura, not the controls.
            ActualizarDatosClase()
            ActualizarDatosControlesCalculados()

            ' Counts detail rows with a non-empty NAlbaran. The credit-risk check below runs only
            ' when there are none.
            If ExtraeCampo(Factura.dtDetalleFactura.Compute("COUNT(NAlbaran)", "NAlbaran<>''"), 0, "dd/MM/yy") <= 0 Then
                'Esto solo se da en el caso de que estemos modificando una factura y hayamos cambiado de cliente 
                'Aunque lo lógico seria que en el momento que se cambie de cliente automáticamente se quiten todos los albaranes asociados
                If Me.lbRiesgoExcedido.Tag = True Then
                    ' The stored version is loaded only to compare totals. The risk check applies
                    ' only when the total changed and is positive, and PermitirRiesgo decides
                    ' whether the user may confirm or is stopped.
                    Dim FacturaActual As New clsFacturaSalida(Factura.NFacturaModificando, False)

                    If Factura.Total <> FacturaActual.Total And Factura.Total > 0 Then
                        If clsFacturaSalida.PermitirRiesgo Then
                            If MsgBox("El riesgo del cliente ha sido excedido. ¿Está seguro de guardar?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                                Exit Sub
                            End If
                        Else
                            MsgBox("El riesgo del cliente ha sido excedido. No se puede guardar la factura.", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' A delivery address that matches none of the client's stored addresses only warns.
            ' The user can still confirm the save.
            If Not clsCliente.ComprobarDireccionEnvioClienteExiste(Factura.NCliente, Factura.DireccionEnvio, Factura.DireccionEntrega, Factura.CPostal, Factura.Poblacion, Factura.Provincia, Factura.Pais) Then
                If MsgBox("La dirección de envio de la factura es distinta a las direcciones de envío del cliente." & Chr(13) & Chr(10) & _
                       "¿Está seguro de guardar?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            Dim Mensaje As String = ""
            Dim PorcB As Double = 0

            ' PorcB is read from the client only when IVA is not per line and delivery notes are
            ' present. Otherwise it stays 0.
            If Not Me.chIvaXLinea.Checked And dtAlbaranes.Rows.Count > 0 Then
                Dim dsCliente As DataSet
                ConsultaSQL("Select PorcB from Clientes Where NCliente='" & Me.txtNCliente.Text.Replace("'", "''") & "'", dsCliente)
                If dsCliente.Tables(0).Rows.Count > 0 Then
                    PorcB = ExtraeCampo(dsCliente.Tables(0).Rows(0).Item("PorcB"), 0, "dd/MM/yy")
                End If
            End If

            Dim dtSeries As DataSet
            ' The same dtSeries variable is reused for both queries, so OcultarSerie must be read
            ' before SeriePart overwrites it.
            ConsultaSQL("Select * from SeriesFacturas Where Serie='" & cbSerie.Text.Replace("'", "''") & "'", dtSeries)
            Dim OcultarSerie As Boolean = False
            If dtSeries.Tables(0).Rows.Count > 0 Then OcultarSerie = ExtraeCampo(dtSeries.Tables(0).Rows(0)("OcultarSerie"), False, "dd/MM/yy")

            ConsultaSQL("Select * from SeriePart", dtSeries)
            Dim SeriePart As String = ""
            If dtSeries.Tables(0).Rows.Count > 0 Then SeriePart = ExtraeCampo(dtSeries.Tables(0).Rows(0)("Serie"), "", "dd/MM/yy")

            Factura.PorCorreo = rbEnvioCorreoPostal.Checked
            Factura.PorEmail = rbEnvioEMail.Checked
            Factura.PorFax = rbEnvioFax.Checked
            ' GuardarB is used only when SeriePart is non-empty, the series is not hidden and
            ' PorcB is nonzero. For example, PorcB = 0 always takes the regular Guardar path.
            If SeriePart <> "" And Not OcultarSerie And PorcB <> 0 Then
                If Not Factura.GuardarB(PorcB, SeriePart, Mensaje) Then
                    MsgBox(Mensaje, MsgBoxStyle.Information)
                    Exit Sub
                End If
            Else
                ' On failure the message filled by the save is shown and the form stays in edit
                ' mode with the user's data intact.
                If Not Factura.Guardar(Mensaje, True) Then
                    MsgBox(Mensaje, MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If


            ' Runs only after a successful save. Column 1 holds the delivery Tag and column 0 the
            ' due-date number, matching the order they were captured in.
            For Each filaEntrega As DataGridViewRow In EntregasAnteriores.Rows
                If Not filaEntrega.IsNewRow Then
                    clsFacturaSalida.CancelarEntregaVencimiento(filaEntrega.Cells(1).Value, filaEntrega.Cells(0).Value, Factura.NFacturaModificando, txtNCliente.Text)
                End If
            Next

            ' Reloading by NFacturaModificando shows exactly what was stored, including values
            ' computed during the save.
            Factura = New clsFacturaSalida(Factura.NFacturaModificando, False)
            ActualizarDatosControles()

            Me.Habilitar(False)


        End If
    End Sub

End Class
