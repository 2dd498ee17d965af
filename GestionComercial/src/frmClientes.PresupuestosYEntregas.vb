' Code-behind for the customer form's tabs covering tariff groups, quotes (presupuestos), payments
' on account (entregas a cuenta), article filters and accounting codes. The quote filter controls
' do not query directly: each one restarts tmrPresupuestos, and only its Tick handler calls
' GeneraTablaPresupuestos, which builds one SELECT from the checkbox states and fills
' TablaPresupuestos and the two total labels. The article and order-date filters restart
' tmrArticulos in the same way, and their article lookups keep the article number in each text
' box's Tag. Payments on account are loaded from EntregasACuenta into listaEntregas. After
' loading, the add, edit and delete buttons change only that list, and a LightGreen back colour
' marks a row that cannot be changed.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Color
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun


Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns in the order GeneraTablaPresupuestos adds them: quote number, date, tax base, total,
    ''' state. Button13 reads the quote number from the item Text.
    ''' </summary>
    Friend WithEvents TablaPresupuestos As System.Windows.Forms.ListView
    Friend WithEvents lbPresBaseImp As System.Windows.Forms.Label
    Friend WithEvents lbPresTotal As System.Windows.Forms.Label
    Friend WithEvents pFechaPres As System.Windows.Forms.Panel
    Friend WithEvents dtFinPres As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtIniPres As System.Windows.Forms.DateTimePicker
    Friend WithEvents chPresArchivado As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaPres As System.Windows.Forms.CheckBox
    Friend WithEvents tmrPresupuestos As System.Windows.Forms.Timer
    Friend WithEvents chEstadoPres As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Columns as CargarListaEntregas fills them: ID, amount, date, invoice number, due-date
    ''' number. Button17 reaches the amount and date through the cCantidadEntrega and cFechaEntrega
    ''' column indexes.
    ''' </summary>
    Friend WithEvents listaEntregas As System.Windows.Forms.ListView


#Region "Grupos de Tarifas"

    ''' <summary>
    ''' Picks a tariff group from the generic search dialog. The group is applied only when the
    ''' returned code is numeric and the currency query returns a row, so cancelling or choosing
    ''' nothing leaves the current group as it is.
    ''' </summary>
    Private Sub btnBuscarGrupoTarifa_Click(sender As Object, e As System.EventArgs) Handles btnBuscarGrupoTarifa.Click
        Dim Buscador As New dlgBuscador
        Dim DtmpGrupo As DataTable

        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.GruposDeTarifas
        Buscador.ShowDialog()

        If IsNumeric(Buscador.Codigo) Then

            DtmpGrupo = New DataTable
            ' Because of the LEFT OUTER JOIN, a group with no matching currency still returns one
            ' row, so a group that exists is always applied, and the currency label gets whatever
            ' ExtraeCampo returns for the null.
            ConsultaSQL("SELECT Divisas.Nombre AS Divisa FROM GruposTarifas LEFT OUTER JOIN Divisas ON GruposTarifas.NDivisa = Divisas.NDivisa  WHERE NGrupo='" & Buscador.Codigo & "'", DtmpGrupo, -1)

            If DtmpGrupo.Rows.Count > 0 Then
                lbDivisaGrupoTarifa.Text = (ExtraeCampo((DtmpGrupo.Rows(0).Item("Divisa")), "EURO", "dd/MM/yy"))
                ' The group code goes in lbRefGrupoTarifa.Tag and the visible text holds only the
                ' reference; btnQuitarGrupoTarifa clears both.
                lbRefGrupoTarifa.Tag = Buscador.Codigo
                lbRefGrupoTarifa.Text = Buscador.Referencia
                lbGrupoTarifa.Text = (Buscador.Nombre)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same result as the search button, but the group comes from the tariff-group maintenance
    ''' dialog, opened with Origen set, and only when that dialog reports Ok. Here the description,
    ''' not the name, fills lbGrupoTarifa.
    ''' </summary>
    Private Sub btnGruposTarifas_Click(sender As Object, e As System.EventArgs) Handles btnGruposTarifas.Click

        Dim GruposTarifas As New dlgGruposTarifas
        Dim DtmpGrupo As DataTable

        GruposTarifas.Origen = True
        GruposTarifas.Owner = Me
        GruposTarifas.ShowDialog()

        If GruposTarifas.Ok Then

            DtmpGrupo = New DataTable
            ConsultaSQL("SELECT Divisas.Nombre AS Divisa FROM GruposTarifas LEFT OUTER JOIN Divisas ON GruposTarifas.NDivisa = Divisas.NDivisa  WHERE NGrupo='" & Replace(GruposTarifas.Codigo, "'", "''") & "'", DtmpGrupo, -1)

            If DtmpGrupo.Rows.Count > 0 Then
                lbDivisaGrupoTarifa.Text = (ExtraeCampo((DtmpGrupo.Rows(0).Item("Divisa")), "EURO", "dd/MM/yy"))
                lbRefGrupoTarifa.Tag = GruposTarifas.Codigo
                lbRefGrupoTarifa.Text = GruposTarifas.Referencia
                lbGrupoTarifa.Text = GruposTarifas.Descripcion
            End If

        End If

    End Sub

    ''' <summary>
    ''' Removes the customer's tariff group by blanking the code Tag, reference and currency and
    ''' showing the "&lt;NINGUNA&gt;" placeholder.
    ''' </summary>
    Private Sub btnQuitarGrupoTarifa_Click(sender As Object, e As System.EventArgs) Handles btnQuitarGrupoTarifa.Click
        lbRefGrupoTarifa.Tag = ""
        lbRefGrupoTarifa.Text = ""
        lbDivisaGrupoTarifa.Text = ""
        lbGrupoTarifa.Text = "<NINGUNA>"
    End Sub

#End Region

    Private Sub txtCuentaDev_TextChanged(sender As Object, e As System.EventArgs) Handles txtCuentaDev.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub dtDesdePedido_ValueChanged(sender As Object, e As System.EventArgs) Handles dtDesdePedido.ValueChanged
        IniciaTimer(tmrArticulos)
    End Sub

    Private Sub dtHastaPedido_ValueChanged(sender As Object, e As System.EventArgs) Handles dtHastaPedido.ValueChanged
        IniciaTimer(tmrArticulos)
    End Sub

    Private Sub txtObservacionesPresupuesto_TextChanged(sender As Object, e As System.EventArgs) Handles txtObservacionesPresupuesto.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservacionesPedido_TextChanged(sender As Object, e As System.EventArgs) Handles txtObservacionesPedido.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservacionesAlbaran_TextChanged(sender As Object, e As System.EventArgs) Handles txtObservacionesAlbaran.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservacionesFactura_TextChanged(sender As Object, e As System.EventArgs) Handles txtObservacionesFactura.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub Panel21_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel21.Paint

    End Sub

    ''' <summary>
    ''' Shows or hides the date range panel. The refresh is scheduled either way, because switching
    ''' the checkbox adds or drops the date condition.
    ''' </summary>
    Private Sub chFechaPres_CheckedChanged(sender As Object, e As System.EventArgs) Handles chFechaPres.CheckedChanged
        If chFechaPres.Checked = True Then
            pFechaPres.Visible = True
        Else
            pFechaPres.Visible = False
        End If
        IniciaTimer(tmrPresupuestos)
    End Sub

    ''' <summary>
    ''' The timer is stopped before rebuilding, so a run of filter changes produces one query after
    ''' the last change, not one per change.
    ''' </summary>
    Private Sub tmrPresupuestos_Tick(sender As Object, e As System.EventArgs) Handles tmrPresupuestos.Tick
        tmrPresupuestos.Stop()
        tmrPresupuestos.Enabled = False

        GeneraTablaPresupuestos()
    End Sub

    ''' <summary>
    ''' Rebuilds the quote list for the customer in txtCodigo. Optional AND clauses are appended
    ''' after the fixed NCliente condition, and the base and total sums are worked out in the same
    ''' pass that fills the rows.
    ''' </summary>
    Private Sub GeneraTablaPresupuestos()
        Dim Condiciones As String = ""
        Dim basePres As Double
        Dim totalPres As Double
        Dim DatSet As DataSet
        Dim SerieOculta As Object = ""

        If chFechaPres.Checked Then
            ' Both ends of the range are sent as dd/MM/yyyy text, and BETWEEN includes the two end
            ' dates.
            Condiciones &= " AND (Fecha BETWEEN '" & dtIniPres.Value.ToString("dd/MM/yyyy") & "' AND '" & dtFinPres.Value.ToString("dd/MM/yyyy") & "')"
        End If

        If chEstadoPres.Checked Then
            ' Index 0 adds no state condition, so every state is listed. Any other entry filters
            ' on the exact combo text.
            If cbEstadoPres.SelectedIndex > 0 Then
                Condiciones &= " AND Presupuestos.Estado='" & Replace(cbEstadoPres.Text, "'", "''") & "'"
            Else
                Condiciones &= ""
            End If
        End If

        ' Archived quotes are hidden unless the checkbox is ticked. A null Archivado counts as
        ' '0', so it is treated as not archived.
        If chPresArchivado.Checked Then
        Else
            Condiciones &= " AND isnull(Archivado,'0') = '0'"
        End If

        ' Quotes whose series is flagged OcultarSerie are left out unless the application setting
        ' allows hidden series. A quote with no series row has a null flag, which isnull turns
        ' into 0, so it stays visible.
        If Aplicacion.MostrarSeriesOcultas Then
        Else
            SerieOculta = " AND isnull(SeriesPresupuestos.OcultarSerie,0)=0"
        End If

        DatSet = New DataSet
        basePres = 0
        totalPres = 0

        ' The list is cleared before the query runs, and the sums start at zero. A customer with
        ' no matching quotes therefore shows an empty list and 0.00 in both labels.
        TablaPresupuestos.BeginUpdate()
        TablaPresupuestos.Items.Clear()
        ' The series is joined on the first character of NPresupuesto. For example, a quote
        ' numbered A0012 uses the SeriesPresupuestos row whose Serie is "A".
        ConsultaSQL("SELECT * FROM Presupuestos LEFT OUTER JOIN SeriesPresupuestos ON SeriesPresupuestos.Serie=Substring(Presupuestos.NPresupuesto,1,1) WHERE NCliente='" & Replace(txtCodigo.Text, "'", "''") & "' " & Condiciones & SerieOculta & " ORDER BY NPresupuesto", DatSet)

        If DatSet.Tables(0).Rows.Count > 0 Then
            For Each dRow As DataRow In DatSet.Tables(0).Rows
                With TablaPresupuestos.Items.Add(CStr(ExtraeCampo(dRow("NPresupuesto"), "", "dd/MM/yy")))
                    .SubItems.Add(ExtraeCampo(dRow("Fecha"), "", "dd/MM/yy"))
                    .SubItems.Add(Format(ExtraeCampo(dRow("BaseImponible"), 0, "dd/MM/yy"), "0.00"))
                    .SubItems.Add(Format(ExtraeCampo(dRow("Total"), 0, "dd/MM/yy"), "0.00"))
                    .SubItems.Add(ExtraeCampo(dRow("Estado"), "", "dd/MM/yy"))
                End With
                ' The totals add the raw field values, not the formatted text. For example, bases
                ' of 100 and 50.5 show as 150.50 in lbPresBaseImp.
                basePres += ExtraeCampo(dRow("BaseImponible"), 0, "dd/MM/yy")
                totalPres += ExtraeCampo(dRow("Total"), 0, "dd/MM/yy")
            Next
        End If
        lbPresBaseImp.Text = basePres.ToString("0.00")
        lbPresTotal.Text = totalPres.ToString("0.00")
        TablaPresupuestos.EndUpdate()

    End Sub

    Private Sub dtIniPres_ValueChanged(sender As Object, e As System.EventArgs) Handles dtIniPres.ValueChanged
        IniciaTimer(tmrPresupuestos)
    End Sub

    Private Sub dtFinPres_ValueChanged(sender As Object, e As System.EventArgs) Handles dtFinPres.ValueChanged
        IniciaTimer(tmrPresupuestos)
    End Sub

    Private Sub chPresArchivado_CheckedChanged(sender As Object, e As System.EventArgs) Handles chPresArchivado.CheckedChanged
        IniciaTimer(tmrPresupuestos)
    End Sub

    ''' <summary>
    ''' Works like the date checkbox. The state combo is only visible while the filter is on, and
    ''' GeneraTablaPresupuestos ignores the combo when the checkbox is off.
    ''' </summary>
    Private Sub chEstadoPres_CheckedChanged(sender As Object, e As System.EventArgs) Handles chEstadoPres.CheckedChanged
        If chEstadoPres.Checked = True Then
            cbEstadoPres.Visible = True
        Else
            cbEstadoPres.Visible = False
        End If
        IniciaTimer(tmrPresupuestos)
    End Sub

    Private Sub cbEstadoPres_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbEstadoPres.SelectedIndexChanged
        IniciaTimer(tmrPresupuestos)
    End Sub

    ''' <summary>
    ''' Opens the first selected quote, using the number in its first column, through
    ''' Principal.AbrirForm with a window title built from that number. Nothing happens when no row
    ''' is selected.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As System.EventArgs) Handles Button13.Click
        If TablaPresupuestos.SelectedItems.Count > 0 Then
            Dim f As New dlgPresupuesto
            f.NPresupuestoCargar = TablaPresupuestos.SelectedItems(0).Text
            Principal.AbrirForm(f, "Presupuesto " & f.NPresupuestoCargar)
        End If
    End Sub

    Private Sub txtGLN_TextChanged(sender As Object, e As System.EventArgs) Handles txtGLN.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Adds a payment on account to the list only. The dialog starts with today's date, and nothing
    ''' is written to the database here.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As System.EventArgs) Handles Button19.Click
        Dim f As New dlgAñadirEntrega
        f.FechaEntrega = Now.ToShortDateString

        f.Owner = Me
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Finds the smallest positive integer not yet used as an item Text, rescanning the
            ' whole list for each candidate. For example, with items 1, 2 and 4: 1 and 2 are
            ' found, 3 is not, so the new row is numbered 3.
            Dim ult As Integer = 1
            Dim lis As Boolean = False
            Dim enc As Boolean = False
            While lis = False
                For Each is1 As ListViewItem In listaEntregas.Items
                    ' Compares the item text with the Integer candidate through implicit
                    ' conversion, so "3" matches 3.
                    If is1.Text = ult Then
                        enc = True
                    End If
                Next
                If enc = True Then
                    ult += 1
                    enc = False
                Else
                    lis = True
                End If
            End While
            With listaEntregas.Items.Add(ult)
                .SubItems.Add(f.Entrega)
                .SubItems.Add(f.FechaEntrega.ToShortDateString)
                ' A new payment has no invoice or due-date number yet, so both columns start
                ' blank.
                .SubItems.Add("")
                .SubItems.Add("")
            End With
        End If

    End Sub
    ''' <summary>
    ''' Reloads the customer's payments on account, newest date first, replacing whatever the list
    ''' held before.
    ''' </summary>
    Private Sub CargarListaEntregas()
        listaEntregas.BeginUpdate()
        listaEntregas.Items.Clear()
        Dim dtEntregas As New DataTable
        ConsultaSQL("Select * from EntregasACuenta where nCliente='" & Replace(txtCodigo.Text, "'", "''") & "' order by fecha desc", dtEntregas, -1)
        For Each r As DataRow In dtEntregas.Rows
            With listaEntregas.Items.Add(ExtraeCampo(r("ID"), "", "dd/MM/yy"))
                .SubItems.Add(ExtraeCampo(r("Cantidad"), 0, "dd/MM/yy"))
                .SubItems.Add(ExtraeCampo(r("Fecha"), "", "dd/MM/yy"))
                .SubItems.Add(ExtraeCampo(r("NFactura"), "", "dd/MM/yy"))
                .SubItems.Add(ExtraeCampo(r("NVencimiento"), "", "dd/MM/yy"))
                ' A Cancelado row is painted LightGreen. Button17 and Button18 rely on this colour
                ' as the only sign that the payment is tied to an invoice and must not be changed.
                If ExtraeCampo(r("Cancelado"), False, "dd/MM/yy") = True Then
                    .backcolor = Color.LightGreen
                End If
            End With
        Next
        listaEntregas.EndUpdate()
    End Sub
    ''' <summary>
    ''' Edits the amount and date of the selected payment in the list only. The LightGreen check
    ''' blocks payments already tied to an invoice.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As System.EventArgs) Handles Button17.Click
        If listaEntregas.SelectedItems.Count = 0 Then Exit Sub
        If listaEntregas.SelectedItems(0).BackColor = Color.LightGreen Then
            MsgBox("No se puede modificar una entrega asignada a una factura")
        Else
            If listaEntregas.SelectedItems.Count > 0 Then
                Dim f As New dlgAñadirEntrega
                ' The dialog is filled from the list's own text, so the date goes in as the
                ' short-date string that was shown.
                f.FechaEntrega = listaEntregas.SelectedItems(0).SubItems(cFechaEntrega.Index).Text
                f.Entrega = listaEntregas.SelectedItems(0).SubItems(cCantidadEntrega.Index).Text
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    listaEntregas.SelectedItems(0).SubItems(cCantidadEntrega.Index).Text = f.Entrega
                    listaEntregas.SelectedItems(0).SubItems(cFechaEntrega.Index).Text = f.FechaEntrega.ToShortDateString
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected payment from the list unless it is marked LightGreen. The database is
    ''' not touched here.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As System.EventArgs) Handles Button18.Click
        If listaEntregas.SelectedItems.Count = 0 Then Exit Sub
        If listaEntregas.SelectedItems(0).BackColor = Color.LightGreen Then
            MsgBox("No se puede eliminar una entrega asignada a una factura")
        Else
            listaEntregas.Items(listaEntregas.SelectedItems(0).Index).Remove()
        End If
    End Sub

    ''' <summary>
    ''' Both branches restart tmrArticulos, because turning the article filter on or off changes the
    ''' result. Focus moves to the reference box only when the panel appears.
    ''' </summary>
    Private Sub ckArticulo_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckArticulo.CheckedChanged
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
            IniciaTimer(tmrArticulos)
        Else
            PanelArticulo.Visible = False
            IniciaTimer(tmrArticulos)
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter on an empty reference opens the article search. Pressing Enter on a typed
    ''' reference looks it up directly.
    ''' </summary>
    Private Sub txtRefArticulo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim f As New dlgBuscadorArticulos
                f.Owner = Me
                f.ShowDialog()
                If f.OK Then
                    txtRefArticulo.Text = f.Referencia
                    txtRefArticulo.Tag = f.Codigo
                    CargarDatosArticulo()
                End If
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resolves the typed reference against Articulos by exact match. On a hit, the Tag gets
    ''' NArticulo and the text is rewritten with the stored reference. On a miss or empty text, the
    ''' Tag and name are cleared. tmrArticulos is restarted in every case, so the filter is
    ''' refreshed even when the lookup fails.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim DS As New DataSet

        If txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(DS.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
        IniciaTimer(tmrArticulos)
    End Sub

    ''' <summary>
    ''' Clearing the text also clears the article number in the Tag, so an empty box never keeps a
    ''' stale article selected.
    ''' </summary>
    Private Sub txtRefArticulo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtRefArticulo.TextChanged
        FormatoTextBox(sender, 56)
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' The search result fills the text and Tag, and CargarDatosArticulo then checks the reference
    ''' again and loads the article's name.
    ''' </summary>
    Private Sub btnBuscarArticulos_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarArticulos.Click
        Dim f As New dlgBuscadorArticulos

        f.Owner = Me
        f.ShowDialog()
        If f.OK = True Then
            txtRefArticulo.Text = f.Referencia
            txtRefArticulo.Tag = f.Codigo
            CargarDatosArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the ckArticulo handling for the second article filter (the ...P controls). Both
    ''' filters share tmrArticulos.
    ''' </summary>
    Private Sub ckArticulo2_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckArticulo2.CheckedChanged
        If ckArticulo2.Checked Then
            PanelArticuloP.Visible = True
            txtRefArticuloP.Focus()
            IniciaTimer(tmrArticulos)
        Else
            PanelArticuloP.Visible = False
            IniciaTimer(tmrArticulos)
        End If
    End Sub

    Private Sub txtRefArticuloP_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticuloP.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtRefArticuloP.Text = "" Then
                Dim f As New dlgBuscadorArticulos
                f.Owner = Me
                f.ShowDialog()
                If f.OK Then
                    txtRefArticuloP.Text = f.Referencia
                    txtRefArticuloP.Tag = f.Codigo
                    CargarDatosArticuloP()
                End If
            Else
                CargarDatosArticuloP()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as CargarDatosArticulo, writing to txtRefArticuloP and lbNomArticuloP instead.
    ''' </summary>
    Private Sub CargarDatosArticuloP()
        Dim DS As New DataSet
        If txtRefArticuloP.Text <> "" Then
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticuloP.Text, "'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                txtRefArticuloP.Tag = ExtraeCampo(DS.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtRefArticuloP.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                lbNomArticuloP.Text = ExtraeCampo(DS.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticuloP.Text = ""
                txtRefArticuloP.Tag = ""
            End If
        Else
            lbNomArticuloP.Text = ""
            txtRefArticuloP.Tag = ""
        End If
        IniciaTimer(tmrArticulos)
    End Sub

    ''' <summary>
    ''' As with txtRefArticulo, an empty reference clears the stored article number.
    ''' </summary>
    Private Sub txtRefArticuloP_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtRefArticuloP.TextChanged
        FormatoTextBox(sender, 56)
        If txtRefArticuloP.Text = "" Then
            txtRefArticuloP.Tag = ""
            txtRefArticuloP.Text = ""
        End If
    End Sub

    Private Sub btnBuscarArticulosP_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscarArticulosP.Click
        Dim f As New dlgBuscadorArticulos

        f.Owner = Me
        f.ShowDialog()

        If f.OK = True Then
            txtRefArticuloP.Text = f.Referencia
            txtRefArticuloP.Tag = f.Codigo

            CargarDatosArticuloP()
        End If
    End Sub

    Private Sub txtCodAdelanto_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCodAdelanto.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    ''' <summary>
    ''' Fills only the accounting code fields that are empty, each from the customer code. Codes
    ''' already present, including ones typed by hand, are kept.
    ''' </summary>
    Private Sub btnRefrescarCuentas_Click(sender As System.Object, e As System.EventArgs) Handles btnRefrescarCuentas.Click
        If txtCodContable.Text = "" Then
            txtCodContable.Text = AsignarCodigoContable(txtCodigo.Text)
        End If
        If txtCuentaDev.Text = "" Then
            txtCuentaDev.Text = AsignarCodigoContableDev(txtCodigo.Text)
        End If
        If txtCodNorma.Text = "" Then
            txtCodNorma.Text = AsignarCodigoContableNormaBancaria(txtCodigo.Text)
        End If
        If txtCodAdelanto.Text = "" Then
            txtCodAdelanto.Text = AsignarCodigoContableAdelantos(txtCodigo.Text)
        End If
    End Sub

End Class
