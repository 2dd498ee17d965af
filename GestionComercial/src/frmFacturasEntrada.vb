''' <summary>
''' Lists supplier invoices in the ListView Tabla, with filters by supplier, date range, invoice
''' number, operator and operation type. From the list the user can open, create, delete, archive,
''' mark as booked, see due dates and print listings. Every filter change goes to Filtrar, which
''' builds the shared SQL fragment Filtro and calls RedibujaTabla to query, colour each row by how
''' much has been paid and recompute the totals labels. The Archivado flag switches the form between
''' archived and active invoices and decides whether filter controls reload at once or wait for
''' btnFiltrar. The bloqueo flag holds Filtrar off during Load, and Timer1 defers a reload until
''' after each activation.
''' </summary>
Public Class frmFacturasEntrada
    Private Ordenacion1 As Integer
    Private Ordenacion2 As Integer
    Private Columna1 As Integer
    Private Columna2 As Integer
    ''' <summary>
    ''' Chain of " AND ..." clauses built by Filtrar and appended after "WHERE 1=1" in the list
    ''' query and in the per-supplier print queries, so both select the same invoices.
    ''' </summary>
    Private Filtro As String
    ''' <summary>
    ''' True while the form shows archived invoices; it is set in Load, VerArchivados and
    ''' VerNoArchivados.
    ''' </summary>
    Private Archivado As Boolean
    ''' <summary>
    ''' Number of the invoice last opened through Ver.
    ''' </summary>
    Private NFactura As String

    ''' <summary>
    ''' Sort expression for the DataView in RedibujaTabla, built from column Tags by
    ''' Tabla_ColumnClick; while it is empty, rows keep the query's ORDER BY NFactura.
    ''' </summary>
    Dim OrdenDatos As String = ""
    ''' <summary>
    ''' While True, Filtrar returns at once; Load sets it so that events raised while controls are
    ''' filled do not query before setup ends.
    ''' </summary>
    Dim bloqueo As Boolean = False

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example a'b
    ''' becomes a''b.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' DoEvents lets pending messages run, then Timer1 calls Filtrar on its first tick, so the list
    ''' reloads after the form is shown and each time the user returns to it.
    ''' </summary>
    Private Sub frmFacturasEntrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        System.Windows.Forms.Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Asks for a listing type, fills the dataset datosImp2 with one header row (Cabecera) and line
    ''' rows (Lineas), and shows the chosen report in dlgImprimir. Type 0 prints the visible rows
    ''' and type 4 prints them with IVA and surcharge. Type 2 groups taxable base by supplier, and
    ''' any other type groups IVA by supplier.
    ''' </summary>
    Private Sub ImprimirFacturas()
        Dim dlgImpr As New dlgImprimir
        Dim datosImp As New datosImp2
        Dim ayuda As String
        Dim dts As New Data.DataSet
        Dim item As ListViewItem
        Dim frmImpr As New dlgTipoImpresionListado2
        Dim rpt As ListadoFacturasProv
        Dim rptIva As listadoFacturasProvIva
        Dim totalBase As Double
        Dim TotalIva As Double
        Dim rptListado2 As ListadoBasesProv
        Dim consulta As String
        Dim drsuma As Data.DataRow
        Dim consultaIva As String
        Dim dtrSuma As Data.DataRow

        frmImpr.Owner = Me
        frmImpr.ShowDialog()

        If Not frmImpr.ok Then Exit Sub

        ' ayuda collects one text line per active filter for the report header; it starts as
        ' Nothing, which VB string concatenation treats as an empty string.
        If chProveedor.Checked Then ayuda = ayuda & "Proveedor: " & txtProveedor.Text & vbCrLf
        If chFechaInicio.Checked Then ayuda = ayuda & "Desde el " & Format(dtDesde.Value, "dd/MM/yyyy") & " hasta el " & Format(dtHasta.Value, "dd/MM/yyyy") & vbCrLf
        If Archivado Then ayuda = ayuda & "Facturas Archivadas" & vbCrLf
        If chCodigo.Checked Then ayuda = ayuda & "Factura Nº " & txtCodigo.Text & vbCrLf
        ' Filtrar runs first so that Filtro and the rows in Tabla match the current filter
        ' controls, even in archived mode where filter changes do not reload by themselves.
        Filtrar()
        If frmImpr.tipoListado = 0 Then  ''Si el listado es de facturas
            ' Header fields are positional: the three totals are copied from the labels filled by
            ' RedibujaTabla, and the trailing empty strings fill the unused header columns.
            datosImp.Cabecera.AddCabeceraRow(ayuda, lbTotal.Text, lbTotalCob.Text, lbTotalPte.Text, NombreEmpresa.ToUpper, _
                                             "LISTADO DE FACTURAS DE PROVEEDOR", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "")

            ' One line row per visible ListView item, in display order, so the report follows the
            ' user's current sorting.
            For Each item In Tabla.Items
                datosImp.Lineas.AddLineasRow(item.SubItems(cNFactura.Index).Text, item.SubItems(cFecha.Index).Text, item.SubItems(cProveedor.Index).Text, _
                                               item.SubItems(cNFacturaProveedor.Index).Text, _
                                               item.SubItems(cBaseImponible.Index).Text, item.SubItems(cTipoIva.Index).Text, _
                                               item.SubItems(cTotal.Index).Text, item.SubItems(cCobrado.Index).Text, item.SubItems(cPendiente.Index).Text, _
                                               "", "", "", "", "", "", "", "", "", "", "")
            Next
            rpt = New ListadoFacturasProv
            dlgImpr.Owner = Me
            rpt.SetDataSource(datosImp)
            dlgImpr.Impresora.ReportSource = rpt
            dlgImpr.Impresora.Refresh()
            dlgImpr.ShowDialog()
        Else
            If frmImpr.tipoListado = 4 Then
                Dim Iva2, Rec2 As Double
                Dim TotBase, TotIva2, TotRec2 As Double
                TotBase = 0
                Dim tbl2 As New DataSet
                For Each item In Tabla.Items
                    If frmImpr.tipoIva.Trim.ToUpper = "TODOS" Or item.SubItems(6).Text.Trim.ToUpper = frmImpr.tipoIva.Trim.ToUpper Then


                        ' The list shows IVA and surcharge combined, so ImporteIva and
                        ' ImporteRecargo are read separately from the invoice row; both default to
                        ' 0 when the row is not found.
                        ConsultaSQL("SELECT * FROM FacturasEntrada Where NFactura='" & TextoSQL(item.SubItems(1).Text) & "'", tbl2)
                        If tbl2.Tables(0).Rows.Count > 0 Then
                            Iva2 = ExtraeCampo(tbl2.Tables(0).Rows(0).Item("ImporteIva"), 0)
                            Rec2 = ExtraeCampo(tbl2.Tables(0).Rows(0).Item("ImporteRecargo"), 0)
                        Else
                            Iva2 = 0 : Rec2 = 0
                        End If
                        datosImp.Lineas.AddLineasRow(item.SubItems(cNFactura.Index).Text, item.SubItems(cFecha.Index).Text, item.SubItems(cProveedor.Index).Text, _
                                                       item.SubItems(cNFacturaProveedor.Index).Text, _
                                                       item.SubItems(cBaseImponible.Index).Text, item.SubItems(cTipoIva.Index).Text, _
                                                       item.SubItems(cTotal.Index).Text, item.SubItems(cCobrado.Index).Text, item.SubItems(cPendiente.Index).Text, _
                                                       Format(Iva2, "#,##0.00"), Format(Rec2, "#,##0.00"), "", "", "", "", "", "", "", "", "")
                        ' Totals are summed only over rows that passed the IVA type check; the
                        ' base is the text of sub-item 5, converted implicitly to Double.
                        TotBase = TotBase + item.SubItems(5).Text
                        TotIva2 = TotIva2 + Iva2
                        TotRec2 = TotRec2 + Rec2

                    End If
                Next
                ' In this layout the header carries three extra totals (base, IVA, surcharge)
                ' before the company name, so its field positions differ from the plain listing.
                datosImp.Cabecera.AddCabeceraRow(ayuda, lbTotal.Text, lbTotalCob.Text, lbTotalPte.Text, Format(TotBase, "#,##0.00"), Format(TotIva2, "#,##0.00"), Format(TotRec2, "#,##0.00"), NombreEmpresa.ToUpper, _
                                             "DESGLOSE DE IVA DE FACTURAS", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "")
                rptIva = New listadoFacturasProvIva
                dlgImpr.Owner = Me
                rptIva.SetDataSource(datosImp)
                dlgImpr.Impresora.ReportSource = rptIva
                dlgImpr.Impresora.Refresh()
                dlgImpr.ShowDialog()
            Else
                If frmImpr.tipoListado = 2 Then
                    ' Sums BaseImponible per supplier; the joins to Operarios and
                    ' SeriesFacturasEntrada are present because Filtro may refer to
                    ' Operarios.Nombre and SeriesFacturasEntrada.OcultarSerie.
                    consulta = "SELECT Proveedores.CIF, SUM(FacturasEntrada.BaseImponible) AS Base, proveedores.Nombre AS Cliente, Proveedores.Poblacion As Pobl  " & _
                        "FROM FacturasEntrada INNER JOIN  proveedores ON FacturasEntrada.NProveedor = proveedores.NProveedor LEFT OUTER JOIN " & _
                        " " & BasePrincipal & "..Operarios ON FacturasEntrada.NOperario= " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN" & _
                        " SeriesFacturasEntrada ON substring(FacturasEntrada.NFactura,1,1) = SeriesFacturasEntrada.Serie   Where 1=1 " & Filtro & _
                        " GROUP BY FacturasEntrada.NProveedor, proveedores.CIF,Proveedores.Poblacion, proveedores.Nombre"
                    ConsultaSQL(consulta, dts)

                    For Each drsuma In dts.Tables(0).Rows
                        datosImp.Lineas.AddLineasRow("", ExtraeCampo(drsuma("CIF")), ExtraeCampo(drsuma("Cliente")), ExtraeCampo(drsuma("Pobl")), _
                                                     Format(CDbl(ExtraeCampo(drsuma("Base"), 0)), "#,##0.00"), "", "", "", "", "", _
                                                     "", "", "", "", "", "", "", "", "", "")
                        ' Grand total of the supplier bases; for example bases of 100.50 and
                        ' 200.25 give 300.75 in the header.
                        totalBase += ExtraeCampo(drsuma("base"), 0)
                    Next


                    ' This header order differs from the invoice listing: the title, the company,
                    ' the grand total, the amount column caption and then the name column caption.
                    datosImp.Cabecera.AddCabeceraRow(ayuda, "LISTADO DE BASES IMPONIBLES DE PROVEEDORES", NombreEmpresa.ToUpper, _
                                             Format(totalBase, "#,##0.00"), "Base Imp.", "PROVEEDOR", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "")
                    rptListado2 = New ListadoBasesProv
                    dlgImpr.Owner = Me
                    rptListado2.SetDataSource(datosImp)
                    dlgImpr.Impresora.ReportSource = rptListado2
                    dlgImpr.Impresora.Refresh()
                    dlgImpr.ShowDialog()
                Else
                    ' Same grouping as the base listing but summing ImporteIva; it prints with the
                    ' same ListadoBasesProv layout, and only the title and amount caption change.
                    consultaIva = "SELECT proveedores.CIF, SUM(FacturasEntrada.ImporteIva) AS Iva, proveedores.Nombre AS Cliente, Proveedores.Poblacion As Pobl " & _
                        " FROM FacturasEntrada INNER JOIN  proveedores ON FacturasEntrada.NProveedor = proveedores.NProveedor LEFT OUTER JOIN " & _
                        " " & BasePrincipal & "..Operarios ON FacturasEntrada.NOperario= " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN" & _
                        " SeriesFacturasEntrada ON substring(FacturasEntrada.NFactura,1,1) = SeriesFacturasEntrada.Serie " & _
                         " Where 1=1 " & Filtro & " GROUP BY FacturasEntrada.NProveedor, proveedores.CIF,  Proveedores.Poblacion, proveedores.Nombre"
                    ConsultaSQL(consultaIva, dts)
                    For Each dtrSuma In dts.Tables(0).Rows
                        datosImp.Lineas.AddLineasRow("", ExtraeCampo(dtrSuma("CIF")), ExtraeCampo(dtrSuma("Cliente")), ExtraeCampo(dtrSuma("Pobl")), _
                                                     Format(CDbl(ExtraeCampo(dtrSuma("Iva"), 0)), "#,##0.00"), "", "", "", "", "", _
                                                     "", "", "", "", "", "", "", "", "", "")
                        ' Each supplier's IVA is rounded to two decimals before adding, so the
                        ' grand total matches the sum of the printed amounts.
                        TotalIva += Math.Round(ExtraeCampo(dtrSuma("iva"), 0), 2)
                    Next
                    datosImp.Cabecera.AddCabeceraRow(ayuda, "LISTADO DE IVA DE PROVEEDORES", NombreEmpresa.ToUpper, _
                                             Format(TotalIva, "#,##0.00"), "Imp. IVA", "PROVEEDOR", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "")
                    rptListado2 = New ListadoBasesProv
                    dlgImpr.Owner = Me
                    rptListado2.SetDataSource(datosImp)
                    dlgImpr.Impresora.ReportSource = rptListado2
                    dlgImpr.Impresora.Refresh()
                    dlgImpr.ShowDialog()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shortcuts act only when the matching toolbar button is enabled and visible, so they follow
    ''' the same rules as clicking it.
    ''' </summary>
    Private Sub frmFacturasEntrada_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim btn As ToolStripButton = Nothing

        Select Case e.KeyCode
            Case Keys.F2
                btn = btnNuevo
                If btn IsNot Nothing Then
                    If btn.Enabled And btn.Visible Then Nuevo()
                End If
            Case Keys.F3
                btn = btnVer
                If btn IsNot Nothing Then
                    If btn.Enabled And btn.Visible Then Ver()
                End If
            Case Keys.Escape
                btn = btnCerrar
                If btn IsNot Nothing Then
                    If btn.Enabled And btn.Visible Then Me.Close()
                End If
            Case Keys.F5
                btn = btnEliminar
                If btn IsNot Nothing Then
                    If btn.Enabled And btn.Visible Then Eliminar(sender, e)
                End If
            Case Keys.Enter
                SendEnter(Me)
            ' The case value equals Keys.N only when Control and Alt are both down, because True
            ' converts to -1 (all bits set) in the And, and False gives zero. Ctrl+Alt+N toggles
            ' the global display of hidden series and reloads.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = Not True

                Else
                    Aplicacion.MostrarSeriesOcultas = Not False

                End If
                Filtrar()
        End Select
    End Sub

    ''' <summary>
    ''' Selecting the first operation type fires cbTipoOperacion_SelectedIndexChanged, hence bloqueo
    ''' around setup; the single Filtrar at the end loads the list with every control ready.
    ''' </summary>
    Private Sub frmFacturasEntrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        bloqueo = True
        ConfiguracionVersionModulos()
        CargaComboTipoOperacion()
        AsociarDatasetTabla()  ''Tabla
        txtProveedor.Focus()         ''Focus
        Archivado = False
        MdiParent.Focus()
        bloqueo = False
        Filtrar()


    End Sub

    ''' <summary>
    ''' Binds the combo to NTipoOperacion values shown by name, sorted by name, and selects the
    ''' first entry when there is one.
    ''' </summary>
    Private Sub CargaComboTipoOperacion()
        'Cargamos la lista
        Dim dbtr As DataTable = New DataTable()
        ConsultaSQL("SELECT TipoOperacion,NTipoOperacion FROM TiposOperacion  ORDER BY TipoOperacion ", dbtr)
        cbTipoOperacion.ValueMember = "NTipoOperacion"
        cbTipoOperacion.DisplayMember = "TipoOperacion"
        cbTipoOperacion.DataSource = dbtr
        If cbTipoOperacion.Items.Count > 0 Then
            cbTipoOperacion.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Hides the delivery-notes button when VersionAutonomos is set and shows the EDI import button
    ''' only when moduloEDI is set.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If VersionAutonomos Then btnVerAlbaranes.Visible = False
        If Not moduloEDI Then btnPedidosEDI.Visible = False Else btnPedidosEDI.Visible = True
    End Sub

    ''' <summary>
    ''' Each Tag is the name of the matching column alias in the RedibujaTabla query;
    ''' Tabla_ColumnClick builds DataView sort expressions from these Tags, so they must match the
    ''' SELECT aliases.
    ''' </summary>
    Private Sub AsociarDatasetTabla()
        cContabilidad.Tag = "Contabilizada"
        cNFactura.Tag = "NFactura"
        cNFacturaProveedor.Tag = "FacturaProveedor"
        cFecha.Tag = "Fecha"
        cProveedor.Tag = "Proveedor"
        cBaseImponible.Tag = "BaseImp"
        cTipoIva.Tag = "TipoIVA"
        cTotal.Tag = "Total"
        cCobrado.Tag = "TotalCobrado"
        cPendiente.Tag = "TotalPendiente"
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar(sender, e)
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    Private Sub btnVencimientos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVencimientos.Click
        Vencimientos()
    End Sub

    Private Sub btnContabilidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilidad.Click
        Contabilidad()
    End Sub

    ''' <summary>
    ''' The direction comes from the first selected row: when its first column reads "No", every
    ''' selected invoice is marked booked; otherwise every one is marked not booked. Images 24 and
    ''' 25 match ImagenContabilizada in the list query.
    ''' </summary>
    Private Sub Contabilidad()
        Dim dtsConta As New DataSet
        Dim item As ListViewItem
        Dim drConta As DataRow
        Dim ok As Boolean
        Dim todoCobrado As Boolean

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        If Tabla.SelectedItems(0).Text = "No" Then
            ok = True
            If MsgBox("¿Confirma marcar las facturas como contabilizadas?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Else
            ok = False
            If MsgBox("¿Confirma marcar las facturas como no contabilizadas?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        End If

        For Each item In Tabla.SelectedItems
            If ok Then
                EjecutaSQL("UPDATE FacturasEntrada SET Contabilizada='1' WHERE NFactura='" & TextoSQL(item.SubItems(cNFactura.Index).Text) & "'", True)
                Tabla.SelectedItems.Item(0).Text = "Si"
                Tabla.SelectedItems.Item(0).ImageIndex = 24
                ConsultaSQL("SELECT * FROM VencimientosFacturasEntrada WHERE NFactura='" & TextoSQL(item.SubItems(cNFactura.Index).Text) & "'", dtsConta)
                todoCobrado = True
                For Each drConta In dtsConta.Tables(0).Rows
                    If Not ExtraeCampo(drConta("Contabilizado"), False) Then todoCobrado = False
                    If Not ExtraeCampo(drConta("Cobrado"), False) Then todoCobrado = False
                Next

                If todoCobrado Then
                    ' Archiving from here also archives the delivery notes linked to the invoice,
                    ' as Archivar does.
                    If MsgBox("La factura tiene todos los vencimientos cobrados y contabilizados, ¿Desea archivarla?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        EjecutaSQL("UPDATE FacturasEntrada SET Archivado='1' WHERE NFactura='" & TextoSQL(item.SubItems(cNFactura.Index).Text) & "'", True)
                        EjecutaSQL("UPDATE AlbaranesEntrada SET Archivado='1' WHERE NFactura='" & TextoSQL(item.SubItems(cNFactura.Index).Text) & "'", True)
                    End If
                End If
            Else
                EjecutaSQL("UPDATE FacturasEntrada SET Contabilizada='0' where NFactura='" & TextoSQL(item.SubItems(cNFactura.Index).Text) & "'", True)
                item.Text = "No"
                item.ImageIndex = 25
            End If
        Next
        ' Only booking reloads the list; unbooking updates each item's text and image in place.
        If ok Then Filtrar()

    End Sub

    ''' <summary>
    ''' Opens the due-dates dialog for the first selected invoice, or with an empty number when
    ''' nothing is selected, and passes the archived mode. The list reloads afterwards because
    ''' payments change the paid and pending amounts.
    ''' </summary>
    Private Sub Vencimientos()
        Dim dlgVencimientos As New dlgVencimientosFacturasProveedor

        dlgVencimientos.Owner = Me
        If Tabla.SelectedItems.Count > 0 Then
            dlgVencimientos.NFactura = Tabla.SelectedItems(0).SubItems(cNFactura.Index).Text
        Else
            dlgVencimientos.NFactura = ""
        End If
        If Archivado Then dlgVencimientos.Archivado = True
        dlgVencimientos.ShowDialog()
        Filtrar()
    End Sub

    ''' <summary>
    ''' Finds an invoice with the invoice search dialog, switches to the archived or active view
    ''' that holds it, then selects and scrolls to the row with exactly that number; every other row
    ''' is deselected.
    ''' </summary>
    Private Sub Buscar()
        Dim frmBusca As New dlgBuscador
        Dim dts As New DataSet
        Dim PosBuscar As Integer

        frmBusca.Owner = Me
        frmBusca.TipoBuscador = dlgBuscador.Buscadores.FacturasCompra
        frmBusca.Cargar = False
        frmBusca.ShowDialog()

        If frmBusca.Codigo <> "" Then
            ConsultaSQL("SELECT * FROM FacturasEntrada WHERE NFactura='" & TextoSQL(frmBusca.Codigo) & "'", dts)
            If ExtraeCampo(dts.Tables(0).Rows(0).Item("Archivado"), False) Then

                ' VerArchivados clears the list without reloading, so Filtrar is called next;
                ' VerNoArchivados reloads by itself.
                VerArchivados()
                Filtrar()
            Else

                VerNoArchivados()
            End If

            For PosBuscar = 0 To Tabla.Items.Count - 1
                Tabla.Items(PosBuscar).Selected = False
                If Tabla.Items(PosBuscar).SubItems(cNFactura.Index).Text = frmBusca.Codigo Then
                    Tabla.Items(PosBuscar).Selected = True
                    Tabla.EnsureVisible(PosBuscar)
                    Tabla.Focus()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Swaps the archive and view buttons, disables creation and the selection-dependent actions,
    ''' clears the list and shows btnFiltrar. In this mode filter controls no longer reload
    ''' automatically, so the list stays empty until Filtrar runs.
    ''' </summary>
    Private Sub VerArchivados()

        Archivado = True
        btnArchivar.Visible = False
        btnDesarchivar.Visible = True
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True
        Me.Text = "Facturas Entrada Archivadas"       ''Texto
        btnNuevo.Enabled = False                     ''Boton Nuevo
        Tabla.Items.Clear()                          ''Tabla
        btnVer.Enabled = False                       ''Botones varios
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnFiltrar.Visible = True
    End Sub

    ''' <summary>
    ''' Returns to active invoices and hides btnFiltrar, since filter changes reload the list again,
    ''' then reloads at once.
    ''' </summary>
    Private Sub VerNoArchivados()

        Archivado = False
        btnArchivar.Visible = True
        btnDesarchivar.Visible = False
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Me.Text = "Facturas Entrada"                 ''Texto
        btnNuevo.Enabled = True                     ''Boton Nuevo
        Tabla.Items.Clear()                         ''Tabla
        btnVer.Enabled = False                      ''Botones varios
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        btnContabilidad.Enabled = False
        btnFiltrar.Visible = False
        Filtrar()                                   ''Rellenar Listado

    End Sub

    ''' <summary>
    ''' Each checked filter adds one " AND ..." clause after "WHERE 1=1", so any subset combines
    ''' freely; unchecked filters add nothing, and the archived clause is always present. Ends by
    ''' redrawing the list.
    ''' </summary>
    Private Sub Filtrar()
        Dim FiltroAux As String
        Dim ArchivadoAux, FechaFiltro, ProveeFiltro As String
        Dim CodigoFiltro, FiltroOperario, FiltroOcultas, FiltroTipoOperacion As String

        If bloqueo Then Exit Sub
        ''Proveedor
        If chProveedor.Checked Then
            ' Substring match with a collation that ignores case and accents; for example "camion"
            ' finds "Camión".
            ProveeFiltro = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & TextoSQL(txtProveedor.Text) & "%'"
        Else
            ProveeFiltro = ""
        End If
        ''Fecha
        If chFechaInicio.Checked Then
            ' BETWEEN includes both dates, which are sent as dd/MM/yyyy text.
            FechaFiltro = " AND FacturasEntrada.Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            FechaFiltro = ""
        End If
        ''Archivado
        If Archivado = True Then
            ArchivadoAux = " AND (FacturasEntrada.Archivado =1) "
        Else
            ' Active invoices are those with Archivado 0 or NULL, so rows never archived also
            ' appear.
            ArchivadoAux = " AND (FacturasEntrada.Archivado =0 OR FacturasEntrada.Archivado IS NULL) "
        End If
        ''Codigo
        If chCodigo.Checked Then
            CodigoFiltro = " AND FacturasEntrada.NFactura LIKE '%" & TextoSQL(txtCodigo.Text) & "%' "
        Else
            CodigoFiltro = ""

        End If
        ''Operario
        If chOperario.Checked Then
            ' Refers to the Operarios table in the database named by BasePrincipal, which every
            ' query using Filtro joins.
            FiltroOperario = " And  " & BasePrincipal & "..Operarios.Nombre like '%" & TextoSQL(txtOperario.Text) & "%'"
        Else
            FiltroOperario = ""
        End If
        ''Tipo operacion
        If chTipoOperacion.Checked Then
            ' Compares NTipoOperacion with the combo's selected value as quoted text.
            FiltroTipoOperacion = " AND FacturasEntrada.NTipoOperacion='" & cbTipoOperacion.SelectedValue & "'"
        Else
            FiltroTipoOperacion = ""

        End If

        'Filtro mostrar series ocultas 
        If Not Aplicacion.MostrarSeriesOcultas Then
            ' Series are matched by the first character of NFactura against
            ' SeriesFacturasEntrada.Serie; invoices without a series row have a NULL OcultarSerie,
            ' which isnull turns into 0, so they stay visible.
            FiltroOcultas = " AND isnull(SeriesFacturasEntrada.OcultarSerie,0)=0"
        End If

        Filtro = FiltroAux & FechaFiltro & ArchivadoAux & ProveeFiltro & CodigoFiltro & FiltroOperario & FiltroOcultas & FiltroTipoOperacion
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Runs the list query with Filtro, gives each invoice a row colour, sorts with OrdenDatos,
    ''' passes the table to ActualizarDatosTabla and then sums the totals labels.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Suma, Cobrado, Pendiente, TotalBase As Decimal
        Dim ImporteIva As Decimal
        Dim dts As New DataTable
        Dim dtsDuplicado As DataTable
        Dim dv As DataView
        Dim consulta As String
        Dim item As DataRow

        ' TotalCobrado is the full Total when Cobrada is 'Sí', otherwise the sum of paid due dates
        ' from Vencim (0 when none); TotalPendiente is Total minus that. For example Total 121.00
        ' with 60.50 of paid due dates leaves 60.50 pending. The IVA column includes the
        ' surcharge, and ColorFila is selected as null for the loop below to fill.
        consulta = "SELECT FacturasEntrada.NFactura,FacturasEntrada.FacturaProveedor, CAST(FacturasEntrada.BaseImponible AS DECIMAL(12, 2)) AS BaseImp," &
        " CASE ISNULL(FacturasEntrada.Contabilizada,'0') WHEN '1' THEN 'Sí' ELSE 'No' end as Contabilizada," &
        " FacturasEntrada.Fecha, Proveedores.Nombre AS Proveedor," &
        " CAST(FacturasEntrada.ImporteIVA + FacturasEntrada.ImporteRecargo AS DECIMAL(12, 2)) AS ImporteIVA," &
        " TiposIVA.Nombre AS TipoIVA, CAST(FacturasEntrada.Total AS DECIMAL(12, 2)) AS Total, FacturasEntrada.Cobrada," &
        " CAST(CASE FacturasEntrada.Cobrada WHEN 'Sí' THEN FacturasEntrada.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) as TotalCobrado," &
        " CAST(FacturasEntrada.Total AS DECIMAL(12, 2)) - CAST(CASE FacturasEntrada.Cobrada WHEN 'Sí' THEN FacturasEntrada.Total ELSE ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) AS TotalPendiente ," &
        " null as ColorFila, CASE ISNULL(FacturasEntrada.Contabilizada,'0') WHEN '1' THEN 24 ELSE 25 end as ImagenContabilizada" &
        " FROM FacturasEntrada LEFT OUTER JOIN Proveedores ON FacturasEntrada.NProveedor=Proveedores.NProveedor LEFT OUTER JOIN " &
        " " & BasePrincipal & "..Operarios ON FacturasEntrada.NOperario= " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN" &
        " TiposIVA ON FacturasEntrada.TipoIVA = TiposIVA.NIVA LEFT OUTER JOIN (SELECT NFactura,SUM(Total) as Total FROM" &
        " VencimientosFacturasEntrada WHERE Cobrado=1 GROUP BY NFactura) AS Vencim ON FacturasEntrada.NFactura" &
        " = Vencim.NFactura LEFT OUTER JOIN SeriesFacturasEntrada ON substring(FacturasEntrada.NFactura,1,1)" &
        " = SeriesFacturasEntrada.Serie WHERE 1=1 " & Filtro & " ORDER BY FacturasEntrada.NFactura"

        ConsultaSQL(consulta, dts)

        For Each item In dts.Rows

            ' Compares absolute values, so negative amounts follow the same rule: paid at least
            ' the total gives PaleGreen, partly paid gives the second colour, and nothing paid
            ' gives LightPink. With Total 100, paid 100 is green, 40 is partial and 0 is pink; a
            ' zero total with zero paid counts as fully paid.
            If Math.Abs(ExtraeCampo(item("TotalCobrado"), 0)) >= Math.Abs(ExtraeCampo(item("Total"), 0)) Then
                item.Item("ColorFila") = Color.PaleGreen.ToArgb
            ElseIf Math.Abs(ExtraeCampo(item("TotalCobrado"), 0)) > 0 Then
                item.Item("ColorFila") = Color.FromArgb(-80).ToArgb
            Else
                item.Item("ColorFila") = Color.LightPink.ToArgb
            End If
        Next

        ' The DataView applies the user's sort, and ToTable copies the rows into a new table in
        ' that order.
        dv = New DataView(dts, "", OrdenDatos, DataViewRowState.CurrentRows)
        dtsDuplicado = dv.ToTable

        ActualizarDatosTabla(dtsDuplicado, Tabla, "ColorFila", cNFactura.Index)
        Dim iTabla As Integer = 0
        ' Images are set by position, so the items in Tabla must follow the row order of
        ' dtsDuplicado.
        For Each item In dtsDuplicado.Rows
            Tabla.Items.Item(iTabla).ImageIndex = ExtraeCampo(item("ImagenContabilizada"), 25)
            Suma = Suma + ExtraeCampo(item("Total"), 0)
            Cobrado = Cobrado + ExtraeCampo(item("TotalCobrado"), 0)
            Pendiente = Pendiente + ExtraeCampo(item("TotalPendiente"), 0)
            TotalBase = TotalBase + ExtraeCampo(item("BaseImp"), 0)
            ImporteIva = ImporteIva + ExtraeCampo(item("ImporteIva"), 0)
            iTabla += 1
        Next
        lbTotalBase.Text = Format(TotalBase, "#,##0.00")
        lbTotalIva.Text = Format(ImporteIva, "#,##0.00")
        lbTotal.Text = Format(Suma, "#,##0.00")
        lbTotalCob.Text = Format(Cobrado, "#,##0.00")
        lbTotalPte.Text = Format(Pendiente, "#,##0.00")
        ' After a reload with nothing selected, the selection-dependent buttons are disabled.
        If Tabla.SelectedItems.Count <= 0 Then
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
            btnDesarchivar.Enabled = False
            btnContabilidad.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Archives each selected invoice and its linked rows in AlbaranesEntrada, then reloads; in
    ''' active mode the archived invoices drop off the list.
    ''' </summary>
    Private Sub Archivar()
        '¿Archivamos el documento?
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea archivar las facturas seleccionadas?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim i As Integer
                '¿Recorremos todas las selecciones para archivarlas
                For i = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE FacturasEntrada SET Archivado='1' WHERE NFactura='" & TextoSQL(Tabla.SelectedItems.Item(i).SubItems(cNFactura.Index).Text) & "'", True)
                    EjecutaSQL("UPDATE AlbaranesEntrada SET Archivado='1' WHERE NFactura='" & TextoSQL(Tabla.SelectedItems.Item(i).SubItems(cNFactura.Index).Text) & "'", True)
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the invoice row is reset; linked delivery notes keep their Archivado value.
    ''' </summary>
    Private Sub Desarchivar()
        If Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea desarchivar las facturas seleccionadas?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim i As Integer
                For i = 0 To Tabla.SelectedItems.Count - 1
                    EjecutaSQL("UPDATE FacturasEntrada SET Archivado='0' WHERE NFactura='" & TextoSQL(Tabla.SelectedItems.Item(i).SubItems(cNFactura.Index).Text) & "'", True)
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens an empty detail form through Principal.AbrirForm; this list reloads when it is
    ''' activated again.
    ''' </summary>
    Private Sub Nuevo()
        Dim frm As frmDetalleFacturaEntrada

        frm = New frmDetalleFacturaEntrada
        frm.Text = "Nueva Fact. Ent."
        Principal.AbrirForm(frm, "Nueva Fact. Ent.")
    End Sub

    ''' <summary>
    ''' The selected invoice number, cargandoFac and the archived mode are set on the detail form
    ''' before it opens.
    ''' </summary>
    Private Sub Ver()
        Dim frm As frmDetalleFacturaEntrada

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        frm = New frmDetalleFacturaEntrada
        frm.Text = "Fact. Ent. " & Tabla.SelectedItems(0).SubItems(cNFactura.Index).Text
        NFactura = Tabla.SelectedItems(0).SubItems(cNFactura.Index).Text
        frm.NFactura = Tabla.SelectedItems(0).SubItems(cNFactura.Index).Text
        frm.cargandoFac = True
        frm.archivado = Archivado
        Principal.AbrirForm(frm, "Fact. Ent. " & Tabla.SelectedItems(0).SubItems(cNFactura.Index).Text)
    End Sub

    ''' <summary>
    ''' After two confirmations, for each selected invoice still found in FacturasEntrada, deletes
    ''' its header, lines, due dates and IVA rows, then releases its delivery notes by clearing
    ''' their NFactura.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim dts As DataSet

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        If MsgBox("¿Desea eliminar las facturas seleccionadas?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox("La eliminación de facturas puede dejar huecos en la facturación" & vbCrLf & "¿Desea eliminar definitivamente las facturas seleccionadas?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                dts = New DataSet
                For i = 0 To Tabla.SelectedItems.Count - 1
                    ConsultaSQL("Select AlbaranMaterial from FacturasEntrada Where NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(cNFactura.Index).Text) & "'", dts)
                    If dts.Tables(0).Rows.Count > 0 Then
                        EjecutaSQL("DELETE FROM FacturasEntrada WHERE nfactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(cNFactura.Index).Text) & "'", True)
                        EjecutaSQL("DELETE FROM DetalleFacturaEntrada WHERE nfactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(cNFactura.Index).Text) & "'", True)
                        EjecutaSQL("DELETE FROM VencimientosFacturasEntrada WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(cNFactura.Index).Text) & "'", True)
                        EjecutaSQL("DELETE FROM IvaFacturaEntrada WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(cNFactura.Index).Text) & "'", True)
                        ' AlbaranMaterial selects the table of linked notes: 0 or NULL means
                        ' AlbaranesEntrada, and any other value means AlbaranesMaterialEntrada.
                        If ExtraeCampo(dts.Tables(0).Rows(0).Item("AlbaranMaterial"), 0) = 0 Then
                            EjecutaSQL("UPDATE AlbaranesEntrada SET NFactura = NULL WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(cNFactura.Index).Text) & "'", True)
                        Else
                            EjecutaSQL("UPDATE AlbaranesMaterialEntrada SET NFactura = NULL WHERE NFactura='" & TextoSQL(Tabla.SelectedItems(i).SubItems(cNFactura.Index).Text) & "'", True)

                        End If

                    End If
                Next
                ' Calling the Activated handler starts Timer1, so the list reloads after the
                ' deletions.
                frmFacturasEntrada_Activated(sender, e)
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer stops itself before reloading, so each activation causes one reload.
        Timer1.Stop()
        Timer1.Enabled = False
        Filtrar()
    End Sub

    Private Sub frmFacturasEntrada_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Reapplies ControlBox = False on every resize, including changes of window state.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Filter checkboxes share this pattern: checking shows and focuses the input, and in active
    ''' mode the list reloads at once; in archived mode the user presses btnFiltrar instead.
    ''' </summary>
    Private Sub chProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProveedor.CheckedChanged
        If chProveedor.Checked Then
            txtProveedor.Visible = True
            btnBuscarProveedor.Visible = True
            txtProveedor.Focus()
        Else
            txtProveedor.Visible = False
            btnBuscarProveedor.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProveedor.KeyDown
        ' Down arrow moves from the supplier box into the list and selects the first row.
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub txtProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProveedor.TextChanged
        ' Reloads on every keystroke while in active mode.
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim frmBusca As New dlgBuscador
        Dim dts As New DataSet

        frmBusca.Owner = Me
        frmBusca.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        frmBusca.Cargar = True
        frmBusca.ShowDialog()

        If frmBusca.Codigo <> "" Then
            ' Setting the text also fires txtProveedor_TextChanged, and Filtrar matches the name
            ' as a substring.
            txtProveedor.Text = frmBusca.Nombre
            If Archivado = False Then Filtrar()
        End If
    End Sub

    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked Then
            dtDesde.Visible = True
            dtHasta.Visible = True
            Label4.Visible = True
            Label2.Visible = True
            dtDesde.Focus()
        Else
            dtDesde.Visible = False
            dtHasta.Visible = False
            Label4.Visible = False
            Label2.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub chOperario_CheckedChanged(sender As Object, e As EventArgs) Handles chOperario.CheckedChanged
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub txtOperario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOperario.KeyDown
        ' Enter reloads in active mode, as each text change already does.
        If e.KeyCode = Keys.Enter Then
            If Archivado = False Then Filtrar()
        End If
    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim frmBusca As New dlgBuscador

        frmBusca.Owner = Me
        frmBusca.TipoBuscador = dlgBuscador.Buscadores.Operarios
        frmBusca.ShowDialog()

        If frmBusca.Codigo <> "" Then
            txtOperario.Text = frmBusca.Nombre
        End If
        ' Unlike the supplier search, the list reloads here even when the dialog returns no code.
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub btnNoArchivado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    Private Sub btnArchivado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub

    ''' <summary>
    ''' Sorts by the clicked column's Tag with NFactura as tie-breaker. The direction alternates on
    ''' each click, whatever the column: an empty or descending order becomes ascending, and an
    ''' ascending one becomes descending. For example, clicking Fecha twice gives "Fecha, NFactura"
    ''' and then "Fecha DESC , NFactura".
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNFactura.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNFactura.Index).Tag
        End If
        Filtrar()
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Goes through btnVer, so a double-click does nothing while that button is disabled.
        btnVer.PerformClick()
    End Sub

    ''' <summary>
    ''' Archivar and Desarchivar stay enabled even with no selection; both check the selection
    ''' themselves and do nothing when it is empty.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnContabilidad.Enabled = True

            If Archivado = False Then
                btnArchivar.Enabled = True
            Else
                btnDesarchivar.Enabled = True
            End If
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnContabilidad.Enabled = False

            If Archivado = False Then
                btnArchivar.Enabled = True
            Else
                btnDesarchivar.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the numbers from AlbaranesEntrada linked to the first selected invoice,
    ''' comma-separated, skipping empty ones; the trailing comma is cut before display.
    ''' </summary>
    Private Sub btnVerAlbaranes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaranes.Click
        Dim Ayuda As String
        Dim dts As DataSet
        Dim dr As DataRow

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        dts = New DataSet
        Ayuda = ""
        ConsultaSQL("Select NAlbaran from AlbaranesEntrada Where NFactura='" & TextoSQL(Tabla.SelectedItems(0).SubItems(cNFactura.Index).Text) & "'", dts)

        For Each dr In dts.Tables(0).Rows
            If ExtraeCampo(dr.Item("NAlbaran"), "") <> "" Then Ayuda = Ayuda & ExtraeCampo(dr.Item("NAlbaran"), "") & ","
        Next
        If Ayuda.Length > 0 Then Ayuda = Mid(Ayuda, 1, Ayuda.Length - 1)
        If Ayuda.Length > 0 Then MsgBox("Albaranes incluidos en la factura : " & vbCrLf & Ayuda, MsgBoxStyle.Information) Else MsgBox("No hay albaranes incluidos en esta factura.", MsgBoxStyle.Information)
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirFacturas()
    End Sub

    Private Sub cbTipoOperacion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoOperacion.SelectedIndexChanged
        ' Reloads only in active mode; the value takes effect only while chTipoOperacion is
        ' checked.
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub chTipoOperacion_CheckedChanged(sender As Object, e As EventArgs) Handles chTipoOperacion.CheckedChanged
        If chTipoOperacion.Checked Then
            cbTipoOperacion.Visible = True
            cbTipoOperacion.Focus()
        Else
            cbTipoOperacion.Visible = False
        End If
        If Archivado = False Then Filtrar()
    End Sub

    Private Sub btnPedidosEDI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPedidosEDI.Click
        ' Opens the EDI invoice import dialog modally, owned by this form.
        Dim frmEDI As dlgImportacionFacturasEntradaEDI

        frmEDI = New dlgImportacionFacturasEntradaEDI
        frmEDI.Owner = Me
        frmEDI.ShowDialog()
    End Sub

End Class
