''' <summary>
''' Lists shipments in a grid, filtered by an optional carrier, an optional partial shipment number
''' and a date range, with archived shipments left out. Every refresh goes through GenerarTabla,
''' which builds the filter, loads the rows through clsEnvio and sorts them by the shared OrdenDatos
''' expression before filling dgEnvios. Checkbox and carrier changes refresh at once. Date and text
''' changes, and activating the form, restart Timer1 so that a single refresh follows a burst of
''' edits. The buttons act on the selected grid rows to open, print or delete shipments, or start a
''' new one.
''' </summary>
Public Class frmEnviosTransportistasTermAlm

    ''' <summary>
    ''' DataView sort expression built by clicking column headers, such as "FechaEnvio DESC ,
    ''' NEnvio"; while it is empty, rows keep the order they were loaded in.
    ''' </summary>
    Dim OrdenDatos As String = ""
    Public Devoluciones As Boolean = False

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refreshes the list through the timer each time the form regains focus, so changes made in
    ''' forms opened from here show up on return.
    ''' </summary>
    Private Sub frmEnviosTransportistasTermAlm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        System.Windows.Forms.Application.DoEvents()
        InicializarTimer()
    End Sub

    ''' <summary>
    ''' Stopping before starting resets the countdown, so repeated calls within one interval lead to
    ''' a single Tick and one refresh.
    ''' </summary>
    Private Sub InicializarTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub frmEnviosTransportistasTermAlm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AsociarDatasetTabla()

        CargarCombos()

    End Sub

    Private Sub AsociarDatasetTabla()

        ' The tags hold the data column names that the header-click handler uses to build the sort
        ' expression.
        cNEnvio.Tag = "NEnvio"
        cFecha.Tag = "FechaEnvio"
        cTransportista.Tag = "Transportista"
        cBultos.Tag = "Bultos"

    End Sub

    Private Sub CargarCombos()

        Dim Tabla As DataTable = clsEnvio.CargarTablaTransportistas()

        Me.cbTransportista.ValueMember = "NTransportista"
        Me.cbTransportista.DisplayMember = "Nombre"
        Me.cbTransportista.DataSource = Tabla

        ' Selecting the first carrier raises SelectedIndexChanged, which only reloads when the
        ' carrier filter is checked.
        If cbTransportista.Items.Count > 0 Then cbTransportista.SelectedIndex = 0

    End Sub

    Private Sub GenerarTabla()

        Dim Where As String
        Dim WhereCondicionTransportista As String = ""
        Dim WhereFiltro As String = ""
        Dim WhereEliminado As String

        Dim WhereNEnvio As String
        WhereNEnvio = ""
        Dim WhereFechas As String
        WhereFechas = ""

        ' Every fragment begins with " AND ", so the combined Where string always starts with it
        ' as well.
        If ckTransportista.Checked = True Then WhereCondicionTransportista = " AND Envios.NTransportista='" & ModuloComun.SqlStr(CStr(cbTransportista.SelectedValue)) & "'"

        ' Wildcards on both sides give a partial match, so "12" finds 112 and 1203 alike.
        If ckNEnvio.Checked Then WhereNEnvio = " AND Envios.NEnvio like '%" + ModuloComun.SqlStr(txtNEnvio.Text) + "%'"

        ' A NULL Archivado counts as '0', so shipments never archived are still listed.
        WhereEliminado = " AND ISNULL(Envios.Archivado,'0')='0'"
        ' The date range is always applied, and BETWEEN includes both end dates.
        WhereFechas = " AND (Envios.FechaEnvio BETWEEN '" & SqlFecha(dtDesde.Value, False) & "' AND '" & ModuloComun.SqlFecha(dtHasta.Value, False) & "')"

        Where = WhereEliminado + WhereCondicionTransportista + WhereNEnvio + WhereFechas

        ' Busco todos los envíos
        Dim Tabla As DataTable

        Tabla = clsEnvio.CargarTablaEnvios(Where)

        ' Ordeno los envíos según la columna elegida
        Dim DV As DataView
        ' ToTable copies the rows in sorted order, so the grid receives them already ordered.
        DV = New DataView(Tabla, "", OrdenDatos, DataViewRowState.CurrentRows)
        Tabla = DV.ToTable

        ActualizarDatosTabla(Tabla, dgEnvios, "", 0, False, Nothing)

    End Sub

    Private Sub frmEnviosTransportistasTermAlm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        Me.ControlBox = False

    End Sub

    Private Sub dgEnvios_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEnvios.CellDoubleClick

        btnVerEnvio.PerformClick()

    End Sub


    Private Sub dgPreparaciones_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgEnvios.ColumnHeaderMouseClick

        ' Ascending and descending alternate across all columns, not per column: from "", clicking
        ' Fecha gives "FechaEnvio, NEnvio", clicking again gives "FechaEnvio DESC , NEnvio", and a
        ' third click finds "DESC " and returns to ascending. NEnvio is always the secondary key.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgEnvios.Columns(e.ColumnIndex).Tag & " DESC , " & dgEnvios.Columns(cNEnvio.Index).Tag
        Else
            OrdenDatos = dgEnvios.Columns(e.ColumnIndex).Tag & ", " & dgEnvios.Columns(cNEnvio.Index).Tag
        End If

        GenerarTabla()

    End Sub

    Private Sub ckTransportista_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTransportista.CheckedChanged

        ' The carrier combo is shown only while its filter is active.
        If ckTransportista.Checked Then cbTransportista.Visible = True Else cbTransportista.Visible = False

        GenerarTabla()

    End Sub

    Private Sub dgEnvios_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEnvios.CellContentClick

    End Sub

    Private Sub cbTransportista_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTransportista.SelectedIndexChanged

        ' Changing the carrier makes no difference to the list unless the carrier filter is on.
        If ckTransportista.Checked Then GenerarTabla()


    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click

        Dim ElForm As New dlgTransportistaEnvioTermAlm

        ElForm.Owner = Me

        ' A new shipment is opened only after a carrier is confirmed with OK, and it is passed to
        ' the detail form.
        If ElForm.ShowDialog = DialogResult.OK Then

            Dim FDetalles As New frmDetalleEnvioTermAlm
            FDetalles.NTransportista = ElForm.NTransportista
            FDetalles.NombreTransportista = ElForm.NombreTransportista
            Principal.AbrirForm(FDetalles, "Nuevo Envío")

        End If

    End Sub

    Private Sub btnVerEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerEnvio.Click

        If dgEnvios.SelectedRows.Count > 0 Then
            Dim FormDetallesEnvio As New frmDetalleEnvioTermAlm
            ' Only the first selected row is opened, even when several rows are selected.
            FormDetallesEnvio.NEnvio = dgEnvios.SelectedRows(0).Cells(cNEnvio.Name).Value
            Principal.AbrirForm(FormDetallesEnvio, "Envío Nº " & FormDetallesEnvio.NEnvio)
        Else
            MsgBox("Seleccione un envío para poder continuar.", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Tick runs once per InicializarTimer call, because the timer stops itself before
        ' reloading.
        Timer1.Stop()
        Timer1.Enabled = False

        GenerarTabla()

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        If dgEnvios.SelectedRows.Count > 0 Then
            Dim Fila As New DataGridViewRow
            ' Each selected shipment is printed by its own call.
            For Each Fila In dgEnvios.SelectedRows
                clsEnvio.Imprimir(Fila.Cells(cNEnvio.Name).Value, False, False)
            Next
        Else
            MsgBox("Seleccione uno o mas envíos a imprimir", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub txtNEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNEnvio.Click

        ' Opens the on-screen numeric keypad to edit txtNEnvio, then selects all of the text so
        ' the next entry replaces it.
        Dim Teclado = New dlgTeclado
        Teclado.Owner = Me
        Teclado.Buffer = txtNEnvio.Text
        Teclado.Foco = txtNEnvio
        Teclado.numerico = True
        Teclado.ShowDialog()

        txtNEnvio.SelectionStart = 0
        txtNEnvio.SelectionLength = txtNEnvio.Text.Length

    End Sub

    Private Sub txtNEnvio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNEnvio.TextChanged
        FormatoTextBox(sender, 1)
        ' Typing restarts the timer rather than querying on every keystroke.
        InicializarTimer()
    End Sub

    Private Sub ckNEnvio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckNEnvio.CheckedChanged

        If ckNEnvio.Checked = True Then
            txtNEnvio.Visible = True
        Else
            txtNEnvio.Visible = False
        End If

        ' Toggling the number filter reloads at once, whether or not the box holds text.
        GenerarTabla()

    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        InicializarTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        InicializarTimer()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If dgEnvios.SelectedRows.Count > 0 Then
            If MsgBox("¿Está seguro de eliminar los envíos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Deletes the shipments one by one, then reloads the grid once after the last
                ' deletion.
                For Each Fila As DataGridViewRow In dgEnvios.SelectedRows
                    clsEnvio.Eliminar(Fila.Cells(cNEnvio.Name).Value)
                Next
                GenerarTabla()
            End If
        Else
            MsgBox("Seleccione un envío para eliminarlo.", MsgBoxStyle.Information)
        End If
    End Sub
End Class
