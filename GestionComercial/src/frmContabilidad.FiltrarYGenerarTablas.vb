' Lists records not yet sent to accounting (customer invoices, supplier invoices and supplier
' payments) so the user can pick which to transfer. On load it reads local settings and the
' proforma series, then calls each Filtrar routine. Each one builds a date clause into a shared
' filter field and then rebuilds its ListView from a SQL query. Ctrl+Alt+N flips verB, which makes
' every query show only series flagged OcultarSerie instead of the unflagged ones, and reruns the
' first four filters. Each table-building routine checks every row and writes the same total into
' its "total" and "selected" labels.
Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New dlgConfigContabilidad
        f.Owner = Me
        f.ShowDialog()

    End Sub

    Private Sub frmContabilidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' And on the two Boolean modifier flags is true only when Ctrl and Alt are both held. The
        ' second branch tests the same keys with verB True, so each press flips the mode once.
        If ((e.Control And e.Alt) And (e.KeyCode = Keys.N)) And verB = False Then
            verB = True
            ' The trailing quote in the caption is the only visible sign that hidden series are
            ' being shown.
            Me.Text = "Traspasos a Contabilidad '"
            Call Filtrar()
            Call Filtrar2()
            Call Filtrar3()
            Call Filtrar4()
        ElseIf ((e.Control And e.Alt) And (e.KeyCode = Keys.N)) And verB = True Then
            verB = False
            Me.Text = "Traspasos a Contabilidad"
            Call Filtrar()
            Call Filtrar2()
            Call Filtrar3()
            Call Filtrar4()
        End If

        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmContabilidad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LeerRegistro()
        ' Filtro and verB are reset before any query so the first load always lists the visible
        ' series with no leftover clause.
        Filtro = ""
        verB = False
        Dim dts As New DataSet()

        ' Only the first proforma series found is kept; Filtrar and Filtrar2 use it to exclude
        ' invoices whose number starts with that series letter.
        Call ConsultaSQL("Select * from SeriesFacturas Where Proforma='True'", dts)
        If dts.Tables(0).Rows.Count > 0 Then
            serieProforma = ExtraeCampo(dts.Tables(0).Rows(0).Item("Serie"))
        End If

        Call Filtrar()
        Call Filtrar2()
        Call Filtrar3()
        Call Filtrar4()
        Call Filtrar5()

        ' Index 0 is set first so the combo still has a selection when ConfigContabilidad has no
        ' row.
        cbTraspaso.SelectedIndex = 0
        Call ConsultaSQL("SELECT * FROM ConfigContabilidad", dts)
        If dts.Tables(0).Rows.Count > 0 Then

            ' A null TipoTraspaso falls back to 0, the same default as above.
            cbTraspaso.SelectedIndex = ExtraeCampo(dts.Tables(0).Rows(0).Item("TipoTraspaso"), 0)


        End If


    End Sub

    Private Sub Filtrar3()
        Dim strF As String
        If chFecha3.Checked Then
            ' Dates are sent as two-digit-year day/month strings, so the database must read them
            ' in that order for the range to match.
            strF = " AND Fecha BETWEEN '" & Format(dtDesde3.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta3.Value, "dd/MM/yy") & "'"
        Else
            strF = ""
        End If
        Filtro3 = strF
        Call GeneraTablaFacturasProveedor()
    End Sub

    Private Sub Filtrar4()
        Dim strF As String
        If chFecha4.Checked Then
            ' The column is qualified because the payments query joins several tables that each
            ' have a Fecha column.
            strF = " AND VencimientosFacturasEntrada.Fecha BETWEEN '" & Format(dtDesde4.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta4.Value, "dd/MM/yy") & "'"
        Else
            strF = ""
        End If
        Filtro4 = strF
        Call GeneraTablaPagosFacturas()
    End Sub

    Private Sub GeneraTablaFacturasProveedor()
        Dim ds As New DataSet

        Tabla3.Items.Clear()
        ' The sorter is detached while filling so each new item stays at the end and Items(j)
        ' refers to the row just added; it is reattached after the loop.
        Tabla3.ListViewItemSorter = Nothing

        ' Invoices whose first character matches no row in SeriesFacturasEntrada drop out through
        ' the inner join. A series with null OcultarSerie counts as '0', so it appears only in the
        ' normal mode.
        Call ConsultaSQL("SELECT fact.NFactura, fact.Fecha, Proveedores.Nombre,fact.BaseImponible,fact.ImporteIVA, fact.Total " _
                         & " FROM FacturasEntrada fact INNER JOIN  Proveedores ON fact.NProveedor = Proveedores.NProveedor " _
                         & " INNER JOIN SeriesFacturasEntrada s ON LEFT(fact.NFactura,1)=s.Serie " _
                         & " WHERE (isnull(fact.Contabilizada,0)=0) AND ISNULL(s.OcultarSerie,'0')='" & IIf(verB = True, "1", "0") & "' " _
                         & Filtro3 & " ORDER BY fact.NFactura", ds)

        Dim j As Integer

        Dim Suma As Decimal

        j = 0

        For Each reg As DataRow In ds.Tables(0).Rows
            Tabla3.Items.Add(ExtraeCampo(reg.Item(0)))
            Tabla3.Items(j).SubItems.Add(ExtraeCampo(reg.Item(1)))
            Tabla3.Items(j).SubItems.Add(ExtraeCampo(reg.Item(2)))
            Tabla3.Items(j).SubItems.Add(Format(CDbl(ExtraeCampo(reg.Item("BaseImponible"))), "#,##0.00"))
            Tabla3.Items(j).SubItems.Add(Format(CDbl(ExtraeCampo(reg.Item("ImporteIVA"))), "#,##0.00"))
            Tabla3.Items(j).SubItems.Add(Format(CDbl(ExtraeCampo(reg.Item("Total"))), "#,##0.00"))
            ' Rows start checked, which is why the selected total can be set to the full sum
            ' below.
            Tabla3.Items(j).Checked = True
            j = j + 1
            ' The sum reads Total with default 0, so a null total adds nothing. For example,
            ' totals 1234.5 and 100 give 1334.50, shown as "1,334.50".
            Suma = Suma + CDec(ExtraeCampo(reg.Item("Total"), 0))
        Next

        Tabla3.ListViewItemSorter = OrdenarFilas3
        Tabla3.EndUpdate()

        lbTotalFacturasProveedor.Text = Format(Suma, "#,##0.00")
        lbTotalFacturasProveedorSeleccionadas.Text = Format(Suma, "#,##0.00")

    End Sub

    Private Sub GeneraTablaPagosFacturas()
        Dim ds As New DataSet

        Tabla4.Items.Clear()
        Tabla4.ListViewItemSorter = Nothing

        ' Only instalments marked Cobrado='1' and not yet Contabilizado, from unarchived invoices,
        ' are listed. Clase codes 0 to 4 become text, and any other code gives null.
        Call ConsultaSQL(" SELECT VencimientosFacturasEntrada.Contabilizado ,VencimientosFacturasEntrada.NFactura, Proveedores.Nombre AS Proveedor, " _
            & "VencimientosFacturasEntrada.Numero, CASE VencimientosFacturasEntrada.Clase WHEN 0 THEN 'Talón' " _
            & "WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase,  " _
            & "VencimientosFacturasEntrada.Fecha as FVto, VencimientosFacturasEntrada.Total, VencimientosFacturasEntrada.FechaCobro, VencimientosFacturasEntrada.Cobrado, FormasPago.Descripcion as FormaPago " _
            & "FROM VencimientosFacturasEntrada INNER JOIN FacturasEntrada ON VencimientosFacturasEntrada.NFactura = FacturasEntrada.NFactura " _
            & "INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor  " _
            & "INNER JOIN SeriesFacturasEntrada s ON LEFT(FacturasEntrada.NFactura,1)=s.Serie  " _
            & "LEFT OUTER JOIN FormasPago ON FacturasEntrada.CPago = FormasPago.CPago " _
            & "WHERE (FacturasEntrada.Archivado IS NULL OR FacturasEntrada.Archivado =0) AND " _
            & "VencimientosFacturasEntrada.Cobrado='1' AND (VencimientosFacturasEntrada.Contabilizado='0'" _
            & " OR VencimientosFacturasEntrada.Contabilizado IS NULL) AND ISNULL(s.OcultarSerie,'0')='" & IIf(verB = True, "1", "0") & "' " _
            & Filtro4, ds)

        Dim j As Integer = 0

        Dim Suma As Decimal

        For Each reg As DataRow In ds.Tables(0).Rows
            Tabla4.Items.Add(ExtraeCampo(reg.Item("NFactura")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(reg.Item("Proveedor")))
            ' When the invoice has no matching payment method the cell shows "Contado".
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(reg.Item("FormaPago"), "Contado"))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(reg.Item("Clase")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(reg.Item("Numero")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(ExtraeCampo(reg.Item("FVto")))
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(reg.Item("Total")), "0.00"))
            ' "01/01/00" is the fallback for a null FechaCobro and is compared against to leave
            ' the cell blank, so a stored value that formats the same way is also shown blank.
            Tabla4.Items(Tabla4.Items.Count - 1).SubItems.Add(IIf(ExtraeCampo(reg.Item("FechaCobro"), "01/01/00") = "01/01/00", "", ExtraeCampo(reg.Item("FechaCobro"))))
            Tabla4.Items(j).Checked = True
            j = j + 1
            Suma = Suma + CDec(ExtraeCampo(reg.Item("Total"), 0))
        Next

        Tabla4.ListViewItemSorter = OrdenarFilas4
        Tabla4.EndUpdate()

        lbTotalPagos.Text = Format(Suma, "#,##0.00")
        lbTotalPagosSeleccionados.Text = Format(Suma, "#,##0.00")

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmContabilidad_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hiding the control box on every resize keeps the close buttons off even after the window
        ' state changes, leaving Escape and btnCerrar as the ways to close.
        Me.ControlBox = False
    End Sub

    Private Sub LeerRegistro()
        Dim dr As dsDatosLocales.ContabilidadRow
        Dim c As New clsDatosLocales

        ' Settings come from the first Contabilidad row of the local data set; the labels only
        ' display the diary path, accounts path and date.
        dr = c.DatosLocales.Contabilidad(0)

        lblRuta.Text = dr.RutaDiario
        lblRuta2.Text = dr.RutaCuentas
        lblFecha.Text = dr.Fecha
    End Sub

    Private Sub Filtrar()
        Dim strF As String
        Dim strSF As String
        If chFecha.Checked Then
            strF = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yy") & "'"
        Else
            strF = ""
        End If

        If serieProforma <> "" Then
            ' Single quotes in the series are doubled so the literal stays well formed; the clause
            ' compares only the first character of NFactura.
            strSF = "And Substring(Facturas.NFactura,1,1)<>'" & Replace(serieProforma, "'", "''") & "'"
        Else
            strSF = ""
        End If

        Filtro = strF & strSF
        Call GeneraTablaIngresos()
    End Sub

    Private Sub Filtrar2()
        Dim strF As String
        Dim strFRec As String
        Dim strSF As String

        If chFecha2.Checked Then
            ' Filtro2 filters on collection date, while strFRec matches when either the cheque or
            ' the promissory-note reception date falls in the same range.
            strF = " AND VencimientosFacturas.FechaCobro BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yy") & "'"
            strFRec = " AND (VencimientosFacturas.FechaRecepcionTalon BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yy") & "' or VencimientosFacturas.FechaRecepcionPagare BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yy") & "' ) "
        Else
            strF = ""
        End If

        If serieProforma <> "" Then
            strSF = "And Substring(Facturas.NFactura,1,1)<>'" & Replace(serieProforma, "'", "''") & "'"
        Else
            strSF = ""
        End If

        ' Both strings carry the proforma exclusion and are stored in fields before
        ' GeneraTablaPagos is called.
        Filtro2 = strF & strSF
        Filtro2Rec = strFRec & strSF
        Call GeneraTablaPagos()
    End Sub

    Private Sub GeneraTablaIngresos()
        Dim ds As New DataSet

        Tabla.Items.Clear()
        Tabla.ListViewItemSorter = Nothing

        Call ConsultaSQL("SELECT Facturas.NFactura, Facturas.Fecha, Clientes.Nombre,Facturas.BaseImponible,Facturas.ImporteIVA, Facturas.Total " _
                         & " FROM Facturas INNER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente " _
                         & " INNER JOIN SeriesFacturas s ON LEFT(Facturas.NFactura,1)=s.Serie " _
                         & " WHERE (isnull(Facturas.Contabilizada,0)=0) AND ISNULL(s.OcultarSerie,'0')='" & IIf(verB = True, "1", "0") & "' " _
                         & Filtro & " ORDER BY Facturas.NFactura", ds)

        Dim j As Integer

        Dim Suma As Decimal

        j = 0

        For Each reg As DataRow In ds.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(reg.Item(0)))
            ' The date is re-formatted with a four-digit year for display, unlike the two-digit
            ' form used in the filter.
            Tabla.Items(j).SubItems.Add(Format(CDate(ExtraeCampo(reg.Item(1))), "dd/MM/yyyy"))
            Tabla.Items(j).SubItems.Add(ExtraeCampo(reg.Item(2)))
            Tabla.Items(j).SubItems.Add(Format(CDbl(ExtraeCampo(reg.Item("BaseImponible"), 0)), "#,##0.00"))
            Tabla.Items(j).SubItems.Add(Format(CDbl(ExtraeCampo(reg.Item("ImporteIVA"), 0)), "#,##0.00"))
            Tabla.Items(j).SubItems.Add(Format(CDec(ExtraeCampo(reg.Item("Total"), 0)), "#,##0.00"))
            Tabla.Items(j).Checked = True
            j = j + 1
            ' ExtraeCampo's result is added directly, with 0 as the default for a null Total, so
            ' missing totals leave the sum unchanged.
            Suma = Suma + ExtraeCampo(reg.Item("Total"), 0)

        Next

        Tabla.ListViewItemSorter = OrdenarFilas1
        Tabla.EndUpdate()

        ' Both labels start with the same figure because every row was checked above.
        lbTotalFacturas.Text = Format(Suma, "#,##0.00")
        lbTotalFacturasSeleccionadas.Text = Format(Suma, "#,##0.00")

    End Sub

End Class
