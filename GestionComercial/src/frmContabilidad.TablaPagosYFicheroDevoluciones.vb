Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Text.ASCIIEncoding

Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Tabla2 with up to three groups of pending entries for invoices that are not archived
    ''' (COBRO, RECEPCION and NEGOCIACION), checks every row it adds and shows the sum of their
    ''' totals. Which groups are loaded depends on the TipoContabCobros setting.
    ''' </summary>
    Private Sub GeneraTablaPagos()
        Dim Fila2 As DataRow
        Dim dtPagos As New DataSet
        Dim dtConfig As New DataSet
        Dim i As Integer
        Dim TotalPagos As Decimal
        ' Stays 0 when ConfigContabilidad has no rows, so only the COBRO group is loaded. A value
        ' of 1 adds RECEPCION, 2 adds NEGOCIACION and 3 adds both.
        Dim TipoContab As Integer = 0

        ConsultaSQL("SELECT * FROM ConfigContabilidad", dtConfig)
        If (dtConfig.Tables(0).Rows.Count > 0) Then
            TipoContab = ExtraeCampo(dtConfig.Tables(0).Rows(0).Item("TipoContabCobros"), 0, "dd/MM/yy")
        End If

        ' The list is emptied and its sorter removed, so new items are appended in query order.
        ' The Items(i) calls below depend on that: i must equal the index of the row just added.
        Tabla2.Items.Clear()
        Tabla2.ListViewItemSorter = Nothing

        'Tabla de Cobros
        ConsultaSQL("SELECT VencimientosFacturas.Documento,VencimientosFacturas.Contabilizado ,VencimientosFacturas.NFactura, Clientes.Nombre AS CLIENTE, " & _
                    "VencimientosFacturas.Numero, CASE VencimientosFacturas.Clase " & _
                            " WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' ELSE 'Contado' END as Clase, " & _
                   " VencimientosFacturas.Fecha as FVto, VencimientosFacturas.Total, VencimientosFacturas.FechaCobro, VencimientosFacturas.Cobrado, VencimientosFacturas.Cobrado, FormasPago.Descripcion as FormaPago " & _
                   "FROM VencimientosFacturas " & _
                   "INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura " & _
                   "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente " & _
                   " INNER JOIN SeriesFacturas s ON LEFT(Facturas.NFactura,1)=s.Serie " & _
                   " LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago " & _
                   " WHERE (Facturas.Archivado IS NULL OR Facturas.Archivado =0) AND VencimientosFacturas.Cobrado=1 AND (VencimientosFacturas.Contabilizado=0 OR VencimientosFacturas.Contabilizado IS NULL) AND ISNULL(s.OcultarSerie,'0')='" & IIf(verB, "1", "0") & "' " & Me.Filtro2 & " order by VencimientosFacturas.NFactura,VencimientosFacturas.Numero", dtPagos)

        ' The query above returns due dates that are marked Cobrado=1 and whose Contabilizado is 0
        ' or null. Series are matched on the first character of NFactura. When verB is true only
        ' series with OcultarSerie='1' are listed; otherwise only series whose flag is '0' or
        ' null. Rows come ordered by invoice and due-date number.
        i = 0
        ' i counts rows across all three groups and is not reset between them.
        For Each Fila2 In dtPagos.Tables(0).Rows
            Tabla2.Items.Add(ExtraeCampo(Fila2.Item("NFactura"), "", "dd/MM/yy"))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Cliente"), "", "dd/MM/yy"))
            ' FormaPago comes from a LEFT OUTER JOIN and may be null, so it falls back to
            ' "Contado".
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("FormaPago"), "Contado", "dd/MM/yy"))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Clase"), "", "dd/MM/yy"))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Numero"), "", "dd/MM/yy"))
            ' Dates are converted to Date and shown with four-digit years, for example 05/03/2024.
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(Fila2.Item("FVto"), "", "dd/MM/yy")), "dd/MM/yyyy"))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila2.Item("Total"), "", "dd/MM/yy"), "0.00"))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(Fila2.Item("FechaCobro"), "", "dd/MM/yy")), "dd/MM/yyyy"))
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Documento"), "", "dd/MM/yy"))
            ' The tenth column tags the row with its group. That tag is the only thing that tells
            ' COBRO, RECEPCION and NEGOCIACION rows apart in the grid.
            Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add("COBRO")
            ' Each row starts selected, which is why the selected total equals the full total at
            ' the end.
            Tabla2.Items(i).Checked = True
            i += 1
            TotalPagos += ExtraeCampo(Fila2.Item("Total"), 0, "dd/MM/yy")

        Next
        ' Received cheques (talones) and pagarés are booked in advance here. A row qualifies when
        ' RecibidoTalon or RecibidoPagare is 'True' and ContabilizadoAdelanto is 0 or null. This
        ' group filters with Filtro2Rec instead of Filtro2.
        If TipoContab = 1 Or TipoContab = 3 Then
            'Tabla de anticipos de Recepcion de Pagare y talon
            ConsultaSQL("SELECT VencimientosFacturas.Documento,VencimientosFacturas.Contabilizado ,VencimientosFacturas.NFactura, Clientes.Nombre AS CLIENTE, " & _
                        "VencimientosFacturas.Numero, CASE VencimientosFacturas.Clase " & _
                                " WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' ELSE 'Contado' END as Clase, " & _
                       " VencimientosFacturas.Fecha as FVto,Case VencimientosFacturas.Clase When 0 then FechaRecepcionTalon Else FechaRecepcionPagare End  As FechaRecepcion, " & _
                       " VencimientosFacturas.Total,  FormasPago.Descripcion as FormaPago " & _
                       "FROM VencimientosFacturas " & _
                       "INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura " & _
                       "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente " & _
                       " INNER JOIN SeriesFacturas s ON LEFT(Facturas.NFactura,1)=s.Serie " & _
                       " LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago " & _
                       " WHERE (Facturas.Archivado IS NULL OR Facturas.Archivado =0) AND (VencimientosFacturas.RecibidoTalon='True' or VencimientosFacturas.RecibidoPagare='True') " & _
                       " AND (VencimientosFacturas.ContabilizadoAdelanto=0 OR VencimientosFacturas.ContabilizadoAdelanto IS NULL) AND ISNULL(s.OcultarSerie,'0')='" & IIf(verB, "1", "0") & "' " & Me.Filtro2Rec & " order by VencimientosFacturas.NFactura,VencimientosFacturas.Numero", dtPagos)

            ' FechaRecepcion is taken from FechaRecepcionTalon when Clase is 0, and from
            ' FechaRecepcionPagare for any other Clase.
            For Each Fila2 In dtPagos.Tables(0).Rows

                Tabla2.Items.Add(ExtraeCampo(Fila2.Item("NFactura"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Cliente"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("FormaPago"), "Contado", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Clase"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Numero"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(Fila2.Item("FVto"), "", "dd/MM/yy")), "dd/MM/yyyy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila2.Item("Total"), "", "dd/MM/yy"), "0.00"))
                ' The reception date goes in the same column that COBRO rows use for FechaCobro.
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(Fila2.Item("FechaRecepcion"), "", "dd/MM/yy")), "dd/MM/yyyy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Documento"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add("RECEPCION")
                Tabla2.Items(i).Checked = True
                i += 1
                TotalPagos += ExtraeCampo(Fila2.Item("Total"), 0, "dd/MM/yy")

            Next
        End If

        ' A row counts as negotiated when it is collected but its document falls due later. It
        ' must be a talón (Clase 0) or a pagaré (Clase 1) that was received and whose own due date
        ' is after FechaCobro, with ContabilizadaNegociacion still 0 or null. For example, a
        ' pagaré due 30/06 and collected 15/05 qualifies.
        If TipoContab = 2 Or TipoContab = 3 Then
            'Tabla de anticipos de Negociación de Pagare y talon
            ConsultaSQL("SELECT VencimientosFacturas.Documento,VencimientosFacturas.Contabilizado ,VencimientosFacturas.NFactura, Clientes.Nombre AS CLIENTE, " & _
                        "VencimientosFacturas.Numero, CASE VencimientosFacturas.Clase " & _
                                " WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' ELSE 'Contado' END as Clase, " & _
                       " VencimientosFacturas.Fecha as FVto, VencimientosFacturas.Total, VencimientosFacturas.FechaCobro, VencimientosFacturas.Cobrado, FormasPago.Descripcion as FormaPago " & _
                       "FROM VencimientosFacturas " & _
                       "INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura " & _
                       "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente " & _
                       " INNER JOIN SeriesFacturas s ON LEFT(Facturas.NFactura,1)=s.Serie " & _
                       " LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago " & _
                       " WHERE (Facturas.Archivado IS NULL OR Facturas.Archivado =0) AND VencimientosFacturas.Cobrado=1 and ((VencimientosFacturas.Clase=0 AND VencimientosFacturas.RecibidoTalon=1  and VencimientosFacturas.FechaVtoTalon>VencimientosFacturas.FechaCobro) or (VencimientosFacturas.Clase=1  AND VencimientosFacturas.RecibidoPagare=1    and VencimientosFacturas.FechaVtoPagare>VencimientosFacturas.FechaCobro)) " & _
                       " AND (VencimientosFacturas.ContabilizadaNegociacion=0 OR VencimientosFacturas.ContabilizadaNegociacion IS NULL) AND ISNULL(s.OcultarSerie,'0')='" & IIf(verB, "1", "0") & "' " & Me.Filtro2 & " order by VencimientosFacturas.NFactura,VencimientosFacturas.Numero", dtPagos)

            ' A collected row can appear both here and in the COBRO group, because the two groups
            ' check different flags (ContabilizadaNegociacion against Contabilizado).
            For Each Fila2 In dtPagos.Tables(0).Rows

                Tabla2.Items.Add(ExtraeCampo(Fila2.Item("NFactura"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Cliente"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("FormaPago"), "Contado", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Clase"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Numero"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(Fila2.Item("FVto"), "", "dd/MM/yy")), "dd/MM/yyyy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila2.Item("Total"), "", "dd/MM/yy"), "0.00"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(Fila2.Item("FechaCobro"), "", "dd/MM/yy")), "dd/MM/yyyy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila2.Item("Documento"), "", "dd/MM/yy"))
                Tabla2.Items(Tabla2.Items.Count - 1).SubItems.Add("NEGOCIACION")
                Tabla2.Items(i).Checked = True
                i += 1
                TotalPagos += ExtraeCampo(Fila2.Item("Total"), 0, "dd/MM/yy")
            Next

        End If
        ' The sorter is restored only after all rows are added and checked, so the index-based
        ' Checked assignments are not disturbed by re-sorting.
        Tabla2.ListViewItemSorter = Me.OrdenarFilas2
        Tabla2.EndUpdate()

        ' Both labels show the same sum because every row starts checked. The format groups
        ' thousands, for example 1234.5 becomes "1,234.50".
        lbTotalCobros.Text = Format(TotalPagos, "#,##0.00")
        lbTotalCobrosSeleccionados.Text = Format(TotalPagos, "#,##0.00")
    End Sub

    ''' <summary>
    ''' Persists both output paths and the last generation time as the single Contabilidad row of
    ''' the local settings.
    ''' </summary>
    Private Sub GuardarRegistro()

        Dim dts As New clsDatosLocales
        ' Existing rows are cleared first, so the table always holds exactly one record and each
        ' save replaces the previous one.
        dts.DatosLocales.Contabilidad.Rows.Clear()
        dts.DatosLocales.Contabilidad.AddContabilidadRow(Me.lblRuta.Text, Me.lblRuta2.Text, Me.lblFecha.Text)
        dts.Guardar()
    End Sub
    ''' <summary>
    ''' Lets the user pick the path for the entries file (lblRuta), which GenerarFichero5 passes to
    ''' ContabilizarDevoluciones.
    ''' </summary>
    Private Sub btnExaminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExaminar.Click

        ' The dialog is preset to the current path only if that file already exists.
        If IO.File.Exists(Me.lblRuta.Text) Then
            Me.sdGuardarFichero.FileName = Me.lblRuta.Text
        End If
        If sdGuardarFichero.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblRuta.Text = sdGuardarFichero.FileName
            ' The setting is saved as soon as the user confirms a path, not when a file is
            ' generated.
            GuardarRegistro()
        End If

    End Sub
    ''' <summary>
    ''' Lets the user pick the second path (lblRuta2), which GenerarFichero5 uses as the target for
    ''' GenerarSubcuentas.
    ''' </summary>
    Private Sub btnExaminar2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExaminar2.Click

        If IO.File.Exists(Me.lblRuta2.Text) Then
            Me.sdGuardarFichero2.FileName = Me.lblRuta2.Text
        End If
        If sdGuardarFichero2.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblRuta2.Text = sdGuardarFichero2.FileName

            ' As with the first path, the change is persisted immediately.
            GuardarRegistro()
        End If

    End Sub
    ''' <summary>
    ''' Asks for confirmation, then books the rows of Tabla5 through cont.ContabilizarDevoluciones.
    ''' On success it also writes the subaccounts file and records the time. On failure it calls
    ''' DescontabilizarDevoluciones and shows the error.
    ''' </summary>
    Private Sub GenerarFichero5()

        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' An empty string means success. Any other text is the error message shown to the
            ' user.
            Dim err As String = cont.ContabilizarDevoluciones(Me.Tabla5, Me.lblRuta.Text)

            If err = "" Then
                ' Subaccounts are written only after the entries succeed, using the same Tabla5
                ' rows.
                GenerarSubcuentas(Me.Tabla5, lblRuta2.Text)

                ' The generation time is stored with seconds and saved together with both paths.
                lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
                GuardarRegistro()

                MsgBox("El archivo ha sido generado con éxito", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Else
                Dim ok As Boolean = True

                ' On failure the devolution records are passed to DescontabilizarDevoluciones
                ' before the error is shown.
                ok = DescontabilizarDevoluciones()
                If Not err = "" Then
                    MsgBox("No se ha podido generar el fichero de transpaso." + vbCrLf + "Error: " + err, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                End If
            End If

        End If

    End Sub

End Class
