''' <summary>
''' A modal dialog that collects the options for automatic invoicing of delivery notes and returns
''' them to its caller through public fields. On load it fills both series combos, reads the
''' invoicing mode and representative grouping from ConfiguracionGeneral, and sets the period dates
''' for the checked period option. The caller fills ArrayAlbaranes before showing it. The accept
''' handler checks numbering and date conflicts against the database, and only when all checks pass
''' does it copy control values into the fields and close with DialogResult.OK.
''' </summary>
Public Class dlgSeleccionTipoFacturacionAutomatica
    ''' <summary>
    ''' 0 for per-client invoicing and 1 for per-delivery-note invoicing. It is set only on accept,
    ''' and left unchanged if neither option is checked.
    ''' </summary>
    Public modoFact As Integer
    ''' <summary>
    ''' False when the fixed-series option is chosen, with SerieFija then holding that series. True
    ''' otherwise, in which case SerieFija is not assigned.
    ''' </summary>
    Public mismaSerie As Boolean
    Public SerieFija As String
    ''' <summary>
    ''' Delivery-note numbers as strings. The first character of each is treated as its series in
    ''' the accept checks.
    ''' </summary>
    Public ArrayAlbaranes As New ArrayList
    Public FechaSeleccionada As Date
    Public FacturarClientes As Boolean = False
    Public TipoClienteSeleccionado As clsCliente.TipoFacturacionCliente
    Public FechaDesdeTipoCliente As Date
    Public FechaHastaTipoCliente As Date
    ''' <summary>
    ''' Read from configuration on load rather than from any control.
    ''' </summary>
    Public AgruparRepresentante As Boolean = False
    Public SerieTipoCliente As String

    Private Sub dlgSeleccionTipoFacturacionAutomatica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is forwarded through SendEnter, and Escape acts as the cancel button.
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub dlgSeleccionTipoFacturacionAutomatica_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim tabla As New DataTable
        CargarComboSeries()

        ' Both settings are taken from row 0 of the configuration table.
        ConsultaSQL("Select ModoFacturacionAlbaranes, FacturacionAgruparRepresentante From ConfiguracionGeneral", tabla, -1)

        ' A mode of 0 checks per-client invoicing and 1 checks per-delivery-note invoicing. Any
        ' other value leaves the radio buttons as designed.
        Select Case ExtraeCampo(tabla.Rows(0).Item("ModoFacturacionAlbaranes"), 0, "dd/MM/yy")
            Case 0
                rbFactCliente.Checked = True
            Case 1
                rbFactAlbaran.Checked = True
        End Select

        AgruparRepresentante = ExtraeCampo(tabla.Rows(0).Item("FacturacionAgruparRepresentante"), False, "dd/MM/yy")

        ' Runs last, so the period dates match whichever period option is checked by default.
        ActualizarFechaPeriodoTipoCliente()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' These numbering checks apply only to per-client invoicing. A series that shares
        ' numbering between delivery notes and invoices is rejected because grouping several notes
        ' into one invoice would break that shared numbering.
        If Me.rbFactCliente.Checked Then
            If Me.rbCliente.Checked Then
                If clsFacturaSalida.MismaNumeracionAlbaranFactura(Me.cbSerieTipoCliente.Text) Then
                    MsgBox("No se pueden agrupar los albaranes por cliente al tener activada la misma numeración en albaranes y facturas para la serie seleccionada.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
            If Me.rbSerieFija.Checked AndAlso clsFacturaSalida.MismaNumeracionAlbaranFactura(Me.cbSeries.Text) Then
                MsgBox("No se pueden agrupar los albaranes por cliente al tener activada la misma numeración en albaranes y facturas para la serie seleccionada.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' The first character of each selected note is matched against hidden series with
            ' shared numbering. For example, note "B00123" gives the filter Serie='B', and any
            ' match aborts.
            If Me.rbAlbaranes.Checked Then
                Dim tablaSeries As DataTable
                tablaSeries = clsFacturaSalida.CargarTablaSeries("AND OcultarSerie='1' AND MismaNumeracion='1' ")

                Dim vistaSeries As New DataView(tablaSeries)
                If tablaSeries.Rows.Count > 0 Then
                    For Each album As String In ArrayAlbaranes
                        vistaSeries.RowFilter = "Serie='" & Mid(album, 1, 1) & "'"
                        If vistaSeries.Count > 0 Then
                            MsgBox("No se pueden agrupar los albaranes por cliente al haber seleccionado albaranes de la serie configurada para tener misma numeración en albaranes y facturas.", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    Next
                End If
            End If
        End If

        Dim tabla As DataTable = New DataTable
        'compruba fechas
        Dim cadena As String
        Dim cadenaF As String
        ' Builds two OR lists: one matching the selected note numbers, and one matching invoices
        ' whose first character is each note's series. Quotes are doubled for SQL.
        For Each album As String In ArrayAlbaranes
            cadena = cadena & "or NAlbaran='" & Replace(album, "'", "''") & "'"
            cadenaF = cadenaF & "or Left(NFactura,1)='" & Replace(Mid(album, 1, 1), "'", "''") & "'"
        Next
        ' Mid from position 3 drops the leading "or". So "or NAlbaran='A1'or NAlbaran='A2'"
        ' becomes " (NAlbaran='A1'or NAlbaran='A2')".
        cadena = " (" & Mid(cadena, 3, Len(cadena)) & ")"
        cadenaF = " (" & Mid(cadenaF, 3, Len(cadenaF)) & ")"

        'Verifica los albaranes
        ConsultaSQL("Select max(Fecha) as Fecha from albaranes where " & cadena, tabla, -1)
        ' When no row matches, the max is null and ExtraeCampo returns "", which skips the check.
        ' Otherwise any note dated after the chosen invoice date aborts.
        If ExtraeCampo(tabla.Rows(0).Item("Fecha"), "", "dd/MM/yy") <> "" Then
            If CDate(tabla.Rows(0).Item("Fecha")) > Me.dtFecha.Value.Date Then
                MsgBox("Alguno de los albaranes tiene fecha anterior a la fecha seleccionada", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        'Verifica las Facturas
        If Me.rbSerieFija.Checked Then
            ' With a fixed series, only invoices of that series are compared with the chosen date,
            ' so new invoices never predate existing ones.
            ConsultaSQL("Select max(Fecha) as Fecha from Facturas where left(NFactura,1)='" & Replace(cbSeries.Text, "'", "''") & "'", tabla, -1)
            If ExtraeCampo(tabla.Rows(0).Item("Fecha"), "", "dd/MM/yy") <> "" Then

                If CDate(tabla.Rows(0).Item("Fecha")) > Me.dtFecha.Value.Date Then
                    MsgBox("No se puede generar facturas con fecha inferior a las ya existentes", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
        Else
            ' Without a fixed series, invoices of every series found among the selected notes are
            ' compared instead.
            ConsultaSQL("Select max(Fecha) as Fecha from Facturas where " & cadenaF, tabla, -1)
            If ExtraeCampo(tabla.Rows(0).Item("Fecha"), "", "dd/MM/yy") <> "" Then

                If CDate(tabla.Rows(0).Item("Fecha")) > Me.dtFecha.Value.Date Then
                    MsgBox("No se puede generar facturas con fecha inferior a las ya existentes", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
        End If

        ' Any selection other than weekly or fortnightly is stored as monthly.
        If Me.rbSemanal.Checked Then
            Me.TipoClienteSeleccionado = clsCliente.TipoFacturacionCliente.Semanal
        ElseIf Me.rbQuincenal.Checked Then
            Me.TipoClienteSeleccionado = clsCliente.TipoFacturacionCliente.Quincenal
        Else
            Me.TipoClienteSeleccionado = clsCliente.TipoFacturacionCliente.Mensual
        End If

        ' The period dates keep their time part, whereas FechaSeleccionada is reduced to the date
        ' only.
        Me.FechaDesdeTipoCliente = Me.dtDesde.Value
        Me.FechaHastaTipoCliente = Me.dtHasta.Value

        Me.FacturarClientes = Me.rbCliente.Checked

        Me.FechaSeleccionada = Me.dtFecha.Value.Date
        Me.SerieTipoCliente = Me.cbSerieTipoCliente.Text

        If rbFactCliente.Checked = True Then
            modoFact = 0
        ElseIf rbFactAlbaran.Checked = True Then
            modoFact = 1
        End If

        If rbSerieFija.Checked Then
            mismaSerie = False
            SerieFija = cbSeries.Text
        Else
            mismaSerie = True
        End If

        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub rbSerieFija_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSerieFija.CheckedChanged
        ' The series picker is shown only while the fixed-series option is checked.
        pSeries.Visible = rbSerieFija.Checked
    End Sub

    ''' <summary>
    ''' Both combos list every series and select the first one. With no series, both stay empty with
    ''' no selection.
    ''' </summary>
    Private Sub CargarComboSeries()
        Dim tabla As New DataTable
        tabla = clsFacturaSalida.CargarTablaSeries("")
        Me.cbSeries.Items.Clear()
        For Each FilaTabla As DataRow In tabla.Rows
            Dim objeto As Object
            objeto = FilaTabla.Item("Serie")
            Me.cbSeries.Items.Add(objeto)
        Next
        If Me.cbSeries.Items.Count > 0 Then Me.cbSeries.SelectedIndex = 0

        Dim tablaTipoCliente As DataTable = clsFacturaSalida.CargarTablaSeries("")
        Me.cbSerieTipoCliente.Items.Clear()
        For Each FilaTabla As DataRow In tabla.Rows
            Dim objeto As Object
            objeto = FilaTabla.Item("Serie")
            Me.cbSerieTipoCliente.Items.Add(objeto)
        Next
        If Me.cbSerieTipoCliente.Items.Count > 0 Then Me.cbSerieTipoCliente.SelectedIndex = 0
    End Sub
    Private Sub rbAlbaranes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlbaranes.CheckedChanged
        ' The client panel is enabled only while rbCliente is checked. Both handlers recompute it,
        ' so a change to either radio updates it.
        Me.pClientes.Enabled = rbCliente.Checked
    End Sub
    Private Sub rbCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCliente.CheckedChanged
        Me.pClientes.Enabled = rbCliente.Checked

    End Sub

    Private Sub rbSemanal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSemanal.CheckedChanged

        ActualizarFechaPeriodoTipoCliente()

    End Sub

    Private Sub rbQuincenal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbQuincenal.CheckedChanged

        ActualizarFechaPeriodoTipoCliente()

    End Sub

    Private Sub rbMensual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMensual.CheckedChanged
        ActualizarFechaPeriodoTipoCliente()
    End Sub

    ''' <summary>
    ''' Fills dtDesde and dtHasta with the last completed period before today, keeping Now's time of
    ''' day where Now is used.
    ''' </summary>
    Private Sub ActualizarFechaPeriodoTipoCliente()
        Dim desde As Date = Now, hasta As Date = Now
        If rbSemanal.Checked Then
            ' DayOfWeek is 0 on Sunday, so hasta is the most recent Sunday, or today if today is
            ' Sunday. For example, on a Wednesday (3), hasta is three days back and desde is the
            ' Monday before that.
            If Now.DayOfWeek > 0 Then
                hasta = Now.AddDays(-1 * Now.DayOfWeek)
            Else
                hasta = Now
            End If
            desde = hasta.AddDays(-6)
        ElseIf rbQuincenal.Checked Then
            ' From day 15 up to the day before month end, the period is days 1 to 15 of this
            ' month. On the last day it is day 16 to month end. Before day 15 it is day 16 to the
            ' end of the previous month; on day 10, that means the 16th to the last day of last
            ' month.
            If Now.Day >= 15 And Now.Day < DateTime.DaysInMonth(Now.Year, Now.Month) Then
                hasta = New Date(Now.Year, Now.Month, 15)
                desde = New Date(Now.Year, Now.Month, 1)
            ElseIf Now.Day >= DateTime.DaysInMonth(Now.Year, Now.Month) Then
                hasta = New Date(Now.Year, Now.Month, DateTime.DaysInMonth(Now.Year, Now.Month))
                desde = New Date(Now.Year, Now.Month, 16)
            Else
                Dim fecha As Date = Now.AddMonths(-1)
                hasta = New Date(fecha.Year, fecha.Month, DateTime.DaysInMonth(fecha.Year, fecha.Month))
                desde = New Date(fecha.Year, fecha.Month, 16)
            End If
        ElseIf rbMensual.Checked Then
            ' Before the last day of the month, the period is the whole previous month. On the
            ' last day it is the whole current month.
            If Now.Day < DateTime.DaysInMonth(Now.Year, Now.Month) Then
                Dim fecha As Date = Now.AddMonths(-1)
                hasta = New Date(fecha.Year, fecha.Month, DateTime.DaysInMonth(fecha.Year, fecha.Month))
                desde = New Date(fecha.Year, fecha.Month, 1)
            Else
                hasta = New Date(Now.Year, Now.Month, DateTime.DaysInMonth(Now.Year, Now.Month))
                desde = New Date(Now.Year, Now.Month, 1)
            End If
        End If

        ' Assigning these values updates the pickers every time a period option changes.
        Me.dtDesde.Value = desde
        Me.dtHasta.Value = hasta
    End Sub

    Private Sub cbSerieTipoCliente_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbSerieTipoCliente.SelectedIndexChanged
        ' Choosing a series with shared numbering forces per-delivery-note invoicing. This matches
        ' the rule the accept handler enforces.
        If Me.cbSerieTipoCliente.SelectedIndex >= 0 Then
            If clsFacturaSalida.MismaNumeracionAlbaranFactura(Me.cbSerieTipoCliente.Text) Then
                Me.rbFactAlbaran.Checked = True
            End If
        End If
    End Sub

End Class
