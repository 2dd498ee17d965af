''' <summary>
''' Form for building or editing a shipment for a carrier. On load it either loads the shipment
''' numbered in NEnvio or creates a new one holding the pending packages for the given carrier. The
''' grid lists the shipment's delivery notes, each coloured by how many of its packages are marked
''' to send. Clicking a row opens a dialog over the same Envio object to choose that note's
''' packages. Every change goes through ActualizarDatosClase, which pushes the date into the class
''' and recomputes totals, then ActualizarDatosControles, which repaints; Guardar saves the shipment
''' and closes the form.
''' </summary>
Public Class frmDetalleEnvioTermAlm
    ''' <summary>
    ''' The caller sets this before showing the form; an empty value means a new shipment is
    ''' created.
    ''' </summary>
    Public NEnvio As String = ""
    Private Envio As clsEnvio

    ''' <summary>
    ''' Read only when NEnvio is empty, when Nuevo copies it into the new shipment.
    ''' </summary>
    Public NTransportista As String
    Public NombreTransportista As String

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        If MsgBox("¿Está seguro de cancelar y no guardar los cambios realizados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub frmDetalleEnvioTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If NEnvio <> "" Then
            CargarEnvio()
        Else
            Nuevo()
        End If
        ' The one-shot timer calls ActualizarDatosControles again once the form is shown, so the
        ' grid rows exist when the row colours are applied.
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub CargarEnvio()
        Envio = New clsEnvio(NEnvio)
        ActualizarDatosControles()
    End Sub

    Private Sub Nuevo()
        Envio = New clsEnvio
        Envio.NTransportista = NTransportista
        Envio.NombreTransportista = NombreTransportista
        Envio.CargarBultosPendientesEnvio()
        ActualizarDatosControles()
    End Sub

    Private Sub ActualizarDatosControles()
        dtFechaEnvio.Text = Envio.FechaEnvio.ToString("dd/MM/yyyy")
        lbNEnvio.Text = Envio.NEnvio
        lbTransportista.Text = Envio.NombreTransportista

        ' Columns are mapped and the grid is bound only on the first call; later calls just
        ' recolour rows and refresh totals.
        If dgConceptos.DataSource Is Nothing Then
            dgConceptos.AutoGenerateColumns = False
            cNAlbaran.DataPropertyName = "NAlbaran"
            cNCliente.DataPropertyName = "NCliente"
            cCliente.DataPropertyName = "NombreCliente"
            cDireccion.DataPropertyName = "Direccion"
            cCPostal.DataPropertyName = "CPostal"
            cPoblacion.DataPropertyName = "Poblacion"
            cProvincia.DataPropertyName = "Provincia"
            cPais.DataPropertyName = "Pais"
            cTelefono.DataPropertyName = "Telefono"
            cObservaciones.DataPropertyName = "Observaciones"
            cBultos.DataPropertyName = "Bultos"
            cVolumen.DataPropertyName = "Volumen"
            dgConceptos.DataSource = Envio.dtVistaDetalleAlbaranes
            System.Windows.Forms.Application.DoEvents() 'Asi dejo tiempo al formulario para pintar el control dentro del datagrid
        End If
        Dim dvDetalle As New DataView(Envio.dtDetalleEnvio)
        Dim Utilizados As Integer
        Dim Total As Integer
        For Each dgRow As DataGridViewRow In dgConceptos.Rows
            If Not dgRow.DataBoundItem Is Nothing Then
                Dim drRow As DataRowView = CType(dgRow.DataBoundItem, DataRowView)
                ' Total counts every detail row of this note and Utilizados counts those with
                ' Enviar set; with 3 packages and 1 marked, 3 > 1 gives yellow; with 0 marked,
                ' salmon; with all 3 marked, or with no packages at all, green.
                Total = ExtraeCampo(Envio.dtDetalleEnvio.Compute("COUNT(NBulto)", "NAlbaran='" & ExtraeCampo(drRow("NAlbaran"), "", "dd/MM/yy") & "'"), 0, "dd/MM/yy")
                Utilizados = ExtraeCampo(Envio.dtDetalleEnvio.Compute("COUNT(NBulto)", "NAlbaran='" & ExtraeCampo(drRow("NAlbaran"), "", "dd/MM/yy") & "' AND Enviar"), 0, "dd/MM/yy")
                If Total > Utilizados Then
                    If Utilizados <= 0 Then
                        dgRow.DefaultCellStyle.BackColor = Color.LightSalmon
                    Else
                        dgRow.DefaultCellStyle.BackColor = Color.FromArgb(252, 250, 148)
                    End If
                Else
                    dgRow.DefaultCellStyle.BackColor = Color.LightGreen
                End If
            End If
        Next
        lbTotalBultos.Text = Envio.Bultos.ToString
        lbVolumen.Text = Envio.Volumen.ToString("0.00")
    End Sub

    ''' <summary>
    ''' Must run before ActualizarDatosControles so the grid and labels show the recomputed view and
    ''' totals.
    ''' </summary>
    Private Sub ActualizarDatosClase()
        Envio.FechaEnvio = dtFechaEnvio.Value
        Envio.ActualizarVistaDetalleAlbaranes()
        Envio.TotalesEnvio()
        lbTotalBultos.Text = Envio.Bultos.ToString
        lbVolumen.Text = Envio.Volumen.ToString("0.00")
    End Sub

    Private Sub frmDetalleEnvioTermAlm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The close box is removed on every resize, so the form closes only through the buttons,
        ' such as the confirmation in btnCerrar or a successful save.
        Me.ControlBox = False
    End Sub

    Private Sub btnEnviarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarTodo.Click
        For Each drRow As dsAplicacion.DetalleEnvioRow In Envio.dtDetalleEnvio
            drRow.Enviar = True
        Next
        ' Committing the flags here means a later RejectChanges after a cancelled row dialog
        ' cannot undo them.
        Envio.dtDetalleEnvio.AcceptChanges()
        ActualizarDatosClase()
        ActualizarDatosControles()
    End Sub

    Private Sub btnCargarPendienteEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargarPendienteEnvio.Click
        ' Syncs the date and totals before new pending packages are added, then repaints again
        ' once they are loaded.
        ActualizarDatosClase()
        ActualizarDatosControles()
        Envio.CargarBultosPendientesEnvio()
        ActualizarDatosControles()
    End Sub

    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar.Click
        Guardar()
    End Sub

    Private Sub Guardar()
        ' Commits any pending grid or control edit before the values are copied into the class.
        dgConceptos.EndEdit()
        Me.ValidateChildren()

        ActualizarDatosClase()
        Dim Mensaje As String = ""
        ' On failure the message is shown and the form stays open, so the user can correct it and
        ' try again.
        If Not Envio.Guardar(Mensaje) Then
            MsgBox(Mensaje, MsgBoxStyle.Information)
        Else
            If MsgBox("¿Quiere imprimir la hoja de envío?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                clsEnvio.Imprimir(Envio.NEnvio, False, False)
            End If
            Me.Close()
        End If
    End Sub

    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Dim dlg As New dlgBultosAlbaranEnvioTermAlm
            dlg.Owner = Me
            dlg.Envio = Envio
            Dim Row As DataRow = dgConceptos.Rows(e.RowIndex).DataBoundItem.Row
            dlg.NAlbaran = ExtraeCampo(Row("NAlbaran"), "", "dd/MM/yy")
            If dlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                ' A cancelled dialog discards every change to the detail table since its last
                ' AcceptChanges, including the ones the dialog made.
                Envio.dtDetalleEnvio.RejectChanges()
            End If
            ActualizarDatosClase()
            ActualizarDatosControles()
        End If
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    Private Sub dtFechaEnvio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFechaEnvio.ValueChanged
        ' Only the label is updated with the number computed from the new date; Envio.NEnvio is
        ' not changed here.
        lbNEnvio.Text = clsEnvio.AsignarCodigo(CDate(dtFechaEnvio.Text))
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping on the first tick makes the timer fire only once after load.
        Me.Timer1.Stop()
        Me.Timer1.Enabled = False
        ActualizarDatosControles()
    End Sub
End Class
